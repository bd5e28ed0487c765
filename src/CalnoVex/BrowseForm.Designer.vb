<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BrowseForm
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
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPrihvati = New System.Windows.Forms.Button()
        Me.lblDopuna = New System.Windows.Forms.Label()
        Me.lnkDatoteka = New System.Windows.Forms.LinkLabel()
        Me.txtDopuna = New CalnoVex.ELTextVS8()
        Me.txtENG = New CalnoVex.ELTextVS8()
        Me.txtLOC = New CalnoVex.ELTextVS8()
        Me.txtSifra = New CalnoVex.ELTextVS8()
        Me.SuspendLayout()
        '
        'LV
        '
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(12, 34)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(730, 434)
        Me.LV.TabIndex = 3
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 160
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 260
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 260
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 474)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 17
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrihvati
        '
        Me.cmdPrihvati.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdPrihvati.Location = New System.Drawing.Point(656, 474)
        Me.cmdPrihvati.Name = "cmdPrihvati"
        Me.cmdPrihvati.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrihvati.TabIndex = 18
        Me.cmdPrihvati.Text = "prihvati"
        Me.cmdPrihvati.UseVisualStyleBackColor = True
        '
        'lblDopuna
        '
        Me.lblDopuna.AutoSize = True
        Me.lblDopuna.Location = New System.Drawing.Point(345, 481)
        Me.lblDopuna.Name = "lblDopuna"
        Me.lblDopuna.Size = New System.Drawing.Size(54, 13)
        Me.lblDopuna.TabIndex = 23
        Me.lblDopuna.Text = "lblDopuna"
        '
        'lnkDatoteka
        '
        Me.lnkDatoteka.AutoSize = True
        Me.lnkDatoteka.Location = New System.Drawing.Point(110, 481)
        Me.lnkDatoteka.Name = "lnkDatoteka"
        Me.lnkDatoteka.Size = New System.Drawing.Size(64, 13)
        Me.lnkDatoteka.TabIndex = 24
        Me.lnkDatoteka.TabStop = True
        Me.lnkDatoteka.Text = "lnkDatoteka"
        Me.lnkDatoteka.Visible = False
        '
        'txtDopuna
        '
        Me.txtDopuna.DefaultNumber = 0R
        Me.txtDopuna.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDopuna.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtDopuna.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDopuna.Location = New System.Drawing.Point(490, 478)
        Me.txtDopuna.MandatoryErrorText = Nothing
        Me.txtDopuna.MaxLength = 64
        Me.txtDopuna.Name = "txtDopuna"
        Me.txtDopuna.Size = New System.Drawing.Size(160, 21)
        Me.txtDopuna.TabIndex = 22
        Me.txtDopuna.Visible = False
        '
        'txtENG
        '
        Me.txtENG.DefaultNumber = 0R
        Me.txtENG.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtENG.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtENG.LeaveFocusColor = System.Drawing.Color.White
        Me.txtENG.Location = New System.Drawing.Point(431, 7)
        Me.txtENG.MandatoryErrorText = Nothing
        Me.txtENG.MaxLength = 64
        Me.txtENG.Name = "txtENG"
        Me.txtENG.Size = New System.Drawing.Size(261, 21)
        Me.txtENG.TabIndex = 21
        '
        'txtLOC
        '
        Me.txtLOC.DefaultNumber = 0R
        Me.txtLOC.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtLOC.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtLOC.LeaveFocusColor = System.Drawing.Color.White
        Me.txtLOC.Location = New System.Drawing.Point(172, 7)
        Me.txtLOC.MandatoryErrorText = Nothing
        Me.txtLOC.MaxLength = 64
        Me.txtLOC.Name = "txtLOC"
        Me.txtLOC.Size = New System.Drawing.Size(253, 21)
        Me.txtLOC.TabIndex = 20
        '
        'txtSifra
        '
        Me.txtSifra.DefaultNumber = 0R
        Me.txtSifra.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtSifra.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtSifra.LeaveFocusColor = System.Drawing.Color.White
        Me.txtSifra.Location = New System.Drawing.Point(12, 7)
        Me.txtSifra.MandatoryErrorText = Nothing
        Me.txtSifra.MaxLength = 64
        Me.txtSifra.Name = "txtSifra"
        Me.txtSifra.Size = New System.Drawing.Size(154, 21)
        Me.txtSifra.TabIndex = 19
        '
        'BrowseForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(754, 508)
        Me.Controls.Add(Me.lnkDatoteka)
        Me.Controls.Add(Me.lblDopuna)
        Me.Controls.Add(Me.txtDopuna)
        Me.Controls.Add(Me.txtENG)
        Me.Controls.Add(Me.txtLOC)
        Me.Controls.Add(Me.txtSifra)
        Me.Controls.Add(Me.cmdPrihvati)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.LV)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BrowseForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BrowseForm"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrihvati As System.Windows.Forms.Button
    Friend WithEvents txtSifra As CalnoVex.ELTextVS8
    Friend WithEvents txtLOC As CalnoVex.ELTextVS8
    Friend WithEvents txtENG As CalnoVex.ELTextVS8
    Friend WithEvents txtDopuna As CalnoVex.ELTextVS8
    Friend WithEvents lblDopuna As System.Windows.Forms.Label
    Friend WithEvents lnkDatoteka As System.Windows.Forms.LinkLabel
End Class
