' Imports one XML report file as a single row in tblTenderiKupci and returns a message string. The
' file name without extension is first checked against existing OBMETRO values, then the XML is
' walked once to collect reporter and operator details, the year and the summed "fbih-placed"
' quantities. The reporter's id-number is used to find the partner and its city. One parameterised
' INSERT then stores everything, and KopirajDatoteku runs only after that insert succeeds. Load
' failures, duplicates and a missing partner come back as text, while an exception during the XML
' walk reaches the caller.
Imports System.Data.SqlClient
Imports System.Xml

Partial Public Class ObmetroImport2
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Returns either an error text or the success line built in vsMsg, and each early Return
    ''' leaves the database untouched.
    ''' </summary>
    Private Function Import_VEH(ByVal FullXMLDatoteka As String) As String
        Dim vsMsg As String = ""
        Dim vsSQL As String = ""
        Dim oCmd As SqlCommand
        Dim oParam As SqlParameter

        Dim xmlDoc As New XmlDocument
        Try
            ' If the file can't be loaded, only the exception message is returned and no query
            ' runs.
            xmlDoc.Load(FullXMLDatoteka)
        Catch ex As Exception
            Return ex.Message
        End Try

        vsSQL = "SELECT COUNT(TenderID) AS iCOUNT FROM tblTenderiKupci WHERE OBMETRO=@OBMETRO "
        oCmd = New SqlCommand(vsSQL, AppGetDB())
        oCmd.CommandType = CommandType.Text
        ' The file name without extension is the import key. The same value is stored in OBMETRO
        ' on insert, so a second import of the same file is refused.
        oCmd.Parameters.AddWithValue("@OBMETRO", System.IO.Path.GetFileNameWithoutExtension(FullXMLDatoteka))
        ' A count above zero means a row with this key already exists.
        Dim vnCount As Integer = NullToNula(oCmd.ExecuteScalar())
        oCmd.Dispose()

        If vnCount > 0 Then
            Return "GREŠKA: Selektirali ste datoteku za import koja vec postoji u sistemu: " & System.IO.Path.GetFileNameWithoutExtension(FullXMLDatoteka)
        End If

        Dim vsPartnerJIB As String = ""

        Dim vsPartnerID As String = ""
        Dim vnPartnerCityID As Integer = 0
        ' Fixed value, sent unchanged as A_KATEGORIJA.
        Dim vsKategorija As String = "00000"
        Dim vnDocumentYear As Integer = 0
        Dim vsOBMETRO As String = System.IO.Path.GetFileNameWithoutExtension(FullXMLDatoteka).Trim
        Dim vsNazivObveznika As String = ""

        Dim vsA_SIFDJELATNOSTI As String = ""
        Dim vsA_NAZDJELATNOSTI As String = ""
        Dim vsA_PRED_IME As String = ""
        Dim vsA_PRED_FUNKCIJA As String = ""
        Dim vsA_PRED_TELEFON As String = ""
        Dim vsA_PRED_EMAIL As String = ""
        Dim vsA_PREN_NAZIV As String = ""
        Dim vsA_PREN_REG As String = ""
        Dim vsA_PREN_TELEFON As String = ""
        Dim vsA_PREN_EMAIL As String = ""

        ' Keeps the full file name including extension, unlike the OBMETRO key.
        Dim vsNAPOMENA As String = "Obmetro Import " & System.IO.Path.GetFileName(FullXMLDatoteka)

        ' nZ_KOEF multiplies the summed kilograms into the amount, so 1250.5 kg gives 1250.5 ×
        ' 0.16 = 200.08.
        Dim nUkupnoKG As Decimal = 0.0, nZ_KOEF As Decimal = 0.16

        Dim xmlNode As XmlNode
        Dim xmlNodeChild As XmlNode
        Dim root As XmlElement
        Try
            root = xmlDoc.DocumentElement
            ' Only the root's direct children and their children are visited, so deeper elements
            ' are ignored. Each field keeps the first non-empty value it meets. The same child
            ' name, such as "full-name" or "id-number", fills a different field depending on
            ' whether its parent is "reporter" or "operator".
            For Each xmlNode In root.ChildNodes
                For Each xmlNodeChild In xmlNode
                    If xmlNode.Name = "reporter" Then
                        If xmlNodeChild.Name = "id-number" Then
                            If vsPartnerJIB = "" Then vsPartnerJIB = xmlNodeChild.InnerText
                        ElseIf xmlNodeChild.Name = "full-name" Then
                            If vsNazivObveznika = "" Then vsNazivObveznika = xmlNodeChild.InnerText
                        ElseIf xmlNodeChild.Name = "business-activity-code" Then
                            If vsA_SIFDJELATNOSTI = "" Then vsA_SIFDJELATNOSTI = xmlNodeChild.InnerText
                        ElseIf xmlNodeChild.Name = "business-activity-name" Then
                            If vsA_NAZDJELATNOSTI = "" Then vsA_NAZDJELATNOSTI = xmlNodeChild.InnerText
                        ElseIf xmlNodeChild.Name = "authorized-person" Then
                            If vsA_PRED_IME = "" Then vsA_PRED_IME = xmlNodeChild.InnerText
                        ElseIf xmlNodeChild.Name = "function" Then
                            If vsA_PRED_FUNKCIJA = "" Then vsA_PRED_FUNKCIJA = xmlNodeChild.InnerText
                        ElseIf xmlNodeChild.Name = "phone-number" Then
                            If vsA_PRED_TELEFON = "" Then vsA_PRED_TELEFON = xmlNodeChild.InnerText
                        End If
                    ElseIf xmlNode.Name = "operator" Then
                        If xmlNodeChild.Name = "full-name" Then
                            If vsA_PREN_NAZIV = "" Then vsA_PREN_NAZIV = xmlNodeChild.InnerText
                        ElseIf xmlNodeChild.Name = "id-number" Then
                            If vsA_PREN_REG = "" Then vsA_PREN_REG = xmlNodeChild.InnerText
                        ElseIf xmlNodeChild.Name = "phone-number" Then
                            If vsA_PREN_TELEFON = "" Then vsA_PREN_TELEFON = xmlNodeChild.InnerText
                        End If
                    ElseIf xmlNode.Name = "document-year" Then
                        If vnDocumentYear = 0 Then vnDocumentYear = xmlNodeChild.InnerText
                    ElseIf xmlNode.Name = "items" Then
                        If xmlNodeChild.Name = "item" Then
                            ' A comma becomes a dot and the text is parsed with the invariant
                            ' culture, so "1250.5" and "1250,5" both read as 1250.5 kg under any
                            ' culture. An item without "fbih-placed" or with non-numeric text
                            ' throws.
                            nUkupnoKG += Decimal.Parse(xmlNodeChild.Item("fbih-placed").InnerText.ToString.Replace(",", "."), Globalization.CultureInfo.InvariantCulture)
                        End If
                    End If
                Next
            Next
        Finally

        End Try

        vsPartnerID = ""

        vsSQL = ""
        ' If several partners share the JIB, TOP 1 with ORDER BY PartnerName DESC picks the one
        ' whose name sorts last. A report without a reporter id-number searches with an empty JIB.
        vsSQL = "SELECT TOP 1 PartnerID FROM tblPartners WHERE PartnerJIB=@PartnerJIB ORDER BY PartnerName DESC "
        oCmd = New SqlCommand(vsSQL, AppGetDB())
        oCmd.CommandType = CommandType.Text
        oCmd.Parameters.AddWithValue("@PartnerJIB", vsPartnerJIB)
        vsPartnerID = NullToPrazno(oCmd.ExecuteScalar())
        oCmd.Dispose()

        ' Without a partner no row is inserted, and the message names both the JIB and the file
        ' key.
        If vsPartnerID = "" Then
            vsMsg = vsMsg & "Nedostaje Partner sa JIB:" & vsPartnerJIB & " u datoteci:" & System.IO.Path.GetFileNameWithoutExtension(FullXMLDatoteka) & vbNewLine
            Return vsMsg
        End If

        vsSQL = ""
        vsSQL = "SELECT PartnerCityID FROM tblPartners WHERE PartnerID=@PartnerID"
        oCmd = New SqlCommand(vsSQL, AppGetDB())
        oCmd.CommandType = CommandType.Text
        oCmd.Parameters.AddWithValue("@PartnerID", vsPartnerID)
        ' The partner's city becomes LocationID in the insert.
        vnPartnerCityID = NullToNula(oCmd.ExecuteScalar())
        oCmd.Dispose()

        vsSQL = ""
        ' NazivEng, Vrsta, Z_NACIN and Z_STATUS are written as literals in the VALUES list, so
        ' they have no parameters. The trailing SELECT copies the new identity into the output
        ' parameter @TenderID.
        vsSQL += " INSERT INTO tblTenderiKupci (OBMETRO,ProjectID,WBCODE,NazivLoc,NazivEng,PartnerID,LocationID,"
        vsSQL += " UserID,Vrsta,Z_KM_UKUPNO,Z_NACIN,Z_STATUS,A_KAT_OTPAD, "
        vsSQL += " A_KATEGORIJA,A_SIFDJELATNOSTI,A_NAZDJELATNOSTI,A_PRED_IME,A_PRED_FUNKCIJA,A_PRED_TELEFON,A_PRED_EMAIL, "
        vsSQL += " A_PREN_NAZIV,A_PREN_REG,A_PREN_TELEFON,A_PREN_EMAIL,NAPOMENA, "
        vsSQL += " K_UK,K_KOEF,K_KM "
        vsSQL += " ) VALUES ("
        vsSQL += " @OBMETRO,@ProjectID,@WBCODE,@NazivLoc,'',@PartnerID,@LocationID,"
        vsSQL += " @UserID,1,@Z_KM_UKUPNO,'Ispusti','1. Izvještaj zaprimljen u Fond',@A_KAT_OTPAD, "
        vsSQL += " @A_KATEGORIJA,@A_SIFDJELATNOSTI,@A_NAZDJELATNOSTI,@A_PRED_IME,@A_PRED_FUNKCIJA,@A_PRED_TELEFON,@A_PRED_EMAIL, "
        vsSQL += " @A_PREN_NAZIV,@A_PREN_REG,@A_PREN_TELEFON,@A_PREN_EMAIL,@NAPOMENA, "
        vsSQL += " @K_UK,@K_KOEF,@K_KM "
        vsSQL += " ) "
        vsSQL += " SELECT @TenderID=@@IDENTITY "

        oCmd = New SqlCommand(vsSQL, AppGetDB())
        oCmd.CommandType = CommandType.Text

        oParam = New SqlParameter("@OBMETRO", SqlDbType.NVarChar, 50)
        oParam.Value = vsOBMETRO
        oCmd.Parameters.Add(oParam)

        oParam = New SqlParameter("@ProjectID", SqlDbType.Int)
        ' ProjectID is fixed at 58 for every row this method inserts.
        oParam.Value = 58
        oCmd.Parameters.Add(oParam)

        oParam = New SqlParameter("@WBCode", SqlDbType.NVarChar, 64)
        ' The year goes in as text, so a report without document-year stores "0".
        oParam.Value = vnDocumentYear.ToString
        oCmd.Parameters.Add(oParam)

        oParam = New SqlParameter("@NazivLoc", SqlDbType.NVarChar, 64)
        ' The year is embedded in the local title, for example "… za 2021. godinu".
        oParam.Value = "Rješenje o obračunu naknade za " & vnDocumentYear.ToString & ". godinu"
        oCmd.Parameters.Add(oParam)

        oParam = New SqlParameter("@PartnerID", SqlDbType.Int)
        ' The partner ID read as a string is given to an Int parameter and converted when the
        ' command executes.
        oParam.Value = vsPartnerID
        oCmd.Parameters.Add(oParam)

        oParam = New SqlParameter("@LocationID", SqlDbType.Int)
        oParam.Value = vnPartnerCityID
        oCmd.Parameters.Add(oParam)

        oParam = New SqlParameter("@UserID", SqlDbType.Int)
        oParam.Value = gUserID
        oCmd.Parameters.Add(oParam)

        oParam = New SqlParameter("@A_KAT_OTPAD", SqlDbType.NVarChar, 20)
        ' Every row from this import gets the same waste category text.
        oParam.Value = "Vozila"
        oCmd.Parameters.Add(oParam)

        oParam = New SqlParameter("@A_KATEGORIJA", SqlDbType.NVarChar, 20)
            oParam.Value = vsKategorija
            oCmd.Parameters.Add(oParam)

        oParam = New SqlParameter("@A_SIFDJELATNOSTI", SqlDbType.NVarChar, 10)
        oParam.Value = vsA_SIFDJELATNOSTI.Trim
        oCmd.Parameters.Add(oParam)

        oParam = New SqlParameter("@A_NAZDJELATNOSTI", SqlDbType.NVarChar, 50)
        ' Cut to 50 characters to match the declared parameter size.
        If vsA_NAZDJELATNOSTI.Length > 50 Then vsA_NAZDJELATNOSTI = vsA_NAZDJELATNOSTI.Substring(0, 50)
        oParam.Value = vsA_NAZDJELATNOSTI
        oCmd.Parameters.Add(oParam)

        oParam = New SqlParameter("@A_PRED_IME", SqlDbType.NVarChar, 30)
        oParam.Value = vsA_PRED_IME
        oCmd.Parameters.Add(oParam)

        oParam = New SqlParameter("@A_PRED_FUNKCIJA", SqlDbType.NVarChar, 30)
        oParam.Value = vsA_PRED_FUNKCIJA
        oCmd.Parameters.Add(oParam)

        oParam = New SqlParameter("@A_PRED_TELEFON", SqlDbType.NVarChar, 20)
        oParam.Value = vsA_PRED_TELEFON
        oCmd.Parameters.Add(oParam)

        oParam = New SqlParameter("@A_PRED_EMAIL", SqlDbType.NVarChar, 50)
        ' Neither e-mail field is filled by the XML walk, so both stay empty.
        oParam.Value = vsA_PRED_EMAIL
        oCmd.Parameters.Add(oParam)

        oParam = New SqlParameter("@A_PREN_NAZIV", SqlDbType.NVarChar, 30)
        ' For this one operator id-number the operator name is stored empty, while the id-number
        ' itself is still saved in A_PREN_REG.
        If vsA_PREN_REG = "4201117120007" Then
            oParam.Value = ""
        Else
            oParam.Value = vsA_PREN_NAZIV
        End If
        oCmd.Parameters.Add(oParam)

        oParam = New SqlParameter("@A_PREN_REG", SqlDbType.NVarChar, 20)
        oParam.Value = vsA_PREN_REG
        oCmd.Parameters.Add(oParam)

        oParam = New SqlParameter("@A_PREN_TELEFON", SqlDbType.NVarChar, 20)
        oParam.Value = vsA_PREN_TELEFON
        oCmd.Parameters.Add(oParam)

        oParam = New SqlParameter("@A_PREN_EMAIL", SqlDbType.NVarChar, 50)
        oParam.Value = vsA_PREN_EMAIL
        oCmd.Parameters.Add(oParam)

        oParam = New SqlParameter("@NAPOMENA", SqlDbType.NVarChar, 4000)
        oParam.Value = vsNAPOMENA
        oCmd.Parameters.Add(oParam)

        oParam = New SqlParameter("@K_UK", SqlDbType.Decimal)
        ' Sum of all "fbih-placed" values; it stays 0 when there are no items.
        oParam.Value = nUkupnoKG
        oCmd.Parameters.Add(oParam)

        oParam = New SqlParameter("@K_KOEF", SqlDbType.Decimal)
        oParam.Value = nZ_KOEF
        oCmd.Parameters.Add(oParam)

        oParam = New SqlParameter("@K_KM", SqlDbType.Decimal)
        ' K_KM and Z_KM_UKUPNO receive the same product, each passed through FMDec with 2.
        oParam.Value = FMDec(nUkupnoKG * nZ_KOEF, 2)
        oCmd.Parameters.Add(oParam)

        oParam = New SqlParameter("@Z_KM_UKUPNO", SqlDbType.Decimal)
        oParam.Value = FMDec(nUkupnoKG * nZ_KOEF, 2)
        oCmd.Parameters.Add(oParam)

        oParam = New SqlParameter("@TenderID", SqlDbType.Int)
        ' Filled by the SELECT at the end of the batch once ExecuteNonQuery returns.
        oParam.Direction = ParameterDirection.Output
        oCmd.Parameters.Add(oParam)
        Try
            oCmd.ExecuteNonQuery()
            ' The output parameter can only be read after the command has executed.
            Dim vnKartice As Integer = oCmd.Parameters("@TenderID").Value
            vsMsg = vsMsg & "USPJEŠNO: Import predmeta: " & vsOBMETRO & " Obveznik: " & vsNazivObveznika & vbNewLine
            oCmd.Dispose()

            ' The file is handed to KopirajDatoteku only after a successful insert. If that call
            ' throws, the row is already stored and the error text is appended below.
            KopirajDatoteku(FullXMLDatoteka)

        Catch ex As Exception
            ' Insert failures are reported as text rather than thrown, so the caller must inspect
            ' the returned string.
            vsMsg = vsMsg & "GREŠKA: " & ex.Message & vbNewLine
        End Try

        ' On success the string is the single success line ending in a newline.
        Return vsMsg
    End Function

End Class
