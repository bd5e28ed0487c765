Partial Public Class DS_IZVJESTAJIX
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DTX_EvaluacijaNovaDataTable
        Inherits Global.System.Data.TypedTableBase(Of DTX_EvaluacijaNovaRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddDTX_EvaluacijaNovaRow(ByVal row As DTX_EvaluacijaNovaRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddDTX_EvaluacijaNovaRow( _
                    ByVal EvID As String,  _
                    ByVal Partner As String,  _
                    ByVal Naziv As String,  _
                    ByVal Projekat As String,  _
                    ByVal RedniBroj As String,  _
                    ByVal BrojProtokola As String,  _
                    ByVal Lokacija As String,  _
                    ByVal ListBr As String,  _
                    ByVal N_PRE_01 As String,  _
                    ByVal N_PRE_02 As String,  _
                    ByVal N_PRE_03 As String,  _
                    ByVal N_PRE_04 As String,  _
                    ByVal N_PRE_05 As String,  _
                    ByVal N_PRE_06 As String,  _
                    ByVal N_PRE_07 As String,  _
                    ByVal N_PRE_08 As String,  _
                    ByVal N_PRE_09 As String,  _
                    ByVal N_PRE_10A As String,  _
                    ByVal N_PRE_10B As String,  _
                    ByVal N_PRE_11 As String,  _
                    ByVal N_PRE_12 As String,  _
                    ByVal N_PRE_13A As String,  _
                    ByVal N_PRE_13B As String,  _
                    ByVal N_PRE_14 As String,  _
                    ByVal N_PRE_15 As String,  _
                    ByVal N_PRE_16 As String,  _
                    ByVal N_EVALUATOR1 As String,  _
                    ByVal N_EVALUATOR2 As String,  _
                    ByVal N_EVALUATOR3 As String,  _
                    ByVal N_EVALUATOR4 As String,  _
                    ByVal ProjectID As String,  _
                    ByVal ProjectShortName As String,  _
                    ByVal N_MIN_01 As String,  _
                    ByVal N_MIN_02 As String,  _
                    ByVal N_MIN_03 As String,  _
                    ByVal N_MIN_04 As String,  _
                    ByVal N_MIN_NAPOMENA As String,  _
                    ByVal GRUPA As String,  _
                    ByVal N_EV1_01MAX As Decimal,  _
                    ByVal N_EV1_01PROS As Decimal,  _
                    ByVal N_EV1_01BODOVI As Decimal,  _
                    ByVal N_EV1_01A As Decimal,  _
                    ByVal N_EV1_01B As Decimal,  _
                    ByVal N_EV1_01C As Decimal,  _
                    ByVal N_EV1_01D As Decimal,  _
                    ByVal N_EV1_02MAX As Decimal,  _
                    ByVal N_EV1_02PROS As Decimal,  _
                    ByVal N_EV1_02BODOVI As Decimal,  _
                    ByVal N_EV1_02A As Decimal,  _
                    ByVal N_EV1_02B As Decimal,  _
                    ByVal N_EV1_03MAX As Decimal,  _
                    ByVal N_EV1_03PROS As Decimal,  _
                    ByVal N_EV1_03BODOVI As Decimal,  _
                    ByVal N_EV1_03A As Decimal,  _
                    ByVal N_EV1_03B As Decimal,  _
                    ByVal N_EV1_03C As Decimal,  _
                    ByVal N_EV1_03D As Decimal,  _
                    ByVal N_EV1_03E As Decimal,  _
                    ByVal N_EV1_04MAX As Decimal,  _
                    ByVal N_EV1_04PROS As Decimal,  _
                    ByVal N_EV1_04BODOVI As Decimal,  _
                    ByVal N_EV1_04A As Decimal,  _
                    ByVal N_EV1_04B As Decimal,  _
                    ByVal N_EV1_05MAX As Decimal,  _
                    ByVal N_EV1_05PROS As Decimal,  _
                    ByVal N_EV1_05BODOVI As Decimal,  _
                    ByVal N_EV1_05A As Decimal,  _
                    ByVal N_EV1_05B As Decimal,  _
                    ByVal N_EV1_05C As Decimal,  _
                    ByVal N_EV1_BODOVI As Decimal,  _
                    ByVal N_EV1_NAPOMENA As String,  _
                    ByVal N_DIR_01MAX As Decimal,  _
                    ByVal N_DIR_01KOEF As Decimal,  _
                    ByVal N_DIR_01UKUPNO As Decimal,  _
                    ByVal N_DIR_02MAX As Decimal,  _
                    ByVal N_DIR_02KOEF As Decimal,  _
                    ByVal N_DIR_02UKUPNO As Decimal,  _
                    ByVal N_DIR_03MAX As Decimal,  _
                    ByVal N_DIR_03KOEF As Decimal,  _
                    ByVal N_DIR_03UKUPNO As Decimal,  _
                    ByVal N_DIR_UKUPNO As Decimal,  _
                    ByVal N_KOM_UKUPNO As Decimal,  _
                    ByVal N_UKUPNO As Decimal,  _
                    ByVal N_DIR_NAPOMENA As String,  _
                    ByVal N_EV2_01MAX As Decimal,  _
                    ByVal N_EV2_NAPOMENA As String,  _
                    ByVal N_EV2_BODOVI As Decimal,  _
                    ByVal N_EV2_05C As Decimal,  _
                    ByVal N_EV2_05B As Decimal,  _
                    ByVal N_EV2_05A As Decimal,  _
                    ByVal N_EV2_05BODOVI As Decimal,  _
                    ByVal N_EV2_05PROS As Decimal,  _
                    ByVal N_EV2_05MAX As Decimal,  _
                    ByVal N_EV2_04B As Decimal,  _
                    ByVal N_EV2_04A As Decimal,  _
                    ByVal N_EV2_04BODOVI As Decimal,  _
                    ByVal N_EV2_04PROS As Decimal,  _
                    ByVal N_EV2_04MAX As Decimal,  _
                    ByVal N_EV2_03E As Decimal,  _
                    ByVal N_EV2_03D As Decimal,  _
                    ByVal N_EV2_03C As Decimal,  _
                    ByVal N_EV2_03B As Decimal,  _
                    ByVal N_EV2_03A As Decimal,  _
                    ByVal N_EV2_03BODOVI As Decimal,  _
                    ByVal N_EV2_03PROS As Decimal,  _
                    ByVal N_EV2_03MAX As Decimal,  _
                    ByVal N_EV2_02B As Decimal,  _
                    ByVal N_EV2_02A As Decimal,  _
                    ByVal N_EV2_02BODOVI As Decimal,  _
                    ByVal N_EV2_02PROS As Decimal,  _
                    ByVal N_EV2_02MAX As Decimal,  _
                    ByVal N_EV2_01D As Decimal,  _
                    ByVal N_EV2_01C As Decimal,  _
                    ByVal N_EV2_01B As Decimal,  _
                    ByVal N_EV2_01A As Decimal,  _
                    ByVal N_EV2_01BODOVI As Decimal,  _
                    ByVal N_EV2_01PROS As Decimal,  _
                    ByVal N_EV3_NAPOMENA As String,  _
                    ByVal N_EV3_BODOVI As Decimal,  _
                    ByVal N_EV3_05C As Decimal,  _
                    ByVal N_EV3_05B As Decimal,  _
                    ByVal N_EV3_05A As Decimal,  _
                    ByVal N_EV3_05BODOVI As Decimal,  _
                    ByVal N_EV3_05PROS As Decimal,  _
                    ByVal N_EV3_05MAX As Decimal,  _
                    ByVal N_EV3_04B As Decimal,  _
                    ByVal N_EV3_04A As Decimal,  _
                    ByVal N_EV3_04BODOVI As Decimal,  _
                    ByVal N_EV3_04PROS As Decimal,  _
                    ByVal N_EV3_04MAX As Decimal,  _
                    ByVal N_EV3_03E As Decimal,  _
                    ByVal N_EV3_03D As Decimal,  _
                    ByVal N_EV3_03C As Decimal,  _
                    ByVal N_EV3_03B As Decimal,  _
                    ByVal N_EV3_03A As Decimal,  _
                    ByVal N_EV3_03BODOVI As Decimal,  _
                    ByVal N_EV3_03PROS As Decimal,  _
                    ByVal N_EV3_03MAX As Decimal,  _
                    ByVal N_EV3_02B As Decimal,  _
                    ByVal N_EV3_02A As Decimal,  _
                    ByVal N_EV3_02BODOVI As Decimal,  _
                    ByVal N_EV3_02PROS As Decimal,  _
                    ByVal N_EV3_02MAX As Decimal,  _
                    ByVal N_EV3_01D As Decimal,  _
                    ByVal N_EV3_01C As Decimal,  _
                    ByVal N_EV3_01B As Decimal,  _
                    ByVal N_EV3_01A As Decimal,  _
                    ByVal N_EV3_01BODOVI As Decimal,  _
                    ByVal N_EV3_01PROS As Decimal,  _
                    ByVal N_EV3_01MAX As Decimal,  _
                    ByVal N_EV4_NAPOMENA As String,  _
                    ByVal N_EV4_BODOVI As Decimal,  _
                    ByVal N_EV4_05C As Decimal,  _
                    ByVal N_EV4_05B As Decimal,  _
                    ByVal N_EV4_05A As Decimal,  _
                    ByVal N_EV4_05BODOVI As Decimal,  _
                    ByVal N_EV4_05PROS As Decimal,  _
                    ByVal N_EV4_05MAX As Decimal,  _
                    ByVal N_EV4_04B As Decimal,  _
                    ByVal N_EV4_04A As Decimal,  _
                    ByVal N_EV4_04BODOVI As Decimal,  _
                    ByVal N_EV4_04PROS As Decimal,  _
                    ByVal N_EV4_04MAX As Decimal,  _
                    ByVal N_EV4_03E As Decimal,  _
                    ByVal N_EV4_03D As Decimal,  _
                    ByVal N_EV4_03C As Decimal,  _
                    ByVal N_EV4_03B As Decimal,  _
                    ByVal N_EV4_03A As Decimal,  _
                    ByVal N_EV4_03BODOVI As Decimal,  _
                    ByVal N_EV4_03PROS As Decimal,  _
                    ByVal N_EV4_03MAX As Decimal,  _
                    ByVal N_EV4_02B As Decimal,  _
                    ByVal N_EV4_02A As Decimal,  _
                    ByVal N_EV4_02BODOVI As Decimal,  _
                    ByVal N_EV4_02PROS As Decimal,  _
                    ByVal N_EV4_02MAX As Decimal,  _
                    ByVal N_EV4_01D As Decimal,  _
                    ByVal N_EV4_01C As Decimal,  _
                    ByVal N_EV4_01B As Decimal,  _
                    ByVal N_EV4_01A As Decimal,  _
                    ByVal N_EV4_01BODOVI As Decimal,  _
                    ByVal N_EV4_01PROS As Decimal,  _
                    ByVal N_EV4_01MAX As Decimal,  _
                    ByVal N_PRE_17 As String,  _
                    ByVal N_PRE_17_NAZIV As String,  _
                    ByVal N_PRE_18 As String,  _
                    ByVal N_PRE_18_NAZIV As String,  _
                    ByVal N_EV1_IME As String,  _
                    ByVal N_EV2_IME As String,  _
                    ByVal N_EV3_IME As String,  _
                    ByVal N_EV4_IME As String,  _
                    ByVal N_EV5_IME As String,  _
                    ByVal N_EV6_IME As String,  _
                    ByVal N_EV5_01MAX As Decimal,  _
                    ByVal N_EV5_01PROS As Decimal,  _
                    ByVal N_EV5_01BODOVI As Decimal,  _
                    ByVal N_EV5_01A As Decimal,  _
                    ByVal N_EV5_01B As Decimal,  _
                    ByVal N_EV5_01C As Decimal,  _
                    ByVal N_EV5_01D As Decimal,  _
                    ByVal N_EV5_02MAX As Decimal,  _
                    ByVal N_EV5_02PROS As Decimal,  _
                    ByVal N_EV5_02BODOVI As Decimal,  _
                    ByVal N_EV5_02A As Decimal,  _
                    ByVal N_EV5_02B As Decimal,  _
                    ByVal N_EV5_03MAX As Decimal,  _
                    ByVal N_EV5_03PROS As Decimal,  _
                    ByVal N_EV5_03BODOVI As Decimal,  _
                    ByVal N_EV5_03A As Decimal,  _
                    ByVal N_EV5_03B As Decimal,  _
                    ByVal N_EV5_03C As Decimal,  _
                    ByVal N_EV5_03D As Decimal,  _
                    ByVal N_EV5_03E As Decimal,  _
                    ByVal N_EV5_04MAX As Decimal,  _
                    ByVal N_EV5_04PROS As Decimal,  _
                    ByVal N_EV5_04BODOVI As Decimal,  _
                    ByVal N_EV5_04A As Decimal,  _
                    ByVal N_EV5_04B As Decimal,  _
                    ByVal N_EV5_05MAX As Decimal,  _
                    ByVal N_EV5_05PROS As Decimal,  _
                    ByVal N_EV5_05BODOVI As Decimal,  _
                    ByVal N_EV5_05A As Decimal,  _
                    ByVal N_EV5_05B As Decimal,  _
                    ByVal N_EV5_05C As Decimal,  _
                    ByVal N_EV5_BODOVI As Decimal,  _
                    ByVal N_EV5_NAPOMENA As String,  _
                    ByVal N_EV6_NAPOMENA As String,  _
                    ByVal N_EV6_BODOVI As Decimal,  _
                    ByVal N_EV6_05C As Decimal,  _
                    ByVal N_EV6_05B As Decimal,  _
                    ByVal N_EV6_05A As Decimal,  _
                    ByVal N_EV6_05BODOVI As Decimal,  _
                    ByVal N_EV6_05PROS As Decimal,  _
                    ByVal N_EV6_05MAX As Decimal,  _
                    ByVal N_EV6_04B As Decimal,  _
                    ByVal N_EV6_04A As Decimal,  _
                    ByVal N_EV6_04BODOVI As Decimal,  _
                    ByVal N_EV6_04PROS As Decimal,  _
                    ByVal N_EV6_04MAX As Decimal,  _
                    ByVal N_EV6_03E As Decimal,  _
                    ByVal N_EV6_03D As Decimal,  _
                    ByVal N_EV6_03C As Decimal,  _
                    ByVal N_EV6_03B As Decimal,  _
                    ByVal N_EV6_03A As Decimal,  _
                    ByVal N_EV6_03BODOVI As Decimal,  _
                    ByVal N_EV6_03PROS As Decimal,  _
                    ByVal N_EV6_03MAX As Decimal,  _
                    ByVal N_EV6_02B As Decimal,  _
                    ByVal N_EV6_02A As Decimal,  _
                    ByVal N_EV6_02BODOVI As Decimal,  _
                    ByVal N_EV6_02PROS As Decimal,  _
                    ByVal N_EV6_02MAX As Decimal,  _
                    ByVal N_EV6_01D As Decimal,  _
                    ByVal N_EV6_01C As Decimal,  _
                    ByVal N_EV6_01B As Decimal,  _
                    ByVal N_EV6_01A As Decimal,  _
                    ByVal N_EV6_01BODOVI As Decimal,  _
                    ByVal N_EV6_01PROS As Decimal,  _
                    ByVal N_EV6_01MAX As Decimal,  _
                    ByVal N_EV7_01MAX As Decimal,  _
                    ByVal N_EV7_01PROS As Decimal,  _
                    ByVal N_EV7_01BODOVI As Decimal,  _
                    ByVal N_EV7_01A As Decimal,  _
                    ByVal N_EV7_01B As Decimal,  _
                    ByVal N_EV7_01C As Decimal,  _
                    ByVal N_EV7_01D As Decimal,  _
                    ByVal N_EV7_02MAX As Decimal,  _
                    ByVal N_EV7_02PROS As Decimal,  _
                    ByVal N_EV7_02BODOVI As Decimal,  _
                    ByVal N_EV7_02A As Decimal,  _
                    ByVal N_EV7_02B As Decimal,  _
                    ByVal N_EV7_03MAX As Decimal,  _
                    ByVal N_EV7_03PROS As Decimal,  _
                    ByVal N_EV7_03BODOVI As Decimal,  _
                    ByVal N_EV7_03A As Decimal,  _
                    ByVal N_EV7_03B As Decimal,  _
                    ByVal N_EV7_03C As Decimal,  _
                    ByVal N_EV7_03D As Decimal,  _
                    ByVal N_EV7_03E As Decimal,  _
                    ByVal N_EV7_04MAX As Decimal,  _
                    ByVal N_EV7_04PROS As Decimal,  _
                    ByVal N_EV7_04BODOVI As Decimal,  _
                    ByVal N_EV7_04A As Decimal,  _
                    ByVal N_EV7_04B As Decimal,  _
                    ByVal N_EV7_05MAX As Decimal,  _
                    ByVal N_EV7_05PROS As Decimal,  _
                    ByVal N_EV7_05BODOVI As Decimal,  _
                    ByVal N_EV7_05A As Decimal,  _
                    ByVal N_EV7_05B As Decimal,  _
                    ByVal N_EV7_05C As Decimal,  _
                    ByVal N_EV7_BODOVI As Decimal,  _
                    ByVal N_EV7_NAPOMENA As String,  _
                    ByVal N_EV7_IME As String,  _
                    ByVal VRIJEDNOST As Decimal,  _
                    ByVal TRAZENO As Decimal,  _
                    ByVal PRIJEDLOG As Decimal,  _
                    ByVal SUFINANSIRANJE As Decimal,  _
                    ByVal DRUGIDONATORI As Decimal,  _
                    ByVal N_PP1 As Decimal,  _
                    ByVal N_PP2 As Decimal,  _
                    ByVal N_PP3 As Decimal,  _
                    ByVal N_PP4 As Decimal,  _
                    ByVal N_PP5 As Decimal,  _
                    ByVal N_PPU As Decimal,  _
                    ByVal N_PRE_NAPOMENA As String) As DTX_EvaluacijaNovaRow
            Dim rowDTX_EvaluacijaNovaRow As DTX_EvaluacijaNovaRow = CType(Me.NewRow,DTX_EvaluacijaNovaRow)
            Dim columnValuesArray() As Object = New Object() {EvID, Partner, Naziv, Projekat, RedniBroj, BrojProtokola, Lokacija, ListBr, N_PRE_01, N_PRE_02, N_PRE_03, N_PRE_04, N_PRE_05, N_PRE_06, N_PRE_07, N_PRE_08, N_PRE_09, N_PRE_10A, N_PRE_10B, N_PRE_11, N_PRE_12, N_PRE_13A, N_PRE_13B, N_PRE_14, N_PRE_15, N_PRE_16, N_EVALUATOR1, N_EVALUATOR2, N_EVALUATOR3, N_EVALUATOR4, ProjectID, ProjectShortName, N_MIN_01, N_MIN_02, N_MIN_03, N_MIN_04, N_MIN_NAPOMENA, GRUPA, N_EV1_01MAX, N_EV1_01PROS, N_EV1_01BODOVI, N_EV1_01A, N_EV1_01B, N_EV1_01C, N_EV1_01D, N_EV1_02MAX, N_EV1_02PROS, N_EV1_02BODOVI, N_EV1_02A, N_EV1_02B, N_EV1_03MAX, N_EV1_03PROS, N_EV1_03BODOVI, N_EV1_03A, N_EV1_03B, N_EV1_03C, N_EV1_03D, N_EV1_03E, N_EV1_04MAX, N_EV1_04PROS, N_EV1_04BODOVI, N_EV1_04A, N_EV1_04B, N_EV1_05MAX, N_EV1_05PROS, N_EV1_05BODOVI, N_EV1_05A, N_EV1_05B, N_EV1_05C, N_EV1_BODOVI, N_EV1_NAPOMENA, N_DIR_01MAX, N_DIR_01KOEF, N_DIR_01UKUPNO, N_DIR_02MAX, N_DIR_02KOEF, N_DIR_02UKUPNO, N_DIR_03MAX, N_DIR_03KOEF, N_DIR_03UKUPNO, N_DIR_UKUPNO, N_KOM_UKUPNO, N_UKUPNO, N_DIR_NAPOMENA, N_EV2_01MAX, N_EV2_NAPOMENA, N_EV2_BODOVI, N_EV2_05C, N_EV2_05B, N_EV2_05A, N_EV2_05BODOVI, N_EV2_05PROS, N_EV2_05MAX, N_EV2_04B, N_EV2_04A, N_EV2_04BODOVI, N_EV2_04PROS, N_EV2_04MAX, N_EV2_03E, N_EV2_03D, N_EV2_03C, N_EV2_03B, N_EV2_03A, N_EV2_03BODOVI, N_EV2_03PROS, N_EV2_03MAX, N_EV2_02B, N_EV2_02A, N_EV2_02BODOVI, N_EV2_02PROS, N_EV2_02MAX, N_EV2_01D, N_EV2_01C, N_EV2_01B, N_EV2_01A, N_EV2_01BODOVI, N_EV2_01PROS, N_EV3_NAPOMENA, N_EV3_BODOVI, N_EV3_05C, N_EV3_05B, N_EV3_05A, N_EV3_05BODOVI, N_EV3_05PROS, N_EV3_05MAX, N_EV3_04B, N_EV3_04A, N_EV3_04BODOVI, N_EV3_04PROS, N_EV3_04MAX, N_EV3_03E, N_EV3_03D, N_EV3_03C, N_EV3_03B, N_EV3_03A, N_EV3_03BODOVI, N_EV3_03PROS, N_EV3_03MAX, N_EV3_02B, N_EV3_02A, N_EV3_02BODOVI, N_EV3_02PROS, N_EV3_02MAX, N_EV3_01D, N_EV3_01C, N_EV3_01B, N_EV3_01A, N_EV3_01BODOVI, N_EV3_01PROS, N_EV3_01MAX, N_EV4_NAPOMENA, N_EV4_BODOVI, N_EV4_05C, N_EV4_05B, N_EV4_05A, N_EV4_05BODOVI, N_EV4_05PROS, N_EV4_05MAX, N_EV4_04B, N_EV4_04A, N_EV4_04BODOVI, N_EV4_04PROS, N_EV4_04MAX, N_EV4_03E, N_EV4_03D, N_EV4_03C, N_EV4_03B, N_EV4_03A, N_EV4_03BODOVI, N_EV4_03PROS, N_EV4_03MAX, N_EV4_02B, N_EV4_02A, N_EV4_02BODOVI, N_EV4_02PROS, N_EV4_02MAX, N_EV4_01D, N_EV4_01C, N_EV4_01B, N_EV4_01A, N_EV4_01BODOVI, N_EV4_01PROS, N_EV4_01MAX, N_PRE_17, N_PRE_17_NAZIV, N_PRE_18, N_PRE_18_NAZIV, N_EV1_IME, N_EV2_IME, N_EV3_IME, N_EV4_IME, N_EV5_IME, N_EV6_IME, N_EV5_01MAX, N_EV5_01PROS, N_EV5_01BODOVI, N_EV5_01A, N_EV5_01B, N_EV5_01C, N_EV5_01D, N_EV5_02MAX, N_EV5_02PROS, N_EV5_02BODOVI, N_EV5_02A, N_EV5_02B, N_EV5_03MAX, N_EV5_03PROS, N_EV5_03BODOVI, N_EV5_03A, N_EV5_03B, N_EV5_03C, N_EV5_03D, N_EV5_03E, N_EV5_04MAX, N_EV5_04PROS, N_EV5_04BODOVI, N_EV5_04A, N_EV5_04B, N_EV5_05MAX, N_EV5_05PROS, N_EV5_05BODOVI, N_EV5_05A, N_EV5_05B, N_EV5_05C, N_EV5_BODOVI, N_EV5_NAPOMENA, N_EV6_NAPOMENA, N_EV6_BODOVI, N_EV6_05C, N_EV6_05B, N_EV6_05A, N_EV6_05BODOVI, N_EV6_05PROS, N_EV6_05MAX, N_EV6_04B, N_EV6_04A, N_EV6_04BODOVI, N_EV6_04PROS, N_EV6_04MAX, N_EV6_03E, N_EV6_03D, N_EV6_03C, N_EV6_03B, N_EV6_03A, N_EV6_03BODOVI, N_EV6_03PROS, N_EV6_03MAX, N_EV6_02B, N_EV6_02A, N_EV6_02BODOVI, N_EV6_02PROS, N_EV6_02MAX, N_EV6_01D, N_EV6_01C, N_EV6_01B, N_EV6_01A, N_EV6_01BODOVI, N_EV6_01PROS, N_EV6_01MAX, N_EV7_01MAX, N_EV7_01PROS, N_EV7_01BODOVI, N_EV7_01A, N_EV7_01B, N_EV7_01C, N_EV7_01D, N_EV7_02MAX, N_EV7_02PROS, N_EV7_02BODOVI, N_EV7_02A, N_EV7_02B, N_EV7_03MAX, N_EV7_03PROS, N_EV7_03BODOVI, N_EV7_03A, N_EV7_03B, N_EV7_03C, N_EV7_03D, N_EV7_03E, N_EV7_04MAX, N_EV7_04PROS, N_EV7_04BODOVI, N_EV7_04A, N_EV7_04B, N_EV7_05MAX, N_EV7_05PROS, N_EV7_05BODOVI, N_EV7_05A, N_EV7_05B, N_EV7_05C, N_EV7_BODOVI, N_EV7_NAPOMENA, N_EV7_IME, VRIJEDNOST, TRAZENO, PRIJEDLOG, SUFINANSIRANJE, DRUGIDONATORI, N_PP1, N_PP2, N_PP3, N_PP4, N_PP5, N_PPU, N_PRE_NAPOMENA}
            rowDTX_EvaluacijaNovaRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDTX_EvaluacijaNovaRow)
            Return rowDTX_EvaluacijaNovaRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DTX_EvaluacijaNovaDataTable = CType(MyBase.Clone,DTX_EvaluacijaNovaDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DTX_EvaluacijaNovaDataTable()
        End Function
        
    End Class
    
End Class
