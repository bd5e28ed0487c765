' Imports one tax-return XML report for tyres into the tblTenderiKupci case table and returns a
' text summary of the outcome. The file is loaded first, and its name without extension is the key
' for the duplicate check. Matching nodes under the root are then scanned into local variables,
' and the reporter's JIB is used to find the partner. Finally one case row is inserted, with the
' fee computed from the summed item quantities. A load error, a duplicate or a missing partner
' ends the run before anything is written, and KopirajDatoteku runs only after the insert.
Imports System.IO
Imports System.Xml
Imports System.Data.SqlClient

Partial Public Class ObmetroImport2
    Inherits System.Windows.Forms.Form

#Region "TYR Import XML"
    ''' <summary>
    ''' Returns an empty string only if nothing was appended. Otherwise it returns one message: the
    ''' load exception text, a duplicate error, a missing-partner line, a success line or an SQL
    ''' error line, each but the first two ending in vbCrLf.
    ''' </summary>
    Private Function Import_TYR(ByVal FullXMLDatoteka As String) As String
        Dim l_Result_Detail As String = ""
        Dim strSQL As String = ""
        Dim sqlCMD As SqlCommand
        Dim sqlParam As SqlParameter
        Dim XMLDok As New XmlDocument
        Dim sPartnerID As String
        Dim sNazivObveznika As String
        Dim sKategorija As String
        Dim sJIB As String
        Dim iLocationID As Integer
        Dim iPeriodGodina As Integer
        Dim sOBMETRO As String
        Dim sA_SIFDJELATNOSTI As String
        Dim sA_NAZDJELATNOSTI As String
        Dim sA_PRED_IME As String
        Dim sA_PRED_FUNKCIJA As String
        Dim sA_PRED_TELEFON As String
        Dim sA_PRED_EMAIL As String
        Dim sA_PREN_NAZIV As String
        Dim sA_PREN_REG As String
        Dim sA_PREN_TELEFON As String
        Dim sA_PREN_EMAIL As String
        Dim sNapomena As String
        Dim decK_UK As Decimal
        Dim decK_KOEF As Decimal

        ' With no resolver, Load does not fetch external DTDs or entities that the file refers to.
        XMLDok.XmlResolver = Nothing
        Try
            XMLDok.Load(FullXMLDatoteka)
        Catch exUcitavanjeXML As Exception
            ' A file that cannot be read or parsed returns the exception message before any
            ' database query runs.
            Import_TYR = exUcitavanjeXML.Message
            Exit Function
        End Try

        ' Duplicates are detected by the file name without extension, stored as OBMETRO, so the
        ' same report under another file name is not caught.
        strSQL = "SELECT COUNT(TenderID) AS iCOUNT FROM tblTenderiKupci WHERE OBMETRO=@OBMETRO "
        sqlCMD = New SqlCommand(strSQL, AppGetDB())
        sqlCMD.CommandType = CommandType.Text
        sqlCMD.Parameters.AddWithValue("@OBMETRO", Path.GetFileNameWithoutExtension(FullXMLDatoteka))
        Dim iExistsNo As Integer = NullToNula(sqlCMD.ExecuteScalar())
        sqlCMD.Dispose()

        ' Any count above zero stops the import, so a file can be imported only once under a given
        ' name.
        If iExistsNo > 0 Then
            Import_TYR = "GREŠKA: Selektirali ste datoteku za import koja vec postoji u sistemu: " & Path.GetFileNameWithoutExtension(FullXMLDatoteka)
            Exit Function
        End If

        'Pocetne vrijednosti
        sPartnerID = ""       'Tekuci id partnera 
        sNazivObveznika = ""
        ' Nothing in the XML changes this value, so every row from this import gets category
        ' "00000".
        sKategorija = "00000"        'kategorija 
        sJIB = ""
        iLocationID = 0
        iPeriodGodina = 0
        ' The trimmed file name is the case's OBMETRO key.
        sOBMETRO = Path.GetFileNameWithoutExtension(FullXMLDatoteka).Trim
        sA_SIFDJELATNOSTI = ""
        sA_NAZDJELATNOSTI = ""
        sA_PRED_IME = ""
        sA_PRED_FUNKCIJA = ""
        sA_PRED_TELEFON = ""
        sA_PRED_EMAIL = ""
        sA_PREN_NAZIV = ""
        sA_PREN_REG = ""
        sA_PREN_TELEFON = ""
        sA_PREN_EMAIL = ""
        ' The note keeps the full file name with extension, while OBMETRO keeps only the trimmed
        ' name.
        sNapomena = "Obmetro Import " & Path.GetFileName(FullXMLDatoteka)
        decK_UK = 0
        ' The coefficient is fixed and is applied to the summed quantity further down.
        decK_KOEF = 0.32


        ' The outer loop visits each direct child of the root, and the inner loop visits that
        ' child's own children. A leaf element such as document-year therefore yields its text
        ' node, whose InnerText is the year.
        For Each xmlNodeMain As XmlNode In XMLDok.DocumentElement.ChildNodes
            For Each xmlNodeSub As XmlNode In xmlNodeMain
                If xmlNodeMain.Name = "reporter" Then
                    ' Identificikacijski broj
                    If xmlNodeSub.Name = "id-number" Then
                        ' Each field keeps the first non-empty value it finds. A repeated element
                        ' is ignored, but an empty one leaves the field open for a later match.
                        If sJIB = "" Then
                            sJIB = xmlNodeSub.InnerText
                        End If
                    ElseIf xmlNodeSub.Name = "full-name" Then
                        If sNazivObveznika = "" Then
                            sNazivObveznika = xmlNodeSub.InnerText
                        End If
                    ElseIf xmlNodeSub.Name = "business-activity-code" Then
                        If sA_SIFDJELATNOSTI = "" Then
                            sA_SIFDJELATNOSTI = xmlNodeSub.InnerText
                        End If
                    ElseIf xmlNodeSub.Name = "business-activity-name" Then
                        If sA_NAZDJELATNOSTI = "" Then
                            sA_NAZDJELATNOSTI = xmlNodeSub.InnerText
                        End If
                    ElseIf xmlNodeSub.Name = "authorized-person" Then
                        If sA_PRED_IME = "" Then
                            sA_PRED_IME = xmlNodeSub.InnerText
                        End If
                    ElseIf xmlNodeSub.Name = "function" Then
                        If sA_PRED_FUNKCIJA = "" Then
                            sA_PRED_FUNKCIJA = xmlNodeSub.InnerText
                        End If
                    ElseIf xmlNodeSub.Name = "phone-number" Then
                        If sA_PRED_TELEFON = "" Then
                            sA_PRED_TELEFON = xmlNodeSub.InnerText
                        End If
                    End If
                ElseIf xmlNodeMain.Name = "operator" Then
                    ' Operator elements share names such as full-name, id-number and phone-number
                    ' with the reporter. Because the outer name is checked first, they fill
                    ' separate variables.
                    If xmlNodeSub.Name = "full-name" Then
                        If sA_PREN_NAZIV = "" Then
                            sA_PREN_NAZIV = xmlNodeSub.InnerText
                        End If
                    ElseIf xmlNodeSub.Name = "id-number" Then
                        If sA_PREN_REG = "" Then
                            sA_PREN_REG = xmlNodeSub.InnerText
                        End If
                    ElseIf xmlNodeSub.Name = "phone-number" Then
                        If sA_PREN_TELEFON = "" Then
                            sA_PREN_TELEFON = xmlNodeSub.InnerText
                        End If
                    End If
                ElseIf xmlNodeMain.Name = "document-year" Then
                    If iPeriodGodina = 0 Then
                        ' The text is converted implicitly to Integer. A year that reads as 0
                        ' leaves the field open for the next text node.
                        iPeriodGodina = xmlNodeSub.InnerText
                    End If
                ElseIf xmlNodeMain.Name = "items" Then
                    ' Each item must contain an fbih-placed child, whose value is added to
                    ' decK_UK.
                    If xmlNodeSub.Name = "item" Then
                        ' A comma becomes a dot and the text is parsed with the invariant
                        ' culture, so either separator reads as decimal, e.g. "1234.5" and
                        ' "1234,5" both read as 1234.5.
                        decK_UK = decK_UK + Decimal.Parse(xmlNodeSub("fbih-placed").InnerText.ToString.Replace(",", "."), Globalization.CultureInfo.InvariantCulture)
                    End If
                End If
            Next
        Next

        sPartnerID = ""
        strSQL = ""
        'tražimo partnera preko JIB-a
        strSQL = "SELECT TOP 1 PartnerID FROM tblPartners WHERE PartnerJIB=@PartnerJIB ORDER BY PartnerName DESC "
        sqlCMD = New SqlCommand(strSQL, AppGetDB())
        sqlCMD.CommandType = CommandType.Text
        sqlCMD.Parameters.AddWithValue("@PartnerJIB", sJIB)
        sPartnerID = NullToPrazno(sqlCMD.ExecuteScalar())
        sqlCMD.Dispose()

        ' Without a partner the function stops, so nothing is inserted and the file is not copied.
        If sPartnerID = "" Then
            l_Result_Detail = l_Result_Detail & "Nedostaje Partner sa JIB:" & sJIB & " u datoteci:" & Path.GetFileNameWithoutExtension(FullXMLDatoteka) & vbCrLf
            Import_TYR = l_Result_Detail
            Exit Function
        End If

        strSQL = ""
        'uzimamo id grada posiljaoca
        strSQL = "SELECT PartnerCityID FROM tblPartners WHERE PartnerID=@PartnerID"
        sqlCMD = New SqlCommand(strSQL, AppGetDB())
        sqlCMD.CommandType = CommandType.Text
        ' The string ID is assigned to an Int parameter, so it is converted when the command runs.
        sqlCMD.Parameters.Add("@PartnerID", SqlDbType.Int).Value = sPartnerID
        iLocationID = NullToNula(sqlCMD.ExecuteScalar())
        sqlCMD.Dispose()
        strSQL = ""
        ' Alongside the parameters, the statement writes literals: NazivEng is empty, Vrsta is 1,
        ' Z_NACIN is 'Ispusti' and Z_STATUS is the received-report status text.
        strSQL &= " INSERT INTO tblTenderiKupci (OBMETRO,ProjectID,WBCODE,NazivLoc,NazivEng,PartnerID,LocationID,"
        strSQL &= " UserID,Vrsta,Z_KM_UKUPNO,Z_NACIN,Z_STATUS,A_KAT_OTPAD, "
        strSQL &= " A_KATEGORIJA,A_SIFDJELATNOSTI,A_NAZDJELATNOSTI,A_PRED_IME,A_PRED_FUNKCIJA,A_PRED_TELEFON,A_PRED_EMAIL, "
        strSQL &= " A_PREN_NAZIV,A_PREN_REG,A_PREN_TELEFON,A_PREN_EMAIL,NAPOMENA, "
        strSQL &= " K_UK,K_KOEF,K_KM "
        strSQL &= " ) VALUES ("
        strSQL &= " @OBMETRO,@ProjectID,@WBCODE,@NazivLoc,'',@PartnerID,@LocationID,"
        strSQL &= " @UserID,1,@Z_KM_UKUPNO,'Ispusti','1. Izvještaj zaprimljen u Fond',@A_KAT_OTPAD, "
        strSQL &= " @A_KATEGORIJA,@A_SIFDJELATNOSTI,@A_NAZDJELATNOSTI,@A_PRED_IME,@A_PRED_FUNKCIJA,@A_PRED_TELEFON,@A_PRED_EMAIL, "
        strSQL &= " @A_PREN_NAZIV,@A_PREN_REG,@A_PREN_TELEFON,@A_PREN_EMAIL,@NAPOMENA, "
        strSQL &= " @K_UK,@K_KOEF,@K_KM "
        strSQL &= " ) "
        ' The identity of the new row is returned through the @TenderID output parameter added
        ' last.
        strSQL &= " SELECT @TenderID=@@IDENTITY "

        sqlCMD = New SqlCommand(strSQL, AppGetDB())
        sqlCMD.CommandType = CommandType.Text

        sqlParam = New SqlParameter("@OBMETRO", SqlDbType.NVarChar, 50)
        sqlParam.Value = sOBMETRO
        sqlCMD.Parameters.Add(sqlParam)

        sqlParam = New SqlParameter("@ProjectID", SqlDbType.Int)
        ' Every imported case is filed under project 57.
        sqlParam.Value = 57
        sqlCMD.Parameters.Add(sqlParam)

        sqlParam = New SqlParameter("@WBCode", SqlDbType.NVarChar, 64)
        ' WBCODE holds the report year as text, for example "2023", and the title on the next
        ' parameter embeds the same year.
        sqlParam.Value = iPeriodGodina.ToString
        sqlCMD.Parameters.Add(sqlParam)

        sqlParam = New SqlParameter("@NazivLoc", SqlDbType.NVarChar, 64)
        sqlParam.Value = "Rješenje o obračunu naknade za " & iPeriodGodina.ToString & ". godinu"
        sqlCMD.Parameters.Add(sqlParam)

        sqlParam = New SqlParameter("@PartnerID", SqlDbType.Int)
        sqlParam.Value = sPartnerID
        sqlCMD.Parameters.Add(sqlParam)

        sqlParam = New SqlParameter("@LocationID", SqlDbType.Int)
        sqlParam.Value = iLocationID
        sqlCMD.Parameters.Add(sqlParam)

        sqlParam = New SqlParameter("@UserID", SqlDbType.Int)
        sqlParam.Value = gUserID
        sqlCMD.Parameters.Add(sqlParam)

        sqlParam = New SqlParameter("@A_KAT_OTPAD", SqlDbType.NVarChar, 20)
        sqlParam.Value = "Gume"
        sqlCMD.Parameters.Add(sqlParam)

        sqlParam = New SqlParameter("@A_KATEGORIJA", SqlDbType.NVarChar, 20)
        sqlParam.Value = sKategorija
        sqlCMD.Parameters.Add(sqlParam)

        sqlParam = New SqlParameter("@A_SIFDJELATNOSTI", SqlDbType.NVarChar, 10)
        sqlParam.Value = sA_SIFDJELATNOSTI.Trim
        sqlCMD.Parameters.Add(sqlParam)


        sqlParam = New SqlParameter("@A_NAZDJELATNOSTI", SqlDbType.NVarChar, 50)
        ' The activity name is cut to 50 characters to match the parameter size. Other text
        ' parameters are passed without trimming.
        If sA_NAZDJELATNOSTI.Length > 50 Then
            sA_NAZDJELATNOSTI = sA_NAZDJELATNOSTI.Substring(0, 50)
        End If
        sqlParam.Value = sA_NAZDJELATNOSTI
        sqlCMD.Parameters.Add(sqlParam)

        sqlParam = New SqlParameter("@A_PRED_IME", SqlDbType.NVarChar, 30)
        sqlParam.Value = sA_PRED_IME
        sqlCMD.Parameters.Add(sqlParam)

        sqlParam = New SqlParameter("@A_PRED_FUNKCIJA", SqlDbType.NVarChar, 30)
        sqlParam.Value = sA_PRED_FUNKCIJA
        sqlCMD.Parameters.Add(sqlParam)

        sqlParam = New SqlParameter("@A_PRED_TELEFON", SqlDbType.NVarChar, 20)
        sqlParam.Value = sA_PRED_TELEFON
        sqlCMD.Parameters.Add(sqlParam)

        sqlParam = New SqlParameter("@A_PRED_EMAIL", SqlDbType.NVarChar, 50)
        sqlParam.Value = sA_PRED_EMAIL
        sqlCMD.Parameters.Add(sqlParam)

        sqlParam = New SqlParameter("@A_PREN_NAZIV", SqlDbType.NVarChar, 30)
        ' When the operator's registration number equals this value, the operator name is stored
        ' empty. The number itself is still stored.
        If sA_PREN_REG = "4201117120007" Then
            sqlParam.Value = ""
        Else
            sqlParam.Value = sA_PREN_NAZIV
        End If

        sqlCMD.Parameters.Add(sqlParam)

        sqlParam = New SqlParameter("@A_PREN_REG", SqlDbType.NVarChar, 20)
        sqlParam.Value = sA_PREN_REG
        sqlCMD.Parameters.Add(sqlParam)

        sqlParam = New SqlParameter("@A_PREN_TELEFON", SqlDbType.NVarChar, 20)
        sqlParam.Value = sA_PREN_TELEFON
        sqlCMD.Parameters.Add(sqlParam)

        sqlParam = New SqlParameter("@A_PREN_EMAIL", SqlDbType.NVarChar, 50)
        sqlParam.Value = sA_PREN_EMAIL
        sqlCMD.Parameters.Add(sqlParam)

        sqlParam = New SqlParameter("@NAPOMENA", SqlDbType.NVarChar, 4000)
        sqlParam.Value = sNapomena
        sqlCMD.Parameters.Add(sqlParam)

        sqlParam = New SqlParameter("@K_UK", SqlDbType.Decimal)
        sqlParam.Value = decK_UK
        sqlCMD.Parameters.Add(sqlParam)

        sqlParam = New SqlParameter("@K_KOEF", SqlDbType.Decimal)
        sqlParam.Value = decK_KOEF
        sqlCMD.Parameters.Add(sqlParam)

        sqlParam = New SqlParameter("@K_KM", SqlDbType.Decimal)
        ' The fee is quantity times coefficient, rounded by FMDec to 2 places. For example, 1234.5
        ' × 0.32 = 395.04.
        sqlParam.Value = FMDec(decK_UK * decK_KOEF, 2)
        sqlCMD.Parameters.Add(sqlParam)

        sqlParam = New SqlParameter("@Z_KM_UKUPNO", SqlDbType.Decimal)
        ' The total takes the same computed amount as K_KM, so both columns start equal.
        sqlParam.Value = FMDec(decK_UK * decK_KOEF, 2)
        sqlCMD.Parameters.Add(sqlParam)

        sqlParam = New SqlParameter("@TenderID", SqlDbType.Int)
        sqlParam.Direction = ParameterDirection.Output
        sqlCMD.Parameters.Add(sqlParam)


        Try
            ' The insert and the copy share one Try, so an exception from either is reported as a
            ' GREŠKA line.
            sqlCMD.ExecuteNonQuery()
            Dim iNewTenderID As Integer = sqlCMD.Parameters("@TenderID").Value
            l_Result_Detail = l_Result_Detail & "USPJEŠNO: Import predmeta: " & sOBMETRO & " Obveznik: " & sNazivObveznika & vbCrLf
            sqlCMD.Dispose()

            ' The file is copied only after the insert has returned without an exception.
            KopirajDatoteku(FullXMLDatoteka)
        Catch exSQL As Exception
            l_Result_Detail = l_Result_Detail & "GREŠKA: " & exSQL.Message & vbCrLf
        End Try


        ' The accumulated text is returned both when the insert succeeds and when it fails.
        Import_TYR = l_Result_Detail
    End Function
#End Region
End Class
