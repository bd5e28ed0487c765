' Imports one XML report file of electronic-waste quantities into the database. First it rejects
' any file whose base name is already stored as an OBMETRO key. It then reads reporter, operator,
' year and period values from the document's top-level elements and finds the partner by its JIB.
' With a partner found, it inserts one header row into tblTenderiKupci and reads back its
' identity, inserts one tblTenderiKupciEE row per report item under that identity, and then calls
' AzurirajTotalEE and KopirajDatoteku. Every outcome is reported through the returned status text,
' which gathers one line per event.
Imports System.Xml
Imports System.Data.SqlClient
Imports System.Globalization

Partial Public Class ObmetroImport2
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Returns either a single error message (load failure or duplicate file) or the accumulated
    ''' status lines. Nothing is written to the database before the duplicate check passes.
    ''' </summary>
    Private Function Import_ELE_EE(ByVal FullXMLDatoteka As String) As String
        Dim sImportStatus As String = ""
        Dim sSQL As String = ""
        Dim sc As SqlCommand
        Dim scp As SqlParameter
        Dim xmlDoc As New XmlDocument
        Try
            xmlDoc.Load(FullXMLDatoteka)
        Catch ex As Exception
            ' A file that cannot be loaded or parsed returns only the exception text, before any
            ' database access.
            Return ex.Message
        End Try


        ' The file name without its extension is the import key stored in OBMETRO. A second file
        ' with the same base name is rejected before anything is parsed or written.
        sSQL = "SELECT COUNT(TenderID) AS iCOUNT FROM tblTenderiKupci WHERE OBMETRO=@OBMETRO "
        ' No transaction is used anywhere in this method, so the header row and each item row are
        ' committed independently; a later failure leaves earlier rows in place.
        sc = New SqlCommand(sSQL, AppGetDB)
        sc.CommandType = CommandType.Text
        sc.Parameters.AddWithValue("@OBMETRO", System.IO.Path.GetFileNameWithoutExtension(FullXMLDatoteka))
        Dim iKOUNT As Integer
        iKOUNT = NullToNula(sc.ExecuteScalar)
        sc.Dispose()
        If iKOUNT > 0 Then
            Return "GREŠKA: Selektirali ste datoteku za import koja vec postoji u sistemu: " & System.IO.Path.GetFileNameWithoutExtension(FullXMLDatoteka)
        End If
        '===========================================================
        Dim sPartnerJIB As String = ""
        Dim sPartnerNAZIV As String = ""
        ' This value is never changed in this method, so every imported header gets "00000" as
        ' A_KATEGORIJA.
        Dim sPartnerObradaKatOtpada As String = "00000"
        Dim sPartnerID As String = ""
        Dim iPartnerLocationID As Integer = 0
        Dim iTenderID As Integer = 0
        Dim sPGRP As String = ""
        Dim iPolugodište As Integer = 0
        Dim sKOD As String = ""
        Dim sGRP As String = ""
        Dim iIndex As Integer = 0
        '===========OBMETRO META=======================================
        Dim eb_Obmetro As String = System.IO.Path.GetFileNameWithoutExtension(FullXMLDatoteka).Trim
        Dim eb_SifDjelatnosti As String = ""
        Dim eb_NazDjelatnosti As String = ""
        Dim eb_A_PREDSTAVNIK As String = ""
        Dim eb_A_FUNKCIJA As String = ""
        Dim eb_A_TELEFON As String = ""
        Dim eb_A_EMAIL As String = ""
        Dim eb_A_OSOBAIME As String = ""
        Dim eb_A_OSOBABROJ As String = ""
        Dim eb_A_OSOBATEL As String = ""
        Dim eb_A_OSOBAMAIL As String = ""
        ' Unlike OBMETRO, the note keeps the extension, e.g. "Obmetro Import x.xml".
        Dim eb_A_NAPOMENA As String = "Obmetro Import " & System.IO.Path.GetFileName(FullXMLDatoteka)

        ' First pass: only the reporter, operator, document-year and period-to elements are read.
        ' Each "If ... = """ guard keeps the first non-empty value when an element repeats. For
        ' document-year and period-to, the inner loop visits the element's text node, so
        ' subItem.InnerText is the element's own text.
        For Each item As XmlNode In xmlDoc.DocumentElement.ChildNodes
            For Each subItem As XmlNode In item
                If item.Name = "reporter" Then
                    If subItem.Name = "id-number" Then
                        If sPartnerJIB = "" Then sPartnerJIB = subItem.InnerText
                    ElseIf subItem.Name = "full-name" Then
                        If sPartnerNAZIV = "" Then sPartnerNAZIV = subItem.InnerText
                    ElseIf subItem.Name = "business-activity-code" Then
                        If eb_SifDjelatnosti = "" Then eb_SifDjelatnosti = subItem.InnerText
                    ElseIf subItem.Name = "business-activity-name" Then
                        If eb_NazDjelatnosti = "" Then eb_NazDjelatnosti = subItem.InnerText
                    ElseIf subItem.Name = "authorized-person" Then
                        If eb_A_PREDSTAVNIK = "" Then eb_A_PREDSTAVNIK = subItem.InnerText
                    ElseIf subItem.Name = "function" Then
                        If eb_A_FUNKCIJA = "" Then eb_A_FUNKCIJA = subItem.InnerText
                    ElseIf subItem.Name = "phone-number" Then
                        If eb_A_TELEFON = "" Then eb_A_TELEFON = subItem.InnerText
                    End If

                ElseIf item.Name = "operator" Then
                    If subItem.Name = "full-name" Then
                        If eb_A_OSOBAIME = "" Then eb_A_OSOBAIME = subItem.InnerText
                    ElseIf subItem.Name = "id-number" Then
                        If eb_A_OSOBABROJ = "" Then eb_A_OSOBABROJ = subItem.InnerText
                    ElseIf subItem.Name = "phone-number" Then
                        If eb_A_OSOBATEL = "" Then eb_A_OSOBATEL = subItem.InnerText
                    End If
                ElseIf item.Name = "document-year" Then
                    ' The year text is converted implicitly to Integer; non-numeric text throws
                    ' here, outside any Try, so the exception leaves the method.
                    If iPolugodište = 0 Then iPolugodište = subItem.InnerText
                ElseIf item.Name = "period-to" Then
                    If sPGRP = "" Then
                        sPGRP = subItem.InnerText
                        ' In a yyyy-MM-dd date, index 8 starts the day. "2023-06-30" gives
                        ' half-year 1, and any other day, e.g. "2023-12-31", gives 2. sPGRP then
                        ' holds "1" or "2" as text. Text shorter than 10 characters makes
                        ' Substring throw.
                        If sPGRP.Substring(8, 2) = "30" Then
                            sPGRP = 1
                        Else
                            sPGRP = 2
                        End If
                    End If

                End If
            Next
        Next

        sPartnerID = ""

        sSQL = ""
        ' When several partners share a JIB, the one with the greatest PartnerName is taken. A
        ' report without a reporter id-number searches for an empty JIB.
        sSQL = "SELECT TOP 1 PartnerID FROM tblPartners WHERE PartnerJIB=@PartnerJIB ORDER BY PartnerName DESC "
        sc = New SqlCommand(sSQL, AppGetDB)
        sc.CommandType = CommandType.Text
        sc.Parameters.AddWithValue("@PartnerJIB", sPartnerJIB)
        sPartnerID = NullToPrazno(sc.ExecuteScalar)
        sc.Dispose()
        ' Without a matching partner, nothing is inserted, the totals update and the file copy are
        ' skipped, and only this message is returned.
        If sPartnerID = "" Then
            sImportStatus = sImportStatus & "Nedostaje Partner sa JIB:" & sPartnerJIB & " u datoteci:" & System.IO.Path.GetFileNameWithoutExtension(FullXMLDatoteka) & vbNewLine
        Else
            ' Get LocationID
            sSQL = ""
            sSQL = "SELECT PartnerCityID FROM tblPartners WHERE PartnerID=@PartnerID"
            sc = New SqlCommand(sSQL, AppGetDB)
            sc.CommandType = CommandType.Text
            sc.Parameters.AddWithValue("@PartnerID", sPartnerID)
            ' The partner's city ID becomes the header's LocationID; 0 is used when none is found.
            iPartnerLocationID = NullToNula(sc.ExecuteScalar)
            sc.Dispose()
            ' =================================================================================================================
            ' INSERT NEW TENDER
            ' =================================================================================================================
            sSQL = ""
            ' Vrsta, Z_KM_UKUPNO, Z_NACIN, Z_STATUS and the empty NazivEng are fixed literals, so
            ' every imported header starts at the same status.
            sSQL = sSQL & " INSERT INTO tblTenderiKupci (OBMETRO,ProjectID,WBCODE,NazivLoc,NazivEng,PartnerID,LocationID,"
            sSQL = sSQL & " UserID,Vrsta,Z_KM_UKUPNO,Z_NACIN,Z_STATUS,A_KAT_OTPAD, "
            sSQL = sSQL & " A_KATEGORIJA,A_SIFDJELATNOSTI,A_NAZDJELATNOSTI,A_PRED_IME,A_PRED_FUNKCIJA,A_PRED_TELEFON,A_PRED_EMAIL, "
            sSQL = sSQL & " A_PREN_NAZIV,A_PREN_REG,A_PREN_TELEFON,A_PREN_EMAIL,NAPOMENA,E_POLUGOD) "

            sSQL = sSQL & " VALUES ("
            sSQL = sSQL & " @OBMETRO,@ProjectID,@WBCODE,@NazivLoc,'',@PartnerID,@LocationID,"
            sSQL = sSQL & " @UserID,1,0,'Ispusti','1. Izvještaj zaprimljen u Fond',@A_KAT_OTPAD, "
            sSQL = sSQL & " @A_KATEGORIJA,@A_SIFDJELATNOSTI,@A_NAZDJELATNOSTI, @A_PRED_IME,@A_PRED_FUNKCIJA,@A_PRED_TELEFON,@A_PRED_EMAIL, "
            sSQL = sSQL & " @A_PREN_NAZIV,@A_PREN_REG,@A_PREN_TELEFON,@A_PREN_EMAIL,@NAPOMENA,@E_POLUGOD) "
            ' Copies the new row's identity into @TenderID, which is declared as an output
            ' parameter below and read back after execution.
            sSQL = sSQL & " SELECT @TenderID=@@IDENTITY "

            sc = New SqlCommand(sSQL, AppGetDB)
            sc.CommandType = CommandType.Text

            scp = New SqlParameter("@OBMETRO", SqlDbType.NVarChar, 50) : scp.Value = eb_Obmetro : sc.Parameters.Add(scp)
            ' Every imported header is filed under project 15.
            scp = New SqlParameter("@ProjectID", SqlDbType.Int) : scp.Value = 15 : sc.Parameters.Add(scp)
            ' WBCODE receives the report year. NazivLoc combines the year and half, e.g. year 2023
            ' and half "1" give "Rješenje o obračunu naknade za 2023. Polugodište:1".
            scp = New SqlParameter("@WBCode", SqlDbType.NVarChar, 64) : scp.Value = iPolugodište : sc.Parameters.Add(scp)
            scp = New SqlParameter("@NazivLoc", SqlDbType.NVarChar, 64) : scp.Value = "Rješenje o obračunu naknade za " & iPolugodište & ". Polugodište:" & sPGRP : sc.Parameters.Add(scp)
            ' PartnerID was read as text and is bound to an Int parameter.
            scp = New SqlParameter("@PartnerID", SqlDbType.Int) : scp.Value = sPartnerID : sc.Parameters.Add(scp)
            scp = New SqlParameter("@LocationID", SqlDbType.Int) : scp.Value = iPartnerLocationID : sc.Parameters.Add(scp)
            scp = New SqlParameter("@UserID", SqlDbType.Int) : scp.Value = gUserID : sc.Parameters.Add(scp)
            scp = New SqlParameter("@A_KAT_OTPAD", SqlDbType.NVarChar, 20) : scp.Value = "EE" : sc.Parameters.Add(scp)
            scp = New SqlParameter("@A_KATEGORIJA", SqlDbType.NVarChar, 20) : scp.Value = sPartnerObradaKatOtpada : sc.Parameters.Add(scp)


            scp = New SqlParameter("@A_SIFDJELATNOSTI", SqlDbType.NVarChar, 10) : scp.Value = eb_SifDjelatnosti.Trim : sc.Parameters.Add(scp)
            ' The activity name is cut to 50 characters to match the parameter size; the other
            ' text values are passed without trimming to length.
            scp = New SqlParameter("@A_NAZDJELATNOSTI", SqlDbType.NVarChar, 50) : If eb_NazDjelatnosti.Length > 50 Then eb_NazDjelatnosti = eb_NazDjelatnosti.Substring(0, 50)
            scp.Value = eb_NazDjelatnosti : sc.Parameters.Add(scp)
            scp = New SqlParameter("@A_PRED_IME", SqlDbType.NVarChar, 30) : scp.Value = eb_A_PREDSTAVNIK : sc.Parameters.Add(scp)
            scp = New SqlParameter("@A_PRED_FUNKCIJA", SqlDbType.NVarChar, 30) : scp.Value = eb_A_FUNKCIJA : sc.Parameters.Add(scp)
            scp = New SqlParameter("@A_PRED_TELEFON", SqlDbType.NVarChar, 20) : scp.Value = eb_A_TELEFON : sc.Parameters.Add(scp)
            scp = New SqlParameter("@A_PRED_EMAIL", SqlDbType.NVarChar, 50) : scp.Value = eb_A_EMAIL : sc.Parameters.Add(scp)

            ' The operator name is trimmed because it is sent here and also passed later to
            ' AzurirajTotalEE.
            scp = New SqlParameter("@A_PREN_NAZIV", SqlDbType.NVarChar, 30) : eb_A_OSOBAIME = NullToPrazno(eb_A_OSOBAIME).Trim
            ' When the operator id-number equals this fixed value, the name is cleared both in the
            ' parameter and in eb_A_OSOBAIME, so AzurirajTotalEE also receives an empty name.
            If eb_A_OSOBABROJ = "4201117120007" Then scp.Value = "" : eb_A_OSOBAIME = "" Else scp.Value = eb_A_OSOBAIME
            sc.Parameters.Add(scp)
            scp = New SqlParameter("@A_PREN_REG", SqlDbType.NVarChar, 20) : scp.Value = eb_A_OSOBABROJ : sc.Parameters.Add(scp)
            scp = New SqlParameter("@A_PREN_TELEFON", SqlDbType.NVarChar, 20) : scp.Value = eb_A_OSOBATEL : sc.Parameters.Add(scp)
            scp = New SqlParameter("@A_PREN_EMAIL", SqlDbType.NVarChar, 50) : scp.Value = eb_A_OSOBAMAIL : sc.Parameters.Add(scp)
            scp = New SqlParameter("@NAPOMENA", SqlDbType.NVarChar, 4000) : scp.Value = eb_A_NAPOMENA : sc.Parameters.Add(scp)
            ' E_POLUGOD gets the half-year text "1" or "2" worked out from period-to.
            scp = New SqlParameter("@E_POLUGOD", SqlDbType.Int) : scp.Value = sPGRP : sc.Parameters.Add(scp)


            scp = New SqlParameter("@TenderID", SqlDbType.Int) : scp.Direction = ParameterDirection.Output : sc.Parameters.Add(scp)
            ' An insert failure is reported in the status, and the import stops there.
            Try
                sc.ExecuteNonQuery()
                ' The output value is only available after ExecuteNonQuery; every item row below
                ' is linked through iTenderID.
                iTenderID = sc.Parameters("@TenderID").Value
                sImportStatus = sImportStatus & "USPJEŠNO: Import predmeta: " & eb_Obmetro & " Obveznik: " & sPartnerNAZIV & vbNewLine
                sc.Dispose()
            Catch ex As Exception
                sImportStatus = sImportStatus & "GREŠKA: " & ex.Message & vbNewLine
                sc.Dispose()
                ' When the header insert fails, no item rows are attempted and the totals update
                ' and file copy are skipped.
                Return sImportStatus
            End Try
            ' Second pass: only the children of the "items" element are used, and each "item"
            ' child becomes one tblTenderiKupciEE row.
            For Each item As XmlNode In xmlDoc.DocumentElement.ChildNodes
                For Each subItem As XmlNode In item
                    If item.Name = "items" Then
                        If subItem.Name = "item" Then
                            ' INSERT TenderEE
                            For Each itemData As XmlNode In subItem
                                ' sKOD and sGRP are declared outside the loops, so an item without
                                ' an electronic-waste-grade element reuses the previous item's
                                ' code and group. A grade without a "code" child throws here,
                                ' outside any Try, after the header has already been inserted.
                                If itemData.Name = "electronic-waste-grade" Then
                                    ' Spaces are removed from the code, and the group is the text
                                    ' before the first dot: " 1 .2" becomes "1.2" with group "1".
                                    ' A code without a dot is its own group.
                                    sKOD = itemData("code").InnerText.Trim.Replace(" ", "")
                                    iIndex = sKOD.IndexOf(".")
                                    If iIndex >= 0 Then sGRP = sKOD.Substring(0, iIndex) Else sGRP = sKOD
                                End If
                            Next
                            ' INSERT EE
                            '   tariff-number
                            Dim sEE_TarifniBroj As String = ""
                            Try
                                ' A missing tariff-number makes the indexer return Nothing, and
                                ' the resulting exception is turned into an empty tariff number.
                                sEE_TarifniBroj = subItem("tariff-number").InnerText.Trim
                            Catch
                                sEE_TarifniBroj = ""
                            End Try
                            sSQL = ""
                            sSQL = sSQL & " INSERT INTO tblTenderiKupciEE ( "
                            sSQL = sSQL & " TenderID, RazredID, PodRazredID, TarifniBroj, Tezina, PocStanje, Uvezeno, Proizvedeno, "
                            sSQL = sSQL & " Izvezeno, PlasiranoFBIH, PlasiranoRS, PlasiranoBD, ZakStanje"
                            sSQL = sSQL & " ) "
                            sSQL = sSQL & " VALUES "
                            sSQL = sSQL & " ( "
                            sSQL = sSQL & " @TenderID, @RazredID, @PodRazredID, @TarifniBroj, @Tezina, @PocStanje, @Uvezeno, @Proizvedeno, "
                            sSQL = sSQL & " @Izvezeno, @PlasiranoFBIH, @PlasiranoRS, @PlasiranoBD, @ZakStanje"
                            sSQL = sSQL & " ) "
                            sSQL = sSQL & " SELECT @TenderID=@@IDENTITY FROM tblTenderiKupci "
                            sc = New SqlCommand(sSQL, AppGetDB)
                            sc.CommandType = CommandType.Text
                            ' Every item row gets the header identity from the first insert. The
                            ' trailing SELECT in the statement only assigns to this input
                            ' parameter.
                            scp = New SqlParameter("@TenderID", SqlDbType.Int) : scp.Value = iTenderID : sc.Parameters.Add(scp)
                            scp = New SqlParameter("@RazredID", SqlDbType.NVarChar, 10) : scp.Value = sGRP : sc.Parameters.Add(scp)
                            scp = New SqlParameter("@PodRazredID", SqlDbType.NVarChar, 10) : scp.Value = sKOD : sc.Parameters.Add(scp)
                            scp = New SqlParameter("@TarifniBroj", SqlDbType.NVarChar, 20) : scp.Value = sEE_TarifniBroj : sc.Parameters.Add(scp)
                            ' Weight is always stored as 0; only the eight amounts come from the
                            ' report.
                            scp = New SqlParameter("@Tezina", SqlDbType.Decimal) : scp.Value = 0D : sc.Parameters.Add(scp)
                            ' Amounts are passed as text with dots swapped for the current
                            ' decimal separator. A failed row, including one with a missing
                            ' amount element, is recorded in the status and the remaining items
                            ' are still inserted.
                            Try
                                ' For example, "12.5" becomes "12,5" under a culture whose decimal
                                ' separator is a comma. Parameters are added one by one, so a
                                ' missing element throws before ExecuteNonQuery and that row is
                                ' skipped.
                                scp = New SqlParameter("@PocStanje", SqlDbType.Decimal) : scp.Value = subItem("initial-amount").InnerText.Replace(".", CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator) : sc.Parameters.Add(scp)
                                scp = New SqlParameter("@Uvezeno", SqlDbType.Decimal) : scp.Value = subItem("imported-amount").InnerText.Replace(".", CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator) : sc.Parameters.Add(scp)
                                scp = New SqlParameter("@Proizvedeno", SqlDbType.Decimal) : scp.Value = subItem("manufactured-amount").InnerText.Replace(".", CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator) : sc.Parameters.Add(scp)
                                scp = New SqlParameter("@Izvezeno", SqlDbType.Decimal) : scp.Value = subItem("exported-amount").InnerText.Replace(".", CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator) : sc.Parameters.Add(scp)
                                scp = New SqlParameter("@PlasiranoFBIH", SqlDbType.Decimal) : scp.Value = subItem("fbih-placed").InnerText.Replace(".", CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator) : sc.Parameters.Add(scp)
                                scp = New SqlParameter("@PlasiranoRS", SqlDbType.Decimal) : scp.Value = subItem("rs-placed").InnerText.Replace(".", CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator) : sc.Parameters.Add(scp)
                                scp = New SqlParameter("@PlasiranoBD", SqlDbType.Decimal) : scp.Value = subItem("bd-placed").InnerText.Replace(".", CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator) : sc.Parameters.Add(scp)
                                scp = New SqlParameter("@ZakStanje", SqlDbType.Decimal) : scp.Value = subItem("final-amount").InnerText.Replace(".", CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator) : sc.Parameters.Add(scp)
                                sc.ExecuteNonQuery()
                            Catch ex As Exception
                                sImportStatus = sImportStatus & "GREŠKA: " & ex.Message & vbNewLine
                            End Try
                            ' The command is disposed after every item, whether its insert
                            ' succeeded or not.
                            sc.Dispose()
                        End If
                    End If
                Next
            Next
            ' =================================================================================================================
            ' UPDATE TABELA 
            ' =================================================================================================================
            AzurirajTotalEE(iTenderID, iPolugodište, eb_A_OSOBAIME)
            ' =================================================================================================================
            KopirajDatoteku(FullXMLDatoteka)
        End If
        ' When a partner was found, the totals update and file copy have already run, even if some
        ' item rows failed. The status then holds the success line followed by one "GREŠKA" line
        ' per failed item.
        Return sImportStatus
    End Function

End Class
