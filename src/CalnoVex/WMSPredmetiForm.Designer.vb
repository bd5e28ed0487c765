Partial Class WMSPredmetiForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WMSPredmetiForm))
        Me.LV = New System.Windows.Forms.ListView()
        Me.colID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colGodina = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colPartner = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colOpcina = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colKanton = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colI = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colII = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colIII = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdModify = New System.Windows.Forms.Button()
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.txtFilter = New System.Windows.Forms.TextBox()
        Me.PNL = New System.Windows.Forms.TabControl()
        Me.TP0 = New System.Windows.Forms.TabPage()
        Me.chkF2C = New System.Windows.Forms.CheckBox()
        Me.chkF2B = New System.Windows.Forms.CheckBox()
        Me.chkF2A = New System.Windows.Forms.CheckBox()
        Me.txtFunkcija = New CalnoVex.ELTextVS8()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtOvlastenoLice = New CalnoVex.ELTextVS8()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboDjelatnost = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboPartner = New System.Windows.Forms.ComboBox()
        Me.lblPartner = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboGodina = New CalnoVex.ELComboVS8()
        Me.txtPeriod = New CalnoVex.ELTextVS8()
        Me.lblNazivLoc = New System.Windows.Forms.Label()
        Me.TP1 = New System.Windows.Forms.TabPage()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.txtI_Napomena = New CalnoVex.ELTextVS8()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.cbI_2_10 = New System.Windows.Forms.CheckBox()
        Me.cbI_2_9 = New System.Windows.Forms.CheckBox()
        Me.cbI_2_8 = New System.Windows.Forms.CheckBox()
        Me.cbI_2_7 = New System.Windows.Forms.CheckBox()
        Me.cbI_2_6 = New System.Windows.Forms.CheckBox()
        Me.cbI_2_5 = New System.Windows.Forms.CheckBox()
        Me.cbI_2_4 = New System.Windows.Forms.CheckBox()
        Me.cbI_2_3 = New System.Windows.Forms.CheckBox()
        Me.cbI_2_2 = New System.Windows.Forms.CheckBox()
        Me.cbI_2_1 = New System.Windows.Forms.CheckBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtI_2_10_OPIS = New CalnoVex.ELTextVS8()
        Me.txtI_1_3 = New CalnoVex.ELTextVS8()
        Me.txtI_1_2 = New CalnoVex.ELTextVS8()
        Me.txtI_1_1 = New CalnoVex.ELTextVS8()
        Me.txtI_1_0 = New CalnoVex.ELTextVS8()
        Me.TP1A = New System.Windows.Forms.TabPage()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.txtI_3_1_20_A = New CalnoVex.ELTextVS8()
        Me.lbnI_3_1_20_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_20_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_20_K = New CalnoVex.ELTextVS8()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.txtI_3_1_19_A = New CalnoVex.ELTextVS8()
        Me.lbnI_3_1_19_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_19_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_19_K = New CalnoVex.ELTextVS8()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.txtI_3_1_18_A = New CalnoVex.ELTextVS8()
        Me.lbnI_3_1_18_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_18_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_18_K = New CalnoVex.ELTextVS8()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.txtI_3_1_17_A = New CalnoVex.ELTextVS8()
        Me.lbnI_3_1_17_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_17_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_17_K = New CalnoVex.ELTextVS8()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.txtI_3_1_16_A = New CalnoVex.ELTextVS8()
        Me.lbnI_3_1_16_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_16_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_16_K = New CalnoVex.ELTextVS8()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.txtI_3_1_15_A = New CalnoVex.ELTextVS8()
        Me.lbnI_3_1_15_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_15_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_15_K = New CalnoVex.ELTextVS8()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.txtI_3_1_14_A = New CalnoVex.ELTextVS8()
        Me.lbnI_3_1_14_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_14_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_14_K = New CalnoVex.ELTextVS8()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.txtI_3_1_13_A = New CalnoVex.ELTextVS8()
        Me.lbnI_3_1_13_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_13_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_13_K = New CalnoVex.ELTextVS8()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.txtI_3_1_12_A = New CalnoVex.ELTextVS8()
        Me.lbnI_3_1_12_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_12_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_12_K = New CalnoVex.ELTextVS8()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.txtI_3_1_11_A = New CalnoVex.ELTextVS8()
        Me.lbnI_3_1_11_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_11_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_11_K = New CalnoVex.ELTextVS8()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.txtI_3_1_10_A = New CalnoVex.ELTextVS8()
        Me.lbnI_3_1_10_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_10_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_10_K = New CalnoVex.ELTextVS8()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.txtI_3_1_9_A = New CalnoVex.ELTextVS8()
        Me.lbnI_3_1_9_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_9_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_9_K = New CalnoVex.ELTextVS8()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.txtI_3_1_8_A = New CalnoVex.ELTextVS8()
        Me.lbnI_3_1_8_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_8_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_8_K = New CalnoVex.ELTextVS8()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.txtI_3_1_7_A = New CalnoVex.ELTextVS8()
        Me.lbnI_3_1_7_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_7_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_7_K = New CalnoVex.ELTextVS8()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.txtI_3_1_6_A = New CalnoVex.ELTextVS8()
        Me.lbnI_3_1_6_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_6_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_6_K = New CalnoVex.ELTextVS8()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.txtI_3_1_5_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_4_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_3_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_2_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_1_A = New CalnoVex.ELTextVS8()
        Me.lbnI_3_1_5_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_5_S = New CalnoVex.ELTextVS8()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.txtI_3_1_5_K = New CalnoVex.ELTextVS8()
        Me.lbnI_3_1_4_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_4_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_4_K = New CalnoVex.ELTextVS8()
        Me.lbnI_3_1_3_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_3_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_3_K = New CalnoVex.ELTextVS8()
        Me.lbnI_3_1_2_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_2_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_2_K = New CalnoVex.ELTextVS8()
        Me.lbnI_3_1_1_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_1_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_1_1_K = New CalnoVex.ELTextVS8()
        Me.TP1B = New System.Windows.Forms.TabPage()
        Me.txtI_3_2_20_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_19_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_18_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_17_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_16_A = New CalnoVex.ELTextVS8()
        Me.lbnI_3_2_20_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_20_S = New CalnoVex.ELTextVS8()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.txtI_3_2_20_K = New CalnoVex.ELTextVS8()
        Me.lbnI_3_2_19_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_19_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_19_K = New CalnoVex.ELTextVS8()
        Me.lbnI_3_2_18_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_18_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_18_K = New CalnoVex.ELTextVS8()
        Me.lbnI_3_2_17_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_17_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_17_K = New CalnoVex.ELTextVS8()
        Me.lbnI_3_2_16_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_16_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_16_K = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_15_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_14_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_13_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_12_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_11_A = New CalnoVex.ELTextVS8()
        Me.lbnI_3_2_15_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_15_S = New CalnoVex.ELTextVS8()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.txtI_3_2_15_K = New CalnoVex.ELTextVS8()
        Me.lbnI_3_2_14_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_14_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_14_K = New CalnoVex.ELTextVS8()
        Me.lbnI_3_2_13_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_13_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_13_K = New CalnoVex.ELTextVS8()
        Me.lbnI_3_2_12_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_12_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_12_K = New CalnoVex.ELTextVS8()
        Me.lbnI_3_2_11_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_11_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_11_K = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_10_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_9_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_8_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_7_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_6_A = New CalnoVex.ELTextVS8()
        Me.lbnI_3_2_10_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_10_S = New CalnoVex.ELTextVS8()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.txtI_3_2_10_K = New CalnoVex.ELTextVS8()
        Me.lbnI_3_2_9_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_9_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_9_K = New CalnoVex.ELTextVS8()
        Me.lbnI_3_2_8_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_8_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_8_K = New CalnoVex.ELTextVS8()
        Me.lbnI_3_2_7_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_7_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_7_K = New CalnoVex.ELTextVS8()
        Me.lbnI_3_2_6_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_6_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_6_K = New CalnoVex.ELTextVS8()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.txtI_3_2_5_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_4_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_3_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_2_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_1_A = New CalnoVex.ELTextVS8()
        Me.lbnI_3_2_5_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_5_S = New CalnoVex.ELTextVS8()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.txtI_3_2_5_K = New CalnoVex.ELTextVS8()
        Me.lbnI_3_2_4_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_4_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_4_K = New CalnoVex.ELTextVS8()
        Me.lbnI_3_2_3_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_3_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_3_K = New CalnoVex.ELTextVS8()
        Me.lbnI_3_2_2_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_2_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_2_K = New CalnoVex.ELTextVS8()
        Me.lbnI_3_2_1_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_1_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_2_1_K = New CalnoVex.ELTextVS8()
        Me.TP1C = New System.Windows.Forms.TabPage()
        Me.txtI_3_3_20_A = New CalnoVex.ELTextVS8()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.lbnI_3_3_20_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_20_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_20_K = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_19_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_18_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_17_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_16_A = New CalnoVex.ELTextVS8()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.lbnI_3_3_19_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_19_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_19_K = New CalnoVex.ELTextVS8()
        Me.lbnI_3_3_18_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_18_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_18_K = New CalnoVex.ELTextVS8()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.lbnI_3_3_17_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_17_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_17_K = New CalnoVex.ELTextVS8()
        Me.lbnI_3_3_16_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_16_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_16_K = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_15_A = New CalnoVex.ELTextVS8()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.lbnI_3_3_15_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_15_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_15_K = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_14_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_13_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_12_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_11_A = New CalnoVex.ELTextVS8()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.lbnI_3_3_14_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_14_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_14_K = New CalnoVex.ELTextVS8()
        Me.lbnI_3_3_13_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_13_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_13_K = New CalnoVex.ELTextVS8()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.lbnI_3_3_12_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_12_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_12_K = New CalnoVex.ELTextVS8()
        Me.lbnI_3_3_11_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_11_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_11_K = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_10_A = New CalnoVex.ELTextVS8()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.lbnI_3_3_10_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_10_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_10_K = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_9_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_8_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_7_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_6_A = New CalnoVex.ELTextVS8()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.lbnI_3_3_9_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_9_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_9_K = New CalnoVex.ELTextVS8()
        Me.lbnI_3_3_8_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_8_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_8_K = New CalnoVex.ELTextVS8()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.lbnI_3_3_7_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_7_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_7_K = New CalnoVex.ELTextVS8()
        Me.lbnI_3_3_6_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_6_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_6_K = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_5_A = New CalnoVex.ELTextVS8()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.lbnI_3_3_5_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_5_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_5_K = New CalnoVex.ELTextVS8()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.txtI_3_3_4_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_3_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_2_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_1_A = New CalnoVex.ELTextVS8()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.lbnI_3_3_4_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_4_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_4_K = New CalnoVex.ELTextVS8()
        Me.lbnI_3_3_3_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_3_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_3_K = New CalnoVex.ELTextVS8()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.lbnI_3_3_2_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_2_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_2_K = New CalnoVex.ELTextVS8()
        Me.lbnI_3_3_1_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_1_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_3_1_K = New CalnoVex.ELTextVS8()
        Me.TP1D = New System.Windows.Forms.TabPage()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.txtI_3_4_20_A = New CalnoVex.ELTextVS8()
        Me.lbnI_3_4_20_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_20_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_20_K = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_19_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_18_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_17_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_16_A = New CalnoVex.ELTextVS8()
        Me.lbnI_3_4_19_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_19_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_19_K = New CalnoVex.ELTextVS8()
        Me.lbnI_3_4_18_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_18_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_18_K = New CalnoVex.ELTextVS8()
        Me.lbnI_3_4_17_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_17_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_17_K = New CalnoVex.ELTextVS8()
        Me.lbnI_3_4_16_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_16_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_16_K = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_15_A = New CalnoVex.ELTextVS8()
        Me.lbnI_3_4_15_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_15_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_15_K = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_14_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_13_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_12_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_11_A = New CalnoVex.ELTextVS8()
        Me.lbnI_3_4_14_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_14_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_14_K = New CalnoVex.ELTextVS8()
        Me.lbnI_3_4_13_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_13_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_13_K = New CalnoVex.ELTextVS8()
        Me.lbnI_3_4_12_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_12_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_12_K = New CalnoVex.ELTextVS8()
        Me.lbnI_3_4_11_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_11_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_11_K = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_10_A = New CalnoVex.ELTextVS8()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.lbnI_3_4_10_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_10_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_10_K = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_9_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_8_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_7_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_6_A = New CalnoVex.ELTextVS8()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.lbnI_3_4_9_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_9_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_9_K = New CalnoVex.ELTextVS8()
        Me.lbnI_3_4_8_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_8_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_8_K = New CalnoVex.ELTextVS8()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.lbnI_3_4_7_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_7_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_7_K = New CalnoVex.ELTextVS8()
        Me.lbnI_3_4_6_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_6_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_6_K = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_5_A = New CalnoVex.ELTextVS8()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.lbnI_3_4_5_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_5_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_5_K = New CalnoVex.ELTextVS8()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.txtI_3_4_4_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_3_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_2_A = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_1_A = New CalnoVex.ELTextVS8()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.lbnI_3_4_4_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_4_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_4_K = New CalnoVex.ELTextVS8()
        Me.lbnI_3_4_3_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_3_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_3_K = New CalnoVex.ELTextVS8()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.lbnI_3_4_2_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_2_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_2_K = New CalnoVex.ELTextVS8()
        Me.lbnI_3_4_1_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_1_S = New CalnoVex.ELTextVS8()
        Me.txtI_3_4_1_K = New CalnoVex.ELTextVS8()
        Me.TP2 = New System.Windows.Forms.TabPage()
        Me.lblII_10_N = New CalnoVex.ELTextVS8()
        Me.lblII_09_N = New CalnoVex.ELTextVS8()
        Me.lblII_08_N = New CalnoVex.ELTextVS8()
        Me.lblII_07_N = New CalnoVex.ELTextVS8()
        Me.lblII_06_N = New CalnoVex.ELTextVS8()
        Me.lblII_05_N = New CalnoVex.ELTextVS8()
        Me.lblII_04_N = New CalnoVex.ELTextVS8()
        Me.lblII_03_N = New CalnoVex.ELTextVS8()
        Me.lblII_02_N = New CalnoVex.ELTextVS8()
        Me.lblII_01_N = New CalnoVex.ELTextVS8()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.txtII_10_A = New CalnoVex.ELTextVS8()
        Me.txtII_09_A = New CalnoVex.ELTextVS8()
        Me.txtII_08_A = New CalnoVex.ELTextVS8()
        Me.txtII_07_A = New CalnoVex.ELTextVS8()
        Me.txtII_06_A = New CalnoVex.ELTextVS8()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.txtII_05_A = New CalnoVex.ELTextVS8()
        Me.txtII_04_A = New CalnoVex.ELTextVS8()
        Me.txtII_03_A = New CalnoVex.ELTextVS8()
        Me.txtII_02_A = New CalnoVex.ELTextVS8()
        Me.txtII_01_A = New CalnoVex.ELTextVS8()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.txtII_Napomena = New CalnoVex.ELTextVS8()
        Me.txtII_10_K = New CalnoVex.ELTextVS8()
        Me.txtII_10_J = New CalnoVex.ELTextVS8()
        Me.txtII_10_N = New CalnoVex.ELTextVS8()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtII_09_K = New CalnoVex.ELTextVS8()
        Me.txtII_09_J = New CalnoVex.ELTextVS8()
        Me.txtII_09_N = New CalnoVex.ELTextVS8()
        Me.txtII_08_K = New CalnoVex.ELTextVS8()
        Me.txtII_08_J = New CalnoVex.ELTextVS8()
        Me.txtII_08_N = New CalnoVex.ELTextVS8()
        Me.txtII_07_K = New CalnoVex.ELTextVS8()
        Me.txtII_07_J = New CalnoVex.ELTextVS8()
        Me.txtII_07_N = New CalnoVex.ELTextVS8()
        Me.txtII_06_K = New CalnoVex.ELTextVS8()
        Me.txtII_06_J = New CalnoVex.ELTextVS8()
        Me.txtII_06_N = New CalnoVex.ELTextVS8()
        Me.txtII_05_K = New CalnoVex.ELTextVS8()
        Me.txtII_05_J = New CalnoVex.ELTextVS8()
        Me.txtII_05_N = New CalnoVex.ELTextVS8()
        Me.txtII_04_K = New CalnoVex.ELTextVS8()
        Me.txtII_04_J = New CalnoVex.ELTextVS8()
        Me.txtII_04_N = New CalnoVex.ELTextVS8()
        Me.txtII_03_K = New CalnoVex.ELTextVS8()
        Me.txtII_03_J = New CalnoVex.ELTextVS8()
        Me.txtII_03_N = New CalnoVex.ELTextVS8()
        Me.txtII_02_K = New CalnoVex.ELTextVS8()
        Me.txtII_02_J = New CalnoVex.ELTextVS8()
        Me.txtII_02_N = New CalnoVex.ELTextVS8()
        Me.txtII_01_K = New CalnoVex.ELTextVS8()
        Me.txtII_01_J = New CalnoVex.ELTextVS8()
        Me.txtII_01_N = New CalnoVex.ELTextVS8()
        Me.TP3 = New System.Windows.Forms.TabPage()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.txtIII_Napomena = New CalnoVex.ELTextVS8()
        Me.txtIII_02_07_C_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_07_C_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_07_B_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_07_B_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_07_A_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_07_A_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_06_C_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_06_C_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_06_B_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_06_B_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_06_A_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_06_A_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_05_C_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_05_C_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_05_B_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_05_B_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_05_A_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_05_A_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_04_C_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_04_C_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_04_B_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_04_B_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_04_A_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_04_A_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_03_C_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_03_C_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_03_B_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_03_B_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_03_A_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_03_A_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_02_C_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_02_C_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_02_B_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_02_B_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_02_A_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_02_A_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_01_C_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_01_C_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_01_B_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_01_B_K = New CalnoVex.ELTextVS8()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtIII_02_01_A_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_01_A_K = New CalnoVex.ELTextVS8()
        Me.lbnIII_02_07_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_07_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_07_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_07_J = New CalnoVex.ELTextVS8()
        Me.lbnIII_02_06_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_06_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_06_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_06_J = New CalnoVex.ELTextVS8()
        Me.lbnIII_02_05_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_05_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_05_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_05_J = New CalnoVex.ELTextVS8()
        Me.lbnIII_02_04_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_04_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_04_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_04_J = New CalnoVex.ELTextVS8()
        Me.lbnIII_02_03_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_03_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_03_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_03_J = New CalnoVex.ELTextVS8()
        Me.lbnIII_02_02_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_02_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_02_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_02_J = New CalnoVex.ELTextVS8()
        Me.lbnIII_02_01_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_01_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_01_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_01_J = New CalnoVex.ELTextVS8()
        Me.txtIII_01_04 = New CalnoVex.ELTextVS8()
        Me.txtIII_01_03 = New CalnoVex.ELTextVS8()
        Me.txtIII_01_02 = New CalnoVex.ELTextVS8()
        Me.txtIII_01_01 = New CalnoVex.ELTextVS8()
        Me.txtIII_01_00 = New CalnoVex.ELTextVS8()
        Me.TP3A = New System.Windows.Forms.TabPage()
        Me.txtIII_02_16_C_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_16_C_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_16_B_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_16_B_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_16_A_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_16_A_K = New CalnoVex.ELTextVS8()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.lbnIII_02_16_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_16_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_16_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_16_J = New CalnoVex.ELTextVS8()
        Me.txtIII_02_15_C_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_15_C_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_15_B_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_15_B_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_15_A_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_15_A_K = New CalnoVex.ELTextVS8()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.lbnIII_02_15_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_15_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_15_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_15_J = New CalnoVex.ELTextVS8()
        Me.txtIII_02_14_C_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_14_C_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_14_B_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_14_B_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_14_A_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_14_A_K = New CalnoVex.ELTextVS8()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.lbnIII_02_14_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_14_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_14_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_14_J = New CalnoVex.ELTextVS8()
        Me.txtIII_02_13_C_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_13_C_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_13_B_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_13_B_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_13_A_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_13_A_K = New CalnoVex.ELTextVS8()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.lbnIII_02_13_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_13_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_13_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_13_J = New CalnoVex.ELTextVS8()
        Me.txtIII_02_12_C_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_12_C_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_12_B_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_12_B_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_12_A_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_12_A_K = New CalnoVex.ELTextVS8()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.lbnIII_02_12_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_12_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_12_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_12_J = New CalnoVex.ELTextVS8()
        Me.txtIII_02_11_C_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_11_C_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_11_B_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_11_B_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_11_A_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_11_A_K = New CalnoVex.ELTextVS8()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.lbnIII_02_11_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_11_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_11_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_11_J = New CalnoVex.ELTextVS8()
        Me.txtIII_02_10_C_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_10_C_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_10_B_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_10_B_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_10_A_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_10_A_K = New CalnoVex.ELTextVS8()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.lbnIII_02_10_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_10_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_10_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_10_J = New CalnoVex.ELTextVS8()
        Me.txtIII_02_09_C_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_09_C_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_09_B_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_09_B_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_09_A_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_09_A_K = New CalnoVex.ELTextVS8()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.lbnIII_02_09_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_09_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_09_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_09_J = New CalnoVex.ELTextVS8()
        Me.txtIII_02_08_C_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_08_C_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_08_B_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_08_B_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_08_A_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_08_A_K = New CalnoVex.ELTextVS8()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.lbnIII_02_08_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_08_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_08_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_08_J = New CalnoVex.ELTextVS8()
        Me.TP3B = New System.Windows.Forms.TabPage()
        Me.txtIII_02_25_C_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_25_C_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_25_B_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_25_B_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_25_A_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_25_A_K = New CalnoVex.ELTextVS8()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.lbnIII_02_25_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_25_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_25_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_25_J = New CalnoVex.ELTextVS8()
        Me.txtIII_02_24_C_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_24_C_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_24_B_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_24_B_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_24_A_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_24_A_K = New CalnoVex.ELTextVS8()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.lbnIII_02_24_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_24_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_24_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_24_J = New CalnoVex.ELTextVS8()
        Me.txtIII_02_23_C_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_23_C_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_23_B_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_23_B_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_23_A_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_23_A_K = New CalnoVex.ELTextVS8()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.lbnIII_02_23_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_23_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_23_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_23_J = New CalnoVex.ELTextVS8()
        Me.txtIII_02_22_C_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_22_C_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_22_B_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_22_B_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_22_A_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_22_A_K = New CalnoVex.ELTextVS8()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.lbnIII_02_22_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_22_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_22_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_22_J = New CalnoVex.ELTextVS8()
        Me.txtIII_02_21_C_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_21_C_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_21_B_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_21_B_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_21_A_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_21_A_K = New CalnoVex.ELTextVS8()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.lbnIII_02_21_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_21_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_21_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_21_J = New CalnoVex.ELTextVS8()
        Me.txtIII_02_20_C_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_20_C_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_20_B_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_20_B_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_20_A_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_20_A_K = New CalnoVex.ELTextVS8()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.lbnIII_02_20_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_20_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_20_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_20_J = New CalnoVex.ELTextVS8()
        Me.txtIII_02_19_C_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_19_C_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_19_B_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_19_B_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_19_A_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_19_A_K = New CalnoVex.ELTextVS8()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.lbnIII_02_19_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_19_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_19_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_19_J = New CalnoVex.ELTextVS8()
        Me.txtIII_02_18_C_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_18_C_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_18_B_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_18_B_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_18_A_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_18_A_K = New CalnoVex.ELTextVS8()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.lbnIII_02_18_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_18_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_18_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_18_J = New CalnoVex.ELTextVS8()
        Me.txtIII_02_17_C_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_17_C_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_17_B_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_17_B_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_17_A_P = New CalnoVex.ELTextVS8()
        Me.txtIII_02_17_A_K = New CalnoVex.ELTextVS8()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.lbnIII_02_17_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_17_S = New CalnoVex.ELTextVS8()
        Me.txtIII_02_17_K = New CalnoVex.ELTextVS8()
        Me.txtIII_02_17_J = New CalnoVex.ELTextVS8()
        Me.cboGodinaFilter = New CalnoVex.ELComboVS8()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PNL.SuspendLayout()
        Me.TP0.SuspendLayout()
        Me.TP1.SuspendLayout()
        Me.TP1A.SuspendLayout()
        Me.TP1B.SuspendLayout()
        Me.TP1C.SuspendLayout()
        Me.TP1D.SuspendLayout()
        Me.TP2.SuspendLayout()
        Me.TP3.SuspendLayout()
        Me.TP3A.SuspendLayout()
        Me.TP3B.SuspendLayout()
        Me.SuspendLayout()
        '
        'LV
        '
        Me.LV.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colID, Me.colGodina, Me.colPartner, Me.colOpcina, Me.colKanton, Me.colI, Me.colII, Me.colIII})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.Location = New System.Drawing.Point(12, 39)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(731, 642)
        Me.LV.TabIndex = 209
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'colID
        '
        Me.colID.Text = "ID"
        '
        'colGodina
        '
        Me.colGodina.Text = "Godina"
        Me.colGodina.Width = 87
        '
        'colPartner
        '
        Me.colPartner.Text = "Obveznik"
        Me.colPartner.Width = 214
        '
        'colOpcina
        '
        Me.colOpcina.Text = "Općina"
        Me.colOpcina.Width = 106
        '
        'colKanton
        '
        Me.colKanton.Text = "Kanton"
        Me.colKanton.Width = 123
        '
        'colI
        '
        Me.colI.Text = "Obrazac I"
        Me.colI.Width = 34
        '
        'colII
        '
        Me.colII.Text = "Obrazac II"
        Me.colII.Width = 40
        '
        'colIII
        '
        Me.colIII.Text = "Obrazac III"
        Me.colIII.Width = 29
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(763, 651)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 203
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDelete.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdDelete.Location = New System.Drawing.Point(763, 619)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(86, 26)
        Me.cmdDelete.TabIndex = 202
        Me.cmdDelete.Text = "delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdModify
        '
        Me.cmdModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdModify.Location = New System.Drawing.Point(763, 587)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(86, 26)
        Me.cmdModify.TabIndex = 201
        Me.cmdModify.Text = "modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdNew.Location = New System.Drawing.Point(763, 555)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(86, 26)
        Me.cmdNew.TabIndex = 200
        Me.cmdNew.Text = "new"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.ImageLocation = ""
        Me.PictureBox1.Location = New System.Drawing.Point(785, 23)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 215
        Me.PictureBox1.TabStop = False
        '
        'txtFilter
        '
        Me.txtFilter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFilter.Location = New System.Drawing.Point(122, 13)
        Me.txtFilter.Name = "txtFilter"
        Me.txtFilter.Size = New System.Drawing.Size(621, 20)
        Me.txtFilter.TabIndex = 217
        '
        'PNL
        '
        Me.PNL.Controls.Add(Me.TP0)
        Me.PNL.Controls.Add(Me.TP1)
        Me.PNL.Controls.Add(Me.TP1A)
        Me.PNL.Controls.Add(Me.TP1B)
        Me.PNL.Controls.Add(Me.TP1C)
        Me.PNL.Controls.Add(Me.TP1D)
        Me.PNL.Controls.Add(Me.TP2)
        Me.PNL.Controls.Add(Me.TP3)
        Me.PNL.Controls.Add(Me.TP3A)
        Me.PNL.Controls.Add(Me.TP3B)
        Me.PNL.Location = New System.Drawing.Point(12, 13)
        Me.PNL.Name = "PNL"
        Me.PNL.SelectedIndex = 0
        Me.PNL.Size = New System.Drawing.Size(742, 669)
        Me.PNL.TabIndex = 218
        Me.PNL.Visible = False
        '
        'TP0
        '
        Me.TP0.BackColor = System.Drawing.SystemColors.Control
        Me.TP0.Controls.Add(Me.chkF2C)
        Me.TP0.Controls.Add(Me.chkF2B)
        Me.TP0.Controls.Add(Me.chkF2A)
        Me.TP0.Controls.Add(Me.txtFunkcija)
        Me.TP0.Controls.Add(Me.Label4)
        Me.TP0.Controls.Add(Me.txtOvlastenoLice)
        Me.TP0.Controls.Add(Me.Label3)
        Me.TP0.Controls.Add(Me.cboDjelatnost)
        Me.TP0.Controls.Add(Me.Label2)
        Me.TP0.Controls.Add(Me.cboPartner)
        Me.TP0.Controls.Add(Me.lblPartner)
        Me.TP0.Controls.Add(Me.Label1)
        Me.TP0.Controls.Add(Me.cboGodina)
        Me.TP0.Controls.Add(Me.txtPeriod)
        Me.TP0.Controls.Add(Me.lblNazivLoc)
        Me.TP0.Location = New System.Drawing.Point(4, 22)
        Me.TP0.Name = "TP0"
        Me.TP0.Padding = New System.Windows.Forms.Padding(3)
        Me.TP0.Size = New System.Drawing.Size(734, 643)
        Me.TP0.TabIndex = 0
        Me.TP0.Text = "Osnovno"
        '
        'chkF2C
        '
        Me.chkF2C.Location = New System.Drawing.Point(94, 473)
        Me.chkF2C.Name = "chkF2C"
        Me.chkF2C.Size = New System.Drawing.Size(552, 74)
        Me.chkF2C.TabIndex = 229
        Me.chkF2C.Text = "III. Obveznik izvještavanja koji u sklopu svoje osnovne djelatnosti produkuje otpa" &
    "d ili je nusproizvod određenog proizvodnog procesa neiskoristivi dio materijala " &
    "definiran kao otpad***"
        Me.chkF2C.UseVisualStyleBackColor = True
        '
        'chkF2B
        '
        Me.chkF2B.Location = New System.Drawing.Point(94, 370)
        Me.chkF2B.Name = "chkF2B"
        Me.chkF2B.Size = New System.Drawing.Size(552, 74)
        Me.chkF2B.TabIndex = 228
        Me.chkF2B.Text = "II. Obveznik izvještavanja koji je uvoznik, proizvođač i/ili distributer proizvoda" &
    " koji poslije upotrebe postaju posebne kategorije otpada**"
        Me.chkF2B.UseVisualStyleBackColor = True
        '
        'chkF2A
        '
        Me.chkF2A.Location = New System.Drawing.Point(94, 276)
        Me.chkF2A.Name = "chkF2A"
        Me.chkF2A.Size = New System.Drawing.Size(552, 74)
        Me.chkF2A.TabIndex = 227
        Me.chkF2A.Text = "I. Obveznik izvještavanja čija je primarna djelatnost vezana za aktivnosti za upra" &
    "vljanje otpadom (upravljanja/transporta/reciklaže/obrade/izvoza otpada)*"
        Me.chkF2A.UseVisualStyleBackColor = True
        '
        'txtFunkcija
        '
        Me.txtFunkcija.DefaultNumber = 0R
        Me.txtFunkcija.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtFunkcija.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtFunkcija.LeaveFocusColor = System.Drawing.Color.White
        Me.txtFunkcija.Location = New System.Drawing.Point(236, 217)
        Me.txtFunkcija.MandatoryErrorText = Nothing
        Me.txtFunkcija.MaxLength = 40
        Me.txtFunkcija.Name = "txtFunkcija"
        Me.txtFunkcija.Size = New System.Drawing.Size(255, 20)
        Me.txtFunkcija.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(91, 220)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 13)
        Me.Label4.TabIndex = 226
        Me.Label4.Text = "Funkcija:"
        '
        'txtOvlastenoLice
        '
        Me.txtOvlastenoLice.DefaultNumber = 0R
        Me.txtOvlastenoLice.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOvlastenoLice.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtOvlastenoLice.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOvlastenoLice.Location = New System.Drawing.Point(236, 191)
        Me.txtOvlastenoLice.MandatoryErrorText = Nothing
        Me.txtOvlastenoLice.MaxLength = 40
        Me.txtOvlastenoLice.Name = "txtOvlastenoLice"
        Me.txtOvlastenoLice.Size = New System.Drawing.Size(255, 20)
        Me.txtOvlastenoLice.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(91, 194)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 13)
        Me.Label3.TabIndex = 224
        Me.Label3.Text = "Ovlašteno Lice:"
        '
        'cboDjelatnost
        '
        Me.cboDjelatnost.DropDownHeight = 300
        Me.cboDjelatnost.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDjelatnost.IntegralHeight = False
        Me.cboDjelatnost.Location = New System.Drawing.Point(236, 164)
        Me.cboDjelatnost.Name = "cboDjelatnost"
        Me.cboDjelatnost.Size = New System.Drawing.Size(255, 21)
        Me.cboDjelatnost.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(91, 167)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 13)
        Me.Label2.TabIndex = 222
        Me.Label2.Text = "Djelatnost"
        '
        'cboPartner
        '
        Me.cboPartner.DropDownHeight = 300
        Me.cboPartner.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPartner.IntegralHeight = False
        Me.cboPartner.Location = New System.Drawing.Point(236, 137)
        Me.cboPartner.Name = "cboPartner"
        Me.cboPartner.Size = New System.Drawing.Size(255, 21)
        Me.cboPartner.TabIndex = 2
        '
        'lblPartner
        '
        Me.lblPartner.AutoSize = True
        Me.lblPartner.Location = New System.Drawing.Point(91, 140)
        Me.lblPartner.Name = "lblPartner"
        Me.lblPartner.Size = New System.Drawing.Size(55, 13)
        Me.lblPartner.TabIndex = 220
        Me.lblPartner.Text = "Obveznik:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(91, 113)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 13)
        Me.Label1.TabIndex = 218
        Me.Label1.Text = "Godina:"
        '
        'cboGodina
        '
        Me.cboGodina.DropDownHeight = 200
        Me.cboGodina.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGodina.DropDownWidth = 200
        Me.cboGodina.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboGodina.FormattingEnabled = True
        Me.cboGodina.IntegralHeight = False
        Me.cboGodina.LeaveFocusColor = System.Drawing.Color.White
        Me.cboGodina.Location = New System.Drawing.Point(236, 110)
        Me.cboGodina.MaxDropDownItems = 17
        Me.cboGodina.Name = "cboGodina"
        Me.cboGodina.Size = New System.Drawing.Size(255, 21)
        Me.cboGodina.TabIndex = 1
        '
        'txtPeriod
        '
        Me.txtPeriod.BackColor = System.Drawing.Color.White
        Me.txtPeriod.DefaultNumber = 0R
        Me.txtPeriod.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPeriod.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtPeriod.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPeriod.Location = New System.Drawing.Point(236, 84)
        Me.txtPeriod.MandatoryErrorText = Nothing
        Me.txtPeriod.MaxLength = 30
        Me.txtPeriod.Name = "txtPeriod"
        Me.txtPeriod.Size = New System.Drawing.Size(255, 20)
        Me.txtPeriod.TabIndex = 0
        '
        'lblNazivLoc
        '
        Me.lblNazivLoc.AutoSize = True
        Me.lblNazivLoc.Location = New System.Drawing.Point(91, 87)
        Me.lblNazivLoc.Name = "lblNazivLoc"
        Me.lblNazivLoc.Size = New System.Drawing.Size(40, 13)
        Me.lblNazivLoc.TabIndex = 24
        Me.lblNazivLoc.Text = "Period:"
        '
        'TP1
        '
        Me.TP1.BackColor = System.Drawing.SystemColors.Control
        Me.TP1.Controls.Add(Me.Label76)
        Me.TP1.Controls.Add(Me.txtI_Napomena)
        Me.TP1.Controls.Add(Me.Label49)
        Me.TP1.Controls.Add(Me.Label48)
        Me.TP1.Controls.Add(Me.Label47)
        Me.TP1.Controls.Add(Me.Label46)
        Me.TP1.Controls.Add(Me.Label45)
        Me.TP1.Controls.Add(Me.Label44)
        Me.TP1.Controls.Add(Me.Label43)
        Me.TP1.Controls.Add(Me.Label42)
        Me.TP1.Controls.Add(Me.Label41)
        Me.TP1.Controls.Add(Me.Label40)
        Me.TP1.Controls.Add(Me.cbI_2_10)
        Me.TP1.Controls.Add(Me.cbI_2_9)
        Me.TP1.Controls.Add(Me.cbI_2_8)
        Me.TP1.Controls.Add(Me.cbI_2_7)
        Me.TP1.Controls.Add(Me.cbI_2_6)
        Me.TP1.Controls.Add(Me.cbI_2_5)
        Me.TP1.Controls.Add(Me.cbI_2_4)
        Me.TP1.Controls.Add(Me.cbI_2_3)
        Me.TP1.Controls.Add(Me.cbI_2_2)
        Me.TP1.Controls.Add(Me.cbI_2_1)
        Me.TP1.Controls.Add(Me.Label39)
        Me.TP1.Controls.Add(Me.Label35)
        Me.TP1.Controls.Add(Me.Label34)
        Me.TP1.Controls.Add(Me.Label33)
        Me.TP1.Controls.Add(Me.txtI_2_10_OPIS)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
        Me.InitializeComponentPart8()
        Me.InitializeComponentPart9()
        Me.InitializeComponentPart10()
        Me.InitializeComponentPart11()
    End Sub
End Class
