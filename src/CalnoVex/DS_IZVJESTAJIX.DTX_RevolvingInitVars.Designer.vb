Option Strict Off
Option Explicit On

Partial Public Class DS_IZVJESTAJIX
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DTX_RevolvingDataTable
        Inherits Global.System.Data.TypedTableBase(Of DTX_RevolvingRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event DTX_RevolvingRowChanging As DTX_RevolvingRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event DTX_RevolvingRowChanged As DTX_RevolvingRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event DTX_RevolvingRowDeleting As DTX_RevolvingRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event DTX_RevolvingRowDeleted As DTX_RevolvingRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddDTX_RevolvingRow(ByVal row As DTX_RevolvingRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddDTX_RevolvingRow(ByVal TenderID As String, ByVal PartnerID As String, ByVal Korisnik As String, ByVal LokacijaID As String, ByVal VrstaKorisnika As String, ByVal VrstaProjekta As String, ByVal KvalifikacijaProjekta As String, ByVal NazivProjekta As String, ByVal Napomena As String, ByVal ProjectID As String, ByVal RedniBroj As String, ByVal BrojProtokola As String, ByVal IzvorID As String, ByVal FPD_01 As String, ByVal FPD_02 As String, ByVal FPD_03 As String, ByVal FPD_04 As String, ByVal FPD_05 As String, ByVal FPD_05OPIS As String, ByVal FPD_06A As String, ByVal FPD_06B As String, ByVal FPD_07 As String, ByVal FPD_08 As String, ByVal FPD_09 As String, ByVal FPD_10 As String, ByVal FPD_11 As String, ByVal FPD_12 As String, ByVal FPD_13 As String, ByVal FPD_14 As String, ByVal FPD_15 As String, ByVal FPD_16 As String, ByVal CLAN1 As String, ByVal CLAN2 As String, ByVal CLAN3 As String, ByVal CLAN4 As String, ByVal CLAN5 As String, ByVal PartnerName As String, ByVal GradNaziv As String, ByVal FIN_EVALUATOR1 As String, ByVal FIN_BANKA_DANE As String, ByVal FIN_BANKA_BODOVI As Decimal, ByVal FIN_BANKA_PONDER As Decimal, ByVal FIN_BANKA_TOTAL As Decimal, ByVal FIN_FOND_BODOVI As Decimal, ByVal FIN_FOND_PONDER As Decimal, ByVal FIN_FOND_TOTAL As Decimal, ByVal FIN_TOTAL As Decimal, ByVal FIN_EV1_01_KOEF As Decimal, ByVal FIN_EV1_01_BODOVI As Decimal, ByVal FIN_EV1_02_KOEF As Decimal, ByVal FIN_EV1_02_BODOVI As Decimal, ByVal FIN_EV1_03_KOEF As Decimal, ByVal FIN_EV1_03_BODOVI As Decimal, ByVal FIN_EV1_04_KOEF As Decimal, ByVal FIN_EV1_04_BODOVI As Decimal, ByVal FIN_EV1_05_KOEF As Decimal, ByVal FIN_EV1_05_BODOVI As Decimal, ByVal FIN_EV1_06_KOEF As Decimal, ByVal FIN_EV1_06_BODOVI As Decimal, ByVal FIN_EV1_TOTAL_BODOVI As Decimal, ByVal TEH_EV1_01_KOEF As Decimal, ByVal TEH_EV1_01_BODOVI As Decimal, ByVal TEH_EV1_02_KOEF As Decimal, ByVal TEH_EV1_02_BODOVI As Decimal, ByVal TEH_EV1_03_KOEF As Decimal, ByVal TEH_EV1_03_BODOVI As Decimal, ByVal TEH_EV1_04_KOEF As Decimal, ByVal TEH_EV1_04_BODOVI As Decimal, ByVal TEH_EV1_05_KOEF As Decimal, ByVal TEH_EV1_05_BODOVI As Decimal, ByVal TEH_EV1_06_KOEF As Decimal, ByVal TEH_EV1_06_BODOVI As Decimal, ByVal TEH_EV1_07_KOEF As Decimal, ByVal TEH_EV1_07_BODOVI As Decimal, ByVal TEH_EV1_08_KOEF As Decimal, ByVal TEH_EV1_08_BODOVI As Decimal, ByVal TEH_EV1_09_KOEF As Decimal, ByVal TEH_EV1_09_BODOVI As Decimal, ByVal TEH_EV1_10_KOEF As Decimal, ByVal TEH_EV1_10_BODOVI As Decimal, ByVal SOC_EV1_01_KOEF As Decimal, ByVal SOC_EV1_01_BODOVI As Decimal, ByVal SOC_EV1_02_KOEF As Decimal, ByVal SOC_EV1_02_BODOVI As Decimal, ByVal SOC_EV1_03_KOEF As Decimal, ByVal SOC_EV1_03_BODOVI As Decimal, ByVal SOC_EV1_04_KOEF As Decimal, ByVal SOC_EV1_04_BODOVI As Decimal, ByVal SOC_EV1_05_KOEF As Decimal, ByVal SOC_EV1_05_BODOVI As Decimal, ByVal TEH_EV1_TOTAL_BODOVI As Decimal, ByVal SOC_EV1_TOTAL_BODOVI As Decimal, ByVal FIN_EV2_TOTAL_BODOVI As Decimal, ByVal FIN_EV3_TOTAL_BODOVI As Decimal, ByVal FIN_EV4_TOTAL_BODOVI As Decimal, ByVal FIN_EV5_TOTAL_BODOVI As Decimal, ByVal FIN_EV6_TOTAL_BODOVI As Decimal, ByVal FIN_EV7_TOTAL_BODOVI As Decimal, ByVal TEH_EV2_TOTAL_BODOVI As Decimal, ByVal TEH_EV3_TOTAL_BODOVI As Decimal, ByVal TEH_EV4_TOTAL_BODOVI As Decimal, ByVal TEH_EV5_TOTAL_BODOVI As Decimal, ByVal TEH_EV6_TOTAL_BODOVI As Decimal, ByVal TEH_EV7_TOTAL_BODOVI As Decimal, ByVal SOC_EV2_TOTAL_BODOVI As Decimal, ByVal SOC_EV3_TOTAL_BODOVI As Decimal, ByVal SOC_EV4_TOTAL_BODOVI As Decimal, ByVal SOC_EV5_TOTAL_BODOVI As Decimal, ByVal SOC_EV6_TOTAL_BODOVI As Decimal, ByVal SOC_EV7_TOTAL_BODOVI As Decimal, ByVal TEH_TOTAL As Decimal, ByVal SOC_TOTAL As Decimal, ByVal FIN_SVE As Decimal, ByVal TEH_SVE As Decimal, ByVal SOC_SVE As Decimal, ByVal SVE As Decimal, ByVal FIN_EVALUATOR2 As String, ByVal FIN_EVALUATOR3 As String, ByVal FIN_EVALUATOR4 As String, ByVal FIN_EVALUATOR5 As String, ByVal FIN_EVALUATOR6 As String, ByVal FIN_EVALUATOR7 As String, ByVal UGOVORENO As Decimal, ByVal Vrijednost As Decimal, ByVal Sufinansiranje As Decimal, ByVal Trazeno As Decimal, ByVal Ostali As Decimal, ByVal RANG As Integer, ByVal Regija As String, ByVal PartnerAddress As String, ByVal PartnerPhone As String, ByVal Kontakt As String, ByVal Prijedlog As Decimal, ByVal FPD_03A As Decimal, ByVal FPD_17A As Decimal, ByVal FPD_18A As Decimal, ByVal TrazeniPeriodPovrata As Short, ByVal GracePeriod As Short) As DTX_RevolvingRow
            Dim rowDTX_RevolvingRow As DTX_RevolvingRow = CType(Me.NewRow,DTX_RevolvingRow)
            Dim columnValuesArray() As Object = New Object() {TenderID, PartnerID, Korisnik, LokacijaID, VrstaKorisnika, VrstaProjekta, KvalifikacijaProjekta, NazivProjekta, Napomena, ProjectID, RedniBroj, BrojProtokola, IzvorID, FPD_01, FPD_02, FPD_03, FPD_04, FPD_05, FPD_05OPIS, FPD_06A, FPD_06B, FPD_07, FPD_08, FPD_09, FPD_10, FPD_11, FPD_12, FPD_13, FPD_14, FPD_15, FPD_16, CLAN1, CLAN2, CLAN3, CLAN4, CLAN5, PartnerName, GradNaziv, FIN_EVALUATOR1, FIN_BANKA_DANE, FIN_BANKA_BODOVI, FIN_BANKA_PONDER, FIN_BANKA_TOTAL, FIN_FOND_BODOVI, FIN_FOND_PONDER, FIN_FOND_TOTAL, FIN_TOTAL, FIN_EV1_01_KOEF, FIN_EV1_01_BODOVI, FIN_EV1_02_KOEF, FIN_EV1_02_BODOVI, FIN_EV1_03_KOEF, FIN_EV1_03_BODOVI, FIN_EV1_04_KOEF, FIN_EV1_04_BODOVI, FIN_EV1_05_KOEF, FIN_EV1_05_BODOVI, FIN_EV1_06_KOEF, FIN_EV1_06_BODOVI, FIN_EV1_TOTAL_BODOVI, TEH_EV1_01_KOEF, TEH_EV1_01_BODOVI, TEH_EV1_02_KOEF, TEH_EV1_02_BODOVI, TEH_EV1_03_KOEF, TEH_EV1_03_BODOVI, TEH_EV1_04_KOEF, TEH_EV1_04_BODOVI, TEH_EV1_05_KOEF, TEH_EV1_05_BODOVI, TEH_EV1_06_KOEF, TEH_EV1_06_BODOVI, TEH_EV1_07_KOEF, TEH_EV1_07_BODOVI, TEH_EV1_08_KOEF, TEH_EV1_08_BODOVI, TEH_EV1_09_KOEF, TEH_EV1_09_BODOVI, TEH_EV1_10_KOEF, TEH_EV1_10_BODOVI, SOC_EV1_01_KOEF, SOC_EV1_01_BODOVI, SOC_EV1_02_KOEF, SOC_EV1_02_BODOVI, SOC_EV1_03_KOEF, SOC_EV1_03_BODOVI, SOC_EV1_04_KOEF, SOC_EV1_04_BODOVI, SOC_EV1_05_KOEF, SOC_EV1_05_BODOVI, TEH_EV1_TOTAL_BODOVI, SOC_EV1_TOTAL_BODOVI, FIN_EV2_TOTAL_BODOVI, FIN_EV3_TOTAL_BODOVI, FIN_EV4_TOTAL_BODOVI, FIN_EV5_TOTAL_BODOVI, FIN_EV6_TOTAL_BODOVI, FIN_EV7_TOTAL_BODOVI, TEH_EV2_TOTAL_BODOVI, TEH_EV3_TOTAL_BODOVI, TEH_EV4_TOTAL_BODOVI, TEH_EV5_TOTAL_BODOVI, TEH_EV6_TOTAL_BODOVI, TEH_EV7_TOTAL_BODOVI, SOC_EV2_TOTAL_BODOVI, SOC_EV3_TOTAL_BODOVI, SOC_EV4_TOTAL_BODOVI, SOC_EV5_TOTAL_BODOVI, SOC_EV6_TOTAL_BODOVI, SOC_EV7_TOTAL_BODOVI, TEH_TOTAL, SOC_TOTAL, FIN_SVE, TEH_SVE, SOC_SVE, SVE, FIN_EVALUATOR2, FIN_EVALUATOR3, FIN_EVALUATOR4, FIN_EVALUATOR5, FIN_EVALUATOR6, FIN_EVALUATOR7, UGOVORENO, Vrijednost, Sufinansiranje, Trazeno, Ostali, RANG, Regija, PartnerAddress, PartnerPhone, Kontakt, Prijedlog, FPD_03A, FPD_17A, FPD_18A, TrazeniPeriodPovrata, GracePeriod}
            rowDTX_RevolvingRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDTX_RevolvingRow)
            Return rowDTX_RevolvingRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DTX_RevolvingDataTable = CType(MyBase.Clone,DTX_RevolvingDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DTX_RevolvingDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnTenderID = MyBase.Columns("TenderID")
            Me.columnPartnerID = MyBase.Columns("PartnerID")
            Me.columnKorisnik = MyBase.Columns("Korisnik")
            Me.columnLokacijaID = MyBase.Columns("LokacijaID")
            Me.columnVrstaKorisnika = MyBase.Columns("VrstaKorisnika")
            Me.columnVrstaProjekta = MyBase.Columns("VrstaProjekta")
            Me.columnKvalifikacijaProjekta = MyBase.Columns("KvalifikacijaProjekta")
            Me.columnNazivProjekta = MyBase.Columns("NazivProjekta")
            Me.columnNapomena = MyBase.Columns("Napomena")
            Me.columnProjectID = MyBase.Columns("ProjectID")
            Me.columnRedniBroj = MyBase.Columns("RedniBroj")
            Me.columnBrojProtokola = MyBase.Columns("BrojProtokola")
            Me.columnIzvorID = MyBase.Columns("IzvorID")
            Me.columnFPD_01 = MyBase.Columns("FPD_01")
            Me.columnFPD_02 = MyBase.Columns("FPD_02")
            Me.columnFPD_03 = MyBase.Columns("FPD_03")
            Me.columnFPD_04 = MyBase.Columns("FPD_04")
            Me.columnFPD_05 = MyBase.Columns("FPD_05")
            Me.columnFPD_05OPIS = MyBase.Columns("FPD_05OPIS")
            Me.columnFPD_06A = MyBase.Columns("FPD_06A")
            Me.columnFPD_06B = MyBase.Columns("FPD_06B")
            Me.columnFPD_07 = MyBase.Columns("FPD_07")
            Me.columnFPD_08 = MyBase.Columns("FPD_08")
            Me.columnFPD_09 = MyBase.Columns("FPD_09")
            Me.columnFPD_10 = MyBase.Columns("FPD_10")
            Me.columnFPD_11 = MyBase.Columns("FPD_11")
            Me.columnFPD_12 = MyBase.Columns("FPD_12")
            Me.columnFPD_13 = MyBase.Columns("FPD_13")
            Me.columnFPD_14 = MyBase.Columns("FPD_14")
            Me.columnFPD_15 = MyBase.Columns("FPD_15")
            Me.columnFPD_16 = MyBase.Columns("FPD_16")
            Me.columnCLAN1 = MyBase.Columns("CLAN1")
            Me.columnCLAN2 = MyBase.Columns("CLAN2")
            Me.columnCLAN3 = MyBase.Columns("CLAN3")
            Me.columnCLAN4 = MyBase.Columns("CLAN4")
            Me.columnCLAN5 = MyBase.Columns("CLAN5")
            Me.columnPartnerName = MyBase.Columns("PartnerName")
            Me.columnGradNaziv = MyBase.Columns("GradNaziv")
            Me.columnFIN_EVALUATOR1 = MyBase.Columns("FIN_EVALUATOR1")
            Me.columnFIN_BANKA_DANE = MyBase.Columns("FIN_BANKA_DANE")
            Me.columnFIN_BANKA_BODOVI = MyBase.Columns("FIN_BANKA_BODOVI")
            Me.columnFIN_BANKA_PONDER = MyBase.Columns("FIN_BANKA_PONDER")
            Me.columnFIN_BANKA_TOTAL = MyBase.Columns("FIN_BANKA_TOTAL")
            Me.columnFIN_FOND_BODOVI = MyBase.Columns("FIN_FOND_BODOVI")
            Me.columnFIN_FOND_PONDER = MyBase.Columns("FIN_FOND_PONDER")
            Me.columnFIN_FOND_TOTAL = MyBase.Columns("FIN_FOND_TOTAL")
            Me.columnFIN_TOTAL = MyBase.Columns("FIN_TOTAL")
            Me.columnFIN_EV1_01_KOEF = MyBase.Columns("FIN_EV1_01_KOEF")
            Me.columnFIN_EV1_01_BODOVI = MyBase.Columns("FIN_EV1_01_BODOVI")
            Me.columnFIN_EV1_02_KOEF = MyBase.Columns("FIN_EV1_02_KOEF")
            Me.columnFIN_EV1_02_BODOVI = MyBase.Columns("FIN_EV1_02_BODOVI")
            Me.columnFIN_EV1_03_KOEF = MyBase.Columns("FIN_EV1_03_KOEF")
            Me.columnFIN_EV1_03_BODOVI = MyBase.Columns("FIN_EV1_03_BODOVI")
            Me.columnFIN_EV1_04_KOEF = MyBase.Columns("FIN_EV1_04_KOEF")
            Me.columnFIN_EV1_04_BODOVI = MyBase.Columns("FIN_EV1_04_BODOVI")
            Me.columnFIN_EV1_05_KOEF = MyBase.Columns("FIN_EV1_05_KOEF")
            Me.columnFIN_EV1_05_BODOVI = MyBase.Columns("FIN_EV1_05_BODOVI")
            Me.columnFIN_EV1_06_KOEF = MyBase.Columns("FIN_EV1_06_KOEF")
            Me.columnFIN_EV1_06_BODOVI = MyBase.Columns("FIN_EV1_06_BODOVI")
            Me.columnFIN_EV1_TOTAL_BODOVI = MyBase.Columns("FIN_EV1_TOTAL_BODOVI")
            Me.columnTEH_EV1_01_KOEF = MyBase.Columns("TEH_EV1_01_KOEF")
            Me.columnTEH_EV1_01_BODOVI = MyBase.Columns("TEH_EV1_01_BODOVI")
            Me.columnTEH_EV1_02_KOEF = MyBase.Columns("TEH_EV1_02_KOEF")
            Me.columnTEH_EV1_02_BODOVI = MyBase.Columns("TEH_EV1_02_BODOVI")
            Me.columnTEH_EV1_03_KOEF = MyBase.Columns("TEH_EV1_03_KOEF")
            Me.columnTEH_EV1_03_BODOVI = MyBase.Columns("TEH_EV1_03_BODOVI")
            Me.columnTEH_EV1_04_KOEF = MyBase.Columns("TEH_EV1_04_KOEF")
            Me.columnTEH_EV1_04_BODOVI = MyBase.Columns("TEH_EV1_04_BODOVI")
            Me.columnTEH_EV1_05_KOEF = MyBase.Columns("TEH_EV1_05_KOEF")
            Me.columnTEH_EV1_05_BODOVI = MyBase.Columns("TEH_EV1_05_BODOVI")
            Me.columnTEH_EV1_06_KOEF = MyBase.Columns("TEH_EV1_06_KOEF")
            Me.columnTEH_EV1_06_BODOVI = MyBase.Columns("TEH_EV1_06_BODOVI")
            Me.columnTEH_EV1_07_KOEF = MyBase.Columns("TEH_EV1_07_KOEF")
            Me.columnTEH_EV1_07_BODOVI = MyBase.Columns("TEH_EV1_07_BODOVI")
            Me.columnTEH_EV1_08_KOEF = MyBase.Columns("TEH_EV1_08_KOEF")
            Me.columnTEH_EV1_08_BODOVI = MyBase.Columns("TEH_EV1_08_BODOVI")
            Me.columnTEH_EV1_09_KOEF = MyBase.Columns("TEH_EV1_09_KOEF")
            Me.columnTEH_EV1_09_BODOVI = MyBase.Columns("TEH_EV1_09_BODOVI")
            Me.columnTEH_EV1_10_KOEF = MyBase.Columns("TEH_EV1_10_KOEF")
            Me.columnTEH_EV1_10_BODOVI = MyBase.Columns("TEH_EV1_10_BODOVI")
            Me.columnSOC_EV1_01_KOEF = MyBase.Columns("SOC_EV1_01_KOEF")
            Me.columnSOC_EV1_01_BODOVI = MyBase.Columns("SOC_EV1_01_BODOVI")
            Me.columnSOC_EV1_02_KOEF = MyBase.Columns("SOC_EV1_02_KOEF")
            Me.columnSOC_EV1_02_BODOVI = MyBase.Columns("SOC_EV1_02_BODOVI")
            Me.columnSOC_EV1_03_KOEF = MyBase.Columns("SOC_EV1_03_KOEF")
            Me.columnSOC_EV1_03_BODOVI = MyBase.Columns("SOC_EV1_03_BODOVI")
            Me.columnSOC_EV1_04_KOEF = MyBase.Columns("SOC_EV1_04_KOEF")
            Me.columnSOC_EV1_04_BODOVI = MyBase.Columns("SOC_EV1_04_BODOVI")
            Me.columnSOC_EV1_05_KOEF = MyBase.Columns("SOC_EV1_05_KOEF")
            Me.columnSOC_EV1_05_BODOVI = MyBase.Columns("SOC_EV1_05_BODOVI")
            Me.columnTEH_EV1_TOTAL_BODOVI = MyBase.Columns("TEH_EV1_TOTAL_BODOVI")
            Me.columnSOC_EV1_TOTAL_BODOVI = MyBase.Columns("SOC_EV1_TOTAL_BODOVI")
            Me.columnFIN_EV2_TOTAL_BODOVI = MyBase.Columns("FIN_EV2_TOTAL_BODOVI")
            Me.columnFIN_EV3_TOTAL_BODOVI = MyBase.Columns("FIN_EV3_TOTAL_BODOVI")
            Me.columnFIN_EV4_TOTAL_BODOVI = MyBase.Columns("FIN_EV4_TOTAL_BODOVI")
            Me.columnFIN_EV5_TOTAL_BODOVI = MyBase.Columns("FIN_EV5_TOTAL_BODOVI")
            Me.columnFIN_EV6_TOTAL_BODOVI = MyBase.Columns("FIN_EV6_TOTAL_BODOVI")
            Me.columnFIN_EV7_TOTAL_BODOVI = MyBase.Columns("FIN_EV7_TOTAL_BODOVI")
            Me.columnTEH_EV2_TOTAL_BODOVI = MyBase.Columns("TEH_EV2_TOTAL_BODOVI")
            Me.columnTEH_EV3_TOTAL_BODOVI = MyBase.Columns("TEH_EV3_TOTAL_BODOVI")
            Me.columnTEH_EV4_TOTAL_BODOVI = MyBase.Columns("TEH_EV4_TOTAL_BODOVI")
            Me.columnTEH_EV5_TOTAL_BODOVI = MyBase.Columns("TEH_EV5_TOTAL_BODOVI")
            Me.columnTEH_EV6_TOTAL_BODOVI = MyBase.Columns("TEH_EV6_TOTAL_BODOVI")
            Me.columnTEH_EV7_TOTAL_BODOVI = MyBase.Columns("TEH_EV7_TOTAL_BODOVI")
            Me.columnSOC_EV2_TOTAL_BODOVI = MyBase.Columns("SOC_EV2_TOTAL_BODOVI")
            Me.columnSOC_EV3_TOTAL_BODOVI = MyBase.Columns("SOC_EV3_TOTAL_BODOVI")
            Me.columnSOC_EV4_TOTAL_BODOVI = MyBase.Columns("SOC_EV4_TOTAL_BODOVI")
            Me.columnSOC_EV5_TOTAL_BODOVI = MyBase.Columns("SOC_EV5_TOTAL_BODOVI")
            Me.columnSOC_EV6_TOTAL_BODOVI = MyBase.Columns("SOC_EV6_TOTAL_BODOVI")
            Me.columnSOC_EV7_TOTAL_BODOVI = MyBase.Columns("SOC_EV7_TOTAL_BODOVI")
            Me.columnTEH_TOTAL = MyBase.Columns("TEH_TOTAL")
            Me.columnSOC_TOTAL = MyBase.Columns("SOC_TOTAL")
            Me.columnFIN_SVE = MyBase.Columns("FIN_SVE")
            Me.columnTEH_SVE = MyBase.Columns("TEH_SVE")
            Me.columnSOC_SVE = MyBase.Columns("SOC_SVE")
            Me.columnSVE = MyBase.Columns("SVE")
            Me.columnFIN_EVALUATOR2 = MyBase.Columns("FIN_EVALUATOR2")
            Me.columnFIN_EVALUATOR3 = MyBase.Columns("FIN_EVALUATOR3")
            Me.columnFIN_EVALUATOR4 = MyBase.Columns("FIN_EVALUATOR4")
            Me.columnFIN_EVALUATOR5 = MyBase.Columns("FIN_EVALUATOR5")
            Me.columnFIN_EVALUATOR6 = MyBase.Columns("FIN_EVALUATOR6")
            Me.columnFIN_EVALUATOR7 = MyBase.Columns("FIN_EVALUATOR7")
            Me.columnUGOVORENO = MyBase.Columns("UGOVORENO")
            Me.columnVrijednost = MyBase.Columns("Vrijednost")
            Me.columnSufinansiranje = MyBase.Columns("Sufinansiranje")
            Me.columnTrazeno = MyBase.Columns("Trazeno")
            Me.columnOstali = MyBase.Columns("Ostali")
            Me.columnRANG = MyBase.Columns("RANG")
            Me.columnRegija = MyBase.Columns("Regija")
            Me.columnPartnerAddress = MyBase.Columns("PartnerAddress")
            Me.columnPartnerPhone = MyBase.Columns("PartnerPhone")
            Me.columnKontakt = MyBase.Columns("Kontakt")
            Me.columnPrijedlog = MyBase.Columns("Prijedlog")
            Me.columnFPD_03A = MyBase.Columns("FPD_03A")
            Me.columnFPD_17A = MyBase.Columns("FPD_17A")
            Me.columnFPD_18A = MyBase.Columns("FPD_18A")
            Me.columnTrazeniPeriodPovrata = MyBase.Columns("TrazeniPeriodPovrata")
            Me.columnGracePeriod = MyBase.Columns("GracePeriod")
        End Sub
        
    End Class
    
End Class
