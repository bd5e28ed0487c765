<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BrowseFMR
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LV = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.txtENG = New CalnoVex.ELTextVS8()
        Me.txtLOC = New CalnoVex.ELTextVS8()
        Me.txtSifra = New CalnoVex.ELTextVS8()
        Me.txtGrupa = New CalnoVex.ELTextVS8()
        Me.cmdPrihvati = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LV
        '
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(12, 35)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(730, 434)
        Me.LV.TabIndex = 4
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 240
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 240
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 160
        '
        'txtENG
        '
        Me.txtENG.DefaultNumber = 0.0R
        Me.txtENG.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtENG.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtENG.LeaveFocusColor = System.Drawing.Color.White
        Me.txtENG.Location = New System.Drawing.Point(315, 8)
        Me.txtENG.MandatoryErrorText = Nothing
        Me.txtENG.MaxLength = 64
        Me.txtENG.Name = "txtENG"
        Me.txtENG.Size = New System.Drawing.Size(237, 21)
        Me.txtENG.TabIndex = 24
        '
        'txtLOC
        '
        Me.txtLOC.DefaultNumber = 0.0R
        Me.txtLOC.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtLOC.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtLOC.LeaveFocusColor = System.Drawing.Color.White
        Me.txtLOC.Location = New System.Drawing.Point(71, 8)
        Me.txtLOC.MandatoryErrorText = Nothing
        Me.txtLOC.MaxLength = 64
        Me.txtLOC.Name = "txtLOC"
        Me.txtLOC.Size = New System.Drawing.Size(238, 21)
        Me.txtLOC.TabIndex = 23
        '
        'txtSifra
        '
        Me.txtSifra.DefaultNumber = 0.0R
        Me.txtSifra.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtSifra.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtSifra.LeaveFocusColor = System.Drawing.Color.White
        Me.txtSifra.Location = New System.Drawing.Point(12, 8)
        Me.txtSifra.MandatoryErrorText = Nothing
        Me.txtSifra.MaxLength = 64
        Me.txtSifra.Name = "txtSifra"
        Me.txtSifra.Size = New System.Drawing.Size(53, 21)
        Me.txtSifra.TabIndex = 22
        '
        'txtGrupa
        '
        Me.txtGrupa.DefaultNumber = 0.0R
        Me.txtGrupa.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtGrupa.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtGrupa.LeaveFocusColor = System.Drawing.Color.White
        Me.txtGrupa.Location = New System.Drawing.Point(558, 8)
        Me.txtGrupa.MandatoryErrorText = Nothing
        Me.txtGrupa.MaxLength = 64
        Me.txtGrupa.Name = "txtGrupa"
        Me.txtGrupa.Size = New System.Drawing.Size(156, 21)
        Me.txtGrupa.TabIndex = 25
        '
        'cmdPrihvati
        '
        Me.cmdPrihvati.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdPrihvati.Location = New System.Drawing.Point(656, 475)
        Me.cmdPrihvati.Name = "cmdPrihvati"
        Me.cmdPrihvati.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrihvati.TabIndex = 27
        Me.cmdPrihvati.Text = "prihvati"
        Me.cmdPrihvati.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 475)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 26
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'BrowseFMR
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(754, 508)
        Me.Controls.Add(Me.cmdPrihvati)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.txtGrupa)
        Me.Controls.Add(Me.txtENG)
        Me.Controls.Add(Me.txtLOC)
        Me.Controls.Add(Me.txtSifra)
        Me.Controls.Add(Me.LV)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BrowseFMR"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BrowseFMR"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtENG As ELTextVS8
    Friend WithEvents txtLOC As ELTextVS8
    Friend WithEvents txtSifra As ELTextVS8
    Friend WithEvents txtGrupa As ELTextVS8
    Friend WithEvents cmdPrihvati As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
End Class
