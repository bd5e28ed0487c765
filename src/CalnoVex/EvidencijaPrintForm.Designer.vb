<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EvidencijaPrintForm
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
        Me.LVProjekti = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.txtDoDat = New CalnoVex.ELTextVS8()
        Me.lblDoDat = New System.Windows.Forms.Label()
        Me.txtOdDat = New CalnoVex.ELTextVS8()
        Me.lblOdDat = New System.Windows.Forms.Label()
        Me.cbObrnuto = New System.Windows.Forms.CheckBox()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cbSin = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'LVProjekti
        '
        Me.LVProjekti.CheckBoxes = True
        Me.LVProjekti.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.LVProjekti.FullRowSelect = True
        Me.LVProjekti.GridLines = True
        Me.LVProjekti.HideSelection = False
        Me.LVProjekti.Location = New System.Drawing.Point(12, 12)
        Me.LVProjekti.MultiSelect = False
        Me.LVProjekti.Name = "LVProjekti"
        Me.LVProjekti.Size = New System.Drawing.Size(229, 153)
        Me.LVProjekti.TabIndex = 1
        Me.LVProjekti.UseCompatibleStateImageBehavior = False
        Me.LVProjekti.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 20
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 180
        '
        'txtDoDat
        '
        Me.txtDoDat.DefaultNumber = 0.0R
        Me.txtDoDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDoDat.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDoDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDoDat.Location = New System.Drawing.Point(115, 217)
        Me.txtDoDat.MandatoryErrorText = Nothing
        Me.txtDoDat.MaxLength = 16
        Me.txtDoDat.Name = "txtDoDat"
        Me.txtDoDat.Size = New System.Drawing.Size(93, 21)
        Me.txtDoDat.TabIndex = 3
        Me.txtDoDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDoDat
        '
        Me.lblDoDat.AutoSize = True
        Me.lblDoDat.Location = New System.Drawing.Point(36, 220)
        Me.lblDoDat.Name = "lblDoDat"
        Me.lblDoDat.Size = New System.Drawing.Size(47, 13)
        Me.lblDoDat.TabIndex = 33
        Me.lblDoDat.Text = "lblDoDat"
        '
        'txtOdDat
        '
        Me.txtOdDat.DefaultNumber = 0.0R
        Me.txtOdDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOdDat.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtOdDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOdDat.Location = New System.Drawing.Point(115, 190)
        Me.txtOdDat.MandatoryErrorText = Nothing
        Me.txtOdDat.MaxLength = 16
        Me.txtOdDat.Name = "txtOdDat"
        Me.txtOdDat.Size = New System.Drawing.Size(93, 21)
        Me.txtOdDat.TabIndex = 2
        Me.txtOdDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblOdDat
        '
        Me.lblOdDat.AutoSize = True
        Me.lblOdDat.Location = New System.Drawing.Point(36, 193)
        Me.lblOdDat.Name = "lblOdDat"
        Me.lblOdDat.Size = New System.Drawing.Size(48, 13)
        Me.lblOdDat.TabIndex = 35
        Me.lblOdDat.Text = "lblOdDat"
        '
        'cbObrnuto
        '
        Me.cbObrnuto.AutoSize = True
        Me.cbObrnuto.Location = New System.Drawing.Point(115, 244)
        Me.cbObrnuto.Name = "cbObrnuto"
        Me.cbObrnuto.Size = New System.Drawing.Size(77, 17)
        Me.cbObrnuto.TabIndex = 40
        Me.cbObrnuto.Text = "cbObrnuto"
        Me.cbObrnuto.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(155, 301)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 4
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 301)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 5
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cbSin
        '
        Me.cbSin.AutoSize = True
        Me.cbSin.Location = New System.Drawing.Point(115, 267)
        Me.cbSin.Name = "cbSin"
        Me.cbSin.Size = New System.Drawing.Size(51, 17)
        Me.cbSin.TabIndex = 41
        Me.cbSin.Text = "cbSin"
        Me.cbSin.UseVisualStyleBackColor = True
        '
        'EvidencijaPrintForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(257, 339)
        Me.Controls.Add(Me.cbSin)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cbObrnuto)
        Me.Controls.Add(Me.txtOdDat)
        Me.Controls.Add(Me.lblOdDat)
        Me.Controls.Add(Me.txtDoDat)
        Me.Controls.Add(Me.lblDoDat)
        Me.Controls.Add(Me.LVProjekti)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EvidencijaPrintForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EvidencijaPrintForm"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LVProjekti As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtDoDat As CalnoVex.ELTextVS8
    Friend WithEvents lblDoDat As System.Windows.Forms.Label
    Friend WithEvents txtOdDat As CalnoVex.ELTextVS8
    Friend WithEvents lblOdDat As System.Windows.Forms.Label
    Friend WithEvents cbObrnuto As System.Windows.Forms.CheckBox
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cbSin As System.Windows.Forms.CheckBox
End Class
