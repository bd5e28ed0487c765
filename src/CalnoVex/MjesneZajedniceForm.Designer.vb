<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MjesneZajedniceForm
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
        Me.TV = New System.Windows.Forms.TreeView()
        Me.LV = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdModify = New System.Windows.Forms.Button()
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.PNL = New System.Windows.Forms.Panel()
        Me.cboGrad = New CalnoVex.ELComboVS8()
        Me.lblGrad = New System.Windows.Forms.Label()
        Me.txtNaziv = New CalnoVex.ELTextVS8()
        Me.lblNaziv = New System.Windows.Forms.Label()
        Me.txtPovrsina = New CalnoVex.ELTextVS8()
        Me.lblPovrsina = New System.Windows.Forms.Label()
        Me.txtBrojStanovnika = New CalnoVex.ELTextVS8()
        Me.txtNadmorskaVisina = New CalnoVex.ELTextVS8()
        Me.lblBrojStanovnika = New System.Windows.Forms.Label()
        Me.lblNadmorskaVisina = New System.Windows.Forms.Label()
        Me.txtRijeke = New CalnoVex.ELTextVS8()
        Me.txtPlanine = New CalnoVex.ELTextVS8()
        Me.txtIstSpomenici = New CalnoVex.ELTextVS8()
        Me.txtPrivObjekti = New CalnoVex.ELTextVS8()
        Me.lblRijeke = New System.Windows.Forms.Label()
        Me.lblPlanine = New System.Windows.Forms.Label()
        Me.lblIstSpomenici = New System.Windows.Forms.Label()
        Me.lblPrivObjekti = New System.Windows.Forms.Label()
        Me.txtStokaKrupna = New CalnoVex.ELTextVS8()
        Me.txtStokaSitna = New CalnoVex.ELTextVS8()
        Me.lblStokaKrupna = New System.Windows.Forms.Label()
        Me.lblStokaSitna = New System.Windows.Forms.Label()
        Me.txtKontakt = New CalnoVex.ELTextVS8()
        Me.lblKontakt = New System.Windows.Forms.Label()
        Me.txtNaselja = New CalnoVex.ELTextVS8()
        Me.txtPotrebe = New CalnoVex.ELTextVS8()
        Me.lblNaselja = New System.Windows.Forms.Label()
        Me.lblPotrebe = New System.Windows.Forms.Label()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.PNL.SuspendLayout
        Me.SuspendLayout
        '
        'TV
        '
        Me.TV.HideSelection = false
        Me.TV.Location = New System.Drawing.Point(12, 12)
        Me.TV.Name = "TV"
        Me.TV.Size = New System.Drawing.Size(256, 584)
        Me.TV.TabIndex = 0
        '
        'LV
        '
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.LV.FullRowSelect = true
        Me.LV.GridLines = true
        Me.LV.HideSelection = false
        Me.LV.Location = New System.Drawing.Point(274, 12)
        Me.LV.MultiSelect = false
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(596, 584)
        Me.LV.TabIndex = 3
        Me.LV.UseCompatibleStateImageBehavior = false
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 160
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 410
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(876, 569)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 21
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = true
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(876, 537)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 20
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = true
        '
        'cmdDelete
        '
        Me.cmdDelete.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdDelete.Location = New System.Drawing.Point(876, 494)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(86, 26)
        Me.cmdDelete.TabIndex = 19
        Me.cmdDelete.Text = "delete"
        Me.cmdDelete.UseVisualStyleBackColor = true
        '
        'cmdModify
        '
        Me.cmdModify.Location = New System.Drawing.Point(876, 462)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(86, 26)
        Me.cmdModify.TabIndex = 18
        Me.cmdModify.Text = "modify"
        Me.cmdModify.UseVisualStyleBackColor = true
        '
        'cmdNew
        '
        Me.cmdNew.Location = New System.Drawing.Point(876, 430)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(86, 26)
        Me.cmdNew.TabIndex = 17
        Me.cmdNew.Text = "new"
        Me.cmdNew.UseVisualStyleBackColor = true
        '
        'PNL
        '
        Me.PNL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PNL.Controls.Add(Me.lblCode)
        Me.PNL.Controls.Add(Me.lblPotrebe)
        Me.PNL.Controls.Add(Me.lblNaselja)
        Me.PNL.Controls.Add(Me.txtPotrebe)
        Me.PNL.Controls.Add(Me.txtNaselja)
        Me.PNL.Controls.Add(Me.lblKontakt)
        Me.PNL.Controls.Add(Me.txtKontakt)
        Me.PNL.Controls.Add(Me.lblStokaSitna)
        Me.PNL.Controls.Add(Me.lblStokaKrupna)
        Me.PNL.Controls.Add(Me.txtStokaSitna)
        Me.PNL.Controls.Add(Me.txtStokaKrupna)
        Me.PNL.Controls.Add(Me.lblPrivObjekti)
        Me.PNL.Controls.Add(Me.lblIstSpomenici)
        Me.PNL.Controls.Add(Me.lblPlanine)
        Me.PNL.Controls.Add(Me.lblRijeke)
        Me.PNL.Controls.Add(Me.txtPrivObjekti)
        Me.PNL.Controls.Add(Me.txtIstSpomenici)
        Me.PNL.Controls.Add(Me.txtPlanine)
        Me.PNL.Controls.Add(Me.txtRijeke)
        Me.PNL.Controls.Add(Me.lblNadmorskaVisina)
        Me.PNL.Controls.Add(Me.lblBrojStanovnika)
        Me.PNL.Controls.Add(Me.txtNadmorskaVisina)
        Me.PNL.Controls.Add(Me.txtBrojStanovnika)
        Me.PNL.Controls.Add(Me.lblPovrsina)
        Me.PNL.Controls.Add(Me.txtPovrsina)
        Me.PNL.Controls.Add(Me.lblNaziv)
        Me.PNL.Controls.Add(Me.txtNaziv)
        Me.PNL.Controls.Add(Me.lblGrad)
        Me.PNL.Controls.Add(Me.cboGrad)
        Me.PNL.Location = New System.Drawing.Point(113, 24)
        Me.PNL.Name = "PNL"
        Me.PNL.Size = New System.Drawing.Size(595, 582)
        Me.PNL.TabIndex = 22
        Me.PNL.Visible = false
        '
        'cboGrad
        '
        Me.cboGrad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGrad.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.cboGrad.FormattingEnabled = true
        Me.cboGrad.LeaveFocusColor = System.Drawing.Color.White
        Me.cboGrad.Location = New System.Drawing.Point(230, 37)
        Me.cboGrad.Name = "cboGrad"
        Me.cboGrad.Size = New System.Drawing.Size(169, 21)
        Me.cboGrad.TabIndex = 9
        '
        'lblGrad
        '
        Me.lblGrad.AutoSize = true
        Me.lblGrad.Location = New System.Drawing.Point(57, 40)
        Me.lblGrad.Name = "lblGrad"
        Me.lblGrad.Size = New System.Drawing.Size(40, 13)
        Me.lblGrad.TabIndex = 10
        Me.lblGrad.Text = "lblGrad"
        '
        'txtNaziv
        '
        Me.txtNaziv.DefaultNumber = 0R
        Me.txtNaziv.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.txtNaziv.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtNaziv.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNaziv.Location = New System.Drawing.Point(230, 64)
        Me.txtNaziv.MandatoryErrorText = Nothing
        Me.txtNaziv.MaxLength = 64
        Me.txtNaziv.Name = "txtNaziv"
        Me.txtNaziv.Size = New System.Drawing.Size(312, 21)
        Me.txtNaziv.TabIndex = 11
        '
        'lblNaziv
        '
        Me.lblNaziv.AutoSize = true
        Me.lblNaziv.Location = New System.Drawing.Point(57, 67)
        Me.lblNaziv.Name = "lblNaziv"
        Me.lblNaziv.Size = New System.Drawing.Size(43, 13)
        Me.lblNaziv.TabIndex = 12
        Me.lblNaziv.Text = "lblNaziv"
        '
        'txtPovrsina
        '
        Me.txtPovrsina.Decimals = 2
        Me.txtPovrsina.DefaultNumber = 0R
        Me.txtPovrsina.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.txtPovrsina.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtPovrsina.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPovrsina.Location = New System.Drawing.Point(230, 91)
        Me.txtPovrsina.MandatoryErrorText = Nothing
        Me.txtPovrsina.MaxLength = 64
        Me.txtPovrsina.Name = "txtPovrsina"
        Me.txtPovrsina.Size = New System.Drawing.Size(169, 21)
        Me.txtPovrsina.TabIndex = 13
        Me.txtPovrsina.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPovrsina
        '
        Me.lblPovrsina.AutoSize = true
        Me.lblPovrsina.Location = New System.Drawing.Point(57, 94)
        Me.lblPovrsina.Name = "lblPovrsina"
        Me.lblPovrsina.Size = New System.Drawing.Size(58, 13)
        Me.lblPovrsina.TabIndex = 14
        Me.lblPovrsina.Text = "lblPovrsina"
        '
        'txtBrojStanovnika
        '
        Me.txtBrojStanovnika.Decimals = 2
        Me.txtBrojStanovnika.DefaultNumber = 0R
        Me.txtBrojStanovnika.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.txtBrojStanovnika.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtBrojStanovnika.LeaveFocusColor = System.Drawing.Color.White
        Me.txtBrojStanovnika.Location = New System.Drawing.Point(230, 118)
        Me.txtBrojStanovnika.MandatoryErrorText = Nothing
        Me.txtBrojStanovnika.MaxLength = 64
        Me.txtBrojStanovnika.Name = "txtBrojStanovnika"
        Me.txtBrojStanovnika.Size = New System.Drawing.Size(169, 21)
        Me.txtBrojStanovnika.TabIndex = 15
        Me.txtBrojStanovnika.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNadmorskaVisina
        '
        Me.txtNadmorskaVisina.Decimals = 2
        Me.txtNadmorskaVisina.DefaultNumber = 0R
        Me.txtNadmorskaVisina.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.txtNadmorskaVisina.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtNadmorskaVisina.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNadmorskaVisina.Location = New System.Drawing.Point(230, 145)
        Me.txtNadmorskaVisina.MandatoryErrorText = Nothing
        Me.txtNadmorskaVisina.MaxLength = 64
        Me.txtNadmorskaVisina.Name = "txtNadmorskaVisina"
        Me.txtNadmorskaVisina.Size = New System.Drawing.Size(169, 21)
        Me.txtNadmorskaVisina.TabIndex = 16
        Me.txtNadmorskaVisina.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblBrojStanovnika
        '
        Me.lblBrojStanovnika.AutoSize = true
        Me.lblBrojStanovnika.Location = New System.Drawing.Point(57, 121)
        Me.lblBrojStanovnika.Name = "lblBrojStanovnika"
        Me.lblBrojStanovnika.Size = New System.Drawing.Size(89, 13)
        Me.lblBrojStanovnika.TabIndex = 17
        Me.lblBrojStanovnika.Text = "lblBrojStanovnika"
        '
        'lblNadmorskaVisina
        '
        Me.lblNadmorskaVisina.AutoSize = true
        Me.lblNadmorskaVisina.Location = New System.Drawing.Point(57, 148)
        Me.lblNadmorskaVisina.Name = "lblNadmorskaVisina"
        Me.lblNadmorskaVisina.Size = New System.Drawing.Size(97, 13)
        Me.lblNadmorskaVisina.TabIndex = 18
        Me.lblNadmorskaVisina.Text = "lblNadmorskaVisina"
        '
        'txtRijeke
        '
        Me.txtRijeke.DefaultNumber = 0R
        Me.txtRijeke.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.txtRijeke.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtRijeke.LeaveFocusColor = System.Drawing.Color.White
        Me.txtRijeke.Location = New System.Drawing.Point(230, 172)
        Me.txtRijeke.MandatoryErrorText = Nothing
        Me.txtRijeke.MaxLength = 512
        Me.txtRijeke.Name = "txtRijeke"
        Me.txtRijeke.Size = New System.Drawing.Size(312, 21)
        Me.txtRijeke.TabIndex = 19
        '
        'txtPlanine
        '
        Me.txtPlanine.DefaultNumber = 0R
        Me.txtPlanine.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.txtPlanine.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtPlanine.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPlanine.Location = New System.Drawing.Point(230, 199)
        Me.txtPlanine.MandatoryErrorText = Nothing
        Me.txtPlanine.MaxLength = 512
        Me.txtPlanine.Name = "txtPlanine"
        Me.txtPlanine.Size = New System.Drawing.Size(312, 21)
        Me.txtPlanine.TabIndex = 20
        '
        'txtIstSpomenici
        '
        Me.txtIstSpomenici.DefaultNumber = 0R
        Me.txtIstSpomenici.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.txtIstSpomenici.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtIstSpomenici.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIstSpomenici.Location = New System.Drawing.Point(230, 226)
        Me.txtIstSpomenici.MandatoryErrorText = Nothing
        Me.txtIstSpomenici.MaxLength = 512
        Me.txtIstSpomenici.Name = "txtIstSpomenici"
        Me.txtIstSpomenici.Size = New System.Drawing.Size(312, 21)
        Me.txtIstSpomenici.TabIndex = 21
        '
        'txtPrivObjekti
        '
        Me.txtPrivObjekti.DefaultNumber = 0R
        Me.txtPrivObjekti.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.txtPrivObjekti.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtPrivObjekti.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPrivObjekti.Location = New System.Drawing.Point(230, 253)
        Me.txtPrivObjekti.MandatoryErrorText = Nothing
        Me.txtPrivObjekti.MaxLength = 512
        Me.txtPrivObjekti.Name = "txtPrivObjekti"
        Me.txtPrivObjekti.Size = New System.Drawing.Size(312, 21)
        Me.txtPrivObjekti.TabIndex = 22
        '
        'lblRijeke
        '
        Me.lblRijeke.AutoSize = true
        Me.lblRijeke.Location = New System.Drawing.Point(57, 175)
        Me.lblRijeke.Name = "lblRijeke"
        Me.lblRijeke.Size = New System.Drawing.Size(46, 13)
        Me.lblRijeke.TabIndex = 23
        Me.lblRijeke.Text = "lblRijeke"
        '
        'lblPlanine
        '
        Me.lblPlanine.AutoSize = true
        Me.lblPlanine.Location = New System.Drawing.Point(57, 202)
        Me.lblPlanine.Name = "lblPlanine"
        Me.lblPlanine.Size = New System.Drawing.Size(51, 13)
        Me.lblPlanine.TabIndex = 24
        Me.lblPlanine.Text = "lblPlanine"
        '
        'lblIstSpomenici
        '
        Me.lblIstSpomenici.AutoSize = true
        Me.lblIstSpomenici.Location = New System.Drawing.Point(57, 229)
        Me.lblIstSpomenici.Name = "lblIstSpomenici"
        Me.lblIstSpomenici.Size = New System.Drawing.Size(77, 13)
        Me.lblIstSpomenici.TabIndex = 25
        Me.lblIstSpomenici.Text = "lblIstSpomenici"
        '
        'lblPrivObjekti
        '
        Me.lblPrivObjekti.AutoSize = true
        Me.lblPrivObjekti.Location = New System.Drawing.Point(57, 256)
        Me.lblPrivObjekti.Name = "lblPrivObjekti"
        Me.lblPrivObjekti.Size = New System.Drawing.Size(69, 13)
        Me.lblPrivObjekti.TabIndex = 26
        Me.lblPrivObjekti.Text = "lblPrivObjekti"
        '
        'txtStokaKrupna
        '
        Me.txtStokaKrupna.Decimals = 2
        Me.txtStokaKrupna.DefaultNumber = 0R
        Me.txtStokaKrupna.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.txtStokaKrupna.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtStokaKrupna.LeaveFocusColor = System.Drawing.Color.White
        Me.txtStokaKrupna.Location = New System.Drawing.Point(230, 280)
        Me.txtStokaKrupna.MandatoryErrorText = Nothing
        Me.txtStokaKrupna.MaxLength = 64
        Me.txtStokaKrupna.Name = "txtStokaKrupna"
        Me.txtStokaKrupna.Size = New System.Drawing.Size(169, 21)
        Me.txtStokaKrupna.TabIndex = 27
        Me.txtStokaKrupna.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtStokaSitna
        '
        Me.txtStokaSitna.Decimals = 2
        Me.txtStokaSitna.DefaultNumber = 0R
        Me.txtStokaSitna.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.txtStokaSitna.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtStokaSitna.LeaveFocusColor = System.Drawing.Color.White
        Me.txtStokaSitna.Location = New System.Drawing.Point(230, 307)
        Me.txtStokaSitna.MandatoryErrorText = Nothing
        Me.txtStokaSitna.MaxLength = 64
        Me.txtStokaSitna.Name = "txtStokaSitna"
        Me.txtStokaSitna.Size = New System.Drawing.Size(169, 21)
        Me.txtStokaSitna.TabIndex = 28
        Me.txtStokaSitna.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblStokaKrupna
        '
        Me.lblStokaKrupna.AutoSize = true
        Me.lblStokaKrupna.Location = New System.Drawing.Point(57, 283)
        Me.lblStokaKrupna.Name = "lblStokaKrupna"
        Me.lblStokaKrupna.Size = New System.Drawing.Size(78, 13)
        Me.lblStokaKrupna.TabIndex = 29
        Me.lblStokaKrupna.Text = "lblStokaKrupna"
        '
        'lblStokaSitna
        '
        Me.lblStokaSitna.AutoSize = true
        Me.lblStokaSitna.Location = New System.Drawing.Point(57, 310)
        Me.lblStokaSitna.Name = "lblStokaSitna"
        Me.lblStokaSitna.Size = New System.Drawing.Size(68, 13)
        Me.lblStokaSitna.TabIndex = 30
        Me.lblStokaSitna.Text = "lblStokaSitna"
        '
        'txtKontakt
        '
        Me.txtKontakt.DefaultNumber = 0R
        Me.txtKontakt.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.txtKontakt.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtKontakt.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKontakt.Location = New System.Drawing.Point(230, 334)
        Me.txtKontakt.MandatoryErrorText = Nothing
        Me.txtKontakt.MaxLength = 64
        Me.txtKontakt.Name = "txtKontakt"
        Me.txtKontakt.Size = New System.Drawing.Size(312, 21)
        Me.txtKontakt.TabIndex = 31
        '
        'lblKontakt
        '
        Me.lblKontakt.AutoSize = true
        Me.lblKontakt.Location = New System.Drawing.Point(57, 337)
        Me.lblKontakt.Name = "lblKontakt"
        Me.lblKontakt.Size = New System.Drawing.Size(54, 13)
        Me.lblKontakt.TabIndex = 32
        Me.lblKontakt.Text = "lblKontakt"
        '
        'txtNaselja
        '
        Me.txtNaselja.DefaultNumber = 0R
        Me.txtNaselja.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.txtNaselja.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtNaselja.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNaselja.Location = New System.Drawing.Point(230, 361)
        Me.txtNaselja.MandatoryErrorText = Nothing
        Me.txtNaselja.MaxLength = 4000
        Me.txtNaselja.Multiline = true
        Me.txtNaselja.Name = "txtNaselja"
        Me.txtNaselja.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNaselja.Size = New System.Drawing.Size(312, 103)
        Me.txtNaselja.TabIndex = 33
        '
        'txtPotrebe
        '
        Me.txtPotrebe.DefaultNumber = 0R
        Me.txtPotrebe.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.txtPotrebe.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtPotrebe.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPotrebe.Location = New System.Drawing.Point(230, 470)
        Me.txtPotrebe.MandatoryErrorText = Nothing
        Me.txtPotrebe.MaxLength = 4000
        Me.txtPotrebe.Multiline = true
        Me.txtPotrebe.Name = "txtPotrebe"
        Me.txtPotrebe.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPotrebe.Size = New System.Drawing.Size(312, 103)
        Me.txtPotrebe.TabIndex = 34
        '
        'lblNaselja
        '
        Me.lblNaselja.AutoSize = true
        Me.lblNaselja.Location = New System.Drawing.Point(57, 361)
        Me.lblNaselja.Name = "lblNaselja"
        Me.lblNaselja.Size = New System.Drawing.Size(52, 13)
        Me.lblNaselja.TabIndex = 35
        Me.lblNaselja.Text = "lblNaselja"
        '
        'lblPotrebe
        '
        Me.lblPotrebe.AutoSize = true
        Me.lblPotrebe.Location = New System.Drawing.Point(57, 470)
        Me.lblPotrebe.Name = "lblPotrebe"
        Me.lblPotrebe.Size = New System.Drawing.Size(55, 13)
        Me.lblPotrebe.TabIndex = 36
        Me.lblPotrebe.Text = "lblPotrebe"
        '
        'lblCode
        '
        Me.lblCode.AutoSize = true
        Me.lblCode.BackColor = System.Drawing.Color.Lime
        Me.lblCode.Location = New System.Drawing.Point(431, 15)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(42, 13)
        Me.lblCode.TabIndex = 37
        Me.lblCode.Text = "lblCode"
        Me.lblCode.Visible = false
        '
        'MjesneZajedniceForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(974, 608)
        Me.Controls.Add(Me.PNL)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdModify)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.LV)
        Me.Controls.Add(Me.TV)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238,Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "MjesneZajedniceForm"
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MjesneZajedniceForm"
        Me.PNL.ResumeLayout(false)
        Me.PNL.PerformLayout
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents TV As System.Windows.Forms.TreeView
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdModify As System.Windows.Forms.Button
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents PNL As System.Windows.Forms.Panel
    Friend WithEvents lblGrad As System.Windows.Forms.Label
    Friend WithEvents cboGrad As CalnoVex.ELComboVS8
    Friend WithEvents txtPovrsina As CalnoVex.ELTextVS8
    Friend WithEvents lblNaziv As System.Windows.Forms.Label
    Friend WithEvents txtNaziv As CalnoVex.ELTextVS8
    Friend WithEvents txtPrivObjekti As CalnoVex.ELTextVS8
    Friend WithEvents txtIstSpomenici As CalnoVex.ELTextVS8
    Friend WithEvents txtPlanine As CalnoVex.ELTextVS8
    Friend WithEvents txtRijeke As CalnoVex.ELTextVS8
    Friend WithEvents lblNadmorskaVisina As System.Windows.Forms.Label
    Friend WithEvents lblBrojStanovnika As System.Windows.Forms.Label
    Friend WithEvents txtNadmorskaVisina As CalnoVex.ELTextVS8
    Friend WithEvents txtBrojStanovnika As CalnoVex.ELTextVS8
    Friend WithEvents lblPovrsina As System.Windows.Forms.Label
    Friend WithEvents lblPrivObjekti As System.Windows.Forms.Label
    Friend WithEvents lblIstSpomenici As System.Windows.Forms.Label
    Friend WithEvents lblPlanine As System.Windows.Forms.Label
    Friend WithEvents lblRijeke As System.Windows.Forms.Label
    Friend WithEvents lblStokaSitna As System.Windows.Forms.Label
    Friend WithEvents lblStokaKrupna As System.Windows.Forms.Label
    Friend WithEvents txtStokaSitna As CalnoVex.ELTextVS8
    Friend WithEvents txtStokaKrupna As CalnoVex.ELTextVS8
    Friend WithEvents lblPotrebe As System.Windows.Forms.Label
    Friend WithEvents lblNaselja As System.Windows.Forms.Label
    Friend WithEvents txtPotrebe As CalnoVex.ELTextVS8
    Friend WithEvents txtNaselja As CalnoVex.ELTextVS8
    Friend WithEvents lblKontakt As System.Windows.Forms.Label
    Friend WithEvents txtKontakt As CalnoVex.ELTextVS8
    Friend WithEvents lblCode As System.Windows.Forms.Label
End Class
