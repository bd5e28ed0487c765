<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GKShemaUgovoriForm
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
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.gbKonto = New System.Windows.Forms.GroupBox()
        Me.lblShema = New System.Windows.Forms.Label()
        Me.cboShema = New CalnoVex.ELComboVS8()
        Me.cmdCopyDatum = New System.Windows.Forms.Button()
        Me.lblDok = New System.Windows.Forms.Label()
        Me.txtDatDok = New CalnoVex.ELTextVS8()
        Me.txtDok = New CalnoVex.ELTextVS8()
        Me.gbNalog = New System.Windows.Forms.GroupBox()
        Me.lblNalog = New System.Windows.Forms.LinkLabel()
        Me.lblVN = New System.Windows.Forms.LinkLabel()
        Me.lbnVN = New CalnoVex.ELTextVS8()
        Me.txtVN = New CalnoVex.ELTextVS8()
        Me.txtDatNalog = New CalnoVex.ELTextVS8()
        Me.txtNalog = New CalnoVex.ELTextVS8()
        Me.LV = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chkStatus = New System.Windows.Forms.CheckBox()
        Me.chkKamate = New System.Windows.Forms.CheckBox()
        Me.chkAnaliticki = New System.Windows.Forms.CheckBox()
        Me.cboStatus = New CalnoVex.ELComboVS8()
        Me.txtPartner = New CalnoVex.ELTextVS8()
        Me.txtGodina = New CalnoVex.ELTextVS8()
        Me.cboProject = New CalnoVex.ELComboVS8()
        Me.txtOpPos = New CalnoVex.ELTextVS8()
        Me.cmdRefresh = New System.Windows.Forms.Button()
        Me.gbKonto.SuspendLayout()
        Me.gbNalog.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdSave
        '
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdSave.Location = New System.Drawing.Point(873, 624)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(86, 26)
        Me.cmdSave.TabIndex = 103
        Me.cmdSave.Text = "save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(9, 624)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(86, 26)
        Me.cmdCancel.TabIndex = 104
        Me.cmdCancel.Text = "cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'gbKonto
        '
        Me.gbKonto.Controls.Add(Me.lblShema)
        Me.gbKonto.Controls.Add(Me.cboShema)
        Me.gbKonto.Controls.Add(Me.cmdCopyDatum)
        Me.gbKonto.Controls.Add(Me.lblDok)
        Me.gbKonto.Controls.Add(Me.txtDatDok)
        Me.gbKonto.Controls.Add(Me.txtDok)
        Me.gbKonto.Location = New System.Drawing.Point(204, 101)
        Me.gbKonto.Name = "gbKonto"
        Me.gbKonto.Size = New System.Drawing.Size(498, 76)
        Me.gbKonto.TabIndex = 106
        Me.gbKonto.TabStop = False
        '
        'lblShema
        '
        Me.lblShema.AutoSize = True
        Me.lblShema.Location = New System.Drawing.Point(15, 23)
        Me.lblShema.Name = "lblShema"
        Me.lblShema.Size = New System.Drawing.Size(49, 13)
        Me.lblShema.TabIndex = 32
        Me.lblShema.Text = "lblShema"
        '
        'cboShema
        '
        Me.cboShema.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShema.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboShema.FormattingEnabled = True
        Me.cboShema.LeaveFocusColor = System.Drawing.Color.White
        Me.cboShema.Location = New System.Drawing.Point(124, 20)
        Me.cboShema.Name = "cboShema"
        Me.cboShema.Size = New System.Drawing.Size(344, 21)
        Me.cboShema.TabIndex = 11
        '
        'cmdCopyDatum
        '
        Me.cmdCopyDatum.Location = New System.Drawing.Point(472, 46)
        Me.cmdCopyDatum.Name = "cmdCopyDatum"
        Me.cmdCopyDatum.Size = New System.Drawing.Size(20, 23)
        Me.cmdCopyDatum.TabIndex = 30
        Me.cmdCopyDatum.Text = ">"
        Me.cmdCopyDatum.UseVisualStyleBackColor = True
        '
        'lblDok
        '
        Me.lblDok.AutoSize = True
        Me.lblDok.Location = New System.Drawing.Point(15, 49)
        Me.lblDok.Name = "lblDok"
        Me.lblDok.Size = New System.Drawing.Size(35, 13)
        Me.lblDok.TabIndex = 9
        Me.lblDok.Text = "lblDok"
        '
        'txtDatDok
        '
        Me.txtDatDok.DefaultNumber = 0R
        Me.txtDatDok.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDatDok.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDatDok.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDatDok.Location = New System.Drawing.Point(262, 46)
        Me.txtDatDok.MandatoryErrorText = Nothing
        Me.txtDatDok.MaxLength = 0
        Me.txtDatDok.Name = "txtDatDok"
        Me.txtDatDok.Size = New System.Drawing.Size(206, 21)
        Me.txtDatDok.TabIndex = 13
        '
        'txtDok
        '
        Me.txtDok.DefaultNumber = 0R
        Me.txtDok.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDok.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtDok.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDok.Location = New System.Drawing.Point(124, 46)
        Me.txtDok.MandatoryErrorText = Nothing
        Me.txtDok.MaxLength = 32
        Me.txtDok.Name = "txtDok"
        Me.txtDok.Size = New System.Drawing.Size(132, 21)
        Me.txtDok.TabIndex = 12
        '
        'gbNalog
        '
        Me.gbNalog.Controls.Add(Me.lblNalog)
        Me.gbNalog.Controls.Add(Me.lblVN)
        Me.gbNalog.Controls.Add(Me.lbnVN)
        Me.gbNalog.Controls.Add(Me.txtVN)
        Me.gbNalog.Controls.Add(Me.txtDatNalog)
        Me.gbNalog.Controls.Add(Me.txtNalog)
        Me.gbNalog.Location = New System.Drawing.Point(204, 12)
        Me.gbNalog.Name = "gbNalog"
        Me.gbNalog.Size = New System.Drawing.Size(498, 81)
        Me.gbNalog.TabIndex = 105
        Me.gbNalog.TabStop = False
        '
        'lblNalog
        '
        Me.lblNalog.AutoSize = True
        Me.lblNalog.Location = New System.Drawing.Point(15, 50)
        Me.lblNalog.Name = "lblNalog"
        Me.lblNalog.Size = New System.Drawing.Size(44, 13)
        Me.lblNalog.TabIndex = 3
        Me.lblNalog.TabStop = True
        Me.lblNalog.Text = "lblNalog"
        '
        'lblVN
        '
        Me.lblVN.AutoSize = True
        Me.lblVN.Location = New System.Drawing.Point(15, 23)
        Me.lblVN.Name = "lblVN"
        Me.lblVN.Size = New System.Drawing.Size(30, 13)
        Me.lblVN.TabIndex = 0
        Me.lblVN.TabStop = True
        Me.lblVN.Text = "lblVN"
        '
        'lbnVN
        '
        Me.lbnVN.BackColor = System.Drawing.SystemColors.Control
        Me.lbnVN.DefaultNumber = 0R
        Me.lbnVN.Enabled = False
        Me.lbnVN.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnVN.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.lbnVN.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnVN.Location = New System.Drawing.Point(262, 20)
        Me.lbnVN.MandatoryErrorText = Nothing
        Me.lbnVN.MaxLength = 64
        Me.lbnVN.Name = "lbnVN"
        Me.lbnVN.Size = New System.Drawing.Size(230, 21)
        Me.lbnVN.TabIndex = 2
        '
        'txtVN
        '
        Me.txtVN.DefaultNumber = 0R
        Me.txtVN.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtVN.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtVN.LeaveFocusColor = System.Drawing.Color.White
        Me.txtVN.Location = New System.Drawing.Point(124, 20)
        Me.txtVN.MandatoryErrorText = Nothing
        Me.txtVN.MaxLength = 4
        Me.txtVN.Name = "txtVN"
        Me.txtVN.Size = New System.Drawing.Size(132, 21)
        Me.txtVN.TabIndex = 1
        '
        'txtDatNalog
        '
        Me.txtDatNalog.DefaultNumber = 0R
        Me.txtDatNalog.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDatNalog.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDatNalog.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDatNalog.Location = New System.Drawing.Point(262, 47)
        Me.txtDatNalog.MandatoryErrorText = Nothing
        Me.txtDatNalog.MaxLength = 0
        Me.txtDatNalog.Name = "txtDatNalog"
        Me.txtDatNalog.Size = New System.Drawing.Size(230, 21)
        Me.txtDatNalog.TabIndex = 3
        '
        'txtNalog
        '
        Me.txtNalog.DefaultNumber = 0R
        Me.txtNalog.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNalog.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtNalog.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNalog.Location = New System.Drawing.Point(124, 47)
        Me.txtNalog.MandatoryErrorText = Nothing
        Me.txtNalog.MaxLength = 32
        Me.txtNalog.Name = "txtNalog"
        Me.txtNalog.Size = New System.Drawing.Size(132, 21)
        Me.txtNalog.TabIndex = 2
        '
        'LV
        '
        Me.LV.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LV.CheckBoxes = True
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader4, Me.ColumnHeader8, Me.ColumnHeader9})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(9, 210)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.ShowItemToolTips = True
        Me.LV.Size = New System.Drawing.Size(958, 408)
        Me.LV.TabIndex = 107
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
        Me.ColumnHeader4.Text = "ukupno"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader4.Width = 80
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "faktura"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader8.Width = 80
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "placanje"
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader9.Width = 80
        '
        'chkStatus
        '
        Me.chkStatus.AutoSize = True
        Me.chkStatus.Checked = True
        Me.chkStatus.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkStatus.Location = New System.Drawing.Point(222, 185)
        Me.chkStatus.Name = "chkStatus"
        Me.chkStatus.Size = New System.Drawing.Size(126, 17)
        Me.chkStatus.TabIndex = 111
        Me.chkStatus.Text = "Samo izdato rješenje"
        Me.chkStatus.UseVisualStyleBackColor = True
        '
        'chkKamate
        '
        Me.chkKamate.AutoSize = True
        Me.chkKamate.Location = New System.Drawing.Point(873, 31)
        Me.chkKamate.Name = "chkKamate"
        Me.chkKamate.Size = New System.Drawing.Size(62, 17)
        Me.chkKamate.TabIndex = 112
        Me.chkKamate.Text = "Kamate"
        Me.chkKamate.UseVisualStyleBackColor = True
        '
        'chkAnaliticki
        '
        Me.chkAnaliticki.AutoSize = True
        Me.chkAnaliticki.Location = New System.Drawing.Point(873, 63)
        Me.chkAnaliticki.Name = "chkAnaliticki"
        Me.chkAnaliticki.Size = New System.Drawing.Size(67, 17)
        Me.chkAnaliticki.TabIndex = 113
        Me.chkAnaliticki.Text = "Analitički"
        Me.chkAnaliticki.UseVisualStyleBackColor = True
        '
        'cboStatus
        '
        Me.cboStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStatus.DropDownWidth = 200
        Me.cboStatus.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboStatus.FormattingEnabled = True
        Me.cboStatus.IntegralHeight = False
        Me.cboStatus.Items.AddRange(New Object() {"", "1. Izvještaj zaprimljen u Fond", "2. Izvještaj čeka nadopunu", "3. Izvještaj zadovoljava", "4. Izdato Rješenje o naknadi", "4A. Izdato Rješenje opća naknada", "4B. Izdato Rješenje operatoru sistema", "5. Izdata Obavjest da nisu obveznici plaćanja", "6. Druga kategorija pravnog lica", "7. Pravna lica koja nisu radila u obrač. god.", "8. Pravna lica koja su u sistemu operatera", "Primjen", "Izvještaj zadovoljava", "Izvještaj treba nadopuniti", "Izdano rješenje o plaćanju", "Poslana obavijest da nisu obaveznici plaćanja", "Poslana obavijest da nema zakonske regulative", "Nema obavezu monitor. NO2, SO2 i čč (OD)", "Nisu radili u obračunskoj godini"})
        Me.cboStatus.LeaveFocusColor = System.Drawing.Color.White
        Me.cboStatus.Location = New System.Drawing.Point(354, 185)
        Me.cboStatus.MaxDropDownItems = 24
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(186, 21)
        Me.cboStatus.TabIndex = 114
        '
        'txtPartner
        '
        Me.txtPartner.DefaultNumber = 0R
        Me.txtPartner.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPartner.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtPartner.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPartner.Location = New System.Drawing.Point(546, 185)
        Me.txtPartner.MandatoryErrorText = Nothing
        Me.txtPartner.MaxLength = 4
        Me.txtPartner.Name = "txtPartner"
        Me.txtPartner.Size = New System.Drawing.Size(156, 21)
        Me.txtPartner.TabIndex = 110
        '
        'txtGodina
        '
        Me.txtGodina.DefaultNumber = 0R
        Me.txtGodina.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtGodina.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtGodina.LeaveFocusColor = System.Drawing.Color.White
        Me.txtGodina.Location = New System.Drawing.Point(152, 183)
        Me.txtGodina.MandatoryErrorText = Nothing
        Me.txtGodina.MaxLength = 4
        Me.txtGodina.Name = "txtGodina"
        Me.txtGodina.Size = New System.Drawing.Size(64, 21)
        Me.txtGodina.TabIndex = 109
        '
        'cboProject
        '
        Me.cboProject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProject.DropDownWidth = 120
        Me.cboProject.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboProject.FormattingEnabled = True
        Me.cboProject.IntegralHeight = False
        Me.cboProject.LeaveFocusColor = System.Drawing.Color.White
        Me.cboProject.Location = New System.Drawing.Point(9, 183)
        Me.cboProject.MaxDropDownItems = 16
        Me.cboProject.Name = "cboProject"
        Me.cboProject.Size = New System.Drawing.Size(140, 21)
        Me.cboProject.TabIndex = 108
        '
        'txtOpPos
        '
        Me.txtOpPos.DefaultNumber = 0R
        Me.txtOpPos.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOpPos.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtOpPos.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOpPos.Location = New System.Drawing.Point(779, 185)
        Me.txtOpPos.MandatoryErrorText = Nothing
        Me.txtOpPos.MaxLength = 4
        Me.txtOpPos.Name = "txtOpPos"
        Me.txtOpPos.Size = New System.Drawing.Size(82, 21)
        Me.txtOpPos.TabIndex = 115
        Me.txtOpPos.Visible = False
        '
        'cmdRefresh
        '
        Me.cmdRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdRefresh.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdRefresh.Location = New System.Drawing.Point(825, 101)
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.Size = New System.Drawing.Size(115, 41)
        Me.cmdRefresh.TabIndex = 116
        Me.cmdRefresh.Text = "Osvježi >"
        Me.cmdRefresh.UseVisualStyleBackColor = True
        '
        'GKShemaUgovoriForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(971, 662)
        Me.Controls.Add(Me.cmdRefresh)
        Me.Controls.Add(Me.txtOpPos)
        Me.Controls.Add(Me.cboStatus)
        Me.Controls.Add(Me.chkAnaliticki)
        Me.Controls.Add(Me.chkKamate)
        Me.Controls.Add(Me.chkStatus)
        Me.Controls.Add(Me.txtPartner)
        Me.Controls.Add(Me.txtGodina)
        Me.Controls.Add(Me.cboProject)
        Me.Controls.Add(Me.LV)
        Me.Controls.Add(Me.gbKonto)
        Me.Controls.Add(Me.gbNalog)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdCancel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GKShemaUgovoriForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GKShemaUgovoriForm"
        Me.gbKonto.ResumeLayout(False)
        Me.gbKonto.PerformLayout()
        Me.gbNalog.ResumeLayout(False)
        Me.gbNalog.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents gbKonto As System.Windows.Forms.GroupBox
    Friend WithEvents lblShema As System.Windows.Forms.Label
    Friend WithEvents cboShema As CalnoVex.ELComboVS8
    Friend WithEvents cmdCopyDatum As System.Windows.Forms.Button
    Friend WithEvents lblDok As System.Windows.Forms.Label
    Friend WithEvents txtDatDok As CalnoVex.ELTextVS8
    Friend WithEvents txtDok As CalnoVex.ELTextVS8
    Friend WithEvents gbNalog As System.Windows.Forms.GroupBox
    Friend WithEvents lblNalog As System.Windows.Forms.LinkLabel
    Friend WithEvents lblVN As System.Windows.Forms.LinkLabel
    Friend WithEvents lbnVN As CalnoVex.ELTextVS8
    Friend WithEvents txtVN As CalnoVex.ELTextVS8
    Friend WithEvents txtDatNalog As CalnoVex.ELTextVS8
    Friend WithEvents txtNalog As CalnoVex.ELTextVS8
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cboProject As CalnoVex.ELComboVS8
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtGodina As CalnoVex.ELTextVS8
    Friend WithEvents txtPartner As CalnoVex.ELTextVS8
    Friend WithEvents chkStatus As System.Windows.Forms.CheckBox
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents chkKamate As System.Windows.Forms.CheckBox
    Friend WithEvents chkAnaliticki As System.Windows.Forms.CheckBox
    Friend WithEvents cboStatus As CalnoVex.ELComboVS8
    Friend WithEvents txtOpPos As CalnoVex.ELTextVS8
    Friend WithEvents cmdRefresh As System.Windows.Forms.Button
End Class
