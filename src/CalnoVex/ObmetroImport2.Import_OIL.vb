' Imports one ObmetroImport2 XML file as a single row in tblTenderiKupci and returns a text
' message describing the result. The file is loaded and rejected if its base name is already
' recorded in OBMETRO. Reporter, operator, year and item values are then read from the XML, and
' the partner is resolved from the reporter's id-number. After the insert, the file is handed to
' KopirajDatoteku. Each step that fails returns early, so later steps run only when earlier ones
' succeeded.
Imports System.Data.Common
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports System.IO

Partial Public Class ObmetroImport2
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Returns a human-readable result rather than a status code: the raw load exception text, a
    ''' "GREŠKA:" duplicate line, a "Nedostaje Partner" line, or one line beginning "USPJEŠNO:" or
    ''' "GREŠKA:" from the insert. Callers must tell these apart by their text.
    ''' </summary>
    Private Function Import_OIL(ByVal FullXMLDatoteka As String) As String
        Dim sMessage As String = "" 'ovo je poruka vraćena funkcijom pozivaocu
        Dim UserMessage As String = "" 'ovo ispisuje funkcija, ona je ovdje samo kao pomoćna kako bi sačuvali eventualne greške i vidjeli njihov broj u testu

        Dim sSQL As String
        Dim MyCommand As SqlClient.SqlCommand
        Dim myParam As SqlClient.SqlParameter

        ' The whole file is held in memory as a DOM, because the reader below walks children by
        ' element name.
        Dim oXMLDocument As New System.Xml.XmlDocument  'XML document

        'Malo "raščvrkano" napravićemo load XML datoteke
        Try
            ' A missing file or malformed XML ends the import here, before any database work, and
            ' returns only the exception message.
            oXMLDocument.Load(FullXMLDatoteka)
        Catch ex As Exception
            sMessage = ex.Message
            Return sMessage
        End Try

        ' The file name without extension is the duplicate key. It is the same value later stored
        ' in OBMETRO, so a file can be imported only once under a given name.
        sSQL = "SELECT COUNT(TenderID) AS iCOUNT FROM tblTenderiKupci WHERE OBMETRO=@OBMETRO "

        ' All commands use the shared connection from AppGetDB, so it must already be open when
        ' this function is called.
        MyCommand = New SqlClient.SqlCommand(sSQL, AppGetDB)
        MyCommand.CommandType = CommandType.Text
        MyCommand.Parameters.AddWithValue("@OBMETRO", Path.GetFileNameWithoutExtension(FullXMLDatoteka))
        Dim iCount As Integer = NullToNula(MyCommand.ExecuteScalar)
        MyCommand.Dispose()

        ' Any existing row with the same base name blocks the import. Files at different paths
        ' with the same name therefore count as duplicates.
        If iCount > 0 Then
            sMessage = "GREŠKA: Selektirali ste datoteku za import koja vec postoji u sistemu: " & Path.GetFileNameWithoutExtension(FullXMLDatoteka)
            Return sMessage
        End If

        Dim ReporterIDNumber As String
        Dim ReporterFullName As String
        Dim ReporterLocationCode As String
        Dim ReporterYear As String
        Dim ReporterLocationID As Integer
        Dim ReporterCalcYear As Integer
        Dim PartnerID As String
        Dim ReporterForm As String
        Dim ReporterBusinessActivityCode As String
        Dim ReporterBusinessActivityName As String
        Dim ReporterAuthorizedPersonFullName As String
        Dim ReporterFunction As String
        Dim ReporterPhoneNumber As String
        Dim ReporterCEO As String
        Dim ReporterOperatorFullName As String
        Dim ReporterOperatorIDNumber As String
        Dim ReporterOperatorPhone As String
        Dim ReporterOperatorEmail As String
        Dim ReporterNapomena As String
        Dim K_UK As Decimal
        Dim K_KOEF As Decimal

        ReporterIDNumber = ""
        ReporterFullName = ""
        ' ReporterLocationCode is never read from the XML, so every row gets this default as
        ' A_KATEGORIJA.
        ReporterLocationCode = "00000"
        ReporterYear = ""
        ReporterLocationID = 0
        ReporterCalcYear = 0
        ' The same base name, trimmed, is written to OBMETRO. The next import of that name will
        ' then hit the duplicate check above.
        ReporterForm = System.IO.Path.GetFileNameWithoutExtension(FullXMLDatoteka).Trim
        ReporterBusinessActivityCode = ""
        ReporterBusinessActivityName = ""
        ReporterAuthorizedPersonFullName = ""
        ReporterFunction = ""
        ReporterPhoneNumber = ""
        ReporterCEO = ""
        ReporterOperatorFullName = ""
        ReporterOperatorIDNumber = ""
        ReporterOperatorPhone = ""
        ReporterOperatorEmail = ""
        ReporterNapomena = "Obmetro Import " & System.IO.Path.GetFileName(FullXMLDatoteka)
        K_UK = 0.0
        ' The fee coefficient is fixed at 0.2 and is stored with the row as K_KOEF.
        K_KOEF = 0.2

        ' Walks two levels under the root: each top-level section, then each of its direct
        ' children. The section name decides which child names are read. Elements nested deeper,
        ' and sections with other names, are ignored.
        For Each xnode As Xml.XmlNode In oXMLDocument.DocumentElement.ChildNodes
            For Each xnode2 As Xml.XmlNode In xnode
                If xnode.Name = "reporter" Then
                    If xnode2.Name = "id-number" Then
                        ' For every text field, the first non-empty value wins and later
                        ' duplicates are skipped. An empty first occurrence still lets a later one
                        ' fill the field.
                        If ReporterIDNumber = "" Then
                            ReporterIDNumber = xnode2.InnerText
                        End If
                    ElseIf xnode2.Name = "full-name" Then
                        If ReporterFullName = "" Then ReporterFullName = xnode2.InnerText
                    ElseIf xnode2.Name = "business-activity-code" Then
                        If ReporterBusinessActivityCode = "" Then ReporterBusinessActivityCode = xnode2.InnerText
                    ElseIf xnode2.Name = "business-activity-name" Then
                        If ReporterBusinessActivityName = "" Then ReporterBusinessActivityName = xnode2.InnerText
                    ElseIf xnode2.Name = "authorized-person" Then
                        If ReporterAuthorizedPersonFullName = "" Then ReporterAuthorizedPersonFullName = xnode2.InnerText
                    ElseIf xnode2.Name = "function" Then
                        If ReporterFunction = "" Then ReporterFunction = xnode2.InnerText
                    ElseIf xnode2.Name = "phone-number" Then
                        If ReporterPhoneNumber = "" Then ReporterPhoneNumber = xnode2.InnerText
                    End If
                ElseIf xnode.Name = "operator" Then
                    If xnode2.Name = "full-name" Then
                        If ReporterOperatorFullName = "" Then ReporterOperatorFullName = xnode2.InnerText
                    ElseIf xnode2.Name = "id-number" Then
                        If ReporterOperatorIDNumber = "" Then ReporterOperatorIDNumber = xnode2.InnerText
                    ElseIf xnode2.Name = "phone-number" Then
                        If ReporterOperatorPhone = "" Then ReporterOperatorPhone = xnode2.InnerText
                    End If
                ElseIf xnode.Name = "document-year" Then
                    If ReporterCalcYear = 0 Then
                        ReporterCalcYear = xnode2.InnerText
                    End If
                ElseIf xnode.Name = "items" Then
                    ' Sums every item's value into K_UK. For example, items of "100,5" and "49.5"
                    ' give K_UK = 150.
                    If xnode2.Name = "item" Then
                        ' A comma becomes a dot and the text is parsed with the invariant
                        ' culture, so "12.5" and "12,5" both read as 12.5 under any culture. An
                        ' item without an fbih-placed child throws a NullReferenceException here.
                        K_UK = K_UK + Decimal.Parse(xnode2("fbih-placed").InnerText.ToString.Replace(",", "."), Globalization.CultureInfo.InvariantCulture)
                    End If

                End If
            Next
        Next

        PartnerID = ""
        sSQL = ""
        ' When several partners share the JIB, TOP 1 with ORDER BY PartnerName DESC picks the one
        ' whose name sorts last. If no reporter id-number was found, the search runs for an empty
        ' JIB.
        sSQL = "SELECT TOP 1 PartnerID FROM tblPartners WHERE PartnerJIB=@PartnerJIB ORDER BY PartnerName DESC "
        MyCommand = New SqlClient.SqlCommand(sSQL, AppGetDB)
        MyCommand.CommandType = CommandType.Text
        MyCommand.Parameters.AddWithValue("@PartnerJIB", ReporterIDNumber)
        PartnerID = NullToPrazno(MyCommand.ExecuteScalar)
        MyCommand.Dispose()
        ' At this point sMessage is still empty, so the returned text is just the missing-partner
        ' line, and nothing is inserted.
        If PartnerID = "" Then
            sMessage = sMessage & "Nedostaje Partner sa JIB:" & ReporterIDNumber & " u datoteci:" & System.IO.Path.GetFileNameWithoutExtension(FullXMLDatoteka) & vbCrLf
            Return sMessage
        End If

        sSQL = ""
        sSQL = "SELECT PartnerCityID FROM tblPartners WHERE PartnerID=@PartnerID"
        MyCommand = New SqlClient.SqlCommand(sSQL, AppGetDB)
        MyCommand.CommandType = CommandType.Text
        MyCommand.Parameters.AddWithValue("@PartnerID", PartnerID)
        ' The partner's city is stored as the row's LocationID.
        ReporterLocationID = NullToNula(MyCommand.ExecuteScalar)
        MyCommand.Dispose()

        sSQL = ""
        ' Several columns take literals rather than parameters: NazivEng is empty, Vrsta is 1, and
        ' Z_NACIN and Z_STATUS are fixed texts. Every imported row therefore starts in the same
        ' status.
        sSQL += " INSERT INTO tblTenderiKupci (OBMETRO,ProjectID,WBCODE,NazivLoc,NazivEng,PartnerID,LocationID,"
        sSQL += " UserID,Vrsta,Z_KM_UKUPNO,Z_NACIN,Z_STATUS,A_KAT_OTPAD, "
        sSQL += " A_KATEGORIJA,A_SIFDJELATNOSTI,A_NAZDJELATNOSTI,A_PRED_IME,A_PRED_FUNKCIJA,A_PRED_TELEFON,A_PRED_EMAIL, "
        sSQL += " A_PREN_NAZIV,A_PREN_REG,A_PREN_TELEFON,A_PREN_EMAIL,NAPOMENA, "
        sSQL += " K_UK,K_KOEF,K_KM "
        sSQL += " ) VALUES ("
        sSQL += " @OBMETRO,@ProjectID,@WBCODE,@NazivLoc,'',@PartnerID,@LocationID,"
        sSQL += " @UserID,1,@Z_KM_UKUPNO,'Ispusti','1. Izvještaj zaprimljen u Fond',@A_KAT_OTPAD, "
        sSQL += " @A_KATEGORIJA,@A_SIFDJELATNOSTI,@A_NAZDJELATNOSTI,@A_PRED_IME,@A_PRED_FUNKCIJA,@A_PRED_TELEFON,@A_PRED_EMAIL, "
        sSQL += " @A_PREN_NAZIV,@A_PREN_REG,@A_PREN_TELEFON,@A_PREN_EMAIL,@NAPOMENA, "
        sSQL += " @K_UK,@K_KOEF,@K_KM "
        sSQL += " ) "
        ' The new identity is returned through the @TenderID output parameter declared near the
        ' end of the parameter list.
        sSQL += " SELECT @TenderID=@@IDENTITY "
        MyCommand = New SqlClient.SqlCommand(sSQL, AppGetDB)
        MyCommand.CommandType = CommandType.Text
        myParam = New SqlClient.SqlParameter("@OBMETRO", SqlDbType.NVarChar, 50)
        myParam.Value = ReporterForm
        MyCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
        ' ProjectID is always 60 for this import.
        myParam.Value = 60
        MyCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@WBCode", SqlDbType.NVarChar, 64)
        myParam.Value = ReporterCalcYear.ToString
        MyCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@NazivLoc", SqlDbType.NVarChar, 64)
        ' With document-year 2023 this gives "Rješenje o obračunu naknade za 2023. godinu". If no
        ' year was read, the text contains 0.
        myParam.Value = "Rješenje o obračunu naknade za " & ReporterCalcYear.ToString & ". godinu"
        MyCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
        myParam.Value = PartnerID
        MyCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@LocationID", SqlDbType.Int)
        myParam.Value = ReporterLocationID
        MyCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@UserID", SqlDbType.Int)
        myParam.Value = gUserID
        MyCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@A_KAT_OTPAD", SqlDbType.NVarChar, 20)
        myParam.Value = "Ulja"
        MyCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@A_KATEGORIJA", SqlDbType.NVarChar, 20)
        myParam.Value = ReporterLocationCode
        MyCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@A_SIFDJELATNOSTI", SqlDbType.NVarChar, 10)
        myParam.Value = ReporterBusinessActivityCode.Trim
        MyCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@A_NAZDJELATNOSTI", SqlDbType.NVarChar, 50)
        ' The business-activity name is cut to 50 characters to match the parameter size. Other
        ' text fields are passed at full length.
        If ReporterBusinessActivityName.Length > 50 Then ReporterBusinessActivityName = ReporterBusinessActivityName.Substring(0, 50)
        myParam.Value = ReporterBusinessActivityName
        MyCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@A_PRED_IME", SqlDbType.NVarChar, 30)
        myParam.Value = ReporterAuthorizedPersonFullName
        MyCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@A_PRED_FUNKCIJA", SqlDbType.NVarChar, 30)
        myParam.Value = ReporterFunction
        MyCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@A_PRED_TELEFON", SqlDbType.NVarChar, 20)
        myParam.Value = ReporterPhoneNumber
        MyCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@A_PRED_EMAIL", SqlDbType.NVarChar, 50)
        myParam.Value = ReporterCEO
        MyCommand.Parameters.Add(myParam)

        ' For one fixed operator id-number, A_PREN_NAZIV is sent empty instead of the operator's
        ' name. A_PREN_REG below still receives the id-number.
        myParam = New SqlClient.SqlParameter("@A_PREN_NAZIV", SqlDbType.NVarChar, 30)
        'ZA PRODAJ MORAMO PREPRAAVITI PERSON
        If ReporterOperatorIDNumber = "4201117120007" Then
            myParam.Value = ""
        Else
            myParam.Value = ReporterOperatorFullName
        End If
        MyCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@A_PREN_REG", SqlDbType.NVarChar, 20)
        myParam.Value = ReporterOperatorIDNumber
        MyCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@A_PREN_TELEFON", SqlDbType.NVarChar, 20)
        myParam.Value = ReporterOperatorPhone
        MyCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@A_PREN_EMAIL", SqlDbType.NVarChar, 50)
        myParam.Value = ReporterOperatorEmail
        MyCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@NAPOMENA", SqlDbType.NVarChar, 4000)
        myParam.Value = ReporterNapomena
        MyCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@K_UK", SqlDbType.Decimal)
        myParam.Value = K_UK
        MyCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@K_KOEF", SqlDbType.Decimal)
        myParam.Value = K_KOEF
        MyCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@K_KM", SqlDbType.Decimal)
        ' K_KM and Z_KM_UKUPNO both receive K_UK × K_KOEF passed through FMDec with 2. With K_UK =
        ' 150 the product is 30.
        myParam.Value = FMDec(K_UK * K_KOEF, 2)
        MyCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@Z_KM_UKUPNO", SqlDbType.Decimal)
        myParam.Value = FMDec(K_UK * K_KOEF, 2)
        MyCommand.Parameters.Add(myParam)

        ' This output parameter is filled by the SELECT at the end of the batch, and it is read
        ' back after ExecuteNonQuery.
        myParam = New SqlClient.SqlParameter("@TenderID", SqlDbType.Int)
        myParam.Direction = ParameterDirection.Output
        MyCommand.Parameters.Add(myParam)

        Try
            ' The INSERT and the identity read run as one batch. The values are bound only here,
            ' so a type or length error surfaces in the Catch below.
            MyCommand.ExecuteNonQuery()
            Dim iTenderID As Integer = CInt(MyCommand.Parameters("@TenderID").Value)
            UserMessage = UserMessage + "USPJEŠNO: Import predmeta: " & ReporterForm & " Obveznik: " & ReporterFullName & vbCrLf
            MyCommand.Dispose()
            ' The file is copied only after the row has been inserted. An exception thrown here is
            ' still caught below, so the message can report GREŠKA even though the row exists.
            KopirajDatoteku(FullXMLDatoteka)
        Catch ex As Exception
            ' Insert errors are not rethrown. They are appended to the message, and the function
            ' returns normally.
            UserMessage = UserMessage + "GREŠKA: " & ex.Message & vbCrLf
        End Try



        ' On this path the result is always exactly one line, either the success line or the error
        ' line.
        sMessage = UserMessage
        Return sMessage
    End Function

End Class
