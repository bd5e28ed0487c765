Option Strict Off
Option Explicit On

Partial Public Class DS_IZVJESTAJIX
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DTX_EvaluacijaNovaDataTable
        Inherits Global.System.Data.TypedTableBase(Of DTX_EvaluacijaNovaRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnEvID = New Global.System.Data.DataColumn("EvID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEvID)
            Me.columnPartner = New Global.System.Data.DataColumn("Partner", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartner)
            Me.columnNaziv = New Global.System.Data.DataColumn("Naziv", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaziv)
            Me.columnProjekat = New Global.System.Data.DataColumn("Projekat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProjekat)
            Me.columnRedniBroj = New Global.System.Data.DataColumn("RedniBroj", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRedniBroj)
            Me.columnBrojProtokola = New Global.System.Data.DataColumn("BrojProtokola", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBrojProtokola)
            Me.columnLokacija = New Global.System.Data.DataColumn("Lokacija", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLokacija)
            Me.columnListBr = New Global.System.Data.DataColumn("ListBr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnListBr)
            Me.columnN_PRE_01 = New Global.System.Data.DataColumn("N_PRE_01", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_PRE_01)
            Me.columnN_PRE_02 = New Global.System.Data.DataColumn("N_PRE_02", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_PRE_02)
            Me.columnN_PRE_03 = New Global.System.Data.DataColumn("N_PRE_03", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_PRE_03)
            Me.columnN_PRE_04 = New Global.System.Data.DataColumn("N_PRE_04", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_PRE_04)
            Me.columnN_PRE_05 = New Global.System.Data.DataColumn("N_PRE_05", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_PRE_05)
            Me.columnN_PRE_06 = New Global.System.Data.DataColumn("N_PRE_06", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_PRE_06)
            Me.columnN_PRE_07 = New Global.System.Data.DataColumn("N_PRE_07", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_PRE_07)
            Me.columnN_PRE_08 = New Global.System.Data.DataColumn("N_PRE_08", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_PRE_08)
            Me.columnN_PRE_09 = New Global.System.Data.DataColumn("N_PRE_09", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_PRE_09)
            Me.columnN_PRE_10A = New Global.System.Data.DataColumn("N_PRE_10A", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_PRE_10A)
            Me.columnN_PRE_10B = New Global.System.Data.DataColumn("N_PRE_10B", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_PRE_10B)
            Me.columnN_PRE_11 = New Global.System.Data.DataColumn("N_PRE_11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_PRE_11)
            Me.columnN_PRE_12 = New Global.System.Data.DataColumn("N_PRE_12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_PRE_12)
            Me.columnN_PRE_13A = New Global.System.Data.DataColumn("N_PRE_13A", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_PRE_13A)
            Me.columnN_PRE_13B = New Global.System.Data.DataColumn("N_PRE_13B", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_PRE_13B)
            Me.columnN_PRE_14 = New Global.System.Data.DataColumn("N_PRE_14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_PRE_14)
            Me.columnN_PRE_15 = New Global.System.Data.DataColumn("N_PRE_15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_PRE_15)
            Me.columnN_PRE_16 = New Global.System.Data.DataColumn("N_PRE_16", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_PRE_16)
            Me.columnN_EVALUATOR1 = New Global.System.Data.DataColumn("N_EVALUATOR1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EVALUATOR1)
            Me.columnN_EVALUATOR2 = New Global.System.Data.DataColumn("N_EVALUATOR2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EVALUATOR2)
            Me.columnN_EVALUATOR3 = New Global.System.Data.DataColumn("N_EVALUATOR3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EVALUATOR3)
            Me.columnN_EVALUATOR4 = New Global.System.Data.DataColumn("N_EVALUATOR4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EVALUATOR4)
            Me.columnProjectID = New Global.System.Data.DataColumn("ProjectID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProjectID)
            Me.columnProjectShortName = New Global.System.Data.DataColumn("ProjectShortName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProjectShortName)
            Me.columnN_MIN_01 = New Global.System.Data.DataColumn("N_MIN_01", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_MIN_01)
            Me.columnN_MIN_02 = New Global.System.Data.DataColumn("N_MIN_02", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_MIN_02)
            Me.columnN_MIN_03 = New Global.System.Data.DataColumn("N_MIN_03", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_MIN_03)
            Me.columnN_MIN_04 = New Global.System.Data.DataColumn("N_MIN_04", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_MIN_04)
            Me.columnN_MIN_NAPOMENA = New Global.System.Data.DataColumn("N_MIN_NAPOMENA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_MIN_NAPOMENA)
            Me.columnGRUPA = New Global.System.Data.DataColumn("GRUPA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGRUPA)
            Me.columnN_EV1_01MAX = New Global.System.Data.DataColumn("N_EV1_01MAX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EV1_01MAX)
            Me.columnN_EV1_01PROS = New Global.System.Data.DataColumn("N_EV1_01PROS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EV1_01PROS)
            Me.columnN_EV1_01BODOVI = New Global.System.Data.DataColumn("N_EV1_01BODOVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EV1_01BODOVI)
            Me.columnN_EV1_01A = New Global.System.Data.DataColumn("N_EV1_01A", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EV1_01A)
            Me.columnN_EV1_01B = New Global.System.Data.DataColumn("N_EV1_01B", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EV1_01B)
            Me.columnN_EV1_01C = New Global.System.Data.DataColumn("N_EV1_01C", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EV1_01C)
            Me.columnN_EV1_01D = New Global.System.Data.DataColumn("N_EV1_01D", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EV1_01D)
            Me.columnN_EV1_02MAX = New Global.System.Data.DataColumn("N_EV1_02MAX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EV1_02MAX)
            Me.columnN_EV1_02PROS = New Global.System.Data.DataColumn("N_EV1_02PROS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EV1_02PROS)
            Me.columnN_EV1_02BODOVI = New Global.System.Data.DataColumn("N_EV1_02BODOVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EV1_02BODOVI)
            Me.columnN_EV1_02A = New Global.System.Data.DataColumn("N_EV1_02A", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EV1_02A)
            Me.columnN_EV1_02B = New Global.System.Data.DataColumn("N_EV1_02B", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EV1_02B)
            Me.columnN_EV1_03MAX = New Global.System.Data.DataColumn("N_EV1_03MAX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EV1_03MAX)
            Me.columnN_EV1_03PROS = New Global.System.Data.DataColumn("N_EV1_03PROS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EV1_03PROS)
            Me.columnN_EV1_03BODOVI = New Global.System.Data.DataColumn("N_EV1_03BODOVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EV1_03BODOVI)
            Me.columnN_EV1_03A = New Global.System.Data.DataColumn("N_EV1_03A", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EV1_03A)
            Me.columnN_EV1_03B = New Global.System.Data.DataColumn("N_EV1_03B", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EV1_03B)
            Me.columnN_EV1_03C = New Global.System.Data.DataColumn("N_EV1_03C", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EV1_03C)
            Me.columnN_EV1_03D = New Global.System.Data.DataColumn("N_EV1_03D", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EV1_03D)
            Me.columnN_EV1_03E = New Global.System.Data.DataColumn("N_EV1_03E", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EV1_03E)
            Me.columnN_EV1_04MAX = New Global.System.Data.DataColumn("N_EV1_04MAX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EV1_04MAX)
            Me.columnN_EV1_04PROS = New Global.System.Data.DataColumn("N_EV1_04PROS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EV1_04PROS)
            Me.columnN_EV1_04BODOVI = New Global.System.Data.DataColumn("N_EV1_04BODOVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EV1_04BODOVI)
            Me.columnN_EV1_04A = New Global.System.Data.DataColumn("N_EV1_04A", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EV1_04A)
            Me.columnN_EV1_04B = New Global.System.Data.DataColumn("N_EV1_04B", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EV1_04B)
            Me.columnN_EV1_05MAX = New Global.System.Data.DataColumn("N_EV1_05MAX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EV1_05MAX)
            Me.columnN_EV1_05PROS = New Global.System.Data.DataColumn("N_EV1_05PROS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EV1_05PROS)
            Me.columnN_EV1_05BODOVI = New Global.System.Data.DataColumn("N_EV1_05BODOVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EV1_05BODOVI)
            Me.columnN_EV1_05A = New Global.System.Data.DataColumn("N_EV1_05A", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EV1_05A)
            Me.columnN_EV1_05B = New Global.System.Data.DataColumn("N_EV1_05B", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EV1_05B)
            Me.columnN_EV1_05C = New Global.System.Data.DataColumn("N_EV1_05C", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EV1_05C)
            Me.columnN_EV1_BODOVI = New Global.System.Data.DataColumn("N_EV1_BODOVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EV1_BODOVI)
            Me.columnN_EV1_NAPOMENA = New Global.System.Data.DataColumn("N_EV1_NAPOMENA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EV1_NAPOMENA)
            Me.columnN_DIR_01MAX = New Global.System.Data.DataColumn("N_DIR_01MAX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_DIR_01MAX)
            Me.columnN_DIR_01KOEF = New Global.System.Data.DataColumn("N_DIR_01KOEF", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_DIR_01KOEF)
            Me.columnN_DIR_01UKUPNO = New Global.System.Data.DataColumn("N_DIR_01UKUPNO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_DIR_01UKUPNO)
            Me.columnN_DIR_02MAX = New Global.System.Data.DataColumn("N_DIR_02MAX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_DIR_02MAX)
            Me.columnN_DIR_02KOEF = New Global.System.Data.DataColumn("N_DIR_02KOEF", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_DIR_02KOEF)
            Me.columnN_DIR_02UKUPNO = New Global.System.Data.DataColumn("N_DIR_02UKUPNO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_DIR_02UKUPNO)
            Me.columnN_DIR_03MAX = New Global.System.Data.DataColumn("N_DIR_03MAX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_DIR_03MAX)
            Me.columnN_DIR_03KOEF = New Global.System.Data.DataColumn("N_DIR_03KOEF", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_DIR_03KOEF)
            Me.columnN_DIR_03UKUPNO = New Global.System.Data.DataColumn("N_DIR_03UKUPNO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_DIR_03UKUPNO)
            Me.columnN_DIR_UKUPNO = New Global.System.Data.DataColumn("N_DIR_UKUPNO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_DIR_UKUPNO)
            Me.columnN_KOM_UKUPNO = New Global.System.Data.DataColumn("N_KOM_UKUPNO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_KOM_UKUPNO)
            Me.columnN_UKUPNO = New Global.System.Data.DataColumn("N_UKUPNO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_UKUPNO)
            Me.columnN_DIR_NAPOMENA = New Global.System.Data.DataColumn("N_DIR_NAPOMENA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_DIR_NAPOMENA)
            Me.columnN_EV2_01MAX = New Global.System.Data.DataColumn("N_EV2_01MAX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV2_01MAX.Caption = "N_EV1_01MAX"
            MyBase.Columns.Add(Me.columnN_EV2_01MAX)
            Me.columnN_EV2_NAPOMENA = New Global.System.Data.DataColumn("N_EV2_NAPOMENA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV2_NAPOMENA.Caption = "N_EV1_NAPOMENA"
            MyBase.Columns.Add(Me.columnN_EV2_NAPOMENA)
            Me.columnN_EV2_BODOVI = New Global.System.Data.DataColumn("N_EV2_BODOVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV2_BODOVI.Caption = "N_EV1_BODOVI"
            MyBase.Columns.Add(Me.columnN_EV2_BODOVI)
            Me.columnN_EV2_05C = New Global.System.Data.DataColumn("N_EV2_05C", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV2_05C.Caption = "N_EV1_05C"
            MyBase.Columns.Add(Me.columnN_EV2_05C)
            Me.columnN_EV2_05B = New Global.System.Data.DataColumn("N_EV2_05B", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV2_05B.Caption = "N_EV1_05B"
            MyBase.Columns.Add(Me.columnN_EV2_05B)
            Me.columnN_EV2_05A = New Global.System.Data.DataColumn("N_EV2_05A", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV2_05A.Caption = "N_EV1_05A"
            MyBase.Columns.Add(Me.columnN_EV2_05A)
            Me.columnN_EV2_05BODOVI = New Global.System.Data.DataColumn("N_EV2_05BODOVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV2_05BODOVI.Caption = "N_EV1_05BODOVI"
            MyBase.Columns.Add(Me.columnN_EV2_05BODOVI)
            Me.columnN_EV2_05PROS = New Global.System.Data.DataColumn("N_EV2_05PROS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV2_05PROS.Caption = "N_EV1_05PROS"
            MyBase.Columns.Add(Me.columnN_EV2_05PROS)
            Me.columnN_EV2_05MAX = New Global.System.Data.DataColumn("N_EV2_05MAX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV2_05MAX.Caption = "N_EV1_05MAX"
            MyBase.Columns.Add(Me.columnN_EV2_05MAX)
            Me.columnN_EV2_04B = New Global.System.Data.DataColumn("N_EV2_04B", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV2_04B.Caption = "N_EV1_04B"
            MyBase.Columns.Add(Me.columnN_EV2_04B)
            Me.columnN_EV2_04A = New Global.System.Data.DataColumn("N_EV2_04A", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV2_04A.Caption = "N_EV1_04A"
            MyBase.Columns.Add(Me.columnN_EV2_04A)
            Me.columnN_EV2_04BODOVI = New Global.System.Data.DataColumn("N_EV2_04BODOVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV2_04BODOVI.Caption = "N_EV1_04BODOVI"
            MyBase.Columns.Add(Me.columnN_EV2_04BODOVI)
            Me.columnN_EV2_04PROS = New Global.System.Data.DataColumn("N_EV2_04PROS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV2_04PROS.Caption = "N_EV1_04PROS"
            MyBase.Columns.Add(Me.columnN_EV2_04PROS)
            Me.columnN_EV2_04MAX = New Global.System.Data.DataColumn("N_EV2_04MAX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV2_04MAX.Caption = "N_EV1_04MAX"
            MyBase.Columns.Add(Me.columnN_EV2_04MAX)
            Me.columnN_EV2_03E = New Global.System.Data.DataColumn("N_EV2_03E", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV2_03E.Caption = "N_EV1_03E"
            MyBase.Columns.Add(Me.columnN_EV2_03E)
            Me.columnN_EV2_03D = New Global.System.Data.DataColumn("N_EV2_03D", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV2_03D.Caption = "N_EV1_03D"
            MyBase.Columns.Add(Me.columnN_EV2_03D)
            Me.columnN_EV2_03C = New Global.System.Data.DataColumn("N_EV2_03C", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV2_03C.Caption = "N_EV1_03C"
            MyBase.Columns.Add(Me.columnN_EV2_03C)
            Me.columnN_EV2_03B = New Global.System.Data.DataColumn("N_EV2_03B", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV2_03B.Caption = "N_EV1_03B"
            MyBase.Columns.Add(Me.columnN_EV2_03B)
            Me.columnN_EV2_03A = New Global.System.Data.DataColumn("N_EV2_03A", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV2_03A.Caption = "N_EV1_03A"
            MyBase.Columns.Add(Me.columnN_EV2_03A)
            Me.columnN_EV2_03BODOVI = New Global.System.Data.DataColumn("N_EV2_03BODOVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV2_03BODOVI.Caption = "N_EV1_03BODOVI"
            MyBase.Columns.Add(Me.columnN_EV2_03BODOVI)
            Me.columnN_EV2_03PROS = New Global.System.Data.DataColumn("N_EV2_03PROS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV2_03PROS.Caption = "N_EV1_03PROS"
            MyBase.Columns.Add(Me.columnN_EV2_03PROS)
            Me.columnN_EV2_03MAX = New Global.System.Data.DataColumn("N_EV2_03MAX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV2_03MAX.Caption = "N_EV1_03MAX"
            MyBase.Columns.Add(Me.columnN_EV2_03MAX)
            Me.columnN_EV2_02B = New Global.System.Data.DataColumn("N_EV2_02B", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV2_02B.Caption = "N_EV1_02B"
            MyBase.Columns.Add(Me.columnN_EV2_02B)
            Me.columnN_EV2_02A = New Global.System.Data.DataColumn("N_EV2_02A", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV2_02A.Caption = "N_EV1_02A"
            MyBase.Columns.Add(Me.columnN_EV2_02A)
            Me.columnN_EV2_02BODOVI = New Global.System.Data.DataColumn("N_EV2_02BODOVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV2_02BODOVI.Caption = "N_EV1_02BODOVI"
            MyBase.Columns.Add(Me.columnN_EV2_02BODOVI)
            Me.columnN_EV2_02PROS = New Global.System.Data.DataColumn("N_EV2_02PROS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV2_02PROS.Caption = "N_EV1_02PROS"
            MyBase.Columns.Add(Me.columnN_EV2_02PROS)
            Me.columnN_EV2_02MAX = New Global.System.Data.DataColumn("N_EV2_02MAX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV2_02MAX.Caption = "N_EV1_02MAX"
            MyBase.Columns.Add(Me.columnN_EV2_02MAX)
            Me.columnN_EV2_01D = New Global.System.Data.DataColumn("N_EV2_01D", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV2_01D.Caption = "N_EV1_01D"
            MyBase.Columns.Add(Me.columnN_EV2_01D)
            Me.columnN_EV2_01C = New Global.System.Data.DataColumn("N_EV2_01C", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV2_01C.Caption = "N_EV1_01C"
            MyBase.Columns.Add(Me.columnN_EV2_01C)
            Me.columnN_EV2_01B = New Global.System.Data.DataColumn("N_EV2_01B", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV2_01B.Caption = "N_EV1_01B"
            MyBase.Columns.Add(Me.columnN_EV2_01B)
            Me.columnN_EV2_01A = New Global.System.Data.DataColumn("N_EV2_01A", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV2_01A.Caption = "N_EV1_01A"
            MyBase.Columns.Add(Me.columnN_EV2_01A)
            Me.columnN_EV2_01BODOVI = New Global.System.Data.DataColumn("N_EV2_01BODOVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV2_01BODOVI.Caption = "N_EV1_01BODOVI"
            MyBase.Columns.Add(Me.columnN_EV2_01BODOVI)
            Me.columnN_EV2_01PROS = New Global.System.Data.DataColumn("N_EV2_01PROS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV2_01PROS.Caption = "N_EV1_01PROS"
            MyBase.Columns.Add(Me.columnN_EV2_01PROS)
            Me.columnN_EV3_NAPOMENA = New Global.System.Data.DataColumn("N_EV3_NAPOMENA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV3_NAPOMENA.Caption = "N_EV1_NAPOMENA"
            MyBase.Columns.Add(Me.columnN_EV3_NAPOMENA)
            Me.columnN_EV3_BODOVI = New Global.System.Data.DataColumn("N_EV3_BODOVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV3_BODOVI.Caption = "N_EV1_BODOVI"
            MyBase.Columns.Add(Me.columnN_EV3_BODOVI)
            Me.columnN_EV3_05C = New Global.System.Data.DataColumn("N_EV3_05C", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV3_05C.Caption = "N_EV1_05C"
            MyBase.Columns.Add(Me.columnN_EV3_05C)
            Me.columnN_EV3_05B = New Global.System.Data.DataColumn("N_EV3_05B", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV3_05B.Caption = "N_EV1_05B"
            MyBase.Columns.Add(Me.columnN_EV3_05B)
            Me.columnN_EV3_05A = New Global.System.Data.DataColumn("N_EV3_05A", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV3_05A.Caption = "N_EV1_05A"
            MyBase.Columns.Add(Me.columnN_EV3_05A)
            Me.columnN_EV3_05BODOVI = New Global.System.Data.DataColumn("N_EV3_05BODOVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV3_05BODOVI.Caption = "N_EV1_05BODOVI"
            MyBase.Columns.Add(Me.columnN_EV3_05BODOVI)
            Me.columnN_EV3_05PROS = New Global.System.Data.DataColumn("N_EV3_05PROS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV3_05PROS.Caption = "N_EV1_05PROS"
            MyBase.Columns.Add(Me.columnN_EV3_05PROS)
            Me.columnN_EV3_05MAX = New Global.System.Data.DataColumn("N_EV3_05MAX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV3_05MAX.Caption = "N_EV1_05MAX"
            MyBase.Columns.Add(Me.columnN_EV3_05MAX)
            Me.columnN_EV3_04B = New Global.System.Data.DataColumn("N_EV3_04B", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV3_04B.Caption = "N_EV1_04B"
            MyBase.Columns.Add(Me.columnN_EV3_04B)
            Me.columnN_EV3_04A = New Global.System.Data.DataColumn("N_EV3_04A", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV3_04A.Caption = "N_EV1_04A"
            MyBase.Columns.Add(Me.columnN_EV3_04A)
            Me.columnN_EV3_04BODOVI = New Global.System.Data.DataColumn("N_EV3_04BODOVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV3_04BODOVI.Caption = "N_EV1_04BODOVI"
            MyBase.Columns.Add(Me.columnN_EV3_04BODOVI)
            Me.columnN_EV3_04PROS = New Global.System.Data.DataColumn("N_EV3_04PROS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV3_04PROS.Caption = "N_EV1_04PROS"
            MyBase.Columns.Add(Me.columnN_EV3_04PROS)
            Me.columnN_EV3_04MAX = New Global.System.Data.DataColumn("N_EV3_04MAX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV3_04MAX.Caption = "N_EV1_04MAX"
            MyBase.Columns.Add(Me.columnN_EV3_04MAX)
            Me.columnN_EV3_03E = New Global.System.Data.DataColumn("N_EV3_03E", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV3_03E.Caption = "N_EV1_03E"
            MyBase.Columns.Add(Me.columnN_EV3_03E)
            Me.columnN_EV3_03D = New Global.System.Data.DataColumn("N_EV3_03D", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV3_03D.Caption = "N_EV1_03D"
            MyBase.Columns.Add(Me.columnN_EV3_03D)
            Me.columnN_EV3_03C = New Global.System.Data.DataColumn("N_EV3_03C", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV3_03C.Caption = "N_EV1_03C"
            MyBase.Columns.Add(Me.columnN_EV3_03C)
            Me.columnN_EV3_03B = New Global.System.Data.DataColumn("N_EV3_03B", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV3_03B.Caption = "N_EV1_03B"
            MyBase.Columns.Add(Me.columnN_EV3_03B)
            Me.columnN_EV3_03A = New Global.System.Data.DataColumn("N_EV3_03A", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV3_03A.Caption = "N_EV1_03A"
            MyBase.Columns.Add(Me.columnN_EV3_03A)
            Me.columnN_EV3_03BODOVI = New Global.System.Data.DataColumn("N_EV3_03BODOVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV3_03BODOVI.Caption = "N_EV1_03BODOVI"
            MyBase.Columns.Add(Me.columnN_EV3_03BODOVI)
            Me.columnN_EV3_03PROS = New Global.System.Data.DataColumn("N_EV3_03PROS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV3_03PROS.Caption = "N_EV1_03PROS"
            MyBase.Columns.Add(Me.columnN_EV3_03PROS)
            Me.columnN_EV3_03MAX = New Global.System.Data.DataColumn("N_EV3_03MAX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV3_03MAX.Caption = "N_EV1_03MAX"
            MyBase.Columns.Add(Me.columnN_EV3_03MAX)
            Me.columnN_EV3_02B = New Global.System.Data.DataColumn("N_EV3_02B", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV3_02B.Caption = "N_EV1_02B"
            MyBase.Columns.Add(Me.columnN_EV3_02B)
            Me.columnN_EV3_02A = New Global.System.Data.DataColumn("N_EV3_02A", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV3_02A.Caption = "N_EV1_02A"
            MyBase.Columns.Add(Me.columnN_EV3_02A)
            Me.columnN_EV3_02BODOVI = New Global.System.Data.DataColumn("N_EV3_02BODOVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV3_02BODOVI.Caption = "N_EV1_02BODOVI"
            MyBase.Columns.Add(Me.columnN_EV3_02BODOVI)
            Me.columnN_EV3_02PROS = New Global.System.Data.DataColumn("N_EV3_02PROS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV3_02PROS.Caption = "N_EV1_02PROS"
            MyBase.Columns.Add(Me.columnN_EV3_02PROS)
            Me.columnN_EV3_02MAX = New Global.System.Data.DataColumn("N_EV3_02MAX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV3_02MAX.Caption = "N_EV1_02MAX"
            MyBase.Columns.Add(Me.columnN_EV3_02MAX)
            Me.columnN_EV3_01D = New Global.System.Data.DataColumn("N_EV3_01D", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV3_01D.Caption = "N_EV1_01D"
            MyBase.Columns.Add(Me.columnN_EV3_01D)
            Me.columnN_EV3_01C = New Global.System.Data.DataColumn("N_EV3_01C", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV3_01C.Caption = "N_EV1_01C"
            MyBase.Columns.Add(Me.columnN_EV3_01C)
            Me.columnN_EV3_01B = New Global.System.Data.DataColumn("N_EV3_01B", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV3_01B.Caption = "N_EV1_01B"
            MyBase.Columns.Add(Me.columnN_EV3_01B)
            Me.columnN_EV3_01A = New Global.System.Data.DataColumn("N_EV3_01A", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV3_01A.Caption = "N_EV1_01A"
            MyBase.Columns.Add(Me.columnN_EV3_01A)
            Me.columnN_EV3_01BODOVI = New Global.System.Data.DataColumn("N_EV3_01BODOVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV3_01BODOVI.Caption = "N_EV1_01BODOVI"
            MyBase.Columns.Add(Me.columnN_EV3_01BODOVI)
            Me.columnN_EV3_01PROS = New Global.System.Data.DataColumn("N_EV3_01PROS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV3_01PROS.Caption = "N_EV1_01PROS"
            MyBase.Columns.Add(Me.columnN_EV3_01PROS)
            Me.columnN_EV3_01MAX = New Global.System.Data.DataColumn("N_EV3_01MAX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV3_01MAX.Caption = "N_EV1_01MAX"
            MyBase.Columns.Add(Me.columnN_EV3_01MAX)
            Me.columnN_EV4_NAPOMENA = New Global.System.Data.DataColumn("N_EV4_NAPOMENA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV4_NAPOMENA.Caption = "N_EV1_NAPOMENA"
            MyBase.Columns.Add(Me.columnN_EV4_NAPOMENA)
            Me.columnN_EV4_BODOVI = New Global.System.Data.DataColumn("N_EV4_BODOVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV4_BODOVI.Caption = "N_EV1_BODOVI"
            MyBase.Columns.Add(Me.columnN_EV4_BODOVI)
            Me.columnN_EV4_05C = New Global.System.Data.DataColumn("N_EV4_05C", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV4_05C.Caption = "N_EV1_05C"
            MyBase.Columns.Add(Me.columnN_EV4_05C)
            Me.columnN_EV4_05B = New Global.System.Data.DataColumn("N_EV4_05B", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV4_05B.Caption = "N_EV1_05B"
            MyBase.Columns.Add(Me.columnN_EV4_05B)
            Me.columnN_EV4_05A = New Global.System.Data.DataColumn("N_EV4_05A", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV4_05A.Caption = "N_EV1_05A"
            MyBase.Columns.Add(Me.columnN_EV4_05A)
            Me.columnN_EV4_05BODOVI = New Global.System.Data.DataColumn("N_EV4_05BODOVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV4_05BODOVI.Caption = "N_EV1_05BODOVI"
            MyBase.Columns.Add(Me.columnN_EV4_05BODOVI)
            Me.columnN_EV4_05PROS = New Global.System.Data.DataColumn("N_EV4_05PROS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV4_05PROS.Caption = "N_EV1_05PROS"
            MyBase.Columns.Add(Me.columnN_EV4_05PROS)
            Me.columnN_EV4_05MAX = New Global.System.Data.DataColumn("N_EV4_05MAX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV4_05MAX.Caption = "N_EV1_05MAX"
            MyBase.Columns.Add(Me.columnN_EV4_05MAX)
            Me.columnN_EV4_04B = New Global.System.Data.DataColumn("N_EV4_04B", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV4_04B.Caption = "N_EV1_04B"
            MyBase.Columns.Add(Me.columnN_EV4_04B)
            Me.columnN_EV4_04A = New Global.System.Data.DataColumn("N_EV4_04A", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV4_04A.Caption = "N_EV1_04A"
            MyBase.Columns.Add(Me.columnN_EV4_04A)
            Me.columnN_EV4_04BODOVI = New Global.System.Data.DataColumn("N_EV4_04BODOVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV4_04BODOVI.Caption = "N_EV1_04BODOVI"
            MyBase.Columns.Add(Me.columnN_EV4_04BODOVI)
            Me.columnN_EV4_04PROS = New Global.System.Data.DataColumn("N_EV4_04PROS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV4_04PROS.Caption = "N_EV1_04PROS"
            MyBase.Columns.Add(Me.columnN_EV4_04PROS)
            Me.columnN_EV4_04MAX = New Global.System.Data.DataColumn("N_EV4_04MAX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV4_04MAX.Caption = "N_EV1_04MAX"
            MyBase.Columns.Add(Me.columnN_EV4_04MAX)
            Me.columnN_EV4_03E = New Global.System.Data.DataColumn("N_EV4_03E", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV4_03E.Caption = "N_EV1_03E"
            MyBase.Columns.Add(Me.columnN_EV4_03E)
            Me.columnN_EV4_03D = New Global.System.Data.DataColumn("N_EV4_03D", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV4_03D.Caption = "N_EV1_03D"
            MyBase.Columns.Add(Me.columnN_EV4_03D)
            Me.columnN_EV4_03C = New Global.System.Data.DataColumn("N_EV4_03C", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV4_03C.Caption = "N_EV1_03C"
            MyBase.Columns.Add(Me.columnN_EV4_03C)
            Me.columnN_EV4_03B = New Global.System.Data.DataColumn("N_EV4_03B", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV4_03B.Caption = "N_EV1_03B"
            MyBase.Columns.Add(Me.columnN_EV4_03B)
            Me.columnN_EV4_03A = New Global.System.Data.DataColumn("N_EV4_03A", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV4_03A.Caption = "N_EV1_03A"
            MyBase.Columns.Add(Me.columnN_EV4_03A)
            Me.columnN_EV4_03BODOVI = New Global.System.Data.DataColumn("N_EV4_03BODOVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV4_03BODOVI.Caption = "N_EV1_03BODOVI"
            MyBase.Columns.Add(Me.columnN_EV4_03BODOVI)
            Me.columnN_EV4_03PROS = New Global.System.Data.DataColumn("N_EV4_03PROS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV4_03PROS.Caption = "N_EV1_03PROS"
            MyBase.Columns.Add(Me.columnN_EV4_03PROS)
            Me.columnN_EV4_03MAX = New Global.System.Data.DataColumn("N_EV4_03MAX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV4_03MAX.Caption = "N_EV1_03MAX"
            MyBase.Columns.Add(Me.columnN_EV4_03MAX)
            Me.columnN_EV4_02B = New Global.System.Data.DataColumn("N_EV4_02B", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV4_02B.Caption = "N_EV1_02B"
            MyBase.Columns.Add(Me.columnN_EV4_02B)
            Me.columnN_EV4_02A = New Global.System.Data.DataColumn("N_EV4_02A", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV4_02A.Caption = "N_EV1_02A"
            MyBase.Columns.Add(Me.columnN_EV4_02A)
            Me.columnN_EV4_02BODOVI = New Global.System.Data.DataColumn("N_EV4_02BODOVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV4_02BODOVI.Caption = "N_EV1_02BODOVI"
            MyBase.Columns.Add(Me.columnN_EV4_02BODOVI)
            Me.columnN_EV4_02PROS = New Global.System.Data.DataColumn("N_EV4_02PROS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV4_02PROS.Caption = "N_EV1_02PROS"
            MyBase.Columns.Add(Me.columnN_EV4_02PROS)
            Me.columnN_EV4_02MAX = New Global.System.Data.DataColumn("N_EV4_02MAX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV4_02MAX.Caption = "N_EV1_02MAX"
            MyBase.Columns.Add(Me.columnN_EV4_02MAX)
            Me.columnN_EV4_01D = New Global.System.Data.DataColumn("N_EV4_01D", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV4_01D.Caption = "N_EV1_01D"
            MyBase.Columns.Add(Me.columnN_EV4_01D)
            Me.columnN_EV4_01C = New Global.System.Data.DataColumn("N_EV4_01C", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV4_01C.Caption = "N_EV1_01C"
            MyBase.Columns.Add(Me.columnN_EV4_01C)
            Me.columnN_EV4_01B = New Global.System.Data.DataColumn("N_EV4_01B", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV4_01B.Caption = "N_EV1_01B"
            MyBase.Columns.Add(Me.columnN_EV4_01B)
            Me.columnN_EV4_01A = New Global.System.Data.DataColumn("N_EV4_01A", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV4_01A.Caption = "N_EV1_01A"
            MyBase.Columns.Add(Me.columnN_EV4_01A)
            Me.columnN_EV4_01BODOVI = New Global.System.Data.DataColumn("N_EV4_01BODOVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV4_01BODOVI.Caption = "N_EV1_01BODOVI"
            MyBase.Columns.Add(Me.columnN_EV4_01BODOVI)
            Me.columnN_EV4_01PROS = New Global.System.Data.DataColumn("N_EV4_01PROS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV4_01PROS.Caption = "N_EV1_01PROS"
            MyBase.Columns.Add(Me.columnN_EV4_01PROS)
            Me.columnN_EV4_01MAX = New Global.System.Data.DataColumn("N_EV4_01MAX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV4_01MAX.Caption = "N_EV1_01MAX"
            MyBase.Columns.Add(Me.columnN_EV4_01MAX)
            Me.columnN_PRE_17 = New Global.System.Data.DataColumn("N_PRE_17", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_PRE_17)
            Me.columnN_PRE_17_NAZIV = New Global.System.Data.DataColumn("N_PRE_17_NAZIV", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_PRE_17_NAZIV)
            Me.columnN_PRE_18 = New Global.System.Data.DataColumn("N_PRE_18", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_PRE_18)
            Me.columnN_PRE_18_NAZIV = New Global.System.Data.DataColumn("N_PRE_18_NAZIV", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_PRE_18_NAZIV)
            Me.columnN_EV1_IME = New Global.System.Data.DataColumn("N_EV1_IME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EV1_IME)
            Me.columnN_EV2_IME = New Global.System.Data.DataColumn("N_EV2_IME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EV2_IME)
            Me.columnN_EV3_IME = New Global.System.Data.DataColumn("N_EV3_IME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EV3_IME)
            Me.columnN_EV4_IME = New Global.System.Data.DataColumn("N_EV4_IME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EV4_IME)
            Me.columnN_EV5_IME = New Global.System.Data.DataColumn("N_EV5_IME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EV5_IME)
            Me.columnN_EV6_IME = New Global.System.Data.DataColumn("N_EV6_IME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EV6_IME)
            Me.columnN_EV5_01MAX = New Global.System.Data.DataColumn("N_EV5_01MAX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV5_01MAX.Caption = "N_EV1_01MAX"
            MyBase.Columns.Add(Me.columnN_EV5_01MAX)
            Me.columnN_EV5_01PROS = New Global.System.Data.DataColumn("N_EV5_01PROS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV5_01PROS.Caption = "N_EV1_01PROS"
            MyBase.Columns.Add(Me.columnN_EV5_01PROS)
            Me.columnN_EV5_01BODOVI = New Global.System.Data.DataColumn("N_EV5_01BODOVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV5_01BODOVI.Caption = "N_EV1_01BODOVI"
            MyBase.Columns.Add(Me.columnN_EV5_01BODOVI)
            Me.columnN_EV5_01A = New Global.System.Data.DataColumn("N_EV5_01A", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV5_01A.Caption = "N_EV1_01A"
            MyBase.Columns.Add(Me.columnN_EV5_01A)
            Me.columnN_EV5_01B = New Global.System.Data.DataColumn("N_EV5_01B", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV5_01B.Caption = "N_EV1_01B"
            MyBase.Columns.Add(Me.columnN_EV5_01B)
            Me.columnN_EV5_01C = New Global.System.Data.DataColumn("N_EV5_01C", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV5_01C.Caption = "N_EV1_01C"
            MyBase.Columns.Add(Me.columnN_EV5_01C)
            Me.columnN_EV5_01D = New Global.System.Data.DataColumn("N_EV5_01D", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV5_01D.Caption = "N_EV1_01D"
            MyBase.Columns.Add(Me.columnN_EV5_01D)
            Me.columnN_EV5_02MAX = New Global.System.Data.DataColumn("N_EV5_02MAX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV5_02MAX.Caption = "N_EV1_02MAX"
            MyBase.Columns.Add(Me.columnN_EV5_02MAX)
            Me.columnN_EV5_02PROS = New Global.System.Data.DataColumn("N_EV5_02PROS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV5_02PROS.Caption = "N_EV1_02PROS"
            MyBase.Columns.Add(Me.columnN_EV5_02PROS)
            Me.columnN_EV5_02BODOVI = New Global.System.Data.DataColumn("N_EV5_02BODOVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV5_02BODOVI.Caption = "N_EV1_02BODOVI"
            MyBase.Columns.Add(Me.columnN_EV5_02BODOVI)
            Me.columnN_EV5_02A = New Global.System.Data.DataColumn("N_EV5_02A", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV5_02A.Caption = "N_EV1_02A"
            MyBase.Columns.Add(Me.columnN_EV5_02A)
            Me.columnN_EV5_02B = New Global.System.Data.DataColumn("N_EV5_02B", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV5_02B.Caption = "N_EV1_02B"
            MyBase.Columns.Add(Me.columnN_EV5_02B)
            Me.columnN_EV5_03MAX = New Global.System.Data.DataColumn("N_EV5_03MAX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV5_03MAX.Caption = "N_EV1_03MAX"
            MyBase.Columns.Add(Me.columnN_EV5_03MAX)
            Me.columnN_EV5_03PROS = New Global.System.Data.DataColumn("N_EV5_03PROS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV5_03PROS.Caption = "N_EV1_03PROS"
            MyBase.Columns.Add(Me.columnN_EV5_03PROS)
            Me.columnN_EV5_03BODOVI = New Global.System.Data.DataColumn("N_EV5_03BODOVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV5_03BODOVI.Caption = "N_EV1_03BODOVI"
            MyBase.Columns.Add(Me.columnN_EV5_03BODOVI)
            Me.columnN_EV5_03A = New Global.System.Data.DataColumn("N_EV5_03A", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV5_03A.Caption = "N_EV1_03A"
            MyBase.Columns.Add(Me.columnN_EV5_03A)
            Me.columnN_EV5_03B = New Global.System.Data.DataColumn("N_EV5_03B", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV5_03B.Caption = "N_EV1_03B"
            MyBase.Columns.Add(Me.columnN_EV5_03B)
            Me.columnN_EV5_03C = New Global.System.Data.DataColumn("N_EV5_03C", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV5_03C.Caption = "N_EV1_03C"
            MyBase.Columns.Add(Me.columnN_EV5_03C)
            Me.columnN_EV5_03D = New Global.System.Data.DataColumn("N_EV5_03D", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV5_03D.Caption = "N_EV1_03D"
            MyBase.Columns.Add(Me.columnN_EV5_03D)
            Me.columnN_EV5_03E = New Global.System.Data.DataColumn("N_EV5_03E", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV5_03E.Caption = "N_EV1_03E"
            MyBase.Columns.Add(Me.columnN_EV5_03E)
            Me.columnN_EV5_04MAX = New Global.System.Data.DataColumn("N_EV5_04MAX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV5_04MAX.Caption = "N_EV1_04MAX"
            MyBase.Columns.Add(Me.columnN_EV5_04MAX)
            Me.columnN_EV5_04PROS = New Global.System.Data.DataColumn("N_EV5_04PROS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV5_04PROS.Caption = "N_EV1_04PROS"
            MyBase.Columns.Add(Me.columnN_EV5_04PROS)
            Me.columnN_EV5_04BODOVI = New Global.System.Data.DataColumn("N_EV5_04BODOVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV5_04BODOVI.Caption = "N_EV1_04BODOVI"
            MyBase.Columns.Add(Me.columnN_EV5_04BODOVI)
            Me.columnN_EV5_04A = New Global.System.Data.DataColumn("N_EV5_04A", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV5_04A.Caption = "N_EV1_04A"
            MyBase.Columns.Add(Me.columnN_EV5_04A)
            Me.columnN_EV5_04B = New Global.System.Data.DataColumn("N_EV5_04B", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV5_04B.Caption = "N_EV1_04B"
            MyBase.Columns.Add(Me.columnN_EV5_04B)
            Me.columnN_EV5_05MAX = New Global.System.Data.DataColumn("N_EV5_05MAX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV5_05MAX.Caption = "N_EV1_05MAX"
            MyBase.Columns.Add(Me.columnN_EV5_05MAX)
            Me.columnN_EV5_05PROS = New Global.System.Data.DataColumn("N_EV5_05PROS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV5_05PROS.Caption = "N_EV1_05PROS"
            MyBase.Columns.Add(Me.columnN_EV5_05PROS)
            Me.columnN_EV5_05BODOVI = New Global.System.Data.DataColumn("N_EV5_05BODOVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV5_05BODOVI.Caption = "N_EV1_05BODOVI"
            MyBase.Columns.Add(Me.columnN_EV5_05BODOVI)
            Me.columnN_EV5_05A = New Global.System.Data.DataColumn("N_EV5_05A", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV5_05A.Caption = "N_EV1_05A"
            MyBase.Columns.Add(Me.columnN_EV5_05A)
            Me.columnN_EV5_05B = New Global.System.Data.DataColumn("N_EV5_05B", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV5_05B.Caption = "N_EV1_05B"
            MyBase.Columns.Add(Me.columnN_EV5_05B)
            Me.columnN_EV5_05C = New Global.System.Data.DataColumn("N_EV5_05C", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV5_05C.Caption = "N_EV1_05C"
            MyBase.Columns.Add(Me.columnN_EV5_05C)
            Me.columnN_EV5_BODOVI = New Global.System.Data.DataColumn("N_EV5_BODOVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV5_BODOVI.Caption = "N_EV1_BODOVI"
            MyBase.Columns.Add(Me.columnN_EV5_BODOVI)
            Me.columnN_EV5_NAPOMENA = New Global.System.Data.DataColumn("N_EV5_NAPOMENA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV5_NAPOMENA.Caption = "N_EV1_NAPOMENA"
            MyBase.Columns.Add(Me.columnN_EV5_NAPOMENA)
            Me.columnN_EV6_NAPOMENA = New Global.System.Data.DataColumn("N_EV6_NAPOMENA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV6_NAPOMENA.Caption = "N_EV1_NAPOMENA"
            MyBase.Columns.Add(Me.columnN_EV6_NAPOMENA)
            Me.columnN_EV6_BODOVI = New Global.System.Data.DataColumn("N_EV6_BODOVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV6_BODOVI.Caption = "N_EV1_BODOVI"
            MyBase.Columns.Add(Me.columnN_EV6_BODOVI)
            Me.columnN_EV6_05C = New Global.System.Data.DataColumn("N_EV6_05C", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV6_05C.Caption = "N_EV1_05C"
            MyBase.Columns.Add(Me.columnN_EV6_05C)
            Me.columnN_EV6_05B = New Global.System.Data.DataColumn("N_EV6_05B", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV6_05B.Caption = "N_EV1_05B"
            MyBase.Columns.Add(Me.columnN_EV6_05B)
            Me.columnN_EV6_05A = New Global.System.Data.DataColumn("N_EV6_05A", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV6_05A.Caption = "N_EV1_05A"
            MyBase.Columns.Add(Me.columnN_EV6_05A)
            Me.columnN_EV6_05BODOVI = New Global.System.Data.DataColumn("N_EV6_05BODOVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV6_05BODOVI.Caption = "N_EV1_05BODOVI"
            MyBase.Columns.Add(Me.columnN_EV6_05BODOVI)
            Me.columnN_EV6_05PROS = New Global.System.Data.DataColumn("N_EV6_05PROS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV6_05PROS.Caption = "N_EV1_05PROS"
            MyBase.Columns.Add(Me.columnN_EV6_05PROS)
            Me.columnN_EV6_05MAX = New Global.System.Data.DataColumn("N_EV6_05MAX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV6_05MAX.Caption = "N_EV1_05MAX"
            MyBase.Columns.Add(Me.columnN_EV6_05MAX)
            Me.columnN_EV6_04B = New Global.System.Data.DataColumn("N_EV6_04B", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV6_04B.Caption = "N_EV1_04B"
            MyBase.Columns.Add(Me.columnN_EV6_04B)
            Me.columnN_EV6_04A = New Global.System.Data.DataColumn("N_EV6_04A", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV6_04A.Caption = "N_EV1_04A"
            MyBase.Columns.Add(Me.columnN_EV6_04A)
            Me.columnN_EV6_04BODOVI = New Global.System.Data.DataColumn("N_EV6_04BODOVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV6_04BODOVI.Caption = "N_EV1_04BODOVI"
            MyBase.Columns.Add(Me.columnN_EV6_04BODOVI)
            Me.columnN_EV6_04PROS = New Global.System.Data.DataColumn("N_EV6_04PROS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV6_04PROS.Caption = "N_EV1_04PROS"
            MyBase.Columns.Add(Me.columnN_EV6_04PROS)
            Me.columnN_EV6_04MAX = New Global.System.Data.DataColumn("N_EV6_04MAX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV6_04MAX.Caption = "N_EV1_04MAX"
            MyBase.Columns.Add(Me.columnN_EV6_04MAX)
            Me.columnN_EV6_03E = New Global.System.Data.DataColumn("N_EV6_03E", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV6_03E.Caption = "N_EV1_03E"
            MyBase.Columns.Add(Me.columnN_EV6_03E)
            Me.columnN_EV6_03D = New Global.System.Data.DataColumn("N_EV6_03D", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV6_03D.Caption = "N_EV1_03D"
            MyBase.Columns.Add(Me.columnN_EV6_03D)
            Me.columnN_EV6_03C = New Global.System.Data.DataColumn("N_EV6_03C", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV6_03C.Caption = "N_EV1_03C"
            MyBase.Columns.Add(Me.columnN_EV6_03C)
            Me.columnN_EV6_03B = New Global.System.Data.DataColumn("N_EV6_03B", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV6_03B.Caption = "N_EV1_03B"
            MyBase.Columns.Add(Me.columnN_EV6_03B)
            Me.columnN_EV6_03A = New Global.System.Data.DataColumn("N_EV6_03A", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV6_03A.Caption = "N_EV1_03A"
            MyBase.Columns.Add(Me.columnN_EV6_03A)
            Me.columnN_EV6_03BODOVI = New Global.System.Data.DataColumn("N_EV6_03BODOVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV6_03BODOVI.Caption = "N_EV1_03BODOVI"
            MyBase.Columns.Add(Me.columnN_EV6_03BODOVI)
            Me.columnN_EV6_03PROS = New Global.System.Data.DataColumn("N_EV6_03PROS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV6_03PROS.Caption = "N_EV1_03PROS"
            MyBase.Columns.Add(Me.columnN_EV6_03PROS)
            Me.columnN_EV6_03MAX = New Global.System.Data.DataColumn("N_EV6_03MAX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV6_03MAX.Caption = "N_EV1_03MAX"
            MyBase.Columns.Add(Me.columnN_EV6_03MAX)
            Me.columnN_EV6_02B = New Global.System.Data.DataColumn("N_EV6_02B", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV6_02B.Caption = "N_EV1_02B"
            MyBase.Columns.Add(Me.columnN_EV6_02B)
            Me.columnN_EV6_02A = New Global.System.Data.DataColumn("N_EV6_02A", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV6_02A.Caption = "N_EV1_02A"
            MyBase.Columns.Add(Me.columnN_EV6_02A)
            Me.columnN_EV6_02BODOVI = New Global.System.Data.DataColumn("N_EV6_02BODOVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV6_02BODOVI.Caption = "N_EV1_02BODOVI"
            MyBase.Columns.Add(Me.columnN_EV6_02BODOVI)
            Me.columnN_EV6_02PROS = New Global.System.Data.DataColumn("N_EV6_02PROS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV6_02PROS.Caption = "N_EV1_02PROS"
            MyBase.Columns.Add(Me.columnN_EV6_02PROS)
            Me.columnN_EV6_02MAX = New Global.System.Data.DataColumn("N_EV6_02MAX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV6_02MAX.Caption = "N_EV1_02MAX"
            MyBase.Columns.Add(Me.columnN_EV6_02MAX)
            Me.columnN_EV6_01D = New Global.System.Data.DataColumn("N_EV6_01D", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV6_01D.Caption = "N_EV1_01D"
            MyBase.Columns.Add(Me.columnN_EV6_01D)
            Me.columnN_EV6_01C = New Global.System.Data.DataColumn("N_EV6_01C", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV6_01C.Caption = "N_EV1_01C"
            MyBase.Columns.Add(Me.columnN_EV6_01C)
            Me.columnN_EV6_01B = New Global.System.Data.DataColumn("N_EV6_01B", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV6_01B.Caption = "N_EV1_01B"
            MyBase.Columns.Add(Me.columnN_EV6_01B)
            Me.columnN_EV6_01A = New Global.System.Data.DataColumn("N_EV6_01A", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV6_01A.Caption = "N_EV1_01A"
            MyBase.Columns.Add(Me.columnN_EV6_01A)
            Me.columnN_EV6_01BODOVI = New Global.System.Data.DataColumn("N_EV6_01BODOVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV6_01BODOVI.Caption = "N_EV1_01BODOVI"
            MyBase.Columns.Add(Me.columnN_EV6_01BODOVI)
            Me.columnN_EV6_01PROS = New Global.System.Data.DataColumn("N_EV6_01PROS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV6_01PROS.Caption = "N_EV1_01PROS"
            MyBase.Columns.Add(Me.columnN_EV6_01PROS)
            Me.columnN_EV6_01MAX = New Global.System.Data.DataColumn("N_EV6_01MAX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV6_01MAX.Caption = "N_EV1_01MAX"
            MyBase.Columns.Add(Me.columnN_EV6_01MAX)
            Me.columnN_EV7_01MAX = New Global.System.Data.DataColumn("N_EV7_01MAX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV7_01MAX.Caption = "N_EV1_01MAX"
            MyBase.Columns.Add(Me.columnN_EV7_01MAX)
            Me.columnN_EV7_01PROS = New Global.System.Data.DataColumn("N_EV7_01PROS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV7_01PROS.Caption = "N_EV1_01PROS"
            MyBase.Columns.Add(Me.columnN_EV7_01PROS)
            Me.columnN_EV7_01BODOVI = New Global.System.Data.DataColumn("N_EV7_01BODOVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV7_01BODOVI.Caption = "N_EV1_01BODOVI"
            MyBase.Columns.Add(Me.columnN_EV7_01BODOVI)
            Me.columnN_EV7_01A = New Global.System.Data.DataColumn("N_EV7_01A", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV7_01A.Caption = "N_EV1_01A"
            MyBase.Columns.Add(Me.columnN_EV7_01A)
            Me.columnN_EV7_01B = New Global.System.Data.DataColumn("N_EV7_01B", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV7_01B.Caption = "N_EV1_01B"
            MyBase.Columns.Add(Me.columnN_EV7_01B)
            Me.columnN_EV7_01C = New Global.System.Data.DataColumn("N_EV7_01C", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV7_01C.Caption = "N_EV1_01C"
            MyBase.Columns.Add(Me.columnN_EV7_01C)
            Me.columnN_EV7_01D = New Global.System.Data.DataColumn("N_EV7_01D", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV7_01D.Caption = "N_EV1_01D"
            MyBase.Columns.Add(Me.columnN_EV7_01D)
            Me.columnN_EV7_02MAX = New Global.System.Data.DataColumn("N_EV7_02MAX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV7_02MAX.Caption = "N_EV1_02MAX"
            MyBase.Columns.Add(Me.columnN_EV7_02MAX)
            Me.columnN_EV7_02PROS = New Global.System.Data.DataColumn("N_EV7_02PROS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV7_02PROS.Caption = "N_EV1_02PROS"
            MyBase.Columns.Add(Me.columnN_EV7_02PROS)
            Me.columnN_EV7_02BODOVI = New Global.System.Data.DataColumn("N_EV7_02BODOVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV7_02BODOVI.Caption = "N_EV1_02BODOVI"
            MyBase.Columns.Add(Me.columnN_EV7_02BODOVI)
            Me.columnN_EV7_02A = New Global.System.Data.DataColumn("N_EV7_02A", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV7_02A.Caption = "N_EV1_02A"
            MyBase.Columns.Add(Me.columnN_EV7_02A)
            Me.columnN_EV7_02B = New Global.System.Data.DataColumn("N_EV7_02B", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV7_02B.Caption = "N_EV1_02B"
            MyBase.Columns.Add(Me.columnN_EV7_02B)
            Me.columnN_EV7_03MAX = New Global.System.Data.DataColumn("N_EV7_03MAX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV7_03MAX.Caption = "N_EV1_03MAX"
            MyBase.Columns.Add(Me.columnN_EV7_03MAX)
            Me.columnN_EV7_03PROS = New Global.System.Data.DataColumn("N_EV7_03PROS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV7_03PROS.Caption = "N_EV1_03PROS"
            MyBase.Columns.Add(Me.columnN_EV7_03PROS)
            Me.columnN_EV7_03BODOVI = New Global.System.Data.DataColumn("N_EV7_03BODOVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV7_03BODOVI.Caption = "N_EV1_03BODOVI"
            MyBase.Columns.Add(Me.columnN_EV7_03BODOVI)
            Me.columnN_EV7_03A = New Global.System.Data.DataColumn("N_EV7_03A", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV7_03A.Caption = "N_EV1_03A"
            MyBase.Columns.Add(Me.columnN_EV7_03A)
            Me.columnN_EV7_03B = New Global.System.Data.DataColumn("N_EV7_03B", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV7_03B.Caption = "N_EV1_03B"
            MyBase.Columns.Add(Me.columnN_EV7_03B)
            Me.columnN_EV7_03C = New Global.System.Data.DataColumn("N_EV7_03C", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV7_03C.Caption = "N_EV1_03C"
            MyBase.Columns.Add(Me.columnN_EV7_03C)
            Me.columnN_EV7_03D = New Global.System.Data.DataColumn("N_EV7_03D", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV7_03D.Caption = "N_EV1_03D"
            MyBase.Columns.Add(Me.columnN_EV7_03D)
            Me.columnN_EV7_03E = New Global.System.Data.DataColumn("N_EV7_03E", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV7_03E.Caption = "N_EV1_03E"
            MyBase.Columns.Add(Me.columnN_EV7_03E)
            Me.columnN_EV7_04MAX = New Global.System.Data.DataColumn("N_EV7_04MAX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV7_04MAX.Caption = "N_EV1_04MAX"
            MyBase.Columns.Add(Me.columnN_EV7_04MAX)
            Me.columnN_EV7_04PROS = New Global.System.Data.DataColumn("N_EV7_04PROS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV7_04PROS.Caption = "N_EV1_04PROS"
            MyBase.Columns.Add(Me.columnN_EV7_04PROS)
            Me.columnN_EV7_04BODOVI = New Global.System.Data.DataColumn("N_EV7_04BODOVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV7_04BODOVI.Caption = "N_EV1_04BODOVI"
            MyBase.Columns.Add(Me.columnN_EV7_04BODOVI)
            Me.columnN_EV7_04A = New Global.System.Data.DataColumn("N_EV7_04A", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV7_04A.Caption = "N_EV1_04A"
            MyBase.Columns.Add(Me.columnN_EV7_04A)
            Me.columnN_EV7_04B = New Global.System.Data.DataColumn("N_EV7_04B", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV7_04B.Caption = "N_EV1_04B"
            MyBase.Columns.Add(Me.columnN_EV7_04B)
            Me.columnN_EV7_05MAX = New Global.System.Data.DataColumn("N_EV7_05MAX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV7_05MAX.Caption = "N_EV1_05MAX"
            MyBase.Columns.Add(Me.columnN_EV7_05MAX)
            Me.columnN_EV7_05PROS = New Global.System.Data.DataColumn("N_EV7_05PROS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV7_05PROS.Caption = "N_EV1_05PROS"
            MyBase.Columns.Add(Me.columnN_EV7_05PROS)
            Me.columnN_EV7_05BODOVI = New Global.System.Data.DataColumn("N_EV7_05BODOVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV7_05BODOVI.Caption = "N_EV1_05BODOVI"
            MyBase.Columns.Add(Me.columnN_EV7_05BODOVI)
            Me.columnN_EV7_05A = New Global.System.Data.DataColumn("N_EV7_05A", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV7_05A.Caption = "N_EV1_05A"
            MyBase.Columns.Add(Me.columnN_EV7_05A)
            Me.columnN_EV7_05B = New Global.System.Data.DataColumn("N_EV7_05B", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV7_05B.Caption = "N_EV1_05B"
            MyBase.Columns.Add(Me.columnN_EV7_05B)
            Me.columnN_EV7_05C = New Global.System.Data.DataColumn("N_EV7_05C", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV7_05C.Caption = "N_EV1_05C"
            MyBase.Columns.Add(Me.columnN_EV7_05C)
            Me.columnN_EV7_BODOVI = New Global.System.Data.DataColumn("N_EV7_BODOVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV7_BODOVI.Caption = "N_EV1_BODOVI"
            MyBase.Columns.Add(Me.columnN_EV7_BODOVI)
            Me.columnN_EV7_NAPOMENA = New Global.System.Data.DataColumn("N_EV7_NAPOMENA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnN_EV7_NAPOMENA.Caption = "N_EV1_NAPOMENA"
            MyBase.Columns.Add(Me.columnN_EV7_NAPOMENA)
            Me.columnN_EV7_IME = New Global.System.Data.DataColumn("N_EV7_IME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_EV7_IME)
            Me.columnVRIJEDNOST = New Global.System.Data.DataColumn("VRIJEDNOST", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRIJEDNOST)
            Me.columnTRAZENO = New Global.System.Data.DataColumn("TRAZENO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTRAZENO)
            Me.columnPRIJEDLOG = New Global.System.Data.DataColumn("PRIJEDLOG", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPRIJEDLOG)
            Me.columnSUFINANSIRANJE = New Global.System.Data.DataColumn("SUFINANSIRANJE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSUFINANSIRANJE)
            Me.columnDRUGIDONATORI = New Global.System.Data.DataColumn("DRUGIDONATORI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDRUGIDONATORI)
            Me.columnN_PP1 = New Global.System.Data.DataColumn("N_PP1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_PP1)
            Me.columnN_PP2 = New Global.System.Data.DataColumn("N_PP2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_PP2)
            Me.columnN_PP3 = New Global.System.Data.DataColumn("N_PP3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_PP3)
            Me.columnN_PP4 = New Global.System.Data.DataColumn("N_PP4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_PP4)
            Me.columnN_PP5 = New Global.System.Data.DataColumn("N_PP5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_PP5)
            Me.columnN_PPU = New Global.System.Data.DataColumn("N_PPU", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_PPU)
            Me.columnN_PRE_NAPOMENA = New Global.System.Data.DataColumn("N_PRE_NAPOMENA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_PRE_NAPOMENA)
        End Sub
        
    End Class
    
End Class
