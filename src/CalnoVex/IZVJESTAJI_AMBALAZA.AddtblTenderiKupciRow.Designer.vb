Partial Public Class IZVJESTAJI_AMBALAZA
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblTenderiKupciDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblTenderiKupciRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddtblTenderiKupciRow( _
                    ByVal ProjectID As Integer,  _
                    ByVal WBCode As String,  _
                    ByVal NazivEng As String,  _
                    ByVal NazivLoc As String,  _
                    ByVal PartnerID As Integer,  _
                    ByVal LocationID As Integer,  _
                    ByVal Prijavljen As Date,  _
                    ByVal Potpisan As Date,  _
                    ByVal Zavrsen As Date,  _
                    ByVal Arhiviran As Date,  _
                    ByVal UserID As Integer,  _
                    ByVal Ugovoreno As Double,  _
                    ByVal Aneks As Double,  _
                    ByVal Napomena As String,  _
                    ByVal UgovorDobaljacID As Integer,  _
                    ByVal Z_ODBROJ As String,  _
                    ByVal Z_ODDATUM As Date,  _
                    ByVal Z_ODNIVO As String,  _
                    ByVal Z_ODKOPIJABROJ As String,  _
                    ByVal Z_ODKOPIJALINK As String,  _
                    ByVal Z_GRANA As String,  _
                    ByVal Z_IZDATUM As Date,  _
                    ByVal Z_MJERITELJ As String,  _
                    ByVal Z_VRSTAMJERENJA As String,  _
                    ByVal Z_KM_UKUPNO As Double,  _
                    ByVal Z_KM_POPUST As Double,  _
                    ByVal Z_KM_OBAVEZA As Double,  _
                    ByVal Z_KM_SO2 As Double,  _
                    ByVal Z_KM_NO2 As Double,  _
                    ByVal Z_KM_PRASINA As Double,  _
                    ByVal Z_Nacin As String,  _
                    ByVal Z_KMA_Proizvodnja As Double,  _
                    ByVal Z_KMA_Faktor As Double,  _
                    ByVal Z_KMA_Emisija As Double,  _
                    ByVal Z_KMA_Naknada As Double,  _
                    ByVal Z_BROJ As String,  _
                    ByVal Z_DATUM As Date,  _
                    ByVal Z_SIFPOSTROJENJA As String,  _
                    ByVal Z_STATUSNEPROMJENE As String,  _
                    ByVal Z_STATUS As String,  _
                    ByVal Z_IZBROJ As String,  _
                    ByVal Z_KONTAKT As String,  _
                    ByVal Z_PODGRANA As String,  _
                    ByVal Z_AKTIVNOST As String,  _
                    ByVal Z_NAPOMENARJESENJE As String,  _
                    ByVal Z_PRAVNA As String,  _
                    ByVal Z_LINK2 As String,  _
                    ByVal VRSTA As Integer,  _
                    ByVal A_SIFDJELATNOSTI As String,  _
                    ByVal A_NAZDJELATNOSTI As String,  _
                    ByVal A_KATEGORIJA As String,  _
                    ByVal A_PRED_IME As String,  _
                    ByVal A_PRED_FUNKCIJA As String,  _
                    ByVal A_PRED_TELEFON As String,  _
                    ByVal A_PRED_EMAIL As String,  _
                    ByVal A_PREN_NAZIV As String,  _
                    ByVal A_PREN_REG As String,  _
                    ByVal A_PREN_TELEFON As String,  _
                    ByVal A_PREN_EMAIL As String,  _
                    ByVal A_KAT_OTPAD As String,  _
                    ByVal A_TONE_PAPIR As Decimal,  _
                    ByVal A_TONE_PLASTIKA As Decimal,  _
                    ByVal A_TONE_DRVO As Decimal,  _
                    ByVal A_TONE_METAL As Decimal,  _
                    ByVal A_TONE_KOMPOZIT As Decimal,  _
                    ByVal A_TONE_MJESANI As Decimal,  _
                    ByVal A_TONE_STAKLO As Decimal,  _
                    ByVal A_TONE_OPASNI As Decimal,  _
                    ByVal A_TONE As Decimal,  _
                    ByVal A_KOEF_PAPIR As Decimal,  _
                    ByVal A_KOEF_PLASTIKA As Decimal,  _
                    ByVal A_KOEF_DRVO As Decimal,  _
                    ByVal A_KOEF_METAL As Decimal,  _
                    ByVal A_KOEF_KOMPOZIT As Decimal,  _
                    ByVal A_KOEF_MJESANI As Decimal,  _
                    ByVal A_KOEF_STAKLO As Decimal,  _
                    ByVal A_KOEF_OPASNI As Decimal,  _
                    ByVal A_KOEF_NAC As Decimal,  _
                    ByVal A_KM_PAPIR As Decimal,  _
                    ByVal A_KM_PLASTIKA As Decimal,  _
                    ByVal A_KM_DRVO As Decimal,  _
                    ByVal A_KM_METAL As Decimal,  _
                    ByVal A_KM_KOMPOZIT As Decimal,  _
                    ByVal A_KM_MJESANI As Decimal,  _
                    ByVal A_KM_STAKLO As Decimal,  _
                    ByVal A_KM_OPASNI As Decimal,  _
                    ByVal A_KM As Decimal,  _
                    ByVal E_KOM_VELIKI As Decimal,  _
                    ByVal E_KOM_HLADJENJE As Short,  _
                    ByVal E_KOM_MALI As Short,  _
                    ByVal E_KOM_IT As Short,  _
                    ByVal E_KOM_MONITORI As Short,  _
                    ByVal E_KOM_SIROKE As Short,  _
                    ByVal E_KOM_TV As Short,  _
                    ByVal E_KOM_OSVJETLJENJE As Short,  _
                    ByVal E_KOM_SIJALICE As Short,  _
                    ByVal E_KOM_ALATI As Short,  _
                    ByVal E_KOM_IGRACKE As Short,  _
                    ByVal E_KOM_MEDICINSKI As Short,  _
                    ByVal E_KOM_NADZOR As Short,  _
                    ByVal E_KOM_AUTOMATI As Short,  _
                    ByVal E_KOEFO_VELIKI As Decimal,  _
                    ByVal E_KOEFO_HLADJENJE As Decimal,  _
                    ByVal E_KOEFO_MALI As Decimal,  _
                    ByVal E_KOEFO_IT As Decimal,  _
                    ByVal E_KOEFO_MONITORI As Decimal,  _
                    ByVal E_KOEFO_SIROKE As Decimal,  _
                    ByVal E_KOEFO_TV As Decimal,  _
                    ByVal E_KOEFO_OSVJETLJENJE As Decimal,  _
                    ByVal E_KOEFO_SIJALICE As Decimal,  _
                    ByVal E_KOEFO_ALATI As Decimal,  _
                    ByVal E_KOEFO_IGRACKE As Decimal,  _
                    ByVal E_KOEFO_MEDICINSKI As Decimal,  _
                    ByVal E_KOEFO_NADZOR As Decimal,  _
                    ByVal E_KOEFO_AUTOMATI As Decimal,  _
                    ByVal E_KMO_VELIKI As Decimal,  _
                    ByVal E_KMO_HLADJENJE As Decimal,  _
                    ByVal E_KMO_MALI As Decimal,  _
                    ByVal E_KMO_IT As Decimal,  _
                    ByVal E_KMO_MONITORI As Decimal,  _
                    ByVal E_KMO_SIROKE As Decimal,  _
                    ByVal E_KMO_TV As Decimal,  _
                    ByVal E_KMO_OSVJETLJENJE As Decimal,  _
                    ByVal E_KMO_SIJALICE As Decimal,  _
                    ByVal E_KMO_ALATI As Decimal,  _
                    ByVal E_KMO_IGRACKE As Decimal,  _
                    ByVal E_KMO_MEDICINSKI As Decimal,  _
                    ByVal E_KMO_NADZOR As Decimal,  _
                    ByVal E_KMO_AUTOMATI As Decimal,  _
                    ByVal E_KMO As Decimal,  _
                    ByVal E_KOEFP_VELIKI As Decimal,  _
                    ByVal E_KOEFP_HLADJENJE As Decimal,  _
                    ByVal E_KOEFP_MALI As Decimal,  _
                    ByVal E_KOEFP_IT As Decimal,  _
                    ByVal E_KOEFP_MONITORI As Decimal,  _
                    ByVal E_KOEFP_SIROKE As Decimal,  _
                    ByVal E_KOEFP_TV As Decimal,  _
                    ByVal E_KOEFP_OSVJETLJENJE As Decimal,  _
                    ByVal E_KOEFP_SIJALICE As Decimal,  _
                    ByVal E_KOEFP_ALATI As Decimal,  _
                    ByVal E_KOEFP_IGRACKE As Decimal,  _
                    ByVal E_KOEFP_MEDICINSKI As Decimal,  _
                    ByVal E_KOEFP_NADZOR As Decimal,  _
                    ByVal E_KOEFP_AUTOMATI As Decimal,  _
                    ByVal E_KMP_VELIKI As Decimal,  _
                    ByVal E_KMP_HLADJENJE As Decimal,  _
                    ByVal E_KMP_MALI As Decimal,  _
                    ByVal E_KMP_IT As Decimal,  _
                    ByVal E_KMP_MONITORI As Decimal,  _
                    ByVal E_KMP_SIROKE As Decimal,  _
                    ByVal E_KMP_TV As Decimal,  _
                    ByVal E_KMP_OSVJETLJENJE As Decimal,  _
                    ByVal E_KMP_SIJALICE As Decimal,  _
                    ByVal E_KMP_ALATI As Decimal,  _
                    ByVal E_KMP_IGRACKE As Decimal,  _
                    ByVal E_KMP_MEDICINSKI As Decimal,  _
                    ByVal E_KMP_NADZOR As Decimal,  _
                    ByVal E_KMP_AUTOMATI As Decimal,  _
                    ByVal E_KMP As Decimal,  _
                    ByVal E_KM As Decimal,  _
                    ByVal Z_DOPUNA As Date,  _
                    ByVal A_PAPIR_PS As Decimal,  _
                    ByVal A_PAPIR_UU As Decimal,  _
                    ByVal A_PAPIR_UP As Decimal,  _
                    ByVal A_PAPIR_UI As Decimal,  _
                    ByVal A_PAPIR_PL_NEP_FBIH As Decimal,  _
                    ByVal A_PAPIR_PL_NEP_RS As Decimal,  _
                    ByVal A_PAPIR_PL_NEP_BD As Decimal,  _
                    ByVal A_PAPIR_PL_POV_FBIH As Decimal,  _
                    ByVal A_PAPIR_PL_POV_RS As Decimal,  _
                    ByVal A_PAPIR_PL_POV_BD As Decimal,  _
                    ByVal A_PAPIR_ZS As Decimal,  _
                    ByVal A_PLASTIKA_PS As Decimal,  _
                    ByVal A_PLASTIKA_UU As Decimal,  _
                    ByVal A_PLASTIKA_UP As Decimal,  _
                    ByVal A_PLASTIKA_UI As Decimal,  _
                    ByVal A_PLASTIKA_PL_NEP_FBIH As Decimal,  _
                    ByVal A_PLASTIKA_PL_NEP_RS As Decimal,  _
                    ByVal A_PLASTIKA_PL_NEP_BD As Decimal,  _
                    ByVal A_PLASTIKA_PL_POV_FBIH As Decimal,  _
                    ByVal A_PLASTIKA_PL_POV_RS As Decimal,  _
                    ByVal A_PLASTIKA_PL_POV_BD As Decimal,  _
                    ByVal A_PLASTIKA_ZS As Decimal,  _
                    ByVal A_DRVO_PS As Decimal,  _
                    ByVal A_DRVO_UU As Decimal,  _
                    ByVal A_DRVO_UP As Decimal,  _
                    ByVal A_DRVO_UI As Decimal,  _
                    ByVal A_DRVO_PL_NEP_FBIH As Decimal,  _
                    ByVal A_DRVO_PL_NEP_RS As Decimal,  _
                    ByVal A_DRVO_PL_NEP_BD As Decimal,  _
                    ByVal A_DRVO_PL_POV_FBIH As Decimal,  _
                    ByVal A_DRVO_PL_POV_RS As Decimal,  _
                    ByVal A_DRVO_PL_POV_BD As Decimal,  _
                    ByVal A_DRVO_ZS As Decimal,  _
                    ByVal A_METAL_PS As Decimal,  _
                    ByVal A_METAL_UU As Decimal,  _
                    ByVal A_METAL_UP As Decimal,  _
                    ByVal A_METAL_UI As Decimal,  _
                    ByVal A_METAL_PL_NEP_FBIH As Decimal,  _
                    ByVal A_METAL_PL_NEP_RS As Decimal,  _
                    ByVal A_METAL_PL_NEP_BD As Decimal,  _
                    ByVal A_METAL_PL_POV_FBIH As Decimal,  _
                    ByVal A_METAL_PL_POV_RS As Decimal,  _
                    ByVal A_METAL_PL_POV_BD As Decimal,  _
                    ByVal A_METAL_ZS As Decimal,  _
                    ByVal A_KOMPOZIT_PS As Decimal,  _
                    ByVal A_KOMPOZIT_UU As Decimal,  _
                    ByVal A_KOMPOZIT_UP As Decimal,  _
                    ByVal A_KOMPOZIT_UI As Decimal,  _
                    ByVal A_KOMPOZIT_PL_NEP_FBIH As Decimal,  _
                    ByVal A_KOMPOZIT_PL_NEP_RS As Decimal,  _
                    ByVal A_KOMPOZIT_PL_NEP_BD As Decimal,  _
                    ByVal A_KOMPOZIT_PL_POV_FBIH As Decimal,  _
                    ByVal A_KOMPOZIT_PL_POV_RS As Decimal,  _
                    ByVal A_KOMPOZIT_PL_POV_BD As Decimal,  _
                    ByVal A_KOMPOZIT_ZS As Decimal,  _
                    ByVal A_MJESANI_PS As Decimal,  _
                    ByVal A_MJESANI_UU As Decimal,  _
                    ByVal A_MJESANI_UP As Decimal,  _
                    ByVal A_MJESANI_UI As Decimal,  _
                    ByVal A_MJESANI_PL_NEP_FBIH As Decimal,  _
                    ByVal A_MJESANI_PL_NEP_RS As Decimal,  _
                    ByVal A_MJESANI_PL_NEP_BD As Decimal,  _
                    ByVal A_MJESANI_PL_POV_FBIH As Decimal,  _
                    ByVal A_MJESANI_PL_POV_RS As Decimal,  _
                    ByVal A_MJESANI_PL_POV_BD As Decimal,  _
                    ByVal A_MJESANI_ZS As Decimal,  _
                    ByVal A_STAKLO_PS As Decimal,  _
                    ByVal A_STAKLO_UU As Decimal,  _
                    ByVal A_STAKLO_UP As Decimal,  _
                    ByVal A_STAKLO_UI As Decimal,  _
                    ByVal A_STAKLO_PL_NEP_FBIH As Decimal,  _
                    ByVal A_STAKLO_PL_NEP_RS As Decimal,  _
                    ByVal A_STAKLO_PL_NEP_BD As Decimal,  _
                    ByVal A_STAKLO_PL_POV_FBIH As Decimal,  _
                    ByVal A_STAKLO_PL_POV_RS As Decimal,  _
                    ByVal A_STAKLO_PL_POV_BD As Decimal,  _
                    ByVal A_STAKLO_ZS As Decimal,  _
                    ByVal A_OPASNI_PS As Decimal,  _
                    ByVal A_OPASNI_UU As Decimal,  _
                    ByVal A_OPASNI_UP As Decimal,  _
                    ByVal A_OPASNI_UI As Decimal,  _
                    ByVal A_OPASNI_PL_NEP_FBIH As Decimal,  _
                    ByVal A_OPASNI_PL_NEP_RS As Decimal,  _
                    ByVal A_OPASNI_PL_NEP_BD As Decimal,  _
                    ByVal A_OPASNI_PL_POV_FBIH As Decimal,  _
                    ByVal A_OPASNI_PL_POV_RS As Decimal,  _
                    ByVal A_OPASNI_PL_POV_BD As Decimal,  _
                    ByVal A_OPASNI_ZS As Decimal,  _
                    ByVal A_OPCA_KOEF As Decimal,  _
                    ByVal A_OPCA_KM As Decimal,  _
                    ByVal E_POLUGOD As Short,  _
                    ByVal E_PNB_OPCA As String,  _
                    ByVal E_PNB_POSEBNA As String,  _
                    ByVal AE_NEPLACANJE As String) As tblTenderiKupciRow
            Dim rowtblTenderiKupciRow As tblTenderiKupciRow = CType(Me.NewRow,tblTenderiKupciRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, ProjectID, WBCode, NazivEng, NazivLoc, PartnerID, LocationID, Prijavljen, Potpisan, Zavrsen, Arhiviran, UserID, Ugovoreno, Aneks, Napomena, UgovorDobaljacID, Z_ODBROJ, Z_ODDATUM, Z_ODNIVO, Z_ODKOPIJABROJ, Z_ODKOPIJALINK, Z_GRANA, Z_IZDATUM, Z_MJERITELJ, Z_VRSTAMJERENJA, Z_KM_UKUPNO, Z_KM_POPUST, Z_KM_OBAVEZA, Z_KM_SO2, Z_KM_NO2, Z_KM_PRASINA, Z_Nacin, Z_KMA_Proizvodnja, Z_KMA_Faktor, Z_KMA_Emisija, Z_KMA_Naknada, Z_BROJ, Z_DATUM, Z_SIFPOSTROJENJA, Z_STATUSNEPROMJENE, Z_STATUS, Z_IZBROJ, Z_KONTAKT, Z_PODGRANA, Z_AKTIVNOST, Z_NAPOMENARJESENJE, Z_PRAVNA, Z_LINK2, VRSTA, A_SIFDJELATNOSTI, A_NAZDJELATNOSTI, A_KATEGORIJA, A_PRED_IME, A_PRED_FUNKCIJA, A_PRED_TELEFON, A_PRED_EMAIL, A_PREN_NAZIV, A_PREN_REG, A_PREN_TELEFON, A_PREN_EMAIL, A_KAT_OTPAD, A_TONE_PAPIR, A_TONE_PLASTIKA, A_TONE_DRVO, A_TONE_METAL, A_TONE_KOMPOZIT, A_TONE_MJESANI, A_TONE_STAKLO, A_TONE_OPASNI, A_TONE, A_KOEF_PAPIR, A_KOEF_PLASTIKA, A_KOEF_DRVO, A_KOEF_METAL, A_KOEF_KOMPOZIT, A_KOEF_MJESANI, A_KOEF_STAKLO, A_KOEF_OPASNI, A_KOEF_NAC, A_KM_PAPIR, A_KM_PLASTIKA, A_KM_DRVO, A_KM_METAL, A_KM_KOMPOZIT, A_KM_MJESANI, A_KM_STAKLO, A_KM_OPASNI, A_KM, E_KOM_VELIKI, E_KOM_HLADJENJE, E_KOM_MALI, E_KOM_IT, E_KOM_MONITORI, E_KOM_SIROKE, E_KOM_TV, E_KOM_OSVJETLJENJE, E_KOM_SIJALICE, E_KOM_ALATI, E_KOM_IGRACKE, E_KOM_MEDICINSKI, E_KOM_NADZOR, E_KOM_AUTOMATI, E_KOEFO_VELIKI, E_KOEFO_HLADJENJE, E_KOEFO_MALI, E_KOEFO_IT, E_KOEFO_MONITORI, E_KOEFO_SIROKE, E_KOEFO_TV, E_KOEFO_OSVJETLJENJE, E_KOEFO_SIJALICE, E_KOEFO_ALATI, E_KOEFO_IGRACKE, E_KOEFO_MEDICINSKI, E_KOEFO_NADZOR, E_KOEFO_AUTOMATI, E_KMO_VELIKI, E_KMO_HLADJENJE, E_KMO_MALI, E_KMO_IT, E_KMO_MONITORI, E_KMO_SIROKE, E_KMO_TV, E_KMO_OSVJETLJENJE, E_KMO_SIJALICE, E_KMO_ALATI, E_KMO_IGRACKE, E_KMO_MEDICINSKI, E_KMO_NADZOR, E_KMO_AUTOMATI, E_KMO, E_KOEFP_VELIKI, E_KOEFP_HLADJENJE, E_KOEFP_MALI, E_KOEFP_IT, E_KOEFP_MONITORI, E_KOEFP_SIROKE, E_KOEFP_TV, E_KOEFP_OSVJETLJENJE, E_KOEFP_SIJALICE, E_KOEFP_ALATI, E_KOEFP_IGRACKE, E_KOEFP_MEDICINSKI, E_KOEFP_NADZOR, E_KOEFP_AUTOMATI, E_KMP_VELIKI, E_KMP_HLADJENJE, E_KMP_MALI, E_KMP_IT, E_KMP_MONITORI, E_KMP_SIROKE, E_KMP_TV, E_KMP_OSVJETLJENJE, E_KMP_SIJALICE, E_KMP_ALATI, E_KMP_IGRACKE, E_KMP_MEDICINSKI, E_KMP_NADZOR, E_KMP_AUTOMATI, E_KMP, E_KM, Z_DOPUNA, A_PAPIR_PS, A_PAPIR_UU, A_PAPIR_UP, A_PAPIR_UI, A_PAPIR_PL_NEP_FBIH, A_PAPIR_PL_NEP_RS, A_PAPIR_PL_NEP_BD, A_PAPIR_PL_POV_FBIH, A_PAPIR_PL_POV_RS, A_PAPIR_PL_POV_BD, A_PAPIR_ZS, A_PLASTIKA_PS, A_PLASTIKA_UU, A_PLASTIKA_UP, A_PLASTIKA_UI, A_PLASTIKA_PL_NEP_FBIH, A_PLASTIKA_PL_NEP_RS, A_PLASTIKA_PL_NEP_BD, A_PLASTIKA_PL_POV_FBIH, A_PLASTIKA_PL_POV_RS, A_PLASTIKA_PL_POV_BD, A_PLASTIKA_ZS, A_DRVO_PS, A_DRVO_UU, A_DRVO_UP, A_DRVO_UI, A_DRVO_PL_NEP_FBIH, A_DRVO_PL_NEP_RS, A_DRVO_PL_NEP_BD, A_DRVO_PL_POV_FBIH, A_DRVO_PL_POV_RS, A_DRVO_PL_POV_BD, A_DRVO_ZS, A_METAL_PS, A_METAL_UU, A_METAL_UP, A_METAL_UI, A_METAL_PL_NEP_FBIH, A_METAL_PL_NEP_RS, A_METAL_PL_NEP_BD, A_METAL_PL_POV_FBIH, A_METAL_PL_POV_RS, A_METAL_PL_POV_BD, A_METAL_ZS, A_KOMPOZIT_PS, A_KOMPOZIT_UU, A_KOMPOZIT_UP, A_KOMPOZIT_UI, A_KOMPOZIT_PL_NEP_FBIH, A_KOMPOZIT_PL_NEP_RS, A_KOMPOZIT_PL_NEP_BD, A_KOMPOZIT_PL_POV_FBIH, A_KOMPOZIT_PL_POV_RS, A_KOMPOZIT_PL_POV_BD, A_KOMPOZIT_ZS, A_MJESANI_PS, A_MJESANI_UU, A_MJESANI_UP, A_MJESANI_UI, A_MJESANI_PL_NEP_FBIH, A_MJESANI_PL_NEP_RS, A_MJESANI_PL_NEP_BD, A_MJESANI_PL_POV_FBIH, A_MJESANI_PL_POV_RS, A_MJESANI_PL_POV_BD, A_MJESANI_ZS, A_STAKLO_PS, A_STAKLO_UU, A_STAKLO_UP, A_STAKLO_UI, A_STAKLO_PL_NEP_FBIH, A_STAKLO_PL_NEP_RS, A_STAKLO_PL_NEP_BD, A_STAKLO_PL_POV_FBIH, A_STAKLO_PL_POV_RS, A_STAKLO_PL_POV_BD, A_STAKLO_ZS, A_OPASNI_PS, A_OPASNI_UU, A_OPASNI_UP, A_OPASNI_UI, A_OPASNI_PL_NEP_FBIH, A_OPASNI_PL_NEP_RS, A_OPASNI_PL_NEP_BD, A_OPASNI_PL_POV_FBIH, A_OPASNI_PL_POV_RS, A_OPASNI_PL_POV_BD, A_OPASNI_ZS, A_OPCA_KOEF, A_OPCA_KM, E_POLUGOD, E_PNB_OPCA, E_PNB_POSEBNA, AE_NEPLACANJE}
            rowtblTenderiKupciRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblTenderiKupciRow)
            Return rowtblTenderiKupciRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByTenderID(ByVal TenderID As Integer) As tblTenderiKupciRow
            Return CType(Me.Rows.Find(New Object() {TenderID}),tblTenderiKupciRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblTenderiKupciDataTable = CType(MyBase.Clone,tblTenderiKupciDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblTenderiKupciDataTable()
        End Function
        
    End Class
    
End Class
