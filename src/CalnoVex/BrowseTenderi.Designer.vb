<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BrowseTenderi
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
        Me.cboProject = New CalnoVex.ELComboVS8()
        Me.txtNazivEng = New CalnoVex.ELTextVS8()
        Me.txtNazivLoc = New CalnoVex.ELTextVS8()
        Me.cboPartner = New CalnoVex.ELComboVS8()
        Me.cboGrad = New CalnoVex.ELComboVS8()
        Me.LV = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPrenesi = New System.Windows.Forms.Button()
        Me.txtCode = New CalnoVex.ELTextVS8()
        Me.SuspendLayout()
        '
        'cboProject
        '
        Me.cboProject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProject.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboProject.FormattingEnabled = True
        Me.cboProject.LeaveFocusColor = System.Drawing.Color.White
        Me.cboProject.Location = New System.Drawing.Point(12, 12)
        Me.cboProject.Name = "cboProject"
        Me.cboProject.Size = New System.Drawing.Size(122, 21)
        Me.cboProject.TabIndex = 48
        '
        'txtNazivEng
        '
        Me.txtNazivEng.DefaultNumber = 0R
        Me.txtNazivEng.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNazivEng.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtNazivEng.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNazivEng.Location = New System.Drawing.Point(255, 12)
        Me.txtNazivEng.MandatoryErrorText = Nothing
        Me.txtNazivEng.MaxLength = 64
        Me.txtNazivEng.Name = "txtNazivEng"
        Me.txtNazivEng.Size = New System.Drawing.Size(212, 21)
        Me.txtNazivEng.TabIndex = 52
        '
        'txtNazivLoc
        '
        Me.txtNazivLoc.DefaultNumber = 0R
        Me.txtNazivLoc.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNazivLoc.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtNazivLoc.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNazivLoc.Location = New System.Drawing.Point(473, 12)
        Me.txtNazivLoc.MandatoryErrorText = Nothing
        Me.txtNazivLoc.MaxLength = 64
        Me.txtNazivLoc.Name = "txtNazivLoc"
        Me.txtNazivLoc.Size = New System.Drawing.Size(216, 21)
        Me.txtNazivLoc.TabIndex = 55
        '
        'cboPartner
        '
        Me.cboPartner.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPartner.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboPartner.FormattingEnabled = True
        Me.cboPartner.LeaveFocusColor = System.Drawing.Color.White
        Me.cboPartner.Location = New System.Drawing.Point(812, 12)
        Me.cboPartner.Name = "cboPartner"
        Me.cboPartner.Size = New System.Drawing.Size(123, 21)
        Me.cboPartner.TabIndex = 54
        '
        'cboGrad
        '
        Me.cboGrad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGrad.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboGrad.FormattingEnabled = True
        Me.cboGrad.LeaveFocusColor = System.Drawing.Color.White
        Me.cboGrad.Location = New System.Drawing.Point(695, 12)
        Me.cboGrad.Name = "cboGrad"
        Me.cboGrad.Size = New System.Drawing.Size(111, 21)
        Me.cboGrad.TabIndex = 53
        '
        'LV
        '
        Me.LV.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(12, 44)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(986, 537)
        Me.LV.TabIndex = 56
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "id"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "project"
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "code"
        Me.ColumnHeader3.Width = 120
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "naziv eng"
        Me.ColumnHeader4.Width = 220
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "naziv loc"
        Me.ColumnHeader5.Width = 220
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "grad"
        Me.ColumnHeader6.Width = 120
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "dobav"
        Me.ColumnHeader7.Width = 120
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "zabiljeske"
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 587)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 57
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrenesi
        '
        Me.cmdPrenesi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrenesi.Location = New System.Drawing.Point(912, 587)
        Me.cmdPrenesi.Name = "cmdPrenesi"
        Me.cmdPrenesi.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrenesi.TabIndex = 58
        Me.cmdPrenesi.Text = "prenesi"
        Me.cmdPrenesi.UseVisualStyleBackColor = True
        '
        'txtCode
        '
        Me.txtCode.DefaultNumber = 0R
        Me.txtCode.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtCode.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtCode.LeaveFocusColor = System.Drawing.Color.White
        Me.txtCode.Location = New System.Drawing.Point(140, 12)
        Me.txtCode.MandatoryErrorText = Nothing
        Me.txtCode.MaxLength = 64
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(109, 21)
        Me.txtCode.TabIndex = 59
        '
        'BrowseTenderi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1010, 624)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.cmdPrenesi)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.LV)
        Me.Controls.Add(Me.txtNazivLoc)
        Me.Controls.Add(Me.cboPartner)
        Me.Controls.Add(Me.cboGrad)
        Me.Controls.Add(Me.txtNazivEng)
        Me.Controls.Add(Me.cboProject)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BrowseTenderi"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BrowseTenderi"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cboProject As ELComboVS8
    Friend WithEvents txtNazivEng As ELTextVS8
    Friend WithEvents txtNazivLoc As ELTextVS8
    Friend WithEvents cboPartner As ELComboVS8
    Friend WithEvents cboGrad As ELComboVS8
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrenesi As System.Windows.Forms.Button
    Friend WithEvents txtCode As ELTextVS8
End Class
