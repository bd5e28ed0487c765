<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PlaceXMLForm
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
        Me.LV = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdExport = New System.Windows.Forms.Button()
        Me.sfd = New System.Windows.Forms.SaveFileDialog()
        Me.txtDatumPodnosenja = New CalnoVex.ELTextVS8()
        Me.lblDatumPodnosenja = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbObrazacGip1022 = New System.Windows.Forms.RadioButton()
        Me.rbObrazac1001 = New System.Windows.Forms.RadioButton()
        Me.chkPrikaziArhivu = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LV
        '
        Me.LV.CheckBoxes = True
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(12, 12)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(710, 314)
        Me.LV.TabIndex = 3
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 20
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 180
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 480
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(544, 470)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 18
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdExport
        '
        Me.cmdExport.Location = New System.Drawing.Point(636, 470)
        Me.cmdExport.Name = "cmdExport"
        Me.cmdExport.Size = New System.Drawing.Size(86, 26)
        Me.cmdExport.TabIndex = 17
        Me.cmdExport.Text = "export"
        Me.cmdExport.UseVisualStyleBackColor = True
        '
        'txtDatumPodnosenja
        '
        Me.txtDatumPodnosenja.DefaultNumber = 0.0R
        Me.txtDatumPodnosenja.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDatumPodnosenja.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDatumPodnosenja.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDatumPodnosenja.Location = New System.Drawing.Point(544, 373)
        Me.txtDatumPodnosenja.MandatoryErrorText = Nothing
        Me.txtDatumPodnosenja.MaxLength = 32
        Me.txtDatumPodnosenja.Name = "txtDatumPodnosenja"
        Me.txtDatumPodnosenja.Size = New System.Drawing.Size(178, 21)
        Me.txtDatumPodnosenja.TabIndex = 19
        Me.txtDatumPodnosenja.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDatumPodnosenja
        '
        Me.lblDatumPodnosenja.AutoSize = True
        Me.lblDatumPodnosenja.Location = New System.Drawing.Point(541, 357)
        Me.lblDatumPodnosenja.Name = "lblDatumPodnosenja"
        Me.lblDatumPodnosenja.Size = New System.Drawing.Size(104, 13)
        Me.lblDatumPodnosenja.TabIndex = 20
        Me.lblDatumPodnosenja.Text = "lblDatumPodnosenja"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbObrazacGip1022)
        Me.GroupBox1.Controls.Add(Me.rbObrazac1001)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 357)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(515, 139)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        '
        'rbObrazacGip1022
        '
        Me.rbObrazacGip1022.AutoSize = True
        Me.rbObrazacGip1022.Location = New System.Drawing.Point(21, 54)
        Me.rbObrazacGip1022.Name = "rbObrazacGip1022"
        Me.rbObrazacGip1022.Size = New System.Drawing.Size(114, 17)
        Me.rbObrazacGip1022.TabIndex = 1
        Me.rbObrazacGip1022.Text = "rbObrazacGip1022"
        Me.rbObrazacGip1022.UseVisualStyleBackColor = True
        '
        'rbObrazac1001
        '
        Me.rbObrazac1001.AutoSize = True
        Me.rbObrazac1001.Checked = True
        Me.rbObrazac1001.Location = New System.Drawing.Point(21, 31)
        Me.rbObrazac1001.Name = "rbObrazac1001"
        Me.rbObrazac1001.Size = New System.Drawing.Size(99, 17)
        Me.rbObrazac1001.TabIndex = 0
        Me.rbObrazac1001.TabStop = True
        Me.rbObrazac1001.Text = "rbObrazac1001"
        Me.rbObrazac1001.UseVisualStyleBackColor = True
        '
        'chkPrikaziArhivu
        '
        Me.chkPrikaziArhivu.AutoSize = True
        Me.chkPrikaziArhivu.Location = New System.Drawing.Point(12, 332)
        Me.chkPrikaziArhivu.Name = "chkPrikaziArhivu"
        Me.chkPrikaziArhivu.Size = New System.Drawing.Size(103, 17)
        Me.chkPrikaziArhivu.TabIndex = 22
        Me.chkPrikaziArhivu.Text = "chkPrikaziArhivu"
        Me.chkPrikaziArhivu.UseVisualStyleBackColor = True
        '
        'PlaceXMLForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(734, 508)
        Me.Controls.Add(Me.chkPrikaziArhivu)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblDatumPodnosenja)
        Me.Controls.Add(Me.txtDatumPodnosenja)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdExport)
        Me.Controls.Add(Me.LV)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PlaceXMLForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PlaceXMLForm"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdExport As System.Windows.Forms.Button
    Friend WithEvents sfd As System.Windows.Forms.SaveFileDialog
    Friend WithEvents txtDatumPodnosenja As CalnoVex.ELTextVS8
    Friend WithEvents lblDatumPodnosenja As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbObrazac1001 As System.Windows.Forms.RadioButton
    Friend WithEvents rbObrazacGip1022 As System.Windows.Forms.RadioButton
    Friend WithEvents chkPrikaziArhivu As System.Windows.Forms.CheckBox
End Class
