Partial Class EvaluacijaSingleForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.cboMetodologija = New CalnoVex.ELComboVS8()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtKontaktM = New CalnoVex.ELTextVS8()
        Me.txtKontaktT = New CalnoVex.ELTextVS8()
        Me.txtKontaktA = New CalnoVex.ELTextVS8()
        Me.lblIzvor = New System.Windows.Forms.Label()
        Me.cboIzvor = New CalnoVex.ELComboVS8()
        Me.txtPrijedlogPosto = New CalnoVex.ELTextVS8()
        Me.txtSuFinPosto = New CalnoVex.ELTextVS8()
        Me.lblKontakt = New System.Windows.Forms.Label()
        Me.txtKontakt = New CalnoVex.ELTextVS8()
        Me.lblDrugiDonatori = New System.Windows.Forms.Label()
        Me.txtDrugiDonatori = New CalnoVex.ELTextVS8()
        Me.lblNacin = New System.Windows.Forms.Label()
        Me.cboNacin = New CalnoVex.ELComboVS8()
        Me.lblKategorija = New System.Windows.Forms.Label()
        Me.cboKategorija = New CalnoVex.ELComboVS8()
        Me.lblSufinansiranje = New System.Windows.Forms.Label()
        Me.txtSufinansiranje = New CalnoVex.ELTextVS8()
        Me.lblPrijedlog = New System.Windows.Forms.Label()
        Me.txtPrijedlog = New CalnoVex.ELTextVS8()
        Me.lblTrazenaVrijednost = New System.Windows.Forms.Label()
        Me.txtTrazenaVrijednost = New CalnoVex.ELTextVS8()
        Me.lblVrijednost = New System.Windows.Forms.Label()
        Me.txtVrijednost = New CalnoVex.ELTextVS8()
        Me.lblGrad = New System.Windows.Forms.Label()
        Me.lblPartner = New System.Windows.Forms.Label()
        Me.cboGrad = New CalnoVex.ELComboVS8()
        Me.cboPartner = New CalnoVex.ELComboVS8()
        Me.lblListBroj = New System.Windows.Forms.Label()
        Me.txtListBroj = New CalnoVex.ELTextVS8()
        Me.lblTenderID = New System.Windows.Forms.Label()
        Me.txtTenderID = New CalnoVex.ELTextVS8()
        Me.lblEvID = New System.Windows.Forms.Label()
        Me.lblNaziv = New System.Windows.Forms.Label()
        Me.txtNaziv = New CalnoVex.ELTextVS8()
        Me.lblProtokol = New System.Windows.Forms.Label()
        Me.txtProtokol = New CalnoVex.ELTextVS8()
        Me.lblRBR = New System.Windows.Forms.Label()
        Me.txtRBR = New CalnoVex.ELTextVS8()
        Me.lblProject = New System.Windows.Forms.Label()
        Me.cboProject = New CalnoVex.ELComboVS8()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.chkDOD = New System.Windows.Forms.CheckBox()
        Me.cboPRE14M = New System.Windows.Forms.ComboBox()
        Me.cboPRE14A = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblPRE12A = New System.Windows.Forms.Label()
        Me.cboPRE12B = New System.Windows.Forms.ComboBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cboPRE13 = New System.Windows.Forms.ComboBox()
        Me.cboPRE12 = New System.Windows.Forms.ComboBox()
        Me.cboPRE11 = New System.Windows.Forms.ComboBox()
        Me.cboPRE10A = New System.Windows.Forms.ComboBox()
        Me.cboPRE09 = New System.Windows.Forms.ComboBox()
        Me.cboPRE08 = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cboPRE07B = New System.Windows.Forms.ComboBox()
        Me.cboPRE07A = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cboPRE06B = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboPRE06A = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboPRE05A = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cboPRE04 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboPRE03 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboPRE02 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboPRE01 = New System.Windows.Forms.ComboBox()
        Me.txtPRE14T = New CalnoVex.ELTextVS8()
        Me.txtPre12N = New CalnoVex.ELTextVS8()
        Me.txtPre11N = New CalnoVex.ELTextVS8()
        Me.txtPre10N = New CalnoVex.ELTextVS8()
        Me.txtPre09N = New CalnoVex.ELTextVS8()
        Me.txtPre08N = New CalnoVex.ELTextVS8()
        Me.txtPre07N = New CalnoVex.ELTextVS8()
        Me.txtPRE12A = New CalnoVex.ELTextVS8()
        Me.txtPREC7 = New CalnoVex.ELTextVS8()
        Me.txtPREC6 = New CalnoVex.ELTextVS8()
        Me.txtPREC2 = New CalnoVex.ELTextVS8()
        Me.txtPREC3 = New CalnoVex.ELTextVS8()
        Me.txtPREC1 = New CalnoVex.ELTextVS8()
        Me.txtPREC5 = New CalnoVex.ELTextVS8()
        Me.txtPREC4 = New CalnoVex.ELTextVS8()
        Me.txtPRE14 = New CalnoVex.ELTextVS8()
        Me.txtPRE10B = New CalnoVex.ELTextVS8()
        Me.txtPRE05B = New CalnoVex.ELTextVS8()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.txtNapomena = New CalnoVex.ELTextVS8()
        Me.lblRBRList = New System.Windows.Forms.Label()
        Me.cmdSnimiEval = New System.Windows.Forms.Button()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtEvaluator = New CalnoVex.ELTextVS8()
        Me.txtFTOTAL = New CalnoVex.ELTextVS8()
        Me.txtF5BOD = New CalnoVex.ELTextVS8()
        Me.txtF5PRO = New CalnoVex.ELTextVS8()
        Me.txtF5A = New CalnoVex.ELTextVS8()
        Me.txtF5MAX = New CalnoVex.ELTextVS8()
        Me.txtF4BOD = New CalnoVex.ELTextVS8()
        Me.txtF4PRO = New CalnoVex.ELTextVS8()
        Me.txtF4C = New CalnoVex.ELTextVS8()
        Me.txtF4B = New CalnoVex.ELTextVS8()
        Me.txtF4A = New CalnoVex.ELTextVS8()
        Me.txtF4MAX = New CalnoVex.ELTextVS8()
        Me.txtF3BOD = New CalnoVex.ELTextVS8()
        Me.txtF3PRO = New CalnoVex.ELTextVS8()
        Me.txtF3A = New CalnoVex.ELTextVS8()
        Me.txtF3MAX = New CalnoVex.ELTextVS8()
        Me.txtF2BOD = New CalnoVex.ELTextVS8()
        Me.txtF2PRO = New CalnoVex.ELTextVS8()
        Me.txtF2C = New CalnoVex.ELTextVS8()
        Me.txtF2B = New CalnoVex.ELTextVS8()
        Me.txtF2A = New CalnoVex.ELTextVS8()
        Me.txtF2MAX = New CalnoVex.ELTextVS8()
        Me.txtF1BOD = New CalnoVex.ELTextVS8()
        Me.txtF1PRO = New CalnoVex.ELTextVS8()
        Me.txtF1C = New CalnoVex.ELTextVS8()
        Me.txtF1B = New CalnoVex.ELTextVS8()
        Me.txtF1A = New CalnoVex.ELTextVS8()
        Me.txtF1MAX = New CalnoVex.ELTextVS8()
        Me.LV = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.cmdZoomOpis = New System.Windows.Forms.Button()
        Me.cmdZoomZajednicki = New System.Windows.Forms.Button()
        Me.lblOpisProjekta = New System.Windows.Forms.Label()
        Me.lblZajednickiStav = New System.Windows.Forms.Label()
        Me.txtOpisProjekta = New CalnoVex.ELTextVS8()
        Me.txtZajednickiStav = New CalnoVex.ELTextVS8()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.txtN_PRE_18_NAZIV = New CalnoVex.ELTextVS8()
        Me.txtN_PRE_17_NAZIV = New CalnoVex.ELTextVS8()
        Me.cboN_PRE_18 = New System.Windows.Forms.ComboBox()
        Me.cboN_PRE_17 = New System.Windows.Forms.ComboBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.cboN_PRE_16 = New System.Windows.Forms.ComboBox()
        Me.cboN_PRE_15 = New System.Windows.Forms.ComboBox()
        Me.cboN_PRE_14 = New System.Windows.Forms.ComboBox()
        Me.cboN_PRE_13B = New System.Windows.Forms.ComboBox()
        Me.cboN_PRE_13A = New System.Windows.Forms.ComboBox()
        Me.cboN_PRE_12 = New System.Windows.Forms.ComboBox()
        Me.cboN_PRE_11 = New System.Windows.Forms.ComboBox()
        Me.cboN_PRE_10B = New System.Windows.Forms.ComboBox()
        Me.cboN_PRE_10A = New System.Windows.Forms.ComboBox()
        Me.cboN_PRE_09 = New System.Windows.Forms.ComboBox()
        Me.cboN_PRE_08 = New System.Windows.Forms.ComboBox()
        Me.cboN_PRE_07 = New System.Windows.Forms.ComboBox()
        Me.cboN_PRE_06 = New System.Windows.Forms.ComboBox()
        Me.cboN_PRE_05 = New System.Windows.Forms.ComboBox()
        Me.cboN_PRE_04 = New System.Windows.Forms.ComboBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.cboN_PRE_03 = New System.Windows.Forms.ComboBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.cboN_PRE_02 = New System.Windows.Forms.ComboBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.cboN_PRE_01 = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.txtN_EVALUATOR2 = New CalnoVex.ELTextVS8()
        Me.txtN_EVALUATOR3 = New CalnoVex.ELTextVS8()
        Me.txtN_EVALUATOR1 = New CalnoVex.ELTextVS8()
        Me.txtN_EVALUATOR4 = New CalnoVex.ELTextVS8()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.txtN_MIN_NAPOMENA = New CalnoVex.ELTextVS8()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.cboN_MIN_04 = New System.Windows.Forms.ComboBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.cboN_MIN_03 = New System.Windows.Forms.ComboBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.cboN_MIN_02 = New System.Windows.Forms.ComboBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.cboN_MIN_01 = New System.Windows.Forms.ComboBox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.TabControlEvaluacije = New System.Windows.Forms.TabControl()
        Me.TabPageEv1 = New System.Windows.Forms.TabPage()
        Me.txtN_EV1_IME = New CalnoVex.ELTextVS8()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.txtN_EV1_NAPOMENA = New CalnoVex.ELTextVS8()
        Me.txtN_EV1_BODOVI = New CalnoVex.ELTextVS8()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.txtN_EV1_05BODOVI = New CalnoVex.ELTextVS8()
        Me.txtN_EV1_05PROS = New CalnoVex.ELTextVS8()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.txtN_EV1_05C = New CalnoVex.ELTextVS8()
        Me.txtN_EV1_05B = New CalnoVex.ELTextVS8()
        Me.txtN_EV1_05A = New CalnoVex.ELTextVS8()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.txtN_EV1_05MAX = New CalnoVex.ELTextVS8()
        Me.txtN_EV1_04BODOVI = New CalnoVex.ELTextVS8()
        Me.txtN_EV1_04PROS = New CalnoVex.ELTextVS8()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.txtN_EV1_04B = New CalnoVex.ELTextVS8()
        Me.txtN_EV1_04A = New CalnoVex.ELTextVS8()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.txtN_EV1_04MAX = New CalnoVex.ELTextVS8()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.txtN_EV1_03E = New CalnoVex.ELTextVS8()
        Me.txtN_EV1_03BODOVI = New CalnoVex.ELTextVS8()
        Me.txtN_EV1_03PROS = New CalnoVex.ELTextVS8()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.txtN_EV1_03D = New CalnoVex.ELTextVS8()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.txtN_EV1_03C = New CalnoVex.ELTextVS8()
        Me.txtN_EV1_03B = New CalnoVex.ELTextVS8()
        Me.txtN_EV1_03A = New CalnoVex.ELTextVS8()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.txtN_EV1_03MAX = New CalnoVex.ELTextVS8()
        Me.txtN_EV1_02BODOVI = New CalnoVex.ELTextVS8()
        Me.txtN_EV1_02PROS = New CalnoVex.ELTextVS8()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.txtN_EV1_02B = New CalnoVex.ELTextVS8()
        Me.txtN_EV1_02A = New CalnoVex.ELTextVS8()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.txtN_EV1_02MAX = New CalnoVex.ELTextVS8()
        Me.txtN_EV1_01BODOVI = New CalnoVex.ELTextVS8()
        Me.txtN_EV1_01PROS = New CalnoVex.ELTextVS8()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.txtN_EV1_01D = New CalnoVex.ELTextVS8()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.txtN_EV1_01C = New CalnoVex.ELTextVS8()
        Me.txtN_EV1_01B = New CalnoVex.ELTextVS8()
        Me.txtN_EV1_01A = New CalnoVex.ELTextVS8()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.txtN_EV1_01MAX = New CalnoVex.ELTextVS8()
        Me.TabPageEv2 = New System.Windows.Forms.TabPage()
        Me.txtN_EV2_IME = New CalnoVex.ELTextVS8()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.txtN_EV2_NAPOMENA = New CalnoVex.ELTextVS8()
        Me.txtN_EV2_BODOVI = New CalnoVex.ELTextVS8()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.txtN_EV2_05BODOVI = New CalnoVex.ELTextVS8()
        Me.txtN_EV2_05PROS = New CalnoVex.ELTextVS8()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.txtN_EV2_05C = New CalnoVex.ELTextVS8()
        Me.txtN_EV2_05B = New CalnoVex.ELTextVS8()
        Me.txtN_EV2_05A = New CalnoVex.ELTextVS8()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.txtN_EV2_05MAX = New CalnoVex.ELTextVS8()
        Me.txtN_EV2_04BODOVI = New CalnoVex.ELTextVS8()
        Me.txtN_EV2_04PROS = New CalnoVex.ELTextVS8()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.txtN_EV2_04B = New CalnoVex.ELTextVS8()
        Me.txtN_EV2_04A = New CalnoVex.ELTextVS8()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.txtN_EV2_04MAX = New CalnoVex.ELTextVS8()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.txtN_EV2_03E = New CalnoVex.ELTextVS8()
        Me.txtN_EV2_03BODOVI = New CalnoVex.ELTextVS8()
        Me.txtN_EV2_03PROS = New CalnoVex.ELTextVS8()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.txtN_EV2_03D = New CalnoVex.ELTextVS8()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.txtN_EV2_03C = New CalnoVex.ELTextVS8()
        Me.txtN_EV2_03B = New CalnoVex.ELTextVS8()
        Me.txtN_EV2_03A = New CalnoVex.ELTextVS8()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.txtN_EV2_03MAX = New CalnoVex.ELTextVS8()
        Me.txtN_EV2_02BODOVI = New CalnoVex.ELTextVS8()
        Me.txtN_EV2_02PROS = New CalnoVex.ELTextVS8()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.txtN_EV2_02B = New CalnoVex.ELTextVS8()
        Me.txtN_EV2_02A = New CalnoVex.ELTextVS8()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.txtN_EV2_02MAX = New CalnoVex.ELTextVS8()
        Me.txtN_EV2_01BODOVI = New CalnoVex.ELTextVS8()
        Me.txtN_EV2_01PROS = New CalnoVex.ELTextVS8()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.txtN_EV2_01D = New CalnoVex.ELTextVS8()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.txtN_EV2_01C = New CalnoVex.ELTextVS8()
        Me.txtN_EV2_01B = New CalnoVex.ELTextVS8()
        Me.txtN_EV2_01A = New CalnoVex.ELTextVS8()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.txtN_EV2_01MAX = New CalnoVex.ELTextVS8()
        Me.TabPageEv3 = New System.Windows.Forms.TabPage()
        Me.txtN_EV3_IME = New CalnoVex.ELTextVS8()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.txtN_EV3_NAPOMENA = New CalnoVex.ELTextVS8()
        Me.txtN_EV3_BODOVI = New CalnoVex.ELTextVS8()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.txtN_EV3_05BODOVI = New CalnoVex.ELTextVS8()
        Me.txtN_EV3_05PROS = New CalnoVex.ELTextVS8()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.txtN_EV3_05C = New CalnoVex.ELTextVS8()
        Me.txtN_EV3_05B = New CalnoVex.ELTextVS8()
        Me.txtN_EV3_05A = New CalnoVex.ELTextVS8()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.txtN_EV3_05MAX = New CalnoVex.ELTextVS8()
        Me.txtN_EV3_04BODOVI = New CalnoVex.ELTextVS8()
        Me.txtN_EV3_04PROS = New CalnoVex.ELTextVS8()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.txtN_EV3_04B = New CalnoVex.ELTextVS8()
        Me.txtN_EV3_04A = New CalnoVex.ELTextVS8()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.txtN_EV3_04MAX = New CalnoVex.ELTextVS8()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.txtN_EV3_03E = New CalnoVex.ELTextVS8()
        Me.txtN_EV3_03BODOVI = New CalnoVex.ELTextVS8()
        Me.txtN_EV3_03PROS = New CalnoVex.ELTextVS8()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.txtN_EV3_03D = New CalnoVex.ELTextVS8()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.txtN_EV3_03C = New CalnoVex.ELTextVS8()
        Me.txtN_EV3_03B = New CalnoVex.ELTextVS8()
        Me.txtN_EV3_03A = New CalnoVex.ELTextVS8()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.txtN_EV3_03MAX = New CalnoVex.ELTextVS8()
        Me.txtN_EV3_02BODOVI = New CalnoVex.ELTextVS8()
        Me.txtN_EV3_02PROS = New CalnoVex.ELTextVS8()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.txtN_EV3_02B = New CalnoVex.ELTextVS8()
        Me.txtN_EV3_02A = New CalnoVex.ELTextVS8()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.txtN_EV3_02MAX = New CalnoVex.ELTextVS8()
        Me.txtN_EV3_01BODOVI = New CalnoVex.ELTextVS8()
        Me.txtN_EV3_01PROS = New CalnoVex.ELTextVS8()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.txtN_EV3_01D = New CalnoVex.ELTextVS8()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.txtN_EV3_01C = New CalnoVex.ELTextVS8()
        Me.txtN_EV3_01B = New CalnoVex.ELTextVS8()
        Me.txtN_EV3_01A = New CalnoVex.ELTextVS8()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.txtN_EV3_01MAX = New CalnoVex.ELTextVS8()
        Me.TabPageEv4 = New System.Windows.Forms.TabPage()
        Me.txtN_EV4_IME = New CalnoVex.ELTextVS8()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.txtN_EV4_NAPOMENA = New CalnoVex.ELTextVS8()
        Me.txtN_EV4_BODOVI = New CalnoVex.ELTextVS8()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.txtN_EV4_05BODOVI = New CalnoVex.ELTextVS8()
        Me.txtN_EV4_05PROS = New CalnoVex.ELTextVS8()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.txtN_EV4_05C = New CalnoVex.ELTextVS8()
        Me.txtN_EV4_05B = New CalnoVex.ELTextVS8()
        Me.txtN_EV4_05A = New CalnoVex.ELTextVS8()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.txtN_EV4_05MAX = New CalnoVex.ELTextVS8()
        Me.txtN_EV4_04BODOVI = New CalnoVex.ELTextVS8()
        Me.txtN_EV4_04PROS = New CalnoVex.ELTextVS8()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.txtN_EV4_04B = New CalnoVex.ELTextVS8()
        Me.txtN_EV4_04A = New CalnoVex.ELTextVS8()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.txtN_EV4_04MAX = New CalnoVex.ELTextVS8()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.txtN_EV4_03E = New CalnoVex.ELTextVS8()
        Me.txtN_EV4_03BODOVI = New CalnoVex.ELTextVS8()
        Me.txtN_EV4_03PROS = New CalnoVex.ELTextVS8()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.txtN_EV4_03D = New CalnoVex.ELTextVS8()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.txtN_EV4_03C = New CalnoVex.ELTextVS8()
        Me.txtN_EV4_03B = New CalnoVex.ELTextVS8()
        Me.txtN_EV4_03A = New CalnoVex.ELTextVS8()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.txtN_EV4_03MAX = New CalnoVex.ELTextVS8()
        Me.txtN_EV4_02BODOVI = New CalnoVex.ELTextVS8()
        Me.txtN_EV4_02PROS = New CalnoVex.ELTextVS8()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.txtN_EV4_02B = New CalnoVex.ELTextVS8()
        Me.txtN_EV4_02A = New CalnoVex.ELTextVS8()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.txtN_EV4_02MAX = New CalnoVex.ELTextVS8()
        Me.txtN_EV4_01BODOVI = New CalnoVex.ELTextVS8()
        Me.txtN_EV4_01PROS = New CalnoVex.ELTextVS8()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.txtN_EV4_01D = New CalnoVex.ELTextVS8()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.txtN_EV4_01C = New CalnoVex.ELTextVS8()
        Me.txtN_EV4_01B = New CalnoVex.ELTextVS8()
        Me.txtN_EV4_01A = New CalnoVex.ELTextVS8()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.txtN_EV4_01MAX = New CalnoVex.ELTextVS8()
        Me.TabPageEv5 = New System.Windows.Forms.TabPage()
        Me.txtN_EV5_IME = New CalnoVex.ELTextVS8()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.txtN_EV5_NAPOMENA = New CalnoVex.ELTextVS8()
        Me.txtN_EV5_BODOVI = New CalnoVex.ELTextVS8()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.txtN_EV5_05BODOVI = New CalnoVex.ELTextVS8()
        Me.txtN_EV5_05PROS = New CalnoVex.ELTextVS8()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.Label177 = New System.Windows.Forms.Label()
        Me.Label178 = New System.Windows.Forms.Label()
        Me.txtN_EV5_05C = New CalnoVex.ELTextVS8()
        Me.txtN_EV5_05B = New CalnoVex.ELTextVS8()
        Me.txtN_EV5_05A = New CalnoVex.ELTextVS8()
        Me.Label179 = New System.Windows.Forms.Label()
        Me.txtN_EV5_05MAX = New CalnoVex.ELTextVS8()
        Me.txtN_EV5_04BODOVI = New CalnoVex.ELTextVS8()
        Me.txtN_EV5_04PROS = New CalnoVex.ELTextVS8()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.txtN_EV5_04B = New CalnoVex.ELTextVS8()
        Me.txtN_EV5_04A = New CalnoVex.ELTextVS8()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.txtN_EV5_04MAX = New CalnoVex.ELTextVS8()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.txtN_EV5_03E = New CalnoVex.ELTextVS8()
        Me.txtN_EV5_03BODOVI = New CalnoVex.ELTextVS8()
        Me.txtN_EV5_03PROS = New CalnoVex.ELTextVS8()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.txtN_EV5_03D = New CalnoVex.ELTextVS8()
        Me.Label185 = New System.Windows.Forms.Label()
        Me.Label186 = New System.Windows.Forms.Label()
        Me.Label187 = New System.Windows.Forms.Label()
        Me.txtN_EV5_03C = New CalnoVex.ELTextVS8()
        Me.txtN_EV5_03B = New CalnoVex.ELTextVS8()
        Me.txtN_EV5_03A = New CalnoVex.ELTextVS8()
        Me.Label188 = New System.Windows.Forms.Label()
        Me.txtN_EV5_03MAX = New CalnoVex.ELTextVS8()
        Me.txtN_EV5_02BODOVI = New CalnoVex.ELTextVS8()
        Me.txtN_EV5_02PROS = New CalnoVex.ELTextVS8()
        Me.Label189 = New System.Windows.Forms.Label()
        Me.Label190 = New System.Windows.Forms.Label()
        Me.txtN_EV5_02B = New CalnoVex.ELTextVS8()
        Me.txtN_EV5_02A = New CalnoVex.ELTextVS8()
        Me.Label191 = New System.Windows.Forms.Label()
        Me.txtN_EV5_02MAX = New CalnoVex.ELTextVS8()
        Me.txtN_EV5_01BODOVI = New CalnoVex.ELTextVS8()
        Me.txtN_EV5_01PROS = New CalnoVex.ELTextVS8()
        Me.Label192 = New System.Windows.Forms.Label()
        Me.txtN_EV5_01D = New CalnoVex.ELTextVS8()
        Me.Label193 = New System.Windows.Forms.Label()
        Me.Label194 = New System.Windows.Forms.Label()
        Me.Label195 = New System.Windows.Forms.Label()
        Me.txtN_EV5_01C = New CalnoVex.ELTextVS8()
        Me.txtN_EV5_01B = New CalnoVex.ELTextVS8()
        Me.txtN_EV5_01A = New CalnoVex.ELTextVS8()
        Me.Label196 = New System.Windows.Forms.Label()
        Me.txtN_EV5_01MAX = New CalnoVex.ELTextVS8()
        Me.TabPageEv6 = New System.Windows.Forms.TabPage()
        Me.txtN_EV6_IME = New CalnoVex.ELTextVS8()
        Me.Label197 = New System.Windows.Forms.Label()
        Me.txtN_EV6_NAPOMENA = New CalnoVex.ELTextVS8()
        Me.txtN_EV6_BODOVI = New CalnoVex.ELTextVS8()
        Me.Label198 = New System.Windows.Forms.Label()
        Me.txtN_EV6_05BODOVI = New CalnoVex.ELTextVS8()
        Me.txtN_EV6_05PROS = New CalnoVex.ELTextVS8()
        Me.Label199 = New System.Windows.Forms.Label()
        Me.Label200 = New System.Windows.Forms.Label()
        Me.Label201 = New System.Windows.Forms.Label()
        Me.txtN_EV6_05C = New CalnoVex.ELTextVS8()
        Me.txtN_EV6_05B = New CalnoVex.ELTextVS8()
        Me.txtN_EV6_05A = New CalnoVex.ELTextVS8()
        Me.Label202 = New System.Windows.Forms.Label()
        Me.txtN_EV6_05MAX = New CalnoVex.ELTextVS8()
        Me.txtN_EV6_04BODOVI = New CalnoVex.ELTextVS8()
        Me.txtN_EV6_04PROS = New CalnoVex.ELTextVS8()
        Me.Label203 = New System.Windows.Forms.Label()
        Me.Label204 = New System.Windows.Forms.Label()
        Me.txtN_EV6_04B = New CalnoVex.ELTextVS8()
        Me.txtN_EV6_04A = New CalnoVex.ELTextVS8()
        Me.Label205 = New System.Windows.Forms.Label()
        Me.txtN_EV6_04MAX = New CalnoVex.ELTextVS8()
        Me.Label206 = New System.Windows.Forms.Label()
        Me.txtN_EV6_03E = New CalnoVex.ELTextVS8()
        Me.txtN_EV6_03BODOVI = New CalnoVex.ELTextVS8()
        Me.txtN_EV6_03PROS = New CalnoVex.ELTextVS8()
        Me.Label207 = New System.Windows.Forms.Label()
        Me.txtN_EV6_03D = New CalnoVex.ELTextVS8()
        Me.Label208 = New System.Windows.Forms.Label()
        Me.Label209 = New System.Windows.Forms.Label()
        Me.Label210 = New System.Windows.Forms.Label()
        Me.txtN_EV6_03C = New CalnoVex.ELTextVS8()
        Me.txtN_EV6_03B = New CalnoVex.ELTextVS8()
        Me.txtN_EV6_03A = New CalnoVex.ELTextVS8()
        Me.Label211 = New System.Windows.Forms.Label()
        Me.txtN_EV6_03MAX = New CalnoVex.ELTextVS8()
        Me.txtN_EV6_02BODOVI = New CalnoVex.ELTextVS8()
        Me.txtN_EV6_02PROS = New CalnoVex.ELTextVS8()
        Me.Label212 = New System.Windows.Forms.Label()
        Me.Label213 = New System.Windows.Forms.Label()
        Me.txtN_EV6_02B = New CalnoVex.ELTextVS8()
        Me.txtN_EV6_02A = New CalnoVex.ELTextVS8()
        Me.Label214 = New System.Windows.Forms.Label()
        Me.txtN_EV6_02MAX = New CalnoVex.ELTextVS8()
        Me.txtN_EV6_01BODOVI = New CalnoVex.ELTextVS8()
        Me.txtN_EV6_01PROS = New CalnoVex.ELTextVS8()
        Me.Label215 = New System.Windows.Forms.Label()
        Me.txtN_EV6_01D = New CalnoVex.ELTextVS8()
        Me.Label216 = New System.Windows.Forms.Label()
        Me.Label217 = New System.Windows.Forms.Label()
        Me.Label218 = New System.Windows.Forms.Label()
        Me.txtN_EV6_01C = New CalnoVex.ELTextVS8()
        Me.txtN_EV6_01B = New CalnoVex.ELTextVS8()
        Me.txtN_EV6_01A = New CalnoVex.ELTextVS8()
        Me.Label219 = New System.Windows.Forms.Label()
        Me.txtN_EV6_01MAX = New CalnoVex.ELTextVS8()
        Me.TabPageEv7 = New System.Windows.Forms.TabPage()
        Me.txtN_EV7_IME = New CalnoVex.ELTextVS8()
        Me.Label220 = New System.Windows.Forms.Label()
        Me.txtN_EV7_NAPOMENA = New CalnoVex.ELTextVS8()
        Me.txtN_EV7_BODOVI = New CalnoVex.ELTextVS8()
        Me.Label221 = New System.Windows.Forms.Label()
        Me.txtN_EV7_05BODOVI = New CalnoVex.ELTextVS8()
        Me.txtN_EV7_05PROS = New CalnoVex.ELTextVS8()
        Me.Label222 = New System.Windows.Forms.Label()
        Me.Label223 = New System.Windows.Forms.Label()
        Me.Label224 = New System.Windows.Forms.Label()
        Me.txtN_EV7_05C = New CalnoVex.ELTextVS8()
        Me.txtN_EV7_05B = New CalnoVex.ELTextVS8()
        Me.txtN_EV7_05A = New CalnoVex.ELTextVS8()
        Me.Label225 = New System.Windows.Forms.Label()
        Me.txtN_EV7_05MAX = New CalnoVex.ELTextVS8()
        Me.txtN_EV7_04BODOVI = New CalnoVex.ELTextVS8()
        Me.txtN_EV7_04PROS = New CalnoVex.ELTextVS8()
        Me.Label226 = New System.Windows.Forms.Label()
        Me.Label227 = New System.Windows.Forms.Label()
        Me.txtN_EV7_04B = New CalnoVex.ELTextVS8()
        Me.txtN_EV7_04A = New CalnoVex.ELTextVS8()
        Me.Label228 = New System.Windows.Forms.Label()
        Me.txtN_EV7_04MAX = New CalnoVex.ELTextVS8()
        Me.Label229 = New System.Windows.Forms.Label()
        Me.txtN_EV7_03E = New CalnoVex.ELTextVS8()
        Me.txtN_EV7_03BODOVI = New CalnoVex.ELTextVS8()
        Me.txtN_EV7_03PROS = New CalnoVex.ELTextVS8()
        Me.Label230 = New System.Windows.Forms.Label()
        Me.txtN_EV7_03D = New CalnoVex.ELTextVS8()
        Me.Label231 = New System.Windows.Forms.Label()
        Me.Label232 = New System.Windows.Forms.Label()
        Me.Label233 = New System.Windows.Forms.Label()
        Me.txtN_EV7_03C = New CalnoVex.ELTextVS8()
        Me.txtN_EV7_03B = New CalnoVex.ELTextVS8()
        Me.txtN_EV7_03A = New CalnoVex.ELTextVS8()
        Me.Label234 = New System.Windows.Forms.Label()
        Me.txtN_EV7_03MAX = New CalnoVex.ELTextVS8()
        Me.txtN_EV7_02BODOVI = New CalnoVex.ELTextVS8()
        Me.txtN_EV7_02PROS = New CalnoVex.ELTextVS8()
        Me.Label235 = New System.Windows.Forms.Label()
        Me.Label236 = New System.Windows.Forms.Label()
        Me.txtN_EV7_02B = New CalnoVex.ELTextVS8()
        Me.txtN_EV7_02A = New CalnoVex.ELTextVS8()
        Me.Label237 = New System.Windows.Forms.Label()
        Me.txtN_EV7_02MAX = New CalnoVex.ELTextVS8()
        Me.txtN_EV7_01BODOVI = New CalnoVex.ELTextVS8()
        Me.txtN_EV7_01PROS = New CalnoVex.ELTextVS8()
        Me.Label238 = New System.Windows.Forms.Label()
        Me.txtN_EV7_01D = New CalnoVex.ELTextVS8()
        Me.Label239 = New System.Windows.Forms.Label()
        Me.Label240 = New System.Windows.Forms.Label()
        Me.Label241 = New System.Windows.Forms.Label()
        Me.txtN_EV7_01C = New CalnoVex.ELTextVS8()
        Me.txtN_EV7_01B = New CalnoVex.ELTextVS8()
        Me.txtN_EV7_01A = New CalnoVex.ELTextVS8()
        Me.Label242 = New System.Windows.Forms.Label()
        Me.txtN_EV7_01MAX = New CalnoVex.ELTextVS8()
        Me.TabPageEvNapomena = New System.Windows.Forms.TabPage()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.txtN_NAPOMENA2 = New CalnoVex.ELTextVS8()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.txtN_DIR_NAPOMENA = New CalnoVex.ELTextVS8()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.txtN_UKUPNO = New CalnoVex.ELTextVS8()
        Me.txtN_KOM_UKUPNO = New CalnoVex.ELTextVS8()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.txtN_DIR_UKUPNO = New CalnoVex.ELTextVS8()
        Me.txtN_DIR_03UKUPNO = New CalnoVex.ELTextVS8()
        Me.txtN_DIR_03KOEF = New CalnoVex.ELTextVS8()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.txtN_DIR_03MAX = New CalnoVex.ELTextVS8()
        Me.txtN_DIR_02UKUPNO = New CalnoVex.ELTextVS8()
        Me.txtN_DIR_02KOEF = New CalnoVex.ELTextVS8()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.txtN_DIR_02MAX = New CalnoVex.ELTextVS8()
        Me.txtN_DIR_01UKUPNO = New CalnoVex.ELTextVS8()
        Me.txtN_DIR_01KOEF = New CalnoVex.ELTextVS8()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.txtN_DIR_01MAX = New CalnoVex.ELTextVS8()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.txtN_PRE_NAPOMENA = New CalnoVex.ELTextVS8()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabControlEvaluacije.SuspendLayout()
        Me.TabPageEv1.SuspendLayout()
        Me.TabPageEv2.SuspendLayout()
        Me.TabPageEv3.SuspendLayout()
        Me.TabPageEv4.SuspendLayout()
        Me.TabPageEv5.SuspendLayout()
        Me.TabPageEv6.SuspendLayout()
        Me.TabPageEv7.SuspendLayout()
        Me.TabPageEvNapomena.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(601, 624)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.Label66)
        Me.TabPage1.Controls.Add(Me.cboMetodologija)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.txtKontaktM)
        Me.TabPage1.Controls.Add(Me.txtKontaktT)
        Me.TabPage1.Controls.Add(Me.txtKontaktA)
        Me.TabPage1.Controls.Add(Me.lblIzvor)
        Me.TabPage1.Controls.Add(Me.cboIzvor)
        Me.TabPage1.Controls.Add(Me.txtPrijedlogPosto)
        Me.TabPage1.Controls.Add(Me.txtSuFinPosto)
        Me.TabPage1.Controls.Add(Me.lblKontakt)
        Me.TabPage1.Controls.Add(Me.txtKontakt)
        Me.TabPage1.Controls.Add(Me.lblDrugiDonatori)
        Me.TabPage1.Controls.Add(Me.txtDrugiDonatori)
        Me.TabPage1.Controls.Add(Me.lblNacin)
        Me.TabPage1.Controls.Add(Me.cboNacin)
        Me.TabPage1.Controls.Add(Me.lblKategorija)
        Me.TabPage1.Controls.Add(Me.cboKategorija)
        Me.TabPage1.Controls.Add(Me.lblSufinansiranje)
        Me.TabPage1.Controls.Add(Me.txtSufinansiranje)
        Me.TabPage1.Controls.Add(Me.lblPrijedlog)
        Me.TabPage1.Controls.Add(Me.txtPrijedlog)
        Me.TabPage1.Controls.Add(Me.lblTrazenaVrijednost)
        Me.TabPage1.Controls.Add(Me.txtTrazenaVrijednost)
        Me.TabPage1.Controls.Add(Me.lblVrijednost)
        Me.TabPage1.Controls.Add(Me.txtVrijednost)
        Me.TabPage1.Controls.Add(Me.lblGrad)
        Me.TabPage1.Controls.Add(Me.lblPartner)
        Me.TabPage1.Controls.Add(Me.cboGrad)
        Me.TabPage1.Controls.Add(Me.cboPartner)
        Me.TabPage1.Controls.Add(Me.lblListBroj)
        Me.TabPage1.Controls.Add(Me.txtListBroj)
        Me.TabPage1.Controls.Add(Me.lblTenderID)
        Me.TabPage1.Controls.Add(Me.txtTenderID)
        Me.TabPage1.Controls.Add(Me.lblEvID)
        Me.TabPage1.Controls.Add(Me.lblNaziv)
        Me.TabPage1.Controls.Add(Me.txtNaziv)
        Me.TabPage1.Controls.Add(Me.lblProtokol)
        Me.TabPage1.Controls.Add(Me.txtProtokol)
        Me.TabPage1.Controls.Add(Me.lblRBR)
        Me.TabPage1.Controls.Add(Me.txtRBR)
        Me.TabPage1.Controls.Add(Me.lblProject)
        Me.TabPage1.Controls.Add(Me.cboProject)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(593, 598)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(405, 192)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(72, 13)
        Me.Label66.TabIndex = 57
        Me.Label66.Text = "Metodologija:"
        '
        'cboMetodologija
        '
        Me.cboMetodologija.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMetodologija.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboMetodologija.FormattingEnabled = True
        Me.cboMetodologija.LeaveFocusColor = System.Drawing.Color.White
        Me.cboMetodologija.Location = New System.Drawing.Point(405, 208)
        Me.cboMetodologija.MaxDropDownItems = 16
        Me.cboMetodologija.Name = "cboMetodologija"
        Me.cboMetodologija.Size = New System.Drawing.Size(171, 21)
        Me.cboMetodologija.TabIndex = 8
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(26, 576)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(39, 13)
        Me.Label13.TabIndex = 55
        Me.Label13.Text = "e-Mail:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(26, 551)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(47, 13)
        Me.Label12.TabIndex = 54
        Me.Label12.Text = "Telefon:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(26, 524)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(45, 13)
        Me.Label9.TabIndex = 53
        Me.Label9.Text = "Adresa:"
        '
        'txtKontaktM
        '
        Me.txtKontaktM.BackColor = System.Drawing.Color.White
        Me.txtKontaktM.DefaultNumber = 0.0R
        Me.txtKontaktM.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKontaktM.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtKontaktM.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKontaktM.Location = New System.Drawing.Point(171, 573)
        Me.txtKontaktM.MandatoryErrorText = Nothing
        Me.txtKontaktM.MaxLength = 100
        Me.txtKontaktM.Name = "txtKontaktM"
        Me.txtKontaktM.Size = New System.Drawing.Size(350, 21)
        Me.txtKontaktM.TabIndex = 20
        '
        'txtKontaktT
        '
        Me.txtKontaktT.BackColor = System.Drawing.Color.White
        Me.txtKontaktT.DefaultNumber = 0.0R
        Me.txtKontaktT.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKontaktT.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtKontaktT.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKontaktT.Location = New System.Drawing.Point(171, 548)
        Me.txtKontaktT.MandatoryErrorText = Nothing
        Me.txtKontaktT.MaxLength = 100
        Me.txtKontaktT.Name = "txtKontaktT"
        Me.txtKontaktT.Size = New System.Drawing.Size(350, 21)
        Me.txtKontaktT.TabIndex = 19
        '
        'txtKontaktA
        '
        Me.txtKontaktA.BackColor = System.Drawing.Color.White
        Me.txtKontaktA.DefaultNumber = 0.0R
        Me.txtKontaktA.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKontaktA.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtKontaktA.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKontaktA.Location = New System.Drawing.Point(171, 521)
        Me.txtKontaktA.MandatoryErrorText = Nothing
        Me.txtKontaktA.MaxLength = 100
        Me.txtKontaktA.Name = "txtKontaktA"
        Me.txtKontaktA.Size = New System.Drawing.Size(350, 21)
        Me.txtKontaktA.TabIndex = 18
        '
        'lblIzvor
        '
        Me.lblIzvor.AutoSize = True
        Me.lblIzvor.Location = New System.Drawing.Point(26, 470)
        Me.lblIzvor.Name = "lblIzvor"
        Me.lblIzvor.Size = New System.Drawing.Size(42, 13)
        Me.lblIzvor.TabIndex = 52
        Me.lblIzvor.Text = "lblIzvor"
        '
        'cboIzvor
        '
        Me.cboIzvor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIzvor.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboIzvor.FormattingEnabled = True
        Me.cboIzvor.LeaveFocusColor = System.Drawing.Color.White
        Me.cboIzvor.Location = New System.Drawing.Point(171, 467)
        Me.cboIzvor.MaxDropDownItems = 16
        Me.cboIzvor.Name = "cboIzvor"
        Me.cboIzvor.Size = New System.Drawing.Size(228, 21)
        Me.cboIzvor.TabIndex = 16
        '
        'txtPrijedlogPosto
        '
        Me.txtPrijedlogPosto.Decimals = 2
        Me.txtPrijedlogPosto.DefaultNumber = 0.0R
        Me.txtPrijedlogPosto.Enabled = False
        Me.txtPrijedlogPosto.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPrijedlogPosto.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtPrijedlogPosto.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPrijedlogPosto.Location = New System.Drawing.Point(405, 323)
        Me.txtPrijedlogPosto.MandatoryErrorText = Nothing
        Me.txtPrijedlogPosto.MaxLength = 64
        Me.txtPrijedlogPosto.Name = "txtPrijedlogPosto"
        Me.txtPrijedlogPosto.Size = New System.Drawing.Size(60, 21)
        Me.txtPrijedlogPosto.TabIndex = 50
        Me.txtPrijedlogPosto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSuFinPosto
        '
        Me.txtSuFinPosto.Decimals = 2
        Me.txtSuFinPosto.DefaultNumber = 0.0R
        Me.txtSuFinPosto.Enabled = False
        Me.txtSuFinPosto.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtSuFinPosto.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtSuFinPosto.LeaveFocusColor = System.Drawing.Color.White
        Me.txtSuFinPosto.Location = New System.Drawing.Point(405, 353)
        Me.txtSuFinPosto.MandatoryErrorText = Nothing
        Me.txtSuFinPosto.MaxLength = 64
        Me.txtSuFinPosto.Name = "txtSuFinPosto"
        Me.txtSuFinPosto.Size = New System.Drawing.Size(60, 21)
        Me.txtSuFinPosto.TabIndex = 49
        Me.txtSuFinPosto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblKontakt
        '
        Me.lblKontakt.AutoSize = True
        Me.lblKontakt.Location = New System.Drawing.Point(26, 497)
        Me.lblKontakt.Name = "lblKontakt"
        Me.lblKontakt.Size = New System.Drawing.Size(54, 13)
        Me.lblKontakt.TabIndex = 48
        Me.lblKontakt.Text = "lblKontakt"
        '
        'txtKontakt
        '
        Me.txtKontakt.BackColor = System.Drawing.Color.White
        Me.txtKontakt.DefaultNumber = 0.0R
        Me.txtKontakt.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKontakt.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtKontakt.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKontakt.Location = New System.Drawing.Point(171, 494)
        Me.txtKontakt.MandatoryErrorText = Nothing
        Me.txtKontakt.MaxLength = 512
        Me.txtKontakt.Name = "txtKontakt"
        Me.txtKontakt.Size = New System.Drawing.Size(350, 21)
        Me.txtKontakt.TabIndex = 17
        '
        'lblDrugiDonatori
        '
        Me.lblDrugiDonatori.AutoSize = True
        Me.lblDrugiDonatori.Location = New System.Drawing.Point(26, 380)
        Me.lblDrugiDonatori.Name = "lblDrugiDonatori"
        Me.lblDrugiDonatori.Size = New System.Drawing.Size(83, 13)
        Me.lblDrugiDonatori.TabIndex = 46
        Me.lblDrugiDonatori.Text = "lblDrugiDonatori"
        '
        'txtDrugiDonatori
        '
        Me.txtDrugiDonatori.Decimals = 2
        Me.txtDrugiDonatori.DefaultNumber = 0.0R
        Me.txtDrugiDonatori.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDrugiDonatori.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtDrugiDonatori.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDrugiDonatori.Location = New System.Drawing.Point(171, 377)
        Me.txtDrugiDonatori.MandatoryErrorText = Nothing
        Me.txtDrugiDonatori.MaxLength = 64
        Me.txtDrugiDonatori.Name = "txtDrugiDonatori"
        Me.txtDrugiDonatori.Size = New System.Drawing.Size(228, 21)
        Me.txtDrugiDonatori.TabIndex = 13
        Me.txtDrugiDonatori.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNacin
        '
        Me.lblNacin.AutoSize = True
        Me.lblNacin.Location = New System.Drawing.Point(26, 443)
        Me.lblNacin.Name = "lblNacin"
        Me.lblNacin.Size = New System.Drawing.Size(43, 13)
        Me.lblNacin.TabIndex = 44
        Me.lblNacin.Text = "lblNacin"
        '
        'cboNacin
        '
        Me.cboNacin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNacin.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboNacin.FormattingEnabled = True
        Me.cboNacin.LeaveFocusColor = System.Drawing.Color.White
        Me.cboNacin.Location = New System.Drawing.Point(171, 440)
        Me.cboNacin.MaxDropDownItems = 16
        Me.cboNacin.Name = "cboNacin"
        Me.cboNacin.Size = New System.Drawing.Size(228, 21)
        Me.cboNacin.TabIndex = 15
        '
        'lblKategorija
        '
        Me.lblKategorija.AutoSize = True
        Me.lblKategorija.Location = New System.Drawing.Point(26, 416)
        Me.lblKategorija.Name = "lblKategorija"
        Me.lblKategorija.Size = New System.Drawing.Size(66, 13)
        Me.lblKategorija.TabIndex = 42
        Me.lblKategorija.Text = "lblKategorija"
        '
        'cboKategorija
        '
        Me.cboKategorija.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKategorija.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboKategorija.FormattingEnabled = True
        Me.cboKategorija.LeaveFocusColor = System.Drawing.Color.White
        Me.cboKategorija.Location = New System.Drawing.Point(171, 413)
        Me.cboKategorija.MaxDropDownItems = 16
        Me.cboKategorija.Name = "cboKategorija"
        Me.cboKategorija.Size = New System.Drawing.Size(228, 21)
        Me.cboKategorija.TabIndex = 14
        '
        'lblSufinansiranje
        '
        Me.lblSufinansiranje.AutoSize = True
        Me.lblSufinansiranje.Location = New System.Drawing.Point(26, 353)
        Me.lblSufinansiranje.Name = "lblSufinansiranje"
        Me.lblSufinansiranje.Size = New System.Drawing.Size(85, 13)
        Me.lblSufinansiranje.TabIndex = 40
        Me.lblSufinansiranje.Text = "lblSufinansiranje"
        '
        'txtSufinansiranje
        '
        Me.txtSufinansiranje.Decimals = 2
        Me.txtSufinansiranje.DefaultNumber = 0.0R
        Me.txtSufinansiranje.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtSufinansiranje.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtSufinansiranje.LeaveFocusColor = System.Drawing.Color.White
        Me.txtSufinansiranje.Location = New System.Drawing.Point(171, 350)
        Me.txtSufinansiranje.MandatoryErrorText = Nothing
        Me.txtSufinansiranje.MaxLength = 64
        Me.txtSufinansiranje.Name = "txtSufinansiranje"
        Me.txtSufinansiranje.Size = New System.Drawing.Size(228, 21)
        Me.txtSufinansiranje.TabIndex = 12
        Me.txtSufinansiranje.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPrijedlog
        '
        Me.lblPrijedlog.AutoSize = True
        Me.lblPrijedlog.Location = New System.Drawing.Point(26, 326)
        Me.lblPrijedlog.Name = "lblPrijedlog"
        Me.lblPrijedlog.Size = New System.Drawing.Size(58, 13)
        Me.lblPrijedlog.TabIndex = 39
        Me.lblPrijedlog.Text = "lblPrijedlog"
        '
        'txtPrijedlog
        '
        Me.txtPrijedlog.Decimals = 2
        Me.txtPrijedlog.DefaultNumber = 0.0R
        Me.txtPrijedlog.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPrijedlog.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtPrijedlog.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPrijedlog.Location = New System.Drawing.Point(171, 323)
        Me.txtPrijedlog.MandatoryErrorText = Nothing
        Me.txtPrijedlog.MaxLength = 64
        Me.txtPrijedlog.Name = "txtPrijedlog"
        Me.txtPrijedlog.Size = New System.Drawing.Size(228, 21)
        Me.txtPrijedlog.TabIndex = 11
        Me.txtPrijedlog.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTrazenaVrijednost
        '
        Me.lblTrazenaVrijednost.AutoSize = True
        Me.lblTrazenaVrijednost.Location = New System.Drawing.Point(26, 299)
        Me.lblTrazenaVrijednost.Name = "lblTrazenaVrijednost"
        Me.lblTrazenaVrijednost.Size = New System.Drawing.Size(104, 13)
        Me.lblTrazenaVrijednost.TabIndex = 37
        Me.lblTrazenaVrijednost.Text = "lblTrazenaVrijednost"
        '
        'txtTrazenaVrijednost
        '
        Me.txtTrazenaVrijednost.Decimals = 2
        Me.txtTrazenaVrijednost.DefaultNumber = 0.0R
        Me.txtTrazenaVrijednost.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtTrazenaVrijednost.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtTrazenaVrijednost.LeaveFocusColor = System.Drawing.Color.White
        Me.txtTrazenaVrijednost.Location = New System.Drawing.Point(171, 296)
        Me.txtTrazenaVrijednost.MandatoryErrorText = Nothing
        Me.txtTrazenaVrijednost.MaxLength = 64
        Me.txtTrazenaVrijednost.Name = "txtTrazenaVrijednost"
        Me.txtTrazenaVrijednost.Size = New System.Drawing.Size(228, 21)
        Me.txtTrazenaVrijednost.TabIndex = 10
        Me.txtTrazenaVrijednost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblVrijednost
        '
        Me.lblVrijednost.AutoSize = True
        Me.lblVrijednost.Location = New System.Drawing.Point(26, 272)
        Me.lblVrijednost.Name = "lblVrijednost"
        Me.lblVrijednost.Size = New System.Drawing.Size(65, 13)
        Me.lblVrijednost.TabIndex = 35
        Me.lblVrijednost.Text = "lblVrijednost"
        '
        'txtVrijednost
        '
        Me.txtVrijednost.Decimals = 2
        Me.txtVrijednost.DefaultNumber = 0.0R
        Me.txtVrijednost.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtVrijednost.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtVrijednost.LeaveFocusColor = System.Drawing.Color.White
        Me.txtVrijednost.Location = New System.Drawing.Point(171, 269)
        Me.txtVrijednost.MandatoryErrorText = Nothing
        Me.txtVrijednost.MaxLength = 64
        Me.txtVrijednost.Name = "txtVrijednost"
        Me.txtVrijednost.Size = New System.Drawing.Size(228, 21)
        Me.txtVrijednost.TabIndex = 9
        Me.txtVrijednost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblGrad
        '
        Me.lblGrad.AutoSize = True
        Me.lblGrad.Location = New System.Drawing.Point(26, 211)
        Me.lblGrad.Name = "lblGrad"
        Me.lblGrad.Size = New System.Drawing.Size(40, 13)
        Me.lblGrad.TabIndex = 17
        Me.lblGrad.Text = "lblGrad"
        '
        'lblPartner
        '
        Me.lblPartner.AutoSize = True
        Me.lblPartner.Location = New System.Drawing.Point(26, 184)
        Me.lblPartner.Name = "lblPartner"
        Me.lblPartner.Size = New System.Drawing.Size(53, 13)
        Me.lblPartner.TabIndex = 15
        Me.lblPartner.Text = "lblPartner"
        '
        'cboGrad
        '
        Me.cboGrad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGrad.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboGrad.FormattingEnabled = True
        Me.cboGrad.LeaveFocusColor = System.Drawing.Color.White
        Me.cboGrad.Location = New System.Drawing.Point(171, 208)
        Me.cboGrad.MaxDropDownItems = 16
        Me.cboGrad.Name = "cboGrad"
        Me.cboGrad.Size = New System.Drawing.Size(228, 21)
        Me.cboGrad.TabIndex = 8
        '
        'cboPartner
        '
        Me.cboPartner.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPartner.DropDownWidth = 400
        Me.cboPartner.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboPartner.FormattingEnabled = True
        Me.cboPartner.LeaveFocusColor = System.Drawing.Color.White
        Me.cboPartner.Location = New System.Drawing.Point(171, 181)
        Me.cboPartner.MaxDropDownItems = 24
        Me.cboPartner.Name = "cboPartner"
        Me.cboPartner.Size = New System.Drawing.Size(228, 21)
        Me.cboPartner.TabIndex = 7
        '
        'lblListBroj
        '
        Me.lblListBroj.AutoSize = True
        Me.lblListBroj.Location = New System.Drawing.Point(26, 157)
        Me.lblListBroj.Name = "lblListBroj"
        Me.lblListBroj.Size = New System.Drawing.Size(52, 13)
        Me.lblListBroj.TabIndex = 14
        Me.lblListBroj.Text = "lblListBroj"
        Me.lblListBroj.Visible = False
        '
        'txtListBroj
        '
        Me.txtListBroj.BackColor = System.Drawing.Color.White
        Me.txtListBroj.DefaultNumber = 0.0R
        Me.txtListBroj.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtListBroj.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtListBroj.LeaveFocusColor = System.Drawing.Color.White
        Me.txtListBroj.Location = New System.Drawing.Point(171, 154)
        Me.txtListBroj.MandatoryErrorText = Nothing
        Me.txtListBroj.MaxLength = 16
        Me.txtListBroj.Name = "txtListBroj"
        Me.txtListBroj.Size = New System.Drawing.Size(228, 21)
        Me.txtListBroj.TabIndex = 6
        Me.txtListBroj.Visible = False
        '
        'lblTenderID
        '
        Me.lblTenderID.AutoSize = True
        Me.lblTenderID.Location = New System.Drawing.Point(26, 130)
        Me.lblTenderID.Name = "lblTenderID"
        Me.lblTenderID.Size = New System.Drawing.Size(62, 13)
        Me.lblTenderID.TabIndex = 12
        Me.lblTenderID.Text = "lblTenderID"
        '
        'txtTenderID
        '
        Me.txtTenderID.BackColor = System.Drawing.Color.White
        Me.txtTenderID.DefaultNumber = 0.0R
        Me.txtTenderID.Enabled = False
        Me.txtTenderID.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtTenderID.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtTenderID.LeaveFocusColor = System.Drawing.Color.White
        Me.txtTenderID.Location = New System.Drawing.Point(171, 127)
        Me.txtTenderID.MandatoryErrorText = Nothing
        Me.txtTenderID.MaxLength = 16
        Me.txtTenderID.Name = "txtTenderID"
        Me.txtTenderID.ReadOnly = True
        Me.txtTenderID.Size = New System.Drawing.Size(228, 21)
        Me.txtTenderID.TabIndex = 5
        '
        'lblEvID
        '
        Me.lblEvID.Location = New System.Drawing.Point(405, 19)
        Me.lblEvID.Name = "lblEvID"
        Me.lblEvID.Size = New System.Drawing.Size(86, 19)
        Me.lblEvID.TabIndex = 10
        Me.lblEvID.Text = "lblEvID"
        Me.lblEvID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNaziv
        '
        Me.lblNaziv.AutoSize = True
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
        InitializeComponentPart9()
    End Sub

End Class
