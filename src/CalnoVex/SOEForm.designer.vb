<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SOEForm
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
        Me.LVIzvori = New System.Windows.Forms.ListView()
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbSin = New System.Windows.Forms.RadioButton()
        Me.rbAna = New System.Windows.Forms.RadioButton()
        Me.lblValuta = New System.Windows.Forms.Label()
        Me.lblDoDat = New System.Windows.Forms.Label()
        Me.lblOdDat = New System.Windows.Forms.Label()
        Me.lblDirektni = New System.Windows.Forms.Label()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cboDirektni = New CalnoVex.ELComboVS8()
        Me.cboValuta = New CalnoVex.ELComboVS8()
        Me.txtDoDat = New CalnoVex.ELTextVS8()
        Me.txtOdDat = New CalnoVex.ELTextVS8()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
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
        Me.LVProjekti.Size = New System.Drawing.Size(229, 147)
        Me.LVProjekti.TabIndex = 21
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
        'LVIzvori
        '
        Me.LVIzvori.CheckBoxes = True
        Me.LVIzvori.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader19})
        Me.LVIzvori.FullRowSelect = True
        Me.LVIzvori.GridLines = True
        Me.LVIzvori.HideSelection = False
        Me.LVIzvori.Location = New System.Drawing.Point(247, 12)
        Me.LVIzvori.MultiSelect = False
        Me.LVIzvori.Name = "LVIzvori"
        Me.LVIzvori.Size = New System.Drawing.Size(229, 147)
        Me.LVIzvori.TabIndex = 24
        Me.LVIzvori.UseCompatibleStateImageBehavior = False
        Me.LVIzvori.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Width = 20
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Width = 180
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Width = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbSin)
        Me.GroupBox2.Controls.Add(Me.rbAna)
        Me.GroupBox2.Location = New System.Drawing.Point(304, 35)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(139, 71)
        Me.GroupBox2.TabIndex = 31
        Me.GroupBox2.TabStop = False
        '
        'rbSin
        '
        Me.rbSin.AutoSize = True
        Me.rbSin.Location = New System.Drawing.Point(16, 43)
        Me.rbSin.Name = "rbSin"
        Me.rbSin.Size = New System.Drawing.Size(49, 17)
        Me.rbSin.TabIndex = 1
        Me.rbSin.Text = "rbSin"
        Me.rbSin.UseVisualStyleBackColor = True
        '
        'rbAna
        '
        Me.rbAna.AutoSize = True
        Me.rbAna.Checked = True
        Me.rbAna.Location = New System.Drawing.Point(16, 20)
        Me.rbAna.Name = "rbAna"
        Me.rbAna.Size = New System.Drawing.Size(54, 17)
        Me.rbAna.TabIndex = 0
        Me.rbAna.TabStop = True
        Me.rbAna.Text = "rbAna"
        Me.rbAna.UseVisualStyleBackColor = True
        '
        'lblValuta
        '
        Me.lblValuta.AutoSize = True
        Me.lblValuta.Location = New System.Drawing.Point(21, 77)
        Me.lblValuta.Name = "lblValuta"
        Me.lblValuta.Size = New System.Drawing.Size(47, 13)
        Me.lblValuta.TabIndex = 30
        Me.lblValuta.Text = "lblValuta"
        '
        'lblDoDat
        '
        Me.lblDoDat.AutoSize = True
        Me.lblDoDat.Location = New System.Drawing.Point(21, 50)
        Me.lblDoDat.Name = "lblDoDat"
        Me.lblDoDat.Size = New System.Drawing.Size(47, 13)
        Me.lblDoDat.TabIndex = 27
        Me.lblDoDat.Text = "lblDoDat"
        '
        'lblOdDat
        '
        Me.lblOdDat.AutoSize = True
        Me.lblOdDat.Location = New System.Drawing.Point(21, 23)
        Me.lblOdDat.Name = "lblOdDat"
        Me.lblOdDat.Size = New System.Drawing.Size(48, 13)
        Me.lblOdDat.TabIndex = 25
        Me.lblOdDat.Text = "lblOdDat"
        '
        'lblDirektni
        '
        Me.lblDirektni.AutoSize = True
        Me.lblDirektni.Location = New System.Drawing.Point(21, 104)
        Me.lblDirektni.Name = "lblDirektni"
        Me.lblDirektni.Size = New System.Drawing.Size(53, 13)
        Me.lblDirektni.TabIndex = 33
        Me.lblDirektni.Text = "lblDirektni"
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 305)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 35
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(390, 305)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 34
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cboDirektni
        '
        Me.cboDirektni.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDirektni.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboDirektni.FormattingEnabled = True
        Me.cboDirektni.LeaveFocusColor = System.Drawing.Color.White
        Me.cboDirektni.Location = New System.Drawing.Point(138, 101)
        Me.cboDirektni.Name = "cboDirektni"
        Me.cboDirektni.Size = New System.Drawing.Size(139, 21)
        Me.cboDirektni.TabIndex = 32
        '
        'cboValuta
        '
        Me.cboValuta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboValuta.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboValuta.FormattingEnabled = True
        Me.cboValuta.LeaveFocusColor = System.Drawing.Color.White
        Me.cboValuta.Location = New System.Drawing.Point(138, 74)
        Me.cboValuta.Name = "cboValuta"
        Me.cboValuta.Size = New System.Drawing.Size(139, 21)
        Me.cboValuta.TabIndex = 29
        '
        'txtDoDat
        '
        Me.txtDoDat.DefaultNumber = 0R
        Me.txtDoDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDoDat.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDoDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDoDat.Location = New System.Drawing.Point(138, 47)
        Me.txtDoDat.MandatoryErrorText = Nothing
        Me.txtDoDat.MaxLength = 16
        Me.txtDoDat.Name = "txtDoDat"
        Me.txtDoDat.Size = New System.Drawing.Size(139, 21)
        Me.txtDoDat.TabIndex = 28
        Me.txtDoDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOdDat
        '
        Me.txtOdDat.DefaultNumber = 0R
        Me.txtOdDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOdDat.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtOdDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOdDat.Location = New System.Drawing.Point(138, 20)
        Me.txtOdDat.MandatoryErrorText = Nothing
        Me.txtOdDat.MaxLength = 16
        Me.txtOdDat.Name = "txtOdDat"
        Me.txtOdDat.Size = New System.Drawing.Size(139, 21)
        Me.txtOdDat.TabIndex = 26
        Me.txtOdDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtOdDat)
        Me.GroupBox1.Controls.Add(Me.txtDoDat)
        Me.GroupBox1.Controls.Add(Me.lblOdDat)
        Me.GroupBox1.Controls.Add(Me.lblDirektni)
        Me.GroupBox1.Controls.Add(Me.lblDoDat)
        Me.GroupBox1.Controls.Add(Me.cboDirektni)
        Me.GroupBox1.Controls.Add(Me.cboValuta)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.lblValuta)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 165)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(465, 134)
        Me.GroupBox1.TabIndex = 36
        Me.GroupBox1.TabStop = False
        '
        'SOEForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(489, 341)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.LVIzvori)
        Me.Controls.Add(Me.LVProjekti)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SOEForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SOEForm"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LVProjekti As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVIzvori As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbSin As System.Windows.Forms.RadioButton
    Friend WithEvents rbAna As System.Windows.Forms.RadioButton
    Friend WithEvents lblValuta As System.Windows.Forms.Label
    Friend WithEvents cboValuta As CalnoVex.ELComboVS8
    Friend WithEvents lblDoDat As System.Windows.Forms.Label
    Friend WithEvents lblOdDat As System.Windows.Forms.Label
    Friend WithEvents txtDoDat As CalnoVex.ELTextVS8
    Friend WithEvents txtOdDat As CalnoVex.ELTextVS8
    Friend WithEvents lblDirektni As System.Windows.Forms.Label
    Friend WithEvents cboDirektni As CalnoVex.ELComboVS8
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
