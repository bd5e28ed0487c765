<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UgovoriKupciZagadjivaci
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
        Me.lblFilter = New System.Windows.Forms.Label()
        Me.cboFilter = New CalnoVex.ELComboVS8()
        Me.LV = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.PN = New System.Windows.Forms.Panel()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.lblProject = New System.Windows.Forms.Label()
        Me.cboProject = New CalnoVex.ELComboVS8()
        Me.lblWBCode = New System.Windows.Forms.Label()
        Me.txtWBCode = New CalnoVex.ELTextVS8()
        Me.lblNazivLoc = New System.Windows.Forms.Label()
        Me.txtNazivLoc = New CalnoVex.ELTextVS8()
        Me.lblNazivEng = New System.Windows.Forms.Label()
        Me.txtNazivEng = New CalnoVex.ELTextVS8()
        Me.lblPartner = New System.Windows.Forms.Label()
        Me.cboPartner = New CalnoVex.ELComboVS8()
        Me.lblGrad = New System.Windows.Forms.Label()
        Me.cboGrad = New CalnoVex.ELComboVS8()
        Me.lblKorisnik = New System.Windows.Forms.Label()
        Me.cboKorisnik = New CalnoVex.ELComboVS8()
        Me.lblPrijavljen = New System.Windows.Forms.Label()
        Me.txtPrijavljen = New CalnoVex.ELTextVS8()
        Me.lblZBroj = New System.Windows.Forms.Label()
        Me.txtZBroj = New CalnoVex.ELTextVS8()
        Me.lblZDatum = New System.Windows.Forms.Label()
        Me.txtZDatum = New CalnoVex.ELTextVS8()
        Me.lblZStatus = New System.Windows.Forms.Label()
        Me.txtZStatus = New CalnoVex.ELTextVS8()
        Me.lblZIznos = New System.Windows.Forms.Label()
        Me.txtZIznos = New CalnoVex.ELTextVS8()
        Me.lblNapomena = New System.Windows.Forms.Label()
        Me.txtNapomena = New CalnoVex.ELTextVS8()
        Me.lblZNacin = New System.Windows.Forms.Label()
        Me.cboZNacin = New CalnoVex.ELComboVS8()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdModify = New System.Windows.Forms.Button()
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.PN.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblFilter
        '
        Me.lblFilter.AutoSize = True
        Me.lblFilter.Location = New System.Drawing.Point(12, 15)
        Me.lblFilter.Name = "lblFilter"
        Me.lblFilter.Size = New System.Drawing.Size(50, 13)
        Me.lblFilter.TabIndex = 0
        Me.lblFilter.Text = "lblFilter"
        '
        'cboFilter
        '
        Me.cboFilter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFilter.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboFilter.FormattingEnabled = True
        Me.cboFilter.LeaveFocusColor = System.Drawing.Color.White
        Me.cboFilter.Location = New System.Drawing.Point(80, 12)
        Me.cboFilter.Name = "cboFilter"
        Me.cboFilter.Size = New System.Drawing.Size(120, 21)
        Me.cboFilter.TabIndex = 1
        '
        'LV
        '
        Me.LV.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(12, 40)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(900, 440)
        Me.LV.TabIndex = 2
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "ColumnHeader1"
        Me.ColumnHeader1.Width = 50
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "ColumnHeader2"
        Me.ColumnHeader2.Width = 70
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "ColumnHeader3"
        Me.ColumnHeader3.Width = 60
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "ColumnHeader4"
        Me.ColumnHeader4.Width = 100
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "ColumnHeader5"
        Me.ColumnHeader5.Width = 220
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "ColumnHeader6"
        Me.ColumnHeader6.Width = 180
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "ColumnHeader7"
        Me.ColumnHeader7.Width = 100
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "ColumnHeader8"
        Me.ColumnHeader8.Width = 140
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "ColumnHeader9"
        Me.ColumnHeader9.Width = 90
        '
        'PN
        '
        Me.PN.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PN.Controls.Add(Me.lblCode)
        Me.PN.Controls.Add(Me.lblProject)
        Me.PN.Controls.Add(Me.cboProject)
        Me.PN.Controls.Add(Me.lblWBCode)
        Me.PN.Controls.Add(Me.txtWBCode)
        Me.PN.Controls.Add(Me.lblNazivLoc)
        Me.PN.Controls.Add(Me.txtNazivLoc)
        Me.PN.Controls.Add(Me.lblNazivEng)
        Me.PN.Controls.Add(Me.txtNazivEng)
        Me.PN.Controls.Add(Me.lblPartner)
        Me.PN.Controls.Add(Me.cboPartner)
        Me.PN.Controls.Add(Me.lblGrad)
        Me.PN.Controls.Add(Me.cboGrad)
        Me.PN.Controls.Add(Me.lblKorisnik)
        Me.PN.Controls.Add(Me.cboKorisnik)
        Me.PN.Controls.Add(Me.lblPrijavljen)
        Me.PN.Controls.Add(Me.txtPrijavljen)
        Me.PN.Controls.Add(Me.lblZBroj)
        Me.PN.Controls.Add(Me.txtZBroj)
        Me.PN.Controls.Add(Me.lblZDatum)
        Me.PN.Controls.Add(Me.txtZDatum)
        Me.PN.Controls.Add(Me.lblZStatus)
        Me.PN.Controls.Add(Me.txtZStatus)
        Me.PN.Controls.Add(Me.lblZIznos)
        Me.PN.Controls.Add(Me.txtZIznos)
        Me.PN.Controls.Add(Me.lblNapomena)
        Me.PN.Controls.Add(Me.txtNapomena)
        Me.PN.Controls.Add(Me.lblZNacin)
        Me.PN.Controls.Add(Me.cboZNacin)
        Me.PN.Location = New System.Drawing.Point(12, 40)
        Me.PN.Name = "PN"
        Me.PN.Size = New System.Drawing.Size(900, 440)
        Me.PN.TabIndex = 3
        Me.PN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PN.Visible = False
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.Location = New System.Drawing.Point(800, 8)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(40, 13)
        Me.lblCode.TabIndex = 4
        Me.lblCode.Text = ""
        '
        'lblProject
        '
        Me.lblProject.AutoSize = True
        Me.lblProject.Location = New System.Drawing.Point(12, 15)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(100, 13)
        Me.lblProject.TabIndex = 5
        Me.lblProject.Text = "lblProject"
        '
        'cboProject
        '
        Me.cboProject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProject.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboProject.FormattingEnabled = True
        Me.cboProject.LeaveFocusColor = System.Drawing.Color.White
        Me.cboProject.Location = New System.Drawing.Point(140, 12)
        Me.cboProject.Name = "cboProject"
        Me.cboProject.Size = New System.Drawing.Size(160, 21)
        Me.cboProject.TabIndex = 6
        '
        'lblWBCode
        '
        Me.lblWBCode.AutoSize = True
        Me.lblWBCode.Location = New System.Drawing.Point(12, 42)
        Me.lblWBCode.Name = "lblWBCode"
        Me.lblWBCode.Size = New System.Drawing.Size(100, 13)
        Me.lblWBCode.TabIndex = 7
        Me.lblWBCode.Text = "lblWBCode"
        '
        'txtWBCode
        '
        Me.txtWBCode.DefaultNumber = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtWBCode.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtWBCode.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtWBCode.LeaveFocusColor = System.Drawing.Color.White
        Me.txtWBCode.Location = New System.Drawing.Point(140, 39)
        Me.txtWBCode.MaxLength = 64
        Me.txtWBCode.Name = "txtWBCode"
        Me.txtWBCode.Size = New System.Drawing.Size(80, 21)
        Me.txtWBCode.TabIndex = 8
        '
        'lblNazivLoc
        '
        Me.lblNazivLoc.AutoSize = True
        Me.lblNazivLoc.Location = New System.Drawing.Point(12, 69)
        Me.lblNazivLoc.Name = "lblNazivLoc"
        Me.lblNazivLoc.Size = New System.Drawing.Size(100, 13)
        Me.lblNazivLoc.TabIndex = 9
        Me.lblNazivLoc.Text = "lblNazivLoc"
        '
        'txtNazivLoc
        '
        Me.txtNazivLoc.DefaultNumber = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNazivLoc.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNazivLoc.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtNazivLoc.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNazivLoc.Location = New System.Drawing.Point(140, 66)
        Me.txtNazivLoc.MaxLength = 64
        Me.txtNazivLoc.Name = "txtNazivLoc"
        Me.txtNazivLoc.Size = New System.Drawing.Size(300, 21)
        Me.txtNazivLoc.TabIndex = 10
        '
        'lblNazivEng
        '
        Me.lblNazivEng.AutoSize = True
        Me.lblNazivEng.Location = New System.Drawing.Point(12, 96)
        Me.lblNazivEng.Name = "lblNazivEng"
        Me.lblNazivEng.Size = New System.Drawing.Size(100, 13)
        Me.lblNazivEng.TabIndex = 11
        Me.lblNazivEng.Text = "lblNazivEng"
        '
        'txtNazivEng
        '
        Me.txtNazivEng.DefaultNumber = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNazivEng.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNazivEng.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtNazivEng.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNazivEng.Location = New System.Drawing.Point(140, 93)
        Me.txtNazivEng.MaxLength = 64
        Me.txtNazivEng.Name = "txtNazivEng"
        Me.txtNazivEng.Size = New System.Drawing.Size(300, 21)
        Me.txtNazivEng.TabIndex = 12
        '
        'lblPartner
        '
        Me.lblPartner.AutoSize = True
        Me.lblPartner.Location = New System.Drawing.Point(12, 123)
        Me.lblPartner.Name = "lblPartner"
        Me.lblPartner.Size = New System.Drawing.Size(100, 13)
        Me.lblPartner.TabIndex = 13
        Me.lblPartner.Text = "lblPartner"
        '
        'cboPartner
        '
        Me.cboPartner.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPartner.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboPartner.FormattingEnabled = True
        Me.cboPartner.LeaveFocusColor = System.Drawing.Color.White
        Me.cboPartner.Location = New System.Drawing.Point(140, 120)
        Me.cboPartner.Name = "cboPartner"
        Me.cboPartner.Size = New System.Drawing.Size(300, 21)
        Me.cboPartner.TabIndex = 14
        '
        'lblGrad
        '
        Me.lblGrad.AutoSize = True
        Me.lblGrad.Location = New System.Drawing.Point(12, 150)
        Me.lblGrad.Name = "lblGrad"
        Me.lblGrad.Size = New System.Drawing.Size(100, 13)
        Me.lblGrad.TabIndex = 15
        Me.lblGrad.Text = "lblGrad"
        '
        'cboGrad
        '
        Me.cboGrad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGrad.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboGrad.FormattingEnabled = True
        Me.cboGrad.LeaveFocusColor = System.Drawing.Color.White
        Me.cboGrad.Location = New System.Drawing.Point(140, 147)
        Me.cboGrad.Name = "cboGrad"
        Me.cboGrad.Size = New System.Drawing.Size(200, 21)
        Me.cboGrad.TabIndex = 16
        '
        'lblKorisnik
        '
        Me.lblKorisnik.AutoSize = True
        Me.lblKorisnik.Location = New System.Drawing.Point(12, 177)
        Me.lblKorisnik.Name = "lblKorisnik"
        Me.lblKorisnik.Size = New System.Drawing.Size(100, 13)
        Me.lblKorisnik.TabIndex = 17
        Me.lblKorisnik.Text = "lblKorisnik"
        '
        'cboKorisnik
        '
        Me.cboKorisnik.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKorisnik.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboKorisnik.FormattingEnabled = True
        Me.cboKorisnik.LeaveFocusColor = System.Drawing.Color.White
        Me.cboKorisnik.Location = New System.Drawing.Point(140, 174)
        Me.cboKorisnik.Name = "cboKorisnik"
        Me.cboKorisnik.Size = New System.Drawing.Size(200, 21)
        Me.cboKorisnik.TabIndex = 18
        '
        'lblPrijavljen
        '
        Me.lblPrijavljen.AutoSize = True
        Me.lblPrijavljen.Location = New System.Drawing.Point(12, 204)
        Me.lblPrijavljen.Name = "lblPrijavljen"
        Me.lblPrijavljen.Size = New System.Drawing.Size(100, 13)
        Me.lblPrijavljen.TabIndex = 19
        Me.lblPrijavljen.Text = "lblPrijavljen"
        '
        'txtPrijavljen
        '
        Me.txtPrijavljen.DefaultNumber = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPrijavljen.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPrijavljen.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtPrijavljen.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPrijavljen.Location = New System.Drawing.Point(140, 201)
        Me.txtPrijavljen.Name = "txtPrijavljen"
        Me.txtPrijavljen.Size = New System.Drawing.Size(100, 21)
        Me.txtPrijavljen.TabIndex = 20
        '
        'lblZBroj
        '
        Me.lblZBroj.AutoSize = True
        Me.lblZBroj.Location = New System.Drawing.Point(12, 231)
        Me.lblZBroj.Name = "lblZBroj"
        Me.lblZBroj.Size = New System.Drawing.Size(100, 13)
        Me.lblZBroj.TabIndex = 21
        Me.lblZBroj.Text = "lblZBroj"
        '
        'txtZBroj
        '
        Me.txtZBroj.DefaultNumber = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtZBroj.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtZBroj.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtZBroj.LeaveFocusColor = System.Drawing.Color.White
        Me.txtZBroj.Location = New System.Drawing.Point(140, 228)
        Me.txtZBroj.MaxLength = 255
        Me.txtZBroj.Name = "txtZBroj"
        Me.txtZBroj.Size = New System.Drawing.Size(200, 21)
        Me.txtZBroj.TabIndex = 22
        '
        'lblZDatum
        '
        Me.lblZDatum.AutoSize = True
        Me.lblZDatum.Location = New System.Drawing.Point(12, 258)
        Me.lblZDatum.Name = "lblZDatum"
        Me.lblZDatum.Size = New System.Drawing.Size(100, 13)
        Me.lblZDatum.TabIndex = 23
        Me.lblZDatum.Text = "lblZDatum"
        '
        'txtZDatum
        '
        Me.txtZDatum.DefaultNumber = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtZDatum.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtZDatum.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtZDatum.LeaveFocusColor = System.Drawing.Color.White
        Me.txtZDatum.Location = New System.Drawing.Point(140, 255)
        Me.txtZDatum.Name = "txtZDatum"
        Me.txtZDatum.Size = New System.Drawing.Size(100, 21)
        Me.txtZDatum.TabIndex = 24
        '
        'lblZStatus
        '
        Me.lblZStatus.AutoSize = True
        Me.lblZStatus.Location = New System.Drawing.Point(12, 285)
        Me.lblZStatus.Name = "lblZStatus"
        Me.lblZStatus.Size = New System.Drawing.Size(100, 13)
        Me.lblZStatus.TabIndex = 25
        Me.lblZStatus.Text = "lblZStatus"
        '
        'txtZStatus
        '
        Me.txtZStatus.DefaultNumber = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtZStatus.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtZStatus.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtZStatus.LeaveFocusColor = System.Drawing.Color.White
        Me.txtZStatus.Location = New System.Drawing.Point(140, 282)
        Me.txtZStatus.MaxLength = 255
        Me.txtZStatus.Name = "txtZStatus"
        Me.txtZStatus.Size = New System.Drawing.Size(300, 21)
        Me.txtZStatus.TabIndex = 26
        '
        'lblZIznos
        '
        Me.lblZIznos.AutoSize = True
        Me.lblZIznos.Location = New System.Drawing.Point(12, 312)
        Me.lblZIznos.Name = "lblZIznos"
        Me.lblZIznos.Size = New System.Drawing.Size(100, 13)
        Me.lblZIznos.TabIndex = 27
        Me.lblZIznos.Text = "lblZIznos"
        '
        'txtZIznos
        '
        Me.txtZIznos.Decimals = 2
        Me.txtZIznos.DefaultNumber = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtZIznos.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtZIznos.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtZIznos.LeaveFocusColor = System.Drawing.Color.White
        Me.txtZIznos.Location = New System.Drawing.Point(140, 309)
        Me.txtZIznos.Name = "txtZIznos"
        Me.txtZIznos.Size = New System.Drawing.Size(120, 21)
        Me.txtZIznos.TabIndex = 28
        '
        'lblNapomena
        '
        Me.lblNapomena.AutoSize = True
        Me.lblNapomena.Location = New System.Drawing.Point(12, 339)
        Me.lblNapomena.Name = "lblNapomena"
        Me.lblNapomena.Size = New System.Drawing.Size(100, 13)
        Me.lblNapomena.TabIndex = 29
        Me.lblNapomena.Text = "lblNapomena"
        '
        'txtNapomena
        '
        Me.txtNapomena.DefaultNumber = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNapomena.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNapomena.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtNapomena.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNapomena.Location = New System.Drawing.Point(140, 336)
        Me.txtNapomena.MaxLength = 4000
        Me.txtNapomena.Multiline = True
        Me.txtNapomena.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNapomena.Name = "txtNapomena"
        Me.txtNapomena.Size = New System.Drawing.Size(300, 60)
        Me.txtNapomena.TabIndex = 30
        '
        'lblZNacin
        '
        Me.lblZNacin.AutoSize = True
        Me.lblZNacin.Location = New System.Drawing.Point(470, 15)
        Me.lblZNacin.Name = "lblZNacin"
        Me.lblZNacin.Size = New System.Drawing.Size(110, 13)
        Me.lblZNacin.TabIndex = 31
        Me.lblZNacin.Text = "lblZNacin"
        '
        'cboZNacin
        '
        Me.cboZNacin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.cboZNacin.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboZNacin.FormattingEnabled = True
        Me.cboZNacin.LeaveFocusColor = System.Drawing.Color.White
        Me.cboZNacin.Location = New System.Drawing.Point(600, 12)
        Me.cboZNacin.Name = "cboZNacin"
        Me.cboZNacin.Size = New System.Drawing.Size(200, 21)
        Me.cboZNacin.TabIndex = 32
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 490)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 33
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.Location = New System.Drawing.Point(550, 490)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 34
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDelete.Location = New System.Drawing.Point(642, 490)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(86, 26)
        Me.cmdDelete.TabIndex = 35
        Me.cmdDelete.Text = "delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdModify
        '
        Me.cmdModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdModify.Location = New System.Drawing.Point(734, 490)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(86, 26)
        Me.cmdModify.TabIndex = 36
        Me.cmdModify.Text = "modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdNew.Location = New System.Drawing.Point(826, 490)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(86, 26)
        Me.cmdNew.TabIndex = 37
        Me.cmdNew.Text = "new"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'UgovoriKupciZagadjivaci
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(924, 528)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.cmdModify)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.PN)
        Me.Controls.Add(Me.LV)
        Me.Controls.Add(Me.cboFilter)
        Me.Controls.Add(Me.lblFilter)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.KeyPreview = True
        Me.Name = "UgovoriKupciZagadjivaci"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "UgovoriKupciZagadjivaci"
        Me.PN.ResumeLayout(False)
        Me.PN.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblFilter As System.Windows.Forms.Label
    Friend WithEvents cboFilter As CalnoVex.ELComboVS8
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PN As System.Windows.Forms.Panel
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents lblProject As System.Windows.Forms.Label
    Friend WithEvents cboProject As CalnoVex.ELComboVS8
    Friend WithEvents lblWBCode As System.Windows.Forms.Label
    Friend WithEvents txtWBCode As CalnoVex.ELTextVS8
    Friend WithEvents lblNazivLoc As System.Windows.Forms.Label
    Friend WithEvents txtNazivLoc As CalnoVex.ELTextVS8
    Friend WithEvents lblNazivEng As System.Windows.Forms.Label
    Friend WithEvents txtNazivEng As CalnoVex.ELTextVS8
    Friend WithEvents lblPartner As System.Windows.Forms.Label
    Friend WithEvents cboPartner As CalnoVex.ELComboVS8
    Friend WithEvents lblGrad As System.Windows.Forms.Label
    Friend WithEvents cboGrad As CalnoVex.ELComboVS8
    Friend WithEvents lblKorisnik As System.Windows.Forms.Label
    Friend WithEvents cboKorisnik As CalnoVex.ELComboVS8
    Friend WithEvents lblPrijavljen As System.Windows.Forms.Label
    Friend WithEvents txtPrijavljen As CalnoVex.ELTextVS8
    Friend WithEvents lblZBroj As System.Windows.Forms.Label
    Friend WithEvents txtZBroj As CalnoVex.ELTextVS8
    Friend WithEvents lblZDatum As System.Windows.Forms.Label
    Friend WithEvents txtZDatum As CalnoVex.ELTextVS8
    Friend WithEvents lblZStatus As System.Windows.Forms.Label
    Friend WithEvents txtZStatus As CalnoVex.ELTextVS8
    Friend WithEvents lblZIznos As System.Windows.Forms.Label
    Friend WithEvents txtZIznos As CalnoVex.ELTextVS8
    Friend WithEvents lblNapomena As System.Windows.Forms.Label
    Friend WithEvents txtNapomena As CalnoVex.ELTextVS8
    Friend WithEvents lblZNacin As System.Windows.Forms.Label
    Friend WithEvents cboZNacin As CalnoVex.ELComboVS8
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdModify As System.Windows.Forms.Button
    Friend WithEvents cmdNew As System.Windows.Forms.Button
End Class
