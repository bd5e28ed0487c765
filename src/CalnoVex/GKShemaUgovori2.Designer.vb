<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GKShemaUgovori2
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
        Me.gbNalog = New System.Windows.Forms.GroupBox()
        Me.lblNalog = New System.Windows.Forms.LinkLabel()
        Me.lblVN = New System.Windows.Forms.LinkLabel()
        Me.lbnVN = New CalnoVex.ELTextVS8()
        Me.txtVN = New CalnoVex.ELTextVS8()
        Me.txtDatNalog = New CalnoVex.ELTextVS8()
        Me.txtNalog = New CalnoVex.ELTextVS8()
        Me.lblShema = New System.Windows.Forms.Label()
        Me.cboShema = New CalnoVex.ELComboVS8()
        Me.cboProject = New CalnoVex.ELComboVS8()
        Me.lblProject = New System.Windows.Forms.Label()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.LV = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmdRefresh = New System.Windows.Forms.Button()
        Me.txtFilter = New CalnoVex.ELTextVS8()
        Me.lblFilter = New System.Windows.Forms.Label()
        Me.gbNalog.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbNalog
        '
        Me.gbNalog.Controls.Add(Me.lblNalog)
        Me.gbNalog.Controls.Add(Me.lblVN)
        Me.gbNalog.Controls.Add(Me.lbnVN)
        Me.gbNalog.Controls.Add(Me.txtVN)
        Me.gbNalog.Controls.Add(Me.txtDatNalog)
        Me.gbNalog.Controls.Add(Me.txtNalog)
        Me.gbNalog.Location = New System.Drawing.Point(244, 12)
        Me.gbNalog.Name = "gbNalog"
        Me.gbNalog.Size = New System.Drawing.Size(498, 81)
        Me.gbNalog.TabIndex = 0
        Me.gbNalog.TabStop = False
        '
        'lblNalog
        '
        Me.lblNalog.AutoSize = True
        Me.lblNalog.Location = New System.Drawing.Point(15, 50)
        Me.lblNalog.Name = "lblNalog"
        Me.lblNalog.Size = New System.Drawing.Size(45, 13)
        Me.lblNalog.TabIndex = 3
        Me.lblNalog.TabStop = True
        Me.lblNalog.Text = "lblNalog"
        '
        'lblVN
        '
        Me.lblVN.AutoSize = True
        Me.lblVN.Location = New System.Drawing.Point(15, 23)
        Me.lblVN.Name = "lblVN"
        Me.lblVN.Size = New System.Drawing.Size(32, 13)
        Me.lblVN.TabIndex = 0
        Me.lblVN.TabStop = True
        Me.lblVN.Text = "lblVN"
        '
        'lbnVN
        '
        Me.lbnVN.BackColor = System.Drawing.SystemColors.Control
        Me.lbnVN.DefaultNumber = 0.0R
        Me.lbnVN.Enabled = False
        Me.lbnVN.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnVN.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.lbnVN.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnVN.Location = New System.Drawing.Point(262, 20)
        Me.lbnVN.MandatoryErrorText = Nothing
        Me.lbnVN.MaxLength = 64
        Me.lbnVN.Name = "lbnVN"
        Me.lbnVN.Size = New System.Drawing.Size(230, 20)
        Me.lbnVN.TabIndex = 2
        '
        'txtVN
        '
        Me.txtVN.DefaultNumber = 0.0R
        Me.txtVN.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtVN.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtVN.LeaveFocusColor = System.Drawing.Color.White
        Me.txtVN.Location = New System.Drawing.Point(124, 20)
        Me.txtVN.MandatoryErrorText = Nothing
        Me.txtVN.MaxLength = 4
        Me.txtVN.Name = "txtVN"
        Me.txtVN.Size = New System.Drawing.Size(132, 20)
        Me.txtVN.TabIndex = 1
        '
        'txtDatNalog
        '
        Me.txtDatNalog.DefaultNumber = 0.0R
        Me.txtDatNalog.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDatNalog.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDatNalog.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDatNalog.Location = New System.Drawing.Point(262, 47)
        Me.txtDatNalog.MandatoryErrorText = Nothing
        Me.txtDatNalog.MaxLength = 0
        Me.txtDatNalog.Name = "txtDatNalog"
        Me.txtDatNalog.Size = New System.Drawing.Size(230, 20)
        Me.txtDatNalog.TabIndex = 3
        '
        'txtNalog
        '
        Me.txtNalog.DefaultNumber = 0.0R
        Me.txtNalog.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNalog.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtNalog.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNalog.Location = New System.Drawing.Point(124, 47)
        Me.txtNalog.MandatoryErrorText = Nothing
        Me.txtNalog.MaxLength = 32
        Me.txtNalog.Name = "txtNalog"
        Me.txtNalog.Size = New System.Drawing.Size(132, 20)
        Me.txtNalog.TabIndex = 2
        '
        'lblShema
        '
        Me.lblShema.AutoSize = True
        Me.lblShema.Location = New System.Drawing.Point(259, 102)
        Me.lblShema.Name = "lblShema"
        Me.lblShema.Size = New System.Drawing.Size(50, 13)
        Me.lblShema.TabIndex = 108
        Me.lblShema.Text = "lblShema"
        '
        'cboShema
        '
        Me.cboShema.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShema.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboShema.FormattingEnabled = True
        Me.cboShema.LeaveFocusColor = System.Drawing.Color.White
        Me.cboShema.Location = New System.Drawing.Point(368, 99)
        Me.cboShema.Name = "cboShema"
        Me.cboShema.Size = New System.Drawing.Size(368, 21)
        Me.cboShema.TabIndex = 4
        '
        'cboProject
        '
        Me.cboProject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProject.DropDownWidth = 120
        Me.cboProject.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboProject.FormattingEnabled = True
        Me.cboProject.IntegralHeight = False
        Me.cboProject.LeaveFocusColor = System.Drawing.Color.White
        Me.cboProject.Location = New System.Drawing.Point(368, 126)
        Me.cboProject.MaxDropDownItems = 16
        Me.cboProject.Name = "cboProject"
        Me.cboProject.Size = New System.Drawing.Size(368, 21)
        Me.cboProject.TabIndex = 5
        '
        'lblProject
        '
        Me.lblProject.AutoSize = True
        Me.lblProject.Location = New System.Drawing.Point(259, 129)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(50, 13)
        Me.lblProject.TabIndex = 110
        Me.lblProject.Text = "lblProject"
        '
        'cmdSave
        '
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdSave.Location = New System.Drawing.Point(876, 624)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(86, 26)
        Me.cmdSave.TabIndex = 111
        Me.cmdSave.Text = "save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(12, 624)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(86, 26)
        Me.cmdCancel.TabIndex = 112
        Me.cmdCancel.Text = "cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'LV
        '
        Me.LV.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LV.CheckBoxes = True
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader4, Me.ColumnHeader8})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(4, 181)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.ShowItemToolTips = True
        Me.LV.Size = New System.Drawing.Size(958, 437)
        Me.LV.TabIndex = 8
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
        Me.ColumnHeader2.Width = 90
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "code"
        Me.ColumnHeader3.Width = 130
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "naziv loc"
        Me.ColumnHeader5.Width = 220
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "grad"
        Me.ColumnHeader6.Width = 110
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "dobav"
        Me.ColumnHeader7.Width = 150
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "potpisan"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 80
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "iznos"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader8.Width = 80
        '
        'cmdRefresh
        '
        Me.cmdRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdRefresh.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdRefresh.Location = New System.Drawing.Point(742, 106)
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.Size = New System.Drawing.Size(115, 41)
        Me.cmdRefresh.TabIndex = 7
        Me.cmdRefresh.Text = "Osvježi >"
        Me.cmdRefresh.UseVisualStyleBackColor = True
        '
        'txtFilter
        '
        Me.txtFilter.DefaultNumber = 0.0R
        Me.txtFilter.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtFilter.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtFilter.LeaveFocusColor = System.Drawing.Color.White
        Me.txtFilter.Location = New System.Drawing.Point(368, 155)
        Me.txtFilter.MandatoryErrorText = Nothing
        Me.txtFilter.MaxLength = 4
        Me.txtFilter.Name = "txtFilter"
        Me.txtFilter.Size = New System.Drawing.Size(368, 20)
        Me.txtFilter.TabIndex = 6
        '
        'lblFilter
        '
        Me.lblFilter.AutoSize = True
        Me.lblFilter.Location = New System.Drawing.Point(259, 158)
        Me.lblFilter.Name = "lblFilter"
        Me.lblFilter.Size = New System.Drawing.Size(32, 13)
        Me.lblFilter.TabIndex = 119
        Me.lblFilter.Text = "Filter:"
        '
        'GKShemaUgovori2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(971, 662)
        Me.Controls.Add(Me.lblFilter)
        Me.Controls.Add(Me.txtFilter)
        Me.Controls.Add(Me.cmdRefresh)
        Me.Controls.Add(Me.LV)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.lblProject)
        Me.Controls.Add(Me.cboProject)
        Me.Controls.Add(Me.lblShema)
        Me.Controls.Add(Me.cboShema)
        Me.Controls.Add(Me.gbNalog)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GKShemaUgovori2"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GKShemaUgovori2"
        Me.gbNalog.ResumeLayout(False)
        Me.gbNalog.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gbNalog As System.Windows.Forms.GroupBox
    Friend WithEvents lblNalog As System.Windows.Forms.LinkLabel
    Friend WithEvents lblVN As System.Windows.Forms.LinkLabel
    Friend WithEvents lbnVN As CalnoVex.ELTextVS8
    Friend WithEvents txtVN As CalnoVex.ELTextVS8
    Friend WithEvents txtDatNalog As CalnoVex.ELTextVS8
    Friend WithEvents txtNalog As CalnoVex.ELTextVS8
    Friend WithEvents lblShema As System.Windows.Forms.Label
    Friend WithEvents cboShema As CalnoVex.ELComboVS8
    Friend WithEvents cboProject As CalnoVex.ELComboVS8
    Friend WithEvents lblProject As System.Windows.Forms.Label
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdRefresh As System.Windows.Forms.Button
    Friend WithEvents txtFilter As CalnoVex.ELTextVS8
    Friend WithEvents lblFilter As System.Windows.Forms.Label
End Class
