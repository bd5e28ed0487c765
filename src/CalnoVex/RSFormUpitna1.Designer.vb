<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RSFormUpitna1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblValuta2 = New System.Windows.Forms.Label()
        Me.cboValuta2 = New CalnoVex.ELComboVS8()
        Me.lblValuta1 = New System.Windows.Forms.Label()
        Me.cboValuta1 = New CalnoVex.ELComboVS8()
        Me.txtDatum = New CalnoVex.ELTextVS8()
        Me.lblDatum = New System.Windows.Forms.Label()
        Me.lblProject = New System.Windows.Forms.Label()
        Me.cboProject = New CalnoVex.ELComboVS8()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 270)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 6
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(236, 270)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 5
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblProject)
        Me.GroupBox1.Controls.Add(Me.cboProject)
        Me.GroupBox1.Controls.Add(Me.lblValuta2)
        Me.GroupBox1.Controls.Add(Me.cboValuta2)
        Me.GroupBox1.Controls.Add(Me.lblValuta1)
        Me.GroupBox1.Controls.Add(Me.cboValuta1)
        Me.GroupBox1.Controls.Add(Me.txtDatum)
        Me.GroupBox1.Controls.Add(Me.lblDatum)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(309, 247)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'lblValuta2
        '
        Me.lblValuta2.AutoSize = True
        Me.lblValuta2.Location = New System.Drawing.Point(42, 156)
        Me.lblValuta2.Name = "lblValuta2"
        Me.lblValuta2.Size = New System.Drawing.Size(53, 13)
        Me.lblValuta2.TabIndex = 15
        Me.lblValuta2.Text = "lblValuta2"
        '
        'cboValuta2
        '
        Me.cboValuta2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboValuta2.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboValuta2.FormattingEnabled = True
        Me.cboValuta2.LeaveFocusColor = System.Drawing.Color.White
        Me.cboValuta2.Location = New System.Drawing.Point(125, 153)
        Me.cboValuta2.Name = "cboValuta2"
        Me.cboValuta2.Size = New System.Drawing.Size(127, 21)
        Me.cboValuta2.TabIndex = 4
        '
        'lblValuta1
        '
        Me.lblValuta1.AutoSize = True
        Me.lblValuta1.Location = New System.Drawing.Point(42, 129)
        Me.lblValuta1.Name = "lblValuta1"
        Me.lblValuta1.Size = New System.Drawing.Size(53, 13)
        Me.lblValuta1.TabIndex = 13
        Me.lblValuta1.Text = "lblValuta1"
        '
        'cboValuta1
        '
        Me.cboValuta1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboValuta1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboValuta1.FormattingEnabled = True
        Me.cboValuta1.LeaveFocusColor = System.Drawing.Color.White
        Me.cboValuta1.Location = New System.Drawing.Point(125, 126)
        Me.cboValuta1.Name = "cboValuta1"
        Me.cboValuta1.Size = New System.Drawing.Size(127, 21)
        Me.cboValuta1.TabIndex = 3
        '
        'txtDatum
        '
        Me.txtDatum.DefaultNumber = 0R
        Me.txtDatum.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDatum.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDatum.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDatum.Location = New System.Drawing.Point(125, 99)
        Me.txtDatum.MandatoryErrorText = Nothing
        Me.txtDatum.MaxLength = 0
        Me.txtDatum.Name = "txtDatum"
        Me.txtDatum.Size = New System.Drawing.Size(127, 21)
        Me.txtDatum.TabIndex = 2
        Me.txtDatum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDatum
        '
        Me.lblDatum.AutoSize = True
        Me.lblDatum.Location = New System.Drawing.Point(41, 102)
        Me.lblDatum.Name = "lblDatum"
        Me.lblDatum.Size = New System.Drawing.Size(48, 13)
        Me.lblDatum.TabIndex = 0
        Me.lblDatum.Text = "lblDatum"
        '
        'lblProject
        '
        Me.lblProject.AutoSize = True
        Me.lblProject.Location = New System.Drawing.Point(42, 75)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(51, 13)
        Me.lblProject.TabIndex = 16
        Me.lblProject.Text = "lblProject"
        '
        'cboProject
        '
        Me.cboProject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProject.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboProject.FormattingEnabled = True
        Me.cboProject.LeaveFocusColor = System.Drawing.Color.White
        Me.cboProject.Location = New System.Drawing.Point(125, 72)
        Me.cboProject.Name = "cboProject"
        Me.cboProject.Size = New System.Drawing.Size(127, 21)
        Me.cboProject.TabIndex = 1
        '
        'RSFormUpitna1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(334, 308)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RSFormUpitna1"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RSFormUpitna1"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblDatum As System.Windows.Forms.Label
    Friend WithEvents txtDatum As CalnoVex.ELTextVS8
    Friend WithEvents lblValuta1 As System.Windows.Forms.Label
    Friend WithEvents cboValuta1 As CalnoVex.ELComboVS8
    Friend WithEvents lblValuta2 As System.Windows.Forms.Label
    Friend WithEvents cboValuta2 As CalnoVex.ELComboVS8
    Friend WithEvents lblProject As System.Windows.Forms.Label
    Friend WithEvents cboProject As CalnoVex.ELComboVS8
End Class
