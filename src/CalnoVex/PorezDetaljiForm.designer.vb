Partial Class PorezDetaljiForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.gbBracniDrug = New System.Windows.Forms.GroupBox()
        Me.lblBD_KoefOdbitka = New System.Windows.Forms.Label()
        Me.lblBD_UdioUIzdrzavanju = New System.Windows.Forms.Label()
        Me.lblBD_VlastitiPrihod = New System.Windows.Forms.Label()
        Me.lblBD_JMB = New System.Windows.Forms.Label()
        Me.lblBD_PrezimeIme = New System.Windows.Forms.Label()
        Me.gbDjeca = New System.Windows.Forms.GroupBox()
        Me.lblD_Ukupno = New System.Windows.Forms.Label()
        Me.lblD_KoefOdbitka = New System.Windows.Forms.Label()
        Me.lblD_UdioUIzdrzavanju = New System.Windows.Forms.Label()
        Me.lblD_VlastitiPrihod = New System.Windows.Forms.Label()
        Me.lblD_JMB = New System.Windows.Forms.Label()
        Me.lblD_PrezimeIme = New System.Windows.Forms.Label()
        Me.gbClanoviPorodice = New System.Windows.Forms.GroupBox()
        Me.lblC_Ukupno = New System.Windows.Forms.Label()
        Me.lblC_KoefOdbitka = New System.Windows.Forms.Label()
        Me.lblC_UdioUIzdrzavanju = New System.Windows.Forms.Label()
        Me.lblC_VlastitiPrihod = New System.Windows.Forms.Label()
        Me.lblC_Srodstvo = New System.Windows.Forms.Label()
        Me.lblC_JMB = New System.Windows.Forms.Label()
        Me.lblC_PrezimeIme = New System.Windows.Forms.Label()
        Me.gbInvalidi = New System.Windows.Forms.GroupBox()
        Me.lblI_PrezimeIme = New System.Windows.Forms.Label()
        Me.lblI_JMB = New System.Windows.Forms.Label()
        Me.lblI_Srodstvo = New System.Windows.Forms.Label()
        Me.lblI_VlastitiPrihod = New System.Windows.Forms.Label()
        Me.lblI_UdioUIzdrzavanju = New System.Windows.Forms.Label()
        Me.lblI_KoefOdbitka = New System.Windows.Forms.Label()
        Me.lblI_Ukupno = New System.Windows.Forms.Label()
        Me.lblLO_Osnovni = New System.Windows.Forms.Label()
        Me.lblKoefPorez = New System.Windows.Forms.Label()
        Me.txtKoefPorez = New CalnoVex.ELTextVS8()
        Me.txtLO_Osnovni = New CalnoVex.ELTextVS8()
        Me.txtLO_Invalidi = New CalnoVex.ELTextVS8()
        Me.txtI2_KoefOdbitka = New CalnoVex.ELTextVS8()
        Me.txtI2_UdioUIzdrzavanju = New CalnoVex.ELTextVS8()
        Me.txtI2_VlastitiPrihod = New CalnoVex.ELTextVS8()
        Me.CBOI2_Srodstvo = New CalnoVex.ELComboVS8()
        Me.txtI2_JMB = New CalnoVex.ELTextVS8()
        Me.txtI2_PrezimeIme = New CalnoVex.ELTextVS8()
        Me.txtI1_KoefOdbitka = New CalnoVex.ELTextVS8()
        Me.txtI1_UdioUIzdrzavanju = New CalnoVex.ELTextVS8()
        Me.txtI1_VlastitiPrihod = New CalnoVex.ELTextVS8()
        Me.CBOI1_Srodstvo = New CalnoVex.ELComboVS8()
        Me.txtI1_JMB = New CalnoVex.ELTextVS8()
        Me.txtI1_PrezimeIme = New CalnoVex.ELTextVS8()
        Me.txtLO_ClanoviPorodice = New CalnoVex.ELTextVS8()
        Me.txtC3_KoefOdbitka = New CalnoVex.ELTextVS8()
        Me.txtC3_UdioUIzdrzavanju = New CalnoVex.ELTextVS8()
        Me.txtC3_VlastitiPrihod = New CalnoVex.ELTextVS8()
        Me.CBOC3_Srodstvo = New CalnoVex.ELComboVS8()
        Me.txtC3_JMB = New CalnoVex.ELTextVS8()
        Me.txtC3_PrezimeIme = New CalnoVex.ELTextVS8()
        Me.txtC2_KoefOdbitka = New CalnoVex.ELTextVS8()
        Me.txtC2_UdioUIzdrzavanju = New CalnoVex.ELTextVS8()
        Me.txtC2_VlastitiPrihod = New CalnoVex.ELTextVS8()
        Me.CBOC2_Srodstvo = New CalnoVex.ELComboVS8()
        Me.txtC2_JMB = New CalnoVex.ELTextVS8()
        Me.txtC2_PrezimeIme = New CalnoVex.ELTextVS8()
        Me.txtC1_KoefOdbitka = New CalnoVex.ELTextVS8()
        Me.txtC1_UdioUIzdrzavanju = New CalnoVex.ELTextVS8()
        Me.txtC1_VlastitiPrihod = New CalnoVex.ELTextVS8()
        Me.CBOC1_Srodstvo = New CalnoVex.ELComboVS8()
        Me.txtC1_JMB = New CalnoVex.ELTextVS8()
        Me.txtC1_PrezimeIme = New CalnoVex.ELTextVS8()
        Me.txtLO_Djeca = New CalnoVex.ELTextVS8()
        Me.txtD5_KoefOdbitka = New CalnoVex.ELTextVS8()
        Me.txtD5_UdioUIzdrzavanju = New CalnoVex.ELTextVS8()
        Me.txtD5_VlastitiPrihod = New CalnoVex.ELTextVS8()
        Me.txtD5_JMB = New CalnoVex.ELTextVS8()
        Me.txtD5_PrezimeIme = New CalnoVex.ELTextVS8()
        Me.txtD4_KoefOdbitka = New CalnoVex.ELTextVS8()
        Me.txtD4_UdioUIzdrzavanju = New CalnoVex.ELTextVS8()
        Me.txtD4_VlastitiPrihod = New CalnoVex.ELTextVS8()
        Me.txtD4_JMB = New CalnoVex.ELTextVS8()
        Me.txtD4_PrezimeIme = New CalnoVex.ELTextVS8()
        Me.txtD3_KoefOdbitka = New CalnoVex.ELTextVS8()
        Me.txtD3_UdioUIzdrzavanju = New CalnoVex.ELTextVS8()
        Me.txtD3_VlastitiPrihod = New CalnoVex.ELTextVS8()
        Me.txtD3_JMB = New CalnoVex.ELTextVS8()
        Me.txtD3_PrezimeIme = New CalnoVex.ELTextVS8()
        Me.txtD2_KoefOdbitka = New CalnoVex.ELTextVS8()
        Me.txtD2_UdioUIzdrzavanju = New CalnoVex.ELTextVS8()
        Me.txtD2_VlastitiPrihod = New CalnoVex.ELTextVS8()
        Me.txtD2_JMB = New CalnoVex.ELTextVS8()
        Me.txtD2_PrezimeIme = New CalnoVex.ELTextVS8()
        Me.txtD1_KoefOdbitka = New CalnoVex.ELTextVS8()
        Me.txtD1_UdioUIzdrzavanju = New CalnoVex.ELTextVS8()
        Me.txtD1_VlastitiPrihod = New CalnoVex.ELTextVS8()
        Me.txtD1_JMB = New CalnoVex.ELTextVS8()
        Me.txtD1_PrezimeIme = New CalnoVex.ELTextVS8()
        Me.txtLO_BracniDrug = New CalnoVex.ELTextVS8()
        Me.txtBD_UdioUIzdrzavanju = New CalnoVex.ELTextVS8()
        Me.txtBD_VlasitiPrihod = New CalnoVex.ELTextVS8()
        Me.txtBD_JMB = New CalnoVex.ELTextVS8()
        Me.txtBD_PrezimeIme = New CalnoVex.ELTextVS8()
        Me.gbBracniDrug.SuspendLayout()
        Me.gbDjeca.SuspendLayout()
        Me.gbClanoviPorodice.SuspendLayout()
        Me.gbInvalidi.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 550)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 8
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(656, 550)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(86, 26)
        Me.cmdSave.TabIndex = 7
        Me.cmdSave.Text = "save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'gbBracniDrug
        '
        Me.gbBracniDrug.Controls.Add(Me.lblBD_KoefOdbitka)
        Me.gbBracniDrug.Controls.Add(Me.lblBD_UdioUIzdrzavanju)
        Me.gbBracniDrug.Controls.Add(Me.txtLO_BracniDrug)
        Me.gbBracniDrug.Controls.Add(Me.txtBD_UdioUIzdrzavanju)
        Me.gbBracniDrug.Controls.Add(Me.lblBD_VlastitiPrihod)
        Me.gbBracniDrug.Controls.Add(Me.txtBD_VlasitiPrihod)
        Me.gbBracniDrug.Controls.Add(Me.lblBD_JMB)
        Me.gbBracniDrug.Controls.Add(Me.lblBD_PrezimeIme)
        Me.gbBracniDrug.Controls.Add(Me.txtBD_JMB)
        Me.gbBracniDrug.Controls.Add(Me.txtBD_PrezimeIme)
        Me.gbBracniDrug.Location = New System.Drawing.Point(12, 5)
        Me.gbBracniDrug.Name = "gbBracniDrug"
        Me.gbBracniDrug.Size = New System.Drawing.Size(730, 65)
        Me.gbBracniDrug.TabIndex = 9
        Me.gbBracniDrug.TabStop = False
        Me.gbBracniDrug.Text = "gbBracniDrug"
        '
        'lblBD_KoefOdbitka
        '
        Me.lblBD_KoefOdbitka.Location = New System.Drawing.Point(613, 20)
        Me.lblBD_KoefOdbitka.Name = "lblBD_KoefOdbitka"
        Me.lblBD_KoefOdbitka.Size = New System.Drawing.Size(111, 13)
        Me.lblBD_KoefOdbitka.TabIndex = 17
        Me.lblBD_KoefOdbitka.Text = "lblBD_KoefOdbitka"
        Me.lblBD_KoefOdbitka.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblBD_UdioUIzdrzavanju
        '
        Me.lblBD_UdioUIzdrzavanju.Location = New System.Drawing.Point(486, 20)
        Me.lblBD_UdioUIzdrzavanju.Name = "lblBD_UdioUIzdrzavanju"
        Me.lblBD_UdioUIzdrzavanju.Size = New System.Drawing.Size(121, 13)
        Me.lblBD_UdioUIzdrzavanju.TabIndex = 16
        Me.lblBD_UdioUIzdrzavanju.Text = "lblBD_UdioUIzdrzavanju"
        Me.lblBD_UdioUIzdrzavanju.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblBD_VlastitiPrihod
        '
        Me.lblBD_VlastitiPrihod.Location = New System.Drawing.Point(330, 20)
        Me.lblBD_VlastitiPrihod.Name = "lblBD_VlastitiPrihod"
        Me.lblBD_VlastitiPrihod.Size = New System.Drawing.Size(150, 13)
        Me.lblBD_VlastitiPrihod.TabIndex = 13
        Me.lblBD_VlastitiPrihod.Text = "lblBD_VlastitiPrihod"
        Me.lblBD_VlastitiPrihod.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblBD_JMB
        '
        Me.lblBD_JMB.AutoSize = True
        Me.lblBD_JMB.Location = New System.Drawing.Point(224, 20)
        Me.lblBD_JMB.Name = "lblBD_JMB"
        Me.lblBD_JMB.Size = New System.Drawing.Size(55, 13)
        Me.lblBD_JMB.TabIndex = 11
        Me.lblBD_JMB.Text = "lblBD_JMB"
        '
        'lblBD_PrezimeIme
        '
        Me.lblBD_PrezimeIme.AutoSize = True
        Me.lblBD_PrezimeIme.Location = New System.Drawing.Point(6, 20)
        Me.lblBD_PrezimeIme.Name = "lblBD_PrezimeIme"
        Me.lblBD_PrezimeIme.Size = New System.Drawing.Size(91, 13)
        Me.lblBD_PrezimeIme.TabIndex = 10
        Me.lblBD_PrezimeIme.Text = "lblBD_PrezimeIme"
        '
        'gbDjeca
        '
        Me.gbDjeca.Controls.Add(Me.lblD_Ukupno)
        Me.gbDjeca.Controls.Add(Me.txtLO_Djeca)
        Me.gbDjeca.Controls.Add(Me.txtD5_KoefOdbitka)
        Me.gbDjeca.Controls.Add(Me.txtD5_UdioUIzdrzavanju)
        Me.gbDjeca.Controls.Add(Me.txtD5_VlastitiPrihod)
        Me.gbDjeca.Controls.Add(Me.txtD5_JMB)
        Me.gbDjeca.Controls.Add(Me.txtD5_PrezimeIme)
        Me.gbDjeca.Controls.Add(Me.txtD4_KoefOdbitka)
        Me.gbDjeca.Controls.Add(Me.txtD4_UdioUIzdrzavanju)
        Me.gbDjeca.Controls.Add(Me.txtD4_VlastitiPrihod)
        Me.gbDjeca.Controls.Add(Me.txtD4_JMB)
        Me.gbDjeca.Controls.Add(Me.txtD4_PrezimeIme)
        Me.gbDjeca.Controls.Add(Me.txtD3_KoefOdbitka)
        Me.gbDjeca.Controls.Add(Me.txtD3_UdioUIzdrzavanju)
        Me.gbDjeca.Controls.Add(Me.txtD3_VlastitiPrihod)
        Me.gbDjeca.Controls.Add(Me.txtD3_JMB)
        Me.gbDjeca.Controls.Add(Me.txtD3_PrezimeIme)
        Me.gbDjeca.Controls.Add(Me.txtD2_KoefOdbitka)
        Me.gbDjeca.Controls.Add(Me.txtD2_UdioUIzdrzavanju)
        Me.gbDjeca.Controls.Add(Me.txtD2_VlastitiPrihod)
        Me.gbDjeca.Controls.Add(Me.txtD2_JMB)
        Me.gbDjeca.Controls.Add(Me.txtD2_PrezimeIme)
        Me.gbDjeca.Controls.Add(Me.lblD_KoefOdbitka)
        Me.gbDjeca.Controls.Add(Me.lblD_UdioUIzdrzavanju)
        Me.gbDjeca.Controls.Add(Me.lblD_VlastitiPrihod)
        Me.gbDjeca.Controls.Add(Me.lblD_JMB)
        Me.gbDjeca.Controls.Add(Me.lblD_PrezimeIme)
        Me.gbDjeca.Controls.Add(Me.txtD1_KoefOdbitka)
        Me.gbDjeca.Controls.Add(Me.txtD1_UdioUIzdrzavanju)
        Me.gbDjeca.Controls.Add(Me.txtD1_VlastitiPrihod)
        Me.gbDjeca.Controls.Add(Me.txtD1_JMB)
        Me.gbDjeca.Controls.Add(Me.txtD1_PrezimeIme)
        Me.gbDjeca.Location = New System.Drawing.Point(12, 76)
        Me.gbDjeca.Name = "gbDjeca"
        Me.gbDjeca.Size = New System.Drawing.Size(730, 198)
        Me.gbDjeca.TabIndex = 10
        Me.gbDjeca.TabStop = False
        Me.gbDjeca.Text = "gbDjeca"
        '
        'lblD_Ukupno
        '
        Me.lblD_Ukupno.AutoSize = True
        Me.lblD_Ukupno.Location = New System.Drawing.Point(483, 171)
        Me.lblD_Ukupno.Name = "lblD_Ukupno"
        Me.lblD_Ukupno.Size = New System.Drawing.Size(66, 13)
        Me.lblD_Ukupno.TabIndex = 43
        Me.lblD_Ukupno.Text = "lblD_Ukupno"
        '
        'lblD_KoefOdbitka
        '
        Me.lblD_KoefOdbitka.Location = New System.Drawing.Point(613, 17)
        Me.lblD_KoefOdbitka.Name = "lblD_KoefOdbitka"
        Me.lblD_KoefOdbitka.Size = New System.Drawing.Size(111, 13)
        Me.lblD_KoefOdbitka.TabIndex = 21
        Me.lblD_KoefOdbitka.Text = "lblD_KoefOdbitka"
        Me.lblD_KoefOdbitka.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblD_UdioUIzdrzavanju
        '
        Me.lblD_UdioUIzdrzavanju.Location = New System.Drawing.Point(486, 17)
        Me.lblD_UdioUIzdrzavanju.Name = "lblD_UdioUIzdrzavanju"
        Me.lblD_UdioUIzdrzavanju.Size = New System.Drawing.Size(121, 13)
        Me.lblD_UdioUIzdrzavanju.TabIndex = 20
        Me.lblD_UdioUIzdrzavanju.Text = "lblD_UdioUIzdrzavanju"
        Me.lblD_UdioUIzdrzavanju.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblD_VlastitiPrihod
        '
        Me.lblD_VlastitiPrihod.Location = New System.Drawing.Point(330, 17)
        Me.lblD_VlastitiPrihod.Name = "lblD_VlastitiPrihod"
        Me.lblD_VlastitiPrihod.Size = New System.Drawing.Size(150, 13)
        Me.lblD_VlastitiPrihod.TabIndex = 19
        Me.lblD_VlastitiPrihod.Text = "lblD_VlastitiPrihod"
        Me.lblD_VlastitiPrihod.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblD_JMB
        '
        Me.lblD_JMB.AutoSize = True
        Me.lblD_JMB.Location = New System.Drawing.Point(224, 17)
        Me.lblD_JMB.Name = "lblD_JMB"
        Me.lblD_JMB.Size = New System.Drawing.Size(49, 13)
        Me.lblD_JMB.TabIndex = 18
        Me.lblD_JMB.Text = "lblD_JMB"
        '
        'lblD_PrezimeIme
        '
        Me.lblD_PrezimeIme.AutoSize = True
        Me.lblD_PrezimeIme.Location = New System.Drawing.Point(6, 17)
        Me.lblD_PrezimeIme.Name = "lblD_PrezimeIme"
        Me.lblD_PrezimeIme.Size = New System.Drawing.Size(85, 13)
        Me.lblD_PrezimeIme.TabIndex = 17
        Me.lblD_PrezimeIme.Text = "lblD_PrezimeIme"
        '
        'gbClanoviPorodice
        '
        Me.gbClanoviPorodice.Controls.Add(Me.lblC_Ukupno)
        Me.gbClanoviPorodice.Controls.Add(Me.txtLO_ClanoviPorodice)
        Me.gbClanoviPorodice.Controls.Add(Me.txtC3_KoefOdbitka)
        Me.gbClanoviPorodice.Controls.Add(Me.txtC3_UdioUIzdrzavanju)
        Me.gbClanoviPorodice.Controls.Add(Me.txtC3_VlastitiPrihod)
        Me.gbClanoviPorodice.Controls.Add(Me.CBOC3_Srodstvo)
        Me.gbClanoviPorodice.Controls.Add(Me.txtC3_JMB)
        Me.gbClanoviPorodice.Controls.Add(Me.txtC3_PrezimeIme)
        Me.gbClanoviPorodice.Controls.Add(Me.txtC2_KoefOdbitka)
        Me.gbClanoviPorodice.Controls.Add(Me.txtC2_UdioUIzdrzavanju)
        Me.gbClanoviPorodice.Controls.Add(Me.txtC2_VlastitiPrihod)
        Me.gbClanoviPorodice.Controls.Add(Me.CBOC2_Srodstvo)
        Me.gbClanoviPorodice.Controls.Add(Me.txtC2_JMB)
        Me.gbClanoviPorodice.Controls.Add(Me.txtC2_PrezimeIme)
        Me.gbClanoviPorodice.Controls.Add(Me.lblC_KoefOdbitka)
        Me.gbClanoviPorodice.Controls.Add(Me.txtC1_KoefOdbitka)
        Me.gbClanoviPorodice.Controls.Add(Me.lblC_UdioUIzdrzavanju)
        Me.gbClanoviPorodice.Controls.Add(Me.txtC1_UdioUIzdrzavanju)
        Me.gbClanoviPorodice.Controls.Add(Me.lblC_VlastitiPrihod)
        Me.gbClanoviPorodice.Controls.Add(Me.txtC1_VlastitiPrihod)
        Me.gbClanoviPorodice.Controls.Add(Me.lblC_Srodstvo)
        Me.gbClanoviPorodice.Controls.Add(Me.CBOC1_Srodstvo)
        Me.gbClanoviPorodice.Controls.Add(Me.lblC_JMB)
        Me.gbClanoviPorodice.Controls.Add(Me.txtC1_JMB)
        Me.gbClanoviPorodice.Controls.Add(Me.lblC_PrezimeIme)
        Me.gbClanoviPorodice.Controls.Add(Me.txtC1_PrezimeIme)
        Me.gbClanoviPorodice.Location = New System.Drawing.Point(12, 280)
        Me.gbClanoviPorodice.Name = "gbClanoviPorodice"
        Me.gbClanoviPorodice.Size = New System.Drawing.Size(730, 141)
        Me.gbClanoviPorodice.TabIndex = 11
        Me.gbClanoviPorodice.TabStop = False
        Me.gbClanoviPorodice.Text = "gbClanoviPorodice"
        '
        'lblC_Ukupno
        '
        Me.lblC_Ukupno.AutoSize = True
        Me.lblC_Ukupno.Location = New System.Drawing.Point(507, 117)
        Me.lblC_Ukupno.Name = "lblC_Ukupno"
        Me.lblC_Ukupno.Size = New System.Drawing.Size(66, 13)
        Me.lblC_Ukupno.TabIndex = 63
        Me.lblC_Ukupno.Text = "lblC_Ukupno"
        '
        'lblC_KoefOdbitka
        '
        Me.lblC_KoefOdbitka.Location = New System.Drawing.Point(613, 17)
        Me.lblC_KoefOdbitka.Name = "lblC_KoefOdbitka"
        Me.lblC_KoefOdbitka.Size = New System.Drawing.Size(111, 13)
        Me.lblC_KoefOdbitka.TabIndex = 49
        Me.lblC_KoefOdbitka.Text = "lblC_KoefOdbitka"
        Me.lblC_KoefOdbitka.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblC_UdioUIzdrzavanju
        '
        Me.lblC_UdioUIzdrzavanju.Location = New System.Drawing.Point(510, 17)
        Me.lblC_UdioUIzdrzavanju.Name = "lblC_UdioUIzdrzavanju"
        Me.lblC_UdioUIzdrzavanju.Size = New System.Drawing.Size(97, 13)
        Me.lblC_UdioUIzdrzavanju.TabIndex = 47
        Me.lblC_UdioUIzdrzavanju.Text = "lblC_UdioUIzdrzavanju"
        Me.lblC_UdioUIzdrzavanju.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblC_VlastitiPrihod
        '
        Me.lblC_VlastitiPrihod.Location = New System.Drawing.Point(393, 17)
        Me.lblC_VlastitiPrihod.Name = "lblC_VlastitiPrihod"
        Me.lblC_VlastitiPrihod.Size = New System.Drawing.Size(111, 13)
        Me.lblC_VlastitiPrihod.TabIndex = 45
        Me.lblC_VlastitiPrihod.Text = "lblC_VlastitiPrihod"
        Me.lblC_VlastitiPrihod.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblC_Srodstvo
        '
        Me.lblC_Srodstvo.AutoSize = True
        Me.lblC_Srodstvo.Location = New System.Drawing.Point(245, 17)
        Me.lblC_Srodstvo.Name = "lblC_Srodstvo"
        Me.lblC_Srodstvo.Size = New System.Drawing.Size(73, 13)
        Me.lblC_Srodstvo.TabIndex = 43
        Me.lblC_Srodstvo.Text = "lblC_Srodstvo"
        '
        'lblC_JMB
        '
        Me.lblC_JMB.AutoSize = True
        Me.lblC_JMB.Location = New System.Drawing.Point(142, 17)
        Me.lblC_JMB.Name = "lblC_JMB"
        Me.lblC_JMB.Size = New System.Drawing.Size(49, 13)
        Me.lblC_JMB.TabIndex = 41
        Me.lblC_JMB.Text = "lblC_JMB"
        '
        'lblC_PrezimeIme
        '
        Me.lblC_PrezimeIme.AutoSize = True
        Me.lblC_PrezimeIme.Location = New System.Drawing.Point(6, 17)
        Me.lblC_PrezimeIme.Name = "lblC_PrezimeIme"
        Me.lblC_PrezimeIme.Size = New System.Drawing.Size(85, 13)
        Me.lblC_PrezimeIme.TabIndex = 39
        Me.lblC_PrezimeIme.Text = "lblC_PrezimeIme"
        '
        'gbInvalidi
        '
        Me.gbInvalidi.Controls.Add(Me.lblI_Ukupno)
        Me.gbInvalidi.Controls.Add(Me.txtLO_Invalidi)
        Me.gbInvalidi.Controls.Add(Me.txtI2_KoefOdbitka)
        Me.gbInvalidi.Controls.Add(Me.txtI2_UdioUIzdrzavanju)
        Me.gbInvalidi.Controls.Add(Me.txtI2_VlastitiPrihod)
        Me.gbInvalidi.Controls.Add(Me.CBOI2_Srodstvo)
        Me.gbInvalidi.Controls.Add(Me.txtI2_JMB)
        Me.gbInvalidi.Controls.Add(Me.txtI2_PrezimeIme)
        Me.gbInvalidi.Controls.Add(Me.lblI_KoefOdbitka)
        Me.gbInvalidi.Controls.Add(Me.lblI_UdioUIzdrzavanju)
        Me.gbInvalidi.Controls.Add(Me.lblI_VlastitiPrihod)
        Me.gbInvalidi.Controls.Add(Me.lblI_Srodstvo)
        Me.gbInvalidi.Controls.Add(Me.lblI_JMB)
        Me.gbInvalidi.Controls.Add(Me.txtI1_KoefOdbitka)
        Me.gbInvalidi.Controls.Add(Me.txtI1_UdioUIzdrzavanju)
        Me.gbInvalidi.Controls.Add(Me.txtI1_VlastitiPrihod)
        Me.gbInvalidi.Controls.Add(Me.CBOI1_Srodstvo)
        Me.gbInvalidi.Controls.Add(Me.txtI1_JMB)
        Me.gbInvalidi.Controls.Add(Me.txtI1_PrezimeIme)
        Me.gbInvalidi.Controls.Add(Me.lblI_PrezimeIme)
        Me.gbInvalidi.Location = New System.Drawing.Point(12, 427)
        Me.gbInvalidi.Name = "gbInvalidi"
        Me.gbInvalidi.Size = New System.Drawing.Size(730, 117)
        Me.gbInvalidi.TabIndex = 12
        Me.gbInvalidi.TabStop = False
        Me.gbInvalidi.Text = "gbInvalidi"
        '
        'lblI_PrezimeIme
        '
        Me.lblI_PrezimeIme.AutoSize = True
        Me.lblI_PrezimeIme.Location = New System.Drawing.Point(6, 17)
        Me.lblI_PrezimeIme.Name = "lblI_PrezimeIme"
        Me.lblI_PrezimeIme.Size = New System.Drawing.Size(82, 13)
        Me.lblI_PrezimeIme.TabIndex = 40
        Me.lblI_PrezimeIme.Text = "lblI_PrezimeIme"
        '
        'lblI_JMB
        '
        Me.lblI_JMB.AutoSize = True
        Me.lblI_JMB.Location = New System.Drawing.Point(142, 17)
        Me.lblI_JMB.Name = "lblI_JMB"
        Me.lblI_JMB.Size = New System.Drawing.Size(46, 13)
        Me.lblI_JMB.TabIndex = 50
        Me.lblI_JMB.Text = "lblI_JMB"
        '
        'lblI_Srodstvo
        '
        Me.lblI_Srodstvo.AutoSize = True
        Me.lblI_Srodstvo.Location = New System.Drawing.Point(245, 17)
        Me.lblI_Srodstvo.Name = "lblI_Srodstvo"
        Me.lblI_Srodstvo.Size = New System.Drawing.Size(70, 13)
        Me.lblI_Srodstvo.TabIndex = 51
        Me.lblI_Srodstvo.Text = "lblI_Srodstvo"
        '
        'lblI_VlastitiPrihod
        '
        Me.lblI_VlastitiPrihod.Location = New System.Drawing.Point(393, 17)
        Me.lblI_VlastitiPrihod.Name = "lblI_VlastitiPrihod"
        Me.lblI_VlastitiPrihod.Size = New System.Drawing.Size(111, 13)
        Me.lblI_VlastitiPrihod.TabIndex = 52
        Me.lblI_VlastitiPrihod.Text = "lblI_VlastitiPrihod"
        Me.lblI_VlastitiPrihod.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblI_UdioUIzdrzavanju
        '
        Me.lblI_UdioUIzdrzavanju.Location = New System.Drawing.Point(510, 17)
        Me.lblI_UdioUIzdrzavanju.Name = "lblI_UdioUIzdrzavanju"
        Me.lblI_UdioUIzdrzavanju.Size = New System.Drawing.Size(97, 13)
        Me.lblI_UdioUIzdrzavanju.TabIndex = 53
        Me.lblI_UdioUIzdrzavanju.Text = "lblI_UdioUIzdrzavanju"
        Me.lblI_UdioUIzdrzavanju.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblI_KoefOdbitka
        '
        Me.lblI_KoefOdbitka.Location = New System.Drawing.Point(613, 17)
        Me.lblI_KoefOdbitka.Name = "lblI_KoefOdbitka"
        Me.lblI_KoefOdbitka.Size = New System.Drawing.Size(111, 13)
        Me.lblI_KoefOdbitka.TabIndex = 54
        Me.lblI_KoefOdbitka.Text = "lblI_KoefOdbitka"
        Me.lblI_KoefOdbitka.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblI_Ukupno
        '
        Me.lblI_Ukupno.AutoSize = True
        Me.lblI_Ukupno.Location = New System.Drawing.Point(507, 90)
        Me.lblI_Ukupno.Name = "lblI_Ukupno"
        Me.lblI_Ukupno.Size = New System.Drawing.Size(63, 13)
        Me.lblI_Ukupno.TabIndex = 64
        Me.lblI_Ukupno.Text = "lblI_Ukupno"
        '
        'lblLO_Osnovni
        '
        Me.lblLO_Osnovni.AutoSize = True
        Me.lblLO_Osnovni.Location = New System.Drawing.Point(154, 554)
        Me.lblLO_Osnovni.Name = "lblLO_Osnovni"
        Me.lblLO_Osnovni.Size = New System.Drawing.Size(75, 13)
        Me.lblLO_Osnovni.TabIndex = 65
        Me.lblLO_Osnovni.Text = "lblLO_Osnovni"
        '
        'lblKoefPorez
        '
        Me.lblKoefPorez.AutoSize = True
        Me.lblKoefPorez.Location = New System.Drawing.Point(405, 554)
        Me.lblKoefPorez.Name = "lblKoefPorez"
        Me.lblKoefPorez.Size = New System.Drawing.Size(66, 13)
        Me.lblKoefPorez.TabIndex = 67
        Me.lblKoefPorez.Text = "lblKoefPorez"
        '
        'txtKoefPorez
        '
        Me.txtKoefPorez.BackColor = System.Drawing.Color.White
        Me.txtKoefPorez.Decimals = 3
        Me.txtKoefPorez.DefaultNumber = 0R
        Me.txtKoefPorez.Enabled = False
        Me.txtKoefPorez.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKoefPorez.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtKoefPorez.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtKoefPorez.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKoefPorez.Location = New System.Drawing.Point(522, 551)
        Me.txtKoefPorez.MandatoryErrorText = Nothing
        Me.txtKoefPorez.MaxLength = 128
        Me.txtKoefPorez.Name = "txtKoefPorez"
        Me.txtKoefPorez.Size = New System.Drawing.Size(97, 21)
        Me.txtKoefPorez.TabIndex = 68
        Me.txtKoefPorez.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLO_Osnovni
        '
        Me.txtLO_Osnovni.BackColor = System.Drawing.Color.White
        Me.txtLO_Osnovni.Decimals = 3
        Me.txtLO_Osnovni.DefaultNumber = 0R
        Me.txtLO_Osnovni.Enabled = False
        Me.txtLO_Osnovni.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtLO_Osnovni.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtLO_Osnovni.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtLO_Osnovni.LeaveFocusColor = System.Drawing.Color.White
        Me.txtLO_Osnovni.Location = New System.Drawing.Point(260, 551)
        Me.txtLO_Osnovni.MandatoryErrorText = Nothing
        Me.txtLO_Osnovni.MaxLength = 128
        Me.txtLO_Osnovni.Name = "txtLO_Osnovni"
        Me.txtLO_Osnovni.Size = New System.Drawing.Size(139, 21)
        Me.txtLO_Osnovni.TabIndex = 66
        Me.txtLO_Osnovni.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLO_Invalidi
        '
        Me.txtLO_Invalidi.BackColor = System.Drawing.Color.White
        Me.txtLO_Invalidi.Decimals = 3
        Me.txtLO_Invalidi.DefaultNumber = 0R
        Me.txtLO_Invalidi.Enabled = False
        Me.txtLO_Invalidi.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtLO_Invalidi.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtLO_Invalidi.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtLO_Invalidi.LeaveFocusColor = System.Drawing.Color.White
        Me.txtLO_Invalidi.Location = New System.Drawing.Point(613, 87)
        Me.txtLO_Invalidi.MandatoryErrorText = Nothing
        Me.txtLO_Invalidi.MaxLength = 128
        Me.txtLO_Invalidi.Name = "txtLO_Invalidi"
        Me.txtLO_Invalidi.Size = New System.Drawing.Size(111, 21)
        Me.txtLO_Invalidi.TabIndex = 63
        Me.txtLO_Invalidi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtI2_KoefOdbitka
        '
        Me.txtI2_KoefOdbitka.BackColor = System.Drawing.Color.White
        Me.txtI2_KoefOdbitka.Decimals = 3
        Me.txtI2_KoefOdbitka.DefaultNumber = 0R
        Me.txtI2_KoefOdbitka.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI2_KoefOdbitka.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtI2_KoefOdbitka.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI2_KoefOdbitka.Location = New System.Drawing.Point(613, 60)
        Me.txtI2_KoefOdbitka.MandatoryErrorText = Nothing
        Me.txtI2_KoefOdbitka.MaxLength = 128
        Me.txtI2_KoefOdbitka.Name = "txtI2_KoefOdbitka"
        Me.txtI2_KoefOdbitka.Size = New System.Drawing.Size(111, 21)
        Me.txtI2_KoefOdbitka.TabIndex = 60
        Me.txtI2_KoefOdbitka.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtI2_UdioUIzdrzavanju
        '
        Me.txtI2_UdioUIzdrzavanju.BackColor = System.Drawing.Color.White
        Me.txtI2_UdioUIzdrzavanju.DefaultNumber = 0R
        Me.txtI2_UdioUIzdrzavanju.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI2_UdioUIzdrzavanju.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtI2_UdioUIzdrzavanju.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI2_UdioUIzdrzavanju.Location = New System.Drawing.Point(510, 60)
        Me.txtI2_UdioUIzdrzavanju.MandatoryErrorText = Nothing
        Me.txtI2_UdioUIzdrzavanju.MaxLength = 128
        Me.txtI2_UdioUIzdrzavanju.Name = "txtI2_UdioUIzdrzavanju"
        Me.txtI2_UdioUIzdrzavanju.Size = New System.Drawing.Size(97, 21)
        Me.txtI2_UdioUIzdrzavanju.TabIndex = 59
        Me.txtI2_UdioUIzdrzavanju.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtI2_VlastitiPrihod
        '
        Me.txtI2_VlastitiPrihod.BackColor = System.Drawing.Color.White
        Me.txtI2_VlastitiPrihod.Decimals = 2
        Me.txtI2_VlastitiPrihod.DefaultNumber = 0R
        Me.txtI2_VlastitiPrihod.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI2_VlastitiPrihod.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtI2_VlastitiPrihod.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI2_VlastitiPrihod.Location = New System.Drawing.Point(393, 60)
        Me.txtI2_VlastitiPrihod.MandatoryErrorText = Nothing
        Me.txtI2_VlastitiPrihod.MaxLength = 128
        Me.txtI2_VlastitiPrihod.Name = "txtI2_VlastitiPrihod"
        Me.txtI2_VlastitiPrihod.Size = New System.Drawing.Size(111, 21)
        Me.txtI2_VlastitiPrihod.TabIndex = 58
        Me.txtI2_VlastitiPrihod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CBOI2_Srodstvo
        '
        Me.CBOI2_Srodstvo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBOI2_Srodstvo.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.CBOI2_Srodstvo.FormattingEnabled = True
        Me.CBOI2_Srodstvo.LeaveFocusColor = System.Drawing.Color.White
        Me.CBOI2_Srodstvo.Location = New System.Drawing.Point(248, 60)
        Me.CBOI2_Srodstvo.Name = "CBOI2_Srodstvo"
        Me.CBOI2_Srodstvo.Size = New System.Drawing.Size(139, 21)
        Me.CBOI2_Srodstvo.TabIndex = 57
        '
        'txtI2_JMB
        '
        Me.txtI2_JMB.BackColor = System.Drawing.Color.White
        Me.txtI2_JMB.DefaultNumber = 0R
        Me.txtI2_JMB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI2_JMB.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtI2_JMB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI2_JMB.Location = New System.Drawing.Point(145, 60)
        Me.txtI2_JMB.MandatoryErrorText = Nothing
        Me.txtI2_JMB.MaxLength = 13
        Me.txtI2_JMB.Name = "txtI2_JMB"
        Me.txtI2_JMB.Size = New System.Drawing.Size(97, 21)
        Me.txtI2_JMB.TabIndex = 56
        '
        'txtI2_PrezimeIme
        '
        Me.txtI2_PrezimeIme.BackColor = System.Drawing.Color.White
        Me.txtI2_PrezimeIme.DefaultNumber = 0R
        Me.txtI2_PrezimeIme.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI2_PrezimeIme.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtI2_PrezimeIme.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI2_PrezimeIme.Location = New System.Drawing.Point(6, 60)
        Me.txtI2_PrezimeIme.MandatoryErrorText = Nothing
        Me.txtI2_PrezimeIme.MaxLength = 64
        Me.txtI2_PrezimeIme.Name = "txtI2_PrezimeIme"
        Me.txtI2_PrezimeIme.Size = New System.Drawing.Size(133, 21)
        Me.txtI2_PrezimeIme.TabIndex = 55
        '
        'txtI1_KoefOdbitka
        '
        Me.txtI1_KoefOdbitka.BackColor = System.Drawing.Color.White
        Me.txtI1_KoefOdbitka.Decimals = 3
        Me.txtI1_KoefOdbitka.DefaultNumber = 0R
        Me.txtI1_KoefOdbitka.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI1_KoefOdbitka.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtI1_KoefOdbitka.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI1_KoefOdbitka.Location = New System.Drawing.Point(613, 33)
        Me.txtI1_KoefOdbitka.MandatoryErrorText = Nothing
        Me.txtI1_KoefOdbitka.MaxLength = 128
        Me.txtI1_KoefOdbitka.Name = "txtI1_KoefOdbitka"
        Me.txtI1_KoefOdbitka.Size = New System.Drawing.Size(111, 21)
        Me.txtI1_KoefOdbitka.TabIndex = 49
        Me.txtI1_KoefOdbitka.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtI1_UdioUIzdrzavanju
        '
        Me.txtI1_UdioUIzdrzavanju.BackColor = System.Drawing.Color.White
        Me.txtI1_UdioUIzdrzavanju.DefaultNumber = 0R
        Me.txtI1_UdioUIzdrzavanju.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI1_UdioUIzdrzavanju.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtI1_UdioUIzdrzavanju.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI1_UdioUIzdrzavanju.Location = New System.Drawing.Point(510, 33)
        Me.txtI1_UdioUIzdrzavanju.MandatoryErrorText = Nothing
        Me.txtI1_UdioUIzdrzavanju.MaxLength = 128
        Me.txtI1_UdioUIzdrzavanju.Name = "txtI1_UdioUIzdrzavanju"
        Me.txtI1_UdioUIzdrzavanju.Size = New System.Drawing.Size(97, 21)
        Me.txtI1_UdioUIzdrzavanju.TabIndex = 47
        Me.txtI1_UdioUIzdrzavanju.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtI1_VlastitiPrihod
        '
        Me.txtI1_VlastitiPrihod.BackColor = System.Drawing.Color.White
        Me.txtI1_VlastitiPrihod.Decimals = 2
        Me.txtI1_VlastitiPrihod.DefaultNumber = 0R
        Me.txtI1_VlastitiPrihod.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI1_VlastitiPrihod.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtI1_VlastitiPrihod.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI1_VlastitiPrihod.Location = New System.Drawing.Point(393, 33)
        Me.txtI1_VlastitiPrihod.MandatoryErrorText = Nothing
        Me.txtI1_VlastitiPrihod.MaxLength = 128
        Me.txtI1_VlastitiPrihod.Name = "txtI1_VlastitiPrihod"
        Me.txtI1_VlastitiPrihod.Size = New System.Drawing.Size(111, 21)
        Me.txtI1_VlastitiPrihod.TabIndex = 45
        Me.txtI1_VlastitiPrihod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CBOI1_Srodstvo
        '
        Me.CBOI1_Srodstvo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBOI1_Srodstvo.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.CBOI1_Srodstvo.FormattingEnabled = True
        Me.CBOI1_Srodstvo.LeaveFocusColor = System.Drawing.Color.White
        Me.CBOI1_Srodstvo.Location = New System.Drawing.Point(248, 33)
        Me.CBOI1_Srodstvo.Name = "CBOI1_Srodstvo"
        Me.CBOI1_Srodstvo.Size = New System.Drawing.Size(139, 21)
        Me.CBOI1_Srodstvo.TabIndex = 43
        '
        'txtI1_JMB
        '
        Me.txtI1_JMB.BackColor = System.Drawing.Color.White
        Me.txtI1_JMB.DefaultNumber = 0R
        Me.txtI1_JMB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI1_JMB.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtI1_JMB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI1_JMB.Location = New System.Drawing.Point(145, 33)
        Me.txtI1_JMB.MandatoryErrorText = Nothing
        Me.txtI1_JMB.MaxLength = 13
        Me.txtI1_JMB.Name = "txtI1_JMB"
        Me.txtI1_JMB.Size = New System.Drawing.Size(97, 21)
        Me.txtI1_JMB.TabIndex = 42
        '
        'txtI1_PrezimeIme
        '
        Me.txtI1_PrezimeIme.BackColor = System.Drawing.Color.White
        Me.txtI1_PrezimeIme.DefaultNumber = 0R
        Me.txtI1_PrezimeIme.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI1_PrezimeIme.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtI1_PrezimeIme.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI1_PrezimeIme.Location = New System.Drawing.Point(6, 33)
        Me.txtI1_PrezimeIme.MandatoryErrorText = Nothing
        Me.txtI1_PrezimeIme.MaxLength = 64
        Me.txtI1_PrezimeIme.Name = "txtI1_PrezimeIme"
        Me.txtI1_PrezimeIme.Size = New System.Drawing.Size(133, 21)
        Me.txtI1_PrezimeIme.TabIndex = 41
        '
        'txtLO_ClanoviPorodice
        '
        Me.txtLO_ClanoviPorodice.BackColor = System.Drawing.Color.White
        Me.txtLO_ClanoviPorodice.Decimals = 3
        Me.txtLO_ClanoviPorodice.DefaultNumber = 0R
        Me.txtLO_ClanoviPorodice.Enabled = False
        Me.txtLO_ClanoviPorodice.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtLO_ClanoviPorodice.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtLO_ClanoviPorodice.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtLO_ClanoviPorodice.LeaveFocusColor = System.Drawing.Color.White
        Me.txtLO_ClanoviPorodice.Location = New System.Drawing.Point(613, 114)
        Me.txtLO_ClanoviPorodice.MandatoryErrorText = Nothing
        Me.txtLO_ClanoviPorodice.MaxLength = 128
        Me.txtLO_ClanoviPorodice.Name = "txtLO_ClanoviPorodice"
        Me.txtLO_ClanoviPorodice.Size = New System.Drawing.Size(111, 21)
        Me.txtLO_ClanoviPorodice.TabIndex = 62
        Me.txtLO_ClanoviPorodice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtC3_KoefOdbitka
        '
        Me.txtC3_KoefOdbitka.BackColor = System.Drawing.Color.White
        Me.txtC3_KoefOdbitka.Decimals = 3
        Me.txtC3_KoefOdbitka.DefaultNumber = 0R
        Me.txtC3_KoefOdbitka.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtC3_KoefOdbitka.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtC3_KoefOdbitka.LeaveFocusColor = System.Drawing.Color.White
        Me.txtC3_KoefOdbitka.Location = New System.Drawing.Point(613, 87)
        Me.txtC3_KoefOdbitka.MandatoryErrorText = Nothing
        Me.txtC3_KoefOdbitka.MaxLength = 128
        Me.txtC3_KoefOdbitka.Name = "txtC3_KoefOdbitka"
        Me.txtC3_KoefOdbitka.Size = New System.Drawing.Size(111, 21)
        Me.txtC3_KoefOdbitka.TabIndex = 61
        Me.txtC3_KoefOdbitka.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtC3_UdioUIzdrzavanju
        '
        Me.txtC3_UdioUIzdrzavanju.BackColor = System.Drawing.Color.White
        Me.txtC3_UdioUIzdrzavanju.DefaultNumber = 0R
        Me.txtC3_UdioUIzdrzavanju.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtC3_UdioUIzdrzavanju.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtC3_UdioUIzdrzavanju.LeaveFocusColor = System.Drawing.Color.White
        Me.txtC3_UdioUIzdrzavanju.Location = New System.Drawing.Point(510, 87)
        Me.txtC3_UdioUIzdrzavanju.MandatoryErrorText = Nothing
        Me.txtC3_UdioUIzdrzavanju.MaxLength = 128
        Me.txtC3_UdioUIzdrzavanju.Name = "txtC3_UdioUIzdrzavanju"
        Me.txtC3_UdioUIzdrzavanju.Size = New System.Drawing.Size(97, 21)
        Me.txtC3_UdioUIzdrzavanju.TabIndex = 60
        Me.txtC3_UdioUIzdrzavanju.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtC3_VlastitiPrihod
        '
        Me.txtC3_VlastitiPrihod.BackColor = System.Drawing.Color.White
        Me.txtC3_VlastitiPrihod.Decimals = 2
        Me.txtC3_VlastitiPrihod.DefaultNumber = 0R
        Me.txtC3_VlastitiPrihod.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtC3_VlastitiPrihod.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtC3_VlastitiPrihod.LeaveFocusColor = System.Drawing.Color.White
        Me.txtC3_VlastitiPrihod.Location = New System.Drawing.Point(393, 87)
        Me.txtC3_VlastitiPrihod.MandatoryErrorText = Nothing
        Me.txtC3_VlastitiPrihod.MaxLength = 128
        Me.txtC3_VlastitiPrihod.Name = "txtC3_VlastitiPrihod"
        Me.txtC3_VlastitiPrihod.Size = New System.Drawing.Size(111, 21)
        Me.txtC3_VlastitiPrihod.TabIndex = 59
        Me.txtC3_VlastitiPrihod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CBOC3_Srodstvo
        '
        Me.CBOC3_Srodstvo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBOC3_Srodstvo.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.CBOC3_Srodstvo.FormattingEnabled = True
        Me.CBOC3_Srodstvo.LeaveFocusColor = System.Drawing.Color.White
        Me.CBOC3_Srodstvo.Location = New System.Drawing.Point(248, 87)
        Me.CBOC3_Srodstvo.Name = "CBOC3_Srodstvo"
        Me.CBOC3_Srodstvo.Size = New System.Drawing.Size(139, 21)
        Me.CBOC3_Srodstvo.TabIndex = 58
        '
        'txtC3_JMB
        '
        Me.txtC3_JMB.BackColor = System.Drawing.Color.White
        Me.txtC3_JMB.DefaultNumber = 0R
        Me.txtC3_JMB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtC3_JMB.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtC3_JMB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtC3_JMB.Location = New System.Drawing.Point(145, 87)
        Me.txtC3_JMB.MandatoryErrorText = Nothing
        Me.txtC3_JMB.MaxLength = 13
        Me.txtC3_JMB.Name = "txtC3_JMB"
        Me.txtC3_JMB.Size = New System.Drawing.Size(97, 21)
        Me.txtC3_JMB.TabIndex = 57
        '
        'txtC3_PrezimeIme
        '
        Me.txtC3_PrezimeIme.BackColor = System.Drawing.Color.White
        Me.txtC3_PrezimeIme.DefaultNumber = 0R
        Me.txtC3_PrezimeIme.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtC3_PrezimeIme.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtC3_PrezimeIme.LeaveFocusColor = System.Drawing.Color.White
        Me.txtC3_PrezimeIme.Location = New System.Drawing.Point(6, 87)
        Me.txtC3_PrezimeIme.MandatoryErrorText = Nothing
        Me.txtC3_PrezimeIme.MaxLength = 64
        Me.txtC3_PrezimeIme.Name = "txtC3_PrezimeIme"
        Me.txtC3_PrezimeIme.Size = New System.Drawing.Size(133, 21)
        Me.txtC3_PrezimeIme.TabIndex = 56
        '
        'txtC2_KoefOdbitka
        '
        Me.txtC2_KoefOdbitka.BackColor = System.Drawing.Color.White
        Me.txtC2_KoefOdbitka.Decimals = 3
        Me.txtC2_KoefOdbitka.DefaultNumber = 0R
        Me.txtC2_KoefOdbitka.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtC2_KoefOdbitka.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtC2_KoefOdbitka.LeaveFocusColor = System.Drawing.Color.White
        Me.txtC2_KoefOdbitka.Location = New System.Drawing.Point(613, 60)
        Me.txtC2_KoefOdbitka.MandatoryErrorText = Nothing
        Me.txtC2_KoefOdbitka.MaxLength = 128
        Me.txtC2_KoefOdbitka.Name = "txtC2_KoefOdbitka"
        Me.txtC2_KoefOdbitka.Size = New System.Drawing.Size(111, 21)
        Me.txtC2_KoefOdbitka.TabIndex = 55
        Me.txtC2_KoefOdbitka.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtC2_UdioUIzdrzavanju
        '
        Me.txtC2_UdioUIzdrzavanju.BackColor = System.Drawing.Color.White
        Me.txtC2_UdioUIzdrzavanju.DefaultNumber = 0R
        Me.txtC2_UdioUIzdrzavanju.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtC2_UdioUIzdrzavanju.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtC2_UdioUIzdrzavanju.LeaveFocusColor = System.Drawing.Color.White
        Me.txtC2_UdioUIzdrzavanju.Location = New System.Drawing.Point(510, 60)
        Me.txtC2_UdioUIzdrzavanju.MandatoryErrorText = Nothing
        Me.txtC2_UdioUIzdrzavanju.MaxLength = 128
        Me.txtC2_UdioUIzdrzavanju.Name = "txtC2_UdioUIzdrzavanju"
        Me.txtC2_UdioUIzdrzavanju.Size = New System.Drawing.Size(97, 21)
        Me.txtC2_UdioUIzdrzavanju.TabIndex = 54
        Me.txtC2_UdioUIzdrzavanju.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtC2_VlastitiPrihod
        '
        Me.txtC2_VlastitiPrihod.BackColor = System.Drawing.Color.White
        Me.txtC2_VlastitiPrihod.Decimals = 2
        Me.txtC2_VlastitiPrihod.DefaultNumber = 0R
        Me.txtC2_VlastitiPrihod.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtC2_VlastitiPrihod.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtC2_VlastitiPrihod.LeaveFocusColor = System.Drawing.Color.White
        Me.txtC2_VlastitiPrihod.Location = New System.Drawing.Point(393, 60)
        Me.txtC2_VlastitiPrihod.MandatoryErrorText = Nothing
        Me.txtC2_VlastitiPrihod.MaxLength = 128
        Me.txtC2_VlastitiPrihod.Name = "txtC2_VlastitiPrihod"
        Me.txtC2_VlastitiPrihod.Size = New System.Drawing.Size(111, 21)
        Me.txtC2_VlastitiPrihod.TabIndex = 53
        Me.txtC2_VlastitiPrihod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CBOC2_Srodstvo
        '
        Me.CBOC2_Srodstvo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBOC2_Srodstvo.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.CBOC2_Srodstvo.FormattingEnabled = True
        Me.CBOC2_Srodstvo.LeaveFocusColor = System.Drawing.Color.White
        Me.CBOC2_Srodstvo.Location = New System.Drawing.Point(248, 60)
        Me.CBOC2_Srodstvo.Name = "CBOC2_Srodstvo"
        Me.CBOC2_Srodstvo.Size = New System.Drawing.Size(139, 21)
        Me.CBOC2_Srodstvo.TabIndex = 52
        '
        'txtC2_JMB
        '
        Me.txtC2_JMB.BackColor = System.Drawing.Color.White
        Me.txtC2_JMB.DefaultNumber = 0R
        Me.txtC2_JMB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtC2_JMB.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtC2_JMB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtC2_JMB.Location = New System.Drawing.Point(145, 60)
        Me.txtC2_JMB.MandatoryErrorText = Nothing
        Me.txtC2_JMB.MaxLength = 13
        Me.txtC2_JMB.Name = "txtC2_JMB"
        Me.txtC2_JMB.Size = New System.Drawing.Size(97, 21)
        Me.txtC2_JMB.TabIndex = 51
        '
        'txtC2_PrezimeIme
        '
        Me.txtC2_PrezimeIme.BackColor = System.Drawing.Color.White
        Me.txtC2_PrezimeIme.DefaultNumber = 0R
        Me.txtC2_PrezimeIme.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtC2_PrezimeIme.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtC2_PrezimeIme.LeaveFocusColor = System.Drawing.Color.White
        Me.txtC2_PrezimeIme.Location = New System.Drawing.Point(6, 60)
        Me.txtC2_PrezimeIme.MandatoryErrorText = Nothing
        Me.txtC2_PrezimeIme.MaxLength = 64
        Me.txtC2_PrezimeIme.Name = "txtC2_PrezimeIme"
        Me.txtC2_PrezimeIme.Size = New System.Drawing.Size(133, 21)
        Me.txtC2_PrezimeIme.TabIndex = 50
        '
        'txtC1_KoefOdbitka
        '
        Me.txtC1_KoefOdbitka.BackColor = System.Drawing.Color.White
        Me.txtC1_KoefOdbitka.Decimals = 3
        Me.txtC1_KoefOdbitka.DefaultNumber = 0R
        Me.txtC1_KoefOdbitka.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtC1_KoefOdbitka.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtC1_KoefOdbitka.LeaveFocusColor = System.Drawing.Color.White
        Me.txtC1_KoefOdbitka.Location = New System.Drawing.Point(613, 33)
        Me.txtC1_KoefOdbitka.MandatoryErrorText = Nothing
        Me.txtC1_KoefOdbitka.MaxLength = 128
        Me.txtC1_KoefOdbitka.Name = "txtC1_KoefOdbitka"
        Me.txtC1_KoefOdbitka.Size = New System.Drawing.Size(111, 21)
        Me.txtC1_KoefOdbitka.TabIndex = 48
        Me.txtC1_KoefOdbitka.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtC1_UdioUIzdrzavanju
        '
        Me.txtC1_UdioUIzdrzavanju.BackColor = System.Drawing.Color.White
        Me.txtC1_UdioUIzdrzavanju.DefaultNumber = 0R
        Me.txtC1_UdioUIzdrzavanju.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtC1_UdioUIzdrzavanju.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtC1_UdioUIzdrzavanju.LeaveFocusColor = System.Drawing.Color.White
        Me.txtC1_UdioUIzdrzavanju.Location = New System.Drawing.Point(510, 33)
        Me.txtC1_UdioUIzdrzavanju.MandatoryErrorText = Nothing
        Me.txtC1_UdioUIzdrzavanju.MaxLength = 128
        Me.txtC1_UdioUIzdrzavanju.Name = "txtC1_UdioUIzdrzavanju"
        Me.txtC1_UdioUIzdrzavanju.Size = New System.Drawing.Size(97, 21)
        Me.txtC1_UdioUIzdrzavanju.TabIndex = 46
        Me.txtC1_UdioUIzdrzavanju.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtC1_VlastitiPrihod
        '
        Me.txtC1_VlastitiPrihod.BackColor = System.Drawing.Color.White
        Me.txtC1_VlastitiPrihod.Decimals = 2
        Me.txtC1_VlastitiPrihod.DefaultNumber = 0R
        Me.txtC1_VlastitiPrihod.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtC1_VlastitiPrihod.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtC1_VlastitiPrihod.LeaveFocusColor = System.Drawing.Color.White
        Me.txtC1_VlastitiPrihod.Location = New System.Drawing.Point(393, 33)
        Me.txtC1_VlastitiPrihod.MandatoryErrorText = Nothing
        Me.txtC1_VlastitiPrihod.MaxLength = 128
        Me.txtC1_VlastitiPrihod.Name = "txtC1_VlastitiPrihod"
        Me.txtC1_VlastitiPrihod.Size = New System.Drawing.Size(111, 21)
        Me.txtC1_VlastitiPrihod.TabIndex = 44
        Me.txtC1_VlastitiPrihod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CBOC1_Srodstvo
        '
        Me.CBOC1_Srodstvo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBOC1_Srodstvo.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.CBOC1_Srodstvo.FormattingEnabled = True
        Me.CBOC1_Srodstvo.LeaveFocusColor = System.Drawing.Color.White
        Me.CBOC1_Srodstvo.Location = New System.Drawing.Point(248, 33)
        Me.CBOC1_Srodstvo.Name = "CBOC1_Srodstvo"
        Me.CBOC1_Srodstvo.Size = New System.Drawing.Size(139, 21)
        Me.CBOC1_Srodstvo.TabIndex = 42
        '
        'txtC1_JMB
        '
        Me.txtC1_JMB.BackColor = System.Drawing.Color.White
        Me.txtC1_JMB.DefaultNumber = 0R
        Me.txtC1_JMB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtC1_JMB.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtC1_JMB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtC1_JMB.Location = New System.Drawing.Point(145, 33)
        Me.txtC1_JMB.MandatoryErrorText = Nothing
        Me.txtC1_JMB.MaxLength = 13
        Me.txtC1_JMB.Name = "txtC1_JMB"
        Me.txtC1_JMB.Size = New System.Drawing.Size(97, 21)
        Me.txtC1_JMB.TabIndex = 40
        '
        'txtC1_PrezimeIme
        '
        Me.txtC1_PrezimeIme.BackColor = System.Drawing.Color.White
        Me.txtC1_PrezimeIme.DefaultNumber = 0R
        Me.txtC1_PrezimeIme.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtC1_PrezimeIme.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtC1_PrezimeIme.LeaveFocusColor = System.Drawing.Color.White
        Me.txtC1_PrezimeIme.Location = New System.Drawing.Point(6, 33)
        Me.txtC1_PrezimeIme.MandatoryErrorText = Nothing
        Me.txtC1_PrezimeIme.MaxLength = 64
        Me.txtC1_PrezimeIme.Name = "txtC1_PrezimeIme"
        Me.txtC1_PrezimeIme.Size = New System.Drawing.Size(133, 21)
        Me.txtC1_PrezimeIme.TabIndex = 38
        '
        'txtLO_Djeca
        '
        Me.txtLO_Djeca.BackColor = System.Drawing.Color.White
        Me.txtLO_Djeca.Decimals = 3
        Me.txtLO_Djeca.DefaultNumber = 0R
        Me.txtLO_Djeca.Enabled = False
        Me.txtLO_Djeca.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtLO_Djeca.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtLO_Djeca.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtLO_Djeca.LeaveFocusColor = System.Drawing.Color.White
        Me.txtLO_Djeca.Location = New System.Drawing.Point(613, 168)
        Me.txtLO_Djeca.MandatoryErrorText = Nothing
        Me.txtLO_Djeca.MaxLength = 128
        Me.txtLO_Djeca.Name = "txtLO_Djeca"
        Me.txtLO_Djeca.Size = New System.Drawing.Size(111, 21)
        Me.txtLO_Djeca.TabIndex = 42
        Me.txtLO_Djeca.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtD5_KoefOdbitka
        '
        Me.txtD5_KoefOdbitka.BackColor = System.Drawing.Color.White
        Me.txtD5_KoefOdbitka.Decimals = 3
        Me.txtD5_KoefOdbitka.DefaultNumber = 0R
        Me.txtD5_KoefOdbitka.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtD5_KoefOdbitka.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtD5_KoefOdbitka.LeaveFocusColor = System.Drawing.Color.White
        Me.txtD5_KoefOdbitka.Location = New System.Drawing.Point(613, 141)
        Me.txtD5_KoefOdbitka.MandatoryErrorText = Nothing
        Me.txtD5_KoefOdbitka.MaxLength = 128
        Me.txtD5_KoefOdbitka.Name = "txtD5_KoefOdbitka"
        Me.txtD5_KoefOdbitka.Size = New System.Drawing.Size(111, 21)
        Me.txtD5_KoefOdbitka.TabIndex = 41
        Me.txtD5_KoefOdbitka.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtD5_UdioUIzdrzavanju
        '
        Me.txtD5_UdioUIzdrzavanju.BackColor = System.Drawing.Color.White
        Me.txtD5_UdioUIzdrzavanju.DefaultNumber = 0R
        Me.txtD5_UdioUIzdrzavanju.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtD5_UdioUIzdrzavanju.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtD5_UdioUIzdrzavanju.LeaveFocusColor = System.Drawing.Color.White
        Me.txtD5_UdioUIzdrzavanju.Location = New System.Drawing.Point(486, 141)
        Me.txtD5_UdioUIzdrzavanju.MandatoryErrorText = Nothing
        Me.txtD5_UdioUIzdrzavanju.MaxLength = 128
        Me.txtD5_UdioUIzdrzavanju.Name = "txtD5_UdioUIzdrzavanju"
        Me.txtD5_UdioUIzdrzavanju.Size = New System.Drawing.Size(121, 21)
        Me.txtD5_UdioUIzdrzavanju.TabIndex = 40
        Me.txtD5_UdioUIzdrzavanju.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtD5_VlastitiPrihod
        '
        Me.txtD5_VlastitiPrihod.BackColor = System.Drawing.Color.White
        Me.txtD5_VlastitiPrihod.Decimals = 2
        Me.txtD5_VlastitiPrihod.DefaultNumber = 0R
        Me.txtD5_VlastitiPrihod.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtD5_VlastitiPrihod.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtD5_VlastitiPrihod.LeaveFocusColor = System.Drawing.Color.White
        Me.txtD5_VlastitiPrihod.Location = New System.Drawing.Point(330, 141)
        Me.txtD5_VlastitiPrihod.MandatoryErrorText = Nothing
        Me.txtD5_VlastitiPrihod.MaxLength = 128
        Me.txtD5_VlastitiPrihod.Name = "txtD5_VlastitiPrihod"
        Me.txtD5_VlastitiPrihod.Size = New System.Drawing.Size(150, 21)
        Me.txtD5_VlastitiPrihod.TabIndex = 39
        Me.txtD5_VlastitiPrihod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtD5_JMB
        '
        Me.txtD5_JMB.BackColor = System.Drawing.Color.White
        Me.txtD5_JMB.DefaultNumber = 0R
        Me.txtD5_JMB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtD5_JMB.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtD5_JMB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtD5_JMB.Location = New System.Drawing.Point(227, 141)
        Me.txtD5_JMB.MandatoryErrorText = Nothing
        Me.txtD5_JMB.MaxLength = 13
        Me.txtD5_JMB.Name = "txtD5_JMB"
        Me.txtD5_JMB.Size = New System.Drawing.Size(97, 21)
        Me.txtD5_JMB.TabIndex = 38
        '
        'txtD5_PrezimeIme
        '
        Me.txtD5_PrezimeIme.BackColor = System.Drawing.Color.White
        Me.txtD5_PrezimeIme.DefaultNumber = 0R
        Me.txtD5_PrezimeIme.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtD5_PrezimeIme.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtD5_PrezimeIme.LeaveFocusColor = System.Drawing.Color.White
        Me.txtD5_PrezimeIme.Location = New System.Drawing.Point(6, 141)
        Me.txtD5_PrezimeIme.MandatoryErrorText = Nothing
        Me.txtD5_PrezimeIme.MaxLength = 64
        Me.txtD5_PrezimeIme.Name = "txtD5_PrezimeIme"
        Me.txtD5_PrezimeIme.Size = New System.Drawing.Size(215, 21)
        Me.txtD5_PrezimeIme.TabIndex = 37
        '
        'txtD4_KoefOdbitka
        '
        Me.txtD4_KoefOdbitka.BackColor = System.Drawing.Color.White
        Me.txtD4_KoefOdbitka.Decimals = 3
        Me.txtD4_KoefOdbitka.DefaultNumber = 0R
        Me.txtD4_KoefOdbitka.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtD4_KoefOdbitka.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtD4_KoefOdbitka.LeaveFocusColor = System.Drawing.Color.White
        Me.txtD4_KoefOdbitka.Location = New System.Drawing.Point(613, 114)
        Me.txtD4_KoefOdbitka.MandatoryErrorText = Nothing
        Me.txtD4_KoefOdbitka.MaxLength = 128
        Me.txtD4_KoefOdbitka.Name = "txtD4_KoefOdbitka"
        Me.txtD4_KoefOdbitka.Size = New System.Drawing.Size(111, 21)
        Me.txtD4_KoefOdbitka.TabIndex = 36
        Me.txtD4_KoefOdbitka.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtD4_UdioUIzdrzavanju
        '
        Me.txtD4_UdioUIzdrzavanju.BackColor = System.Drawing.Color.White
        Me.txtD4_UdioUIzdrzavanju.DefaultNumber = 0R
        Me.txtD4_UdioUIzdrzavanju.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtD4_UdioUIzdrzavanju.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtD4_UdioUIzdrzavanju.LeaveFocusColor = System.Drawing.Color.White
        Me.txtD4_UdioUIzdrzavanju.Location = New System.Drawing.Point(486, 114)
        Me.txtD4_UdioUIzdrzavanju.MandatoryErrorText = Nothing
        Me.txtD4_UdioUIzdrzavanju.MaxLength = 128
        Me.txtD4_UdioUIzdrzavanju.Name = "txtD4_UdioUIzdrzavanju"
        Me.txtD4_UdioUIzdrzavanju.Size = New System.Drawing.Size(121, 21)
        Me.txtD4_UdioUIzdrzavanju.TabIndex = 35
        Me.txtD4_UdioUIzdrzavanju.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtD4_VlastitiPrihod
        '
        Me.txtD4_VlastitiPrihod.BackColor = System.Drawing.Color.White
        Me.txtD4_VlastitiPrihod.Decimals = 2
        Me.txtD4_VlastitiPrihod.DefaultNumber = 0R
        Me.txtD4_VlastitiPrihod.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtD4_VlastitiPrihod.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtD4_VlastitiPrihod.LeaveFocusColor = System.Drawing.Color.White
        Me.txtD4_VlastitiPrihod.Location = New System.Drawing.Point(330, 114)
        Me.txtD4_VlastitiPrihod.MandatoryErrorText = Nothing
        Me.txtD4_VlastitiPrihod.MaxLength = 128
        Me.txtD4_VlastitiPrihod.Name = "txtD4_VlastitiPrihod"
        Me.txtD4_VlastitiPrihod.Size = New System.Drawing.Size(150, 21)
        Me.txtD4_VlastitiPrihod.TabIndex = 34
        Me.txtD4_VlastitiPrihod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtD4_JMB
        '
        Me.txtD4_JMB.BackColor = System.Drawing.Color.White
        Me.txtD4_JMB.DefaultNumber = 0R
        Me.txtD4_JMB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtD4_JMB.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtD4_JMB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtD4_JMB.Location = New System.Drawing.Point(227, 114)
        Me.txtD4_JMB.MandatoryErrorText = Nothing
        Me.txtD4_JMB.MaxLength = 13
        Me.txtD4_JMB.Name = "txtD4_JMB"
        Me.txtD4_JMB.Size = New System.Drawing.Size(97, 21)
        Me.txtD4_JMB.TabIndex = 33
        '
        'txtD4_PrezimeIme
        '
        Me.txtD4_PrezimeIme.BackColor = System.Drawing.Color.White
        Me.txtD4_PrezimeIme.DefaultNumber = 0R
        Me.txtD4_PrezimeIme.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtD4_PrezimeIme.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtD4_PrezimeIme.LeaveFocusColor = System.Drawing.Color.White
        Me.txtD4_PrezimeIme.Location = New System.Drawing.Point(6, 114)
        Me.txtD4_PrezimeIme.MandatoryErrorText = Nothing
        Me.txtD4_PrezimeIme.MaxLength = 64
        Me.txtD4_PrezimeIme.Name = "txtD4_PrezimeIme"
        Me.txtD4_PrezimeIme.Size = New System.Drawing.Size(215, 21)
        Me.txtD4_PrezimeIme.TabIndex = 32
        '
        'txtD3_KoefOdbitka
        '
        Me.txtD3_KoefOdbitka.BackColor = System.Drawing.Color.White
        Me.txtD3_KoefOdbitka.Decimals = 3
        Me.txtD3_KoefOdbitka.DefaultNumber = 0R
        Me.txtD3_KoefOdbitka.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtD3_KoefOdbitka.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtD3_KoefOdbitka.LeaveFocusColor = System.Drawing.Color.White
        Me.txtD3_KoefOdbitka.Location = New System.Drawing.Point(613, 87)
        Me.txtD3_KoefOdbitka.MandatoryErrorText = Nothing
        Me.txtD3_KoefOdbitka.MaxLength = 128
        Me.txtD3_KoefOdbitka.Name = "txtD3_KoefOdbitka"
        Me.txtD3_KoefOdbitka.Size = New System.Drawing.Size(111, 21)
        Me.txtD3_KoefOdbitka.TabIndex = 31
        Me.txtD3_KoefOdbitka.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtD3_UdioUIzdrzavanju
        '
        Me.txtD3_UdioUIzdrzavanju.BackColor = System.Drawing.Color.White
        Me.txtD3_UdioUIzdrzavanju.DefaultNumber = 0R
        Me.txtD3_UdioUIzdrzavanju.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtD3_UdioUIzdrzavanju.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtD3_UdioUIzdrzavanju.LeaveFocusColor = System.Drawing.Color.White
        Me.txtD3_UdioUIzdrzavanju.Location = New System.Drawing.Point(486, 87)
        Me.txtD3_UdioUIzdrzavanju.MandatoryErrorText = Nothing
        Me.txtD3_UdioUIzdrzavanju.MaxLength = 128
        Me.txtD3_UdioUIzdrzavanju.Name = "txtD3_UdioUIzdrzavanju"
        Me.txtD3_UdioUIzdrzavanju.Size = New System.Drawing.Size(121, 21)
        Me.txtD3_UdioUIzdrzavanju.TabIndex = 30
        Me.txtD3_UdioUIzdrzavanju.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtD3_VlastitiPrihod
        '
        Me.txtD3_VlastitiPrihod.BackColor = System.Drawing.Color.White
        Me.txtD3_VlastitiPrihod.Decimals = 2
        Me.txtD3_VlastitiPrihod.DefaultNumber = 0R
        Me.txtD3_VlastitiPrihod.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtD3_VlastitiPrihod.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtD3_VlastitiPrihod.LeaveFocusColor = System.Drawing.Color.White
        Me.txtD3_VlastitiPrihod.Location = New System.Drawing.Point(330, 87)
        Me.txtD3_VlastitiPrihod.MandatoryErrorText = Nothing
        Me.txtD3_VlastitiPrihod.MaxLength = 128
        Me.txtD3_VlastitiPrihod.Name = "txtD3_VlastitiPrihod"
        Me.txtD3_VlastitiPrihod.Size = New System.Drawing.Size(150, 21)
        Me.txtD3_VlastitiPrihod.TabIndex = 29
        Me.txtD3_VlastitiPrihod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtD3_JMB
        '
        Me.txtD3_JMB.BackColor = System.Drawing.Color.White
        Me.txtD3_JMB.DefaultNumber = 0R
        Me.txtD3_JMB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtD3_JMB.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtD3_JMB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtD3_JMB.Location = New System.Drawing.Point(227, 87)
        Me.txtD3_JMB.MandatoryErrorText = Nothing
        Me.txtD3_JMB.MaxLength = 13
        Me.txtD3_JMB.Name = "txtD3_JMB"
        Me.txtD3_JMB.Size = New System.Drawing.Size(97, 21)
        Me.txtD3_JMB.TabIndex = 28
        '
        'txtD3_PrezimeIme
        '
        Me.txtD3_PrezimeIme.BackColor = System.Drawing.Color.White
        Me.txtD3_PrezimeIme.DefaultNumber = 0R
        Me.txtD3_PrezimeIme.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtD3_PrezimeIme.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtD3_PrezimeIme.LeaveFocusColor = System.Drawing.Color.White
        Me.txtD3_PrezimeIme.Location = New System.Drawing.Point(6, 87)
        Me.txtD3_PrezimeIme.MandatoryErrorText = Nothing
        Me.txtD3_PrezimeIme.MaxLength = 64
        Me.txtD3_PrezimeIme.Name = "txtD3_PrezimeIme"
        Me.txtD3_PrezimeIme.Size = New System.Drawing.Size(215, 21)
        Me.txtD3_PrezimeIme.TabIndex = 27
        '
        'txtD2_KoefOdbitka
        '
        Me.txtD2_KoefOdbitka.BackColor = System.Drawing.Color.White
        Me.txtD2_KoefOdbitka.Decimals = 3
        Me.txtD2_KoefOdbitka.DefaultNumber = 0R
        Me.txtD2_KoefOdbitka.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtD2_KoefOdbitka.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtD2_KoefOdbitka.LeaveFocusColor = System.Drawing.Color.White
        Me.txtD2_KoefOdbitka.Location = New System.Drawing.Point(613, 60)
        Me.txtD2_KoefOdbitka.MandatoryErrorText = Nothing
        Me.txtD2_KoefOdbitka.MaxLength = 128
        Me.txtD2_KoefOdbitka.Name = "txtD2_KoefOdbitka"
        Me.txtD2_KoefOdbitka.Size = New System.Drawing.Size(111, 21)
        Me.txtD2_KoefOdbitka.TabIndex = 26
        Me.txtD2_KoefOdbitka.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtD2_UdioUIzdrzavanju
        '
        Me.txtD2_UdioUIzdrzavanju.BackColor = System.Drawing.Color.White
        Me.txtD2_UdioUIzdrzavanju.DefaultNumber = 0R
        Me.txtD2_UdioUIzdrzavanju.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtD2_UdioUIzdrzavanju.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtD2_UdioUIzdrzavanju.LeaveFocusColor = System.Drawing.Color.White
        Me.txtD2_UdioUIzdrzavanju.Location = New System.Drawing.Point(486, 60)
        Me.txtD2_UdioUIzdrzavanju.MandatoryErrorText = Nothing
        Me.txtD2_UdioUIzdrzavanju.MaxLength = 128
        Me.txtD2_UdioUIzdrzavanju.Name = "txtD2_UdioUIzdrzavanju"
        Me.txtD2_UdioUIzdrzavanju.Size = New System.Drawing.Size(121, 21)
        Me.txtD2_UdioUIzdrzavanju.TabIndex = 25
        Me.txtD2_UdioUIzdrzavanju.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtD2_VlastitiPrihod
        '
        Me.txtD2_VlastitiPrihod.BackColor = System.Drawing.Color.White
        Me.txtD2_VlastitiPrihod.Decimals = 2
        Me.txtD2_VlastitiPrihod.DefaultNumber = 0R
        Me.txtD2_VlastitiPrihod.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtD2_VlastitiPrihod.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtD2_VlastitiPrihod.LeaveFocusColor = System.Drawing.Color.White
        Me.txtD2_VlastitiPrihod.Location = New System.Drawing.Point(330, 60)
        Me.txtD2_VlastitiPrihod.MandatoryErrorText = Nothing
        Me.txtD2_VlastitiPrihod.MaxLength = 128
        Me.txtD2_VlastitiPrihod.Name = "txtD2_VlastitiPrihod"
        Me.txtD2_VlastitiPrihod.Size = New System.Drawing.Size(150, 21)
        Me.txtD2_VlastitiPrihod.TabIndex = 24
        Me.txtD2_VlastitiPrihod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtD2_JMB
        '
        Me.txtD2_JMB.BackColor = System.Drawing.Color.White
        Me.txtD2_JMB.DefaultNumber = 0R
        Me.txtD2_JMB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtD2_JMB.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtD2_JMB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtD2_JMB.Location = New System.Drawing.Point(227, 60)
        Me.txtD2_JMB.MandatoryErrorText = Nothing
        Me.txtD2_JMB.MaxLength = 13
        Me.txtD2_JMB.Name = "txtD2_JMB"
        Me.txtD2_JMB.Size = New System.Drawing.Size(97, 21)
        Me.txtD2_JMB.TabIndex = 23
        '
        'txtD2_PrezimeIme
        '
        Me.txtD2_PrezimeIme.BackColor = System.Drawing.Color.White
        Me.txtD2_PrezimeIme.DefaultNumber = 0R
        Me.txtD2_PrezimeIme.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtD2_PrezimeIme.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtD2_PrezimeIme.LeaveFocusColor = System.Drawing.Color.White
        Me.txtD2_PrezimeIme.Location = New System.Drawing.Point(6, 60)
        Me.txtD2_PrezimeIme.MandatoryErrorText = Nothing
        Me.txtD2_PrezimeIme.MaxLength = 64
        Me.txtD2_PrezimeIme.Name = "txtD2_PrezimeIme"
        Me.txtD2_PrezimeIme.Size = New System.Drawing.Size(215, 21)
        Me.txtD2_PrezimeIme.TabIndex = 22
        '
        'txtD1_KoefOdbitka
        '
        Me.txtD1_KoefOdbitka.BackColor = System.Drawing.Color.White
        Me.txtD1_KoefOdbitka.Decimals = 3
        Me.txtD1_KoefOdbitka.DefaultNumber = 0R
        Me.txtD1_KoefOdbitka.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtD1_KoefOdbitka.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtD1_KoefOdbitka.LeaveFocusColor = System.Drawing.Color.White
        Me.txtD1_KoefOdbitka.Location = New System.Drawing.Point(613, 33)
        Me.txtD1_KoefOdbitka.MandatoryErrorText = Nothing
        Me.txtD1_KoefOdbitka.MaxLength = 128
        Me.txtD1_KoefOdbitka.Name = "txtD1_KoefOdbitka"
        Me.txtD1_KoefOdbitka.Size = New System.Drawing.Size(111, 21)
        Me.txtD1_KoefOdbitka.TabIndex = 16
        Me.txtD1_KoefOdbitka.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtD1_UdioUIzdrzavanju
        '
        Me.txtD1_UdioUIzdrzavanju.BackColor = System.Drawing.Color.White
        Me.txtD1_UdioUIzdrzavanju.DefaultNumber = 0R
        Me.txtD1_UdioUIzdrzavanju.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtD1_UdioUIzdrzavanju.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtD1_UdioUIzdrzavanju.LeaveFocusColor = System.Drawing.Color.White
        Me.txtD1_UdioUIzdrzavanju.Location = New System.Drawing.Point(486, 33)
        Me.txtD1_UdioUIzdrzavanju.MandatoryErrorText = Nothing
        Me.txtD1_UdioUIzdrzavanju.MaxLength = 128
        Me.txtD1_UdioUIzdrzavanju.Name = "txtD1_UdioUIzdrzavanju"
        Me.txtD1_UdioUIzdrzavanju.Size = New System.Drawing.Size(121, 21)
        Me.txtD1_UdioUIzdrzavanju.TabIndex = 14
        Me.txtD1_UdioUIzdrzavanju.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtD1_VlastitiPrihod
        '
        Me.txtD1_VlastitiPrihod.BackColor = System.Drawing.Color.White
        Me.txtD1_VlastitiPrihod.Decimals = 2
        Me.txtD1_VlastitiPrihod.DefaultNumber = 0R
        Me.txtD1_VlastitiPrihod.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtD1_VlastitiPrihod.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtD1_VlastitiPrihod.LeaveFocusColor = System.Drawing.Color.White
        Me.txtD1_VlastitiPrihod.Location = New System.Drawing.Point(330, 33)
        Me.txtD1_VlastitiPrihod.MandatoryErrorText = Nothing
        Me.txtD1_VlastitiPrihod.MaxLength = 128
        Me.txtD1_VlastitiPrihod.Name = "txtD1_VlastitiPrihod"
        Me.txtD1_VlastitiPrihod.Size = New System.Drawing.Size(150, 21)
        Me.txtD1_VlastitiPrihod.TabIndex = 13
        Me.txtD1_VlastitiPrihod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtD1_JMB
        '
        Me.txtD1_JMB.BackColor = System.Drawing.Color.White
        Me.txtD1_JMB.DefaultNumber = 0R
        Me.txtD1_JMB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtD1_JMB.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtD1_JMB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtD1_JMB.Location = New System.Drawing.Point(227, 33)
        Me.txtD1_JMB.MandatoryErrorText = Nothing
        Me.txtD1_JMB.MaxLength = 13
        Me.txtD1_JMB.Name = "txtD1_JMB"
        Me.txtD1_JMB.Size = New System.Drawing.Size(97, 21)
        Me.txtD1_JMB.TabIndex = 4
        '
        'txtD1_PrezimeIme
        '
        Me.txtD1_PrezimeIme.BackColor = System.Drawing.Color.White
        Me.txtD1_PrezimeIme.DefaultNumber = 0R
        Me.txtD1_PrezimeIme.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtD1_PrezimeIme.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtD1_PrezimeIme.LeaveFocusColor = System.Drawing.Color.White
        Me.txtD1_PrezimeIme.Location = New System.Drawing.Point(6, 33)
        Me.txtD1_PrezimeIme.MandatoryErrorText = Nothing
        Me.txtD1_PrezimeIme.MaxLength = 64
        Me.txtD1_PrezimeIme.Name = "txtD1_PrezimeIme"
        Me.txtD1_PrezimeIme.Size = New System.Drawing.Size(215, 21)
        Me.txtD1_PrezimeIme.TabIndex = 3
        '
        'txtLO_BracniDrug
        '
        Me.txtLO_BracniDrug.BackColor = System.Drawing.Color.White
        Me.txtLO_BracniDrug.Decimals = 3
        Me.txtLO_BracniDrug.DefaultNumber = 0R
        Me.txtLO_BracniDrug.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtLO_BracniDrug.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtLO_BracniDrug.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtLO_BracniDrug.LeaveFocusColor = System.Drawing.Color.White
        Me.txtLO_BracniDrug.Location = New System.Drawing.Point(613, 36)
        Me.txtLO_BracniDrug.MandatoryErrorText = Nothing
        Me.txtLO_BracniDrug.MaxLength = 128
        Me.txtLO_BracniDrug.Name = "txtLO_BracniDrug"
        Me.txtLO_BracniDrug.Size = New System.Drawing.Size(111, 21)
        Me.txtLO_BracniDrug.TabIndex = 15
        Me.txtLO_BracniDrug.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBD_UdioUIzdrzavanju
        '
        Me.txtBD_UdioUIzdrzavanju.BackColor = System.Drawing.Color.White
        Me.txtBD_UdioUIzdrzavanju.DefaultNumber = 0R
        Me.txtBD_UdioUIzdrzavanju.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtBD_UdioUIzdrzavanju.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtBD_UdioUIzdrzavanju.LeaveFocusColor = System.Drawing.Color.White
        Me.txtBD_UdioUIzdrzavanju.Location = New System.Drawing.Point(486, 36)
        Me.txtBD_UdioUIzdrzavanju.MandatoryErrorText = Nothing
        Me.txtBD_UdioUIzdrzavanju.MaxLength = 128
        Me.txtBD_UdioUIzdrzavanju.Name = "txtBD_UdioUIzdrzavanju"
        Me.txtBD_UdioUIzdrzavanju.Size = New System.Drawing.Size(121, 21)
        Me.txtBD_UdioUIzdrzavanju.TabIndex = 14
        Me.txtBD_UdioUIzdrzavanju.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBD_VlasitiPrihod
        '
        Me.txtBD_VlasitiPrihod.BackColor = System.Drawing.Color.White
        Me.txtBD_VlasitiPrihod.Decimals = 2
        Me.txtBD_VlasitiPrihod.DefaultNumber = 0R
        Me.txtBD_VlasitiPrihod.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtBD_VlasitiPrihod.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtBD_VlasitiPrihod.LeaveFocusColor = System.Drawing.Color.White
        Me.txtBD_VlasitiPrihod.Location = New System.Drawing.Point(330, 36)
        Me.txtBD_VlasitiPrihod.MandatoryErrorText = Nothing
        Me.txtBD_VlasitiPrihod.MaxLength = 128
        Me.txtBD_VlasitiPrihod.Name = "txtBD_VlasitiPrihod"
        Me.txtBD_VlasitiPrihod.Size = New System.Drawing.Size(150, 21)
        Me.txtBD_VlasitiPrihod.TabIndex = 12
        Me.txtBD_VlasitiPrihod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBD_JMB
        '
        Me.txtBD_JMB.BackColor = System.Drawing.Color.White
        Me.txtBD_JMB.DefaultNumber = 0R
        Me.txtBD_JMB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtBD_JMB.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtBD_JMB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtBD_JMB.Location = New System.Drawing.Point(227, 36)
        Me.txtBD_JMB.MandatoryErrorText = Nothing
        Me.txtBD_JMB.MaxLength = 13
        Me.txtBD_JMB.Name = "txtBD_JMB"
        Me.txtBD_JMB.Size = New System.Drawing.Size(97, 21)
        Me.txtBD_JMB.TabIndex = 3
        '
        'txtBD_PrezimeIme
        '
        Me.txtBD_PrezimeIme.BackColor = System.Drawing.Color.White
        Me.txtBD_PrezimeIme.DefaultNumber = 0R
        Me.txtBD_PrezimeIme.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtBD_PrezimeIme.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtBD_PrezimeIme.LeaveFocusColor = System.Drawing.Color.White
        Me.txtBD_PrezimeIme.Location = New System.Drawing.Point(6, 36)
        Me.txtBD_PrezimeIme.MandatoryErrorText = Nothing
        Me.txtBD_PrezimeIme.MaxLength = 64
        Me.txtBD_PrezimeIme.Name = "txtBD_PrezimeIme"
        Me.txtBD_PrezimeIme.Size = New System.Drawing.Size(215, 21)
        Me.txtBD_PrezimeIme.TabIndex = 2
        '
        'PorezDetaljiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(754, 584)
        Me.Controls.Add(Me.txtKoefPorez)
        Me.Controls.Add(Me.lblKoefPorez)
        Me.Controls.Add(Me.txtLO_Osnovni)
        Me.Controls.Add(Me.lblLO_Osnovni)
        Me.Controls.Add(Me.gbInvalidi)
        Me.Controls.Add(Me.gbClanoviPorodice)
        Me.Controls.Add(Me.gbDjeca)
        Me.Controls.Add(Me.gbBracniDrug)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdSave)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PorezDetaljiForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PorezDetaljiForm"
        Me.gbBracniDrug.ResumeLayout(False)
        Me.gbBracniDrug.PerformLayout()
        Me.gbDjeca.ResumeLayout(False)
        Me.gbDjeca.PerformLayout()
        Me.gbClanoviPorodice.ResumeLayout(False)
        Me.gbClanoviPorodice.PerformLayout()
        Me.gbInvalidi.ResumeLayout(False)
        Me.gbInvalidi.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
