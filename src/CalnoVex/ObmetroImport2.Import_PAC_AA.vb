' Imports one XML packaging-waste report into a single new tblTenderiKupci row and returns a
' message string about the outcome. The XML is loaded first, then the file name is checked against
' rows already imported. Next the root's children are walked: reporter and operator details and
' the year are collected, and each item's eleven amounts are added to the totals of one of eight
' waste categories chosen by the item's code. The partner is then found by JIB, its city is read,
' a rate is picked from the year, and everything is written in one parameterised INSERT. After
' that, the new row id goes to AzurirajTotalAA and the file path goes to KopirajDatoteku.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Xml

Partial Public Class ObmetroImport2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Expected failures come back as text rather than exceptions. A file that cannot be loaded
    ''' returns the loader's own message, while a duplicate file, an unknown waste code or a missing
    ''' partner each return a GREŠKA line. Otherwise the result holds the collected success or
    ''' insert-error lines. Exceptions from the unguarded database reads, and from parsing the year
    ''' or the amounts, are not caught here and reach the caller.
    ''' </summary>
    Private Function Import_PAC_AA(ByVal FullXMLDatoteka As String) As String
        Dim sResult As String = ""
        ' sGreske collects message lines, each ending in vbCrLf. After the duplicate check, every
        ' return path hands it back through sResult.
        Dim sGreske As String = ""
        ' sExec and cmdInsert are reused for every command in this function, and each command is
        ' disposed before the variable gets the next one.
        Dim sExec As String = ""
        Dim cmdInsert As SqlCommand
        Dim paramNew As SqlParameter
        Dim xmlDoc As New XmlDocument
        ' The file is loaded before any database query, so an unreadable or malformed file returns
        ' without touching the database. The returned text is the bare exception message with no
        ' prefix.
        Try
            xmlDoc.Load(FullXMLDatoteka)
        Catch ex As Exception
            sResult = ex.Message
            Return sResult
        End Try

        ' A file counts as a duplicate when its name without extension already appears in OBMETRO.
        ' The check runs before the XML contents are read, so a renamed copy of an already
        ' imported report is not caught here.
        sExec = "SELECT COUNT(TenderID) AS iCOUNT FROM tblTenderiKupci WHERE OBMETRO=@OBMETRO "
        cmdInsert = New SqlCommand(sExec, AppGetDB)
        cmdInsert.CommandType = CommandType.Text
        cmdInsert.Parameters.AddWithValue("@OBMETRO", Path.GetFileNameWithoutExtension(FullXMLDatoteka))
        ' Only a count above zero matters, so one earlier row with this name or several give the
        ' same rejection.
        Dim iCOUNT As Integer = NullToNula(cmdInsert.ExecuteScalar())
        cmdInsert.Dispose()
        If iCOUNT > 0 Then
            sResult = "GREŠKA: " & "Selektirali ste datoteku za import koja vec postoji u sistemu: " & Path.GetFileNameWithoutExtension(FullXMLDatoteka)
            Return sResult
        End If

        Dim sPartnerID As String = ""
        Dim sPartnerName As String = ""
        ' sWBCode keeps this fixed value and is written to A_KATEGORIJA, not to WBCODE, which
        ' receives the year.
        Dim sWBCode As String = "00000"
        Dim sPartnerJIB As String = ""
        Dim iLocationID As Integer = 0
        ' iGodina stays 0 when the report has no document-year element. That case takes the Case
        ' Else rate below and appears as "0" in WBCODE and in the title text.
        Dim iGodina As Integer = 0
        ' dStopa is set only after a partner has been found, just before the insert.
        Dim dStopa As Decimal = 0
        Dim sVrstaOtpada As String = ""
        ' iNewTenderID stays 0 unless the insert returns the new identity through the output
        ' parameter.
        Dim iNewTenderID As Integer = 0
        ' The trimmed file name without extension is stored as OBMETRO, and the next import
        ' compares against it.
        Dim svOBMETRO As String = Path.GetFileNameWithoutExtension(FullXMLDatoteka).Trim()
        Dim vSifDjelatnosti As String = ""
        Dim vNazDjelatnosti As String = ""
        Dim vPredIme As String = ""
        Dim vPredFunkcija As String = ""
        Dim vPredTelefon As String = ""
        Dim vPredEmail As String = ""
        ' The vPren variables are filled from the operator element, and their names do not match
        ' their contents. vPrenTenderID gets the operator full-name, vPrenTelefon its id-number
        ' and vPrenEmail its phone-number. They are later written to A_PREN_NAZIV, A_PREN_REG and
        ' A_PREN_TELEFON.
        Dim vPrenTenderID As String = ""
        Dim vPrenTelefon As String = ""
        Dim vPrenEmail As String = ""
        Dim vPrenEmailAdresa As String = ""
        ' The note keeps the full file name with its extension, unlike OBMETRO.
        Dim vNapomena As String = "Obmetro Import " & Path.GetFileName(FullXMLDatoteka)
        ' The per-item amounts are overwritten for every item element and then added to the totals
        ' of that item's category. They carry no value from one item into the next item's totals.
        Dim V_PS_Dio As Decimal = 0
        Dim V_UU_Dio As Decimal = 0
        Dim V_UP_Dio As Decimal = 0
        Dim V_UI_Dio As Decimal = 0
        Dim V_PL_NEP_FBIH_Dio As Decimal = 0
        Dim V_PL_NEP_RS_Dio As Decimal = 0
        Dim V_PL_NEP_BD_Dio As Decimal = 0
        Dim V_PL_POV_FBIH_Dio As Decimal = 0
        Dim V_PL_POV_RS_Dio As Decimal = 0
        Dim V_PL_POV_BD_Dio As Decimal = 0
        Dim V_ZS_Dio As Decimal = 0

        ' Each category has eleven running totals, one group per accepted code: P_ for 150101, PL_
        ' for 150102, D_ for 150103, M_ for 150104, K_ for 150105, MJ_ for 150106, S_ for 150107
        ' and OP_ for 150110. They start at zero, so a category with no items is inserted as
        ' zeros.
        Dim P_PS As Decimal = 0
        Dim P_UU As Decimal = 0
        Dim P_UP As Decimal = 0
        Dim P_UI As Decimal = 0
        Dim P_PL_NEP_FBIH As Decimal = 0
        Dim P_PL_NEP_RS As Decimal = 0
        Dim P_PL_NEP_BD As Decimal = 0
        Dim P_PL_POV_FBIH As Decimal = 0
        Dim P_PL_POV_RS As Decimal = 0
        Dim P_PL_POV_BD As Decimal = 0
        Dim P_ZS As Decimal = 0

        Dim PL_PS As Decimal = 0
        Dim PL_UU As Decimal = 0
        Dim PL_UP As Decimal = 0
        Dim PL_UI As Decimal = 0
        Dim PL_PL_NEP_FBIH As Decimal = 0
        Dim PL_PL_NEP_RS As Decimal = 0
        Dim PL_PL_NEP_BD As Decimal = 0
        Dim PL_PL_POV_FBIH As Decimal = 0
        Dim PL_PL_POV_RS As Decimal = 0
        Dim PL_PL_POV_BD As Decimal = 0
        Dim PL_ZS As Decimal = 0

        Dim D_PS As Decimal = 0
        Dim D_UU As Decimal = 0
        Dim D_UP As Decimal = 0
        Dim D_UI As Decimal = 0
        Dim D_PL_NEP_FBIH As Decimal = 0
        Dim D_PL_NEP_RS As Decimal = 0
        Dim D_PL_NEP_BD As Decimal = 0
        Dim D_PL_POV_FBIH As Decimal = 0
        Dim D_PL_POV_RS As Decimal = 0
        Dim D_PL_POV_BD As Decimal = 0
        Dim D_ZS As Decimal = 0

        Dim M_PS As Decimal = 0
        Dim M_UU As Decimal = 0
        Dim M_UP As Decimal = 0
        Dim M_UI As Decimal = 0
        Dim M_PL_NEP_FBIH As Decimal = 0
        Dim M_PL_NEP_RS As Decimal = 0
        Dim M_PL_NEP_BD As Decimal = 0
        Dim M_PL_POV_FBIH As Decimal = 0
        Dim M_PL_POV_RS As Decimal = 0
        Dim M_PL_POV_BD As Decimal = 0
        Dim M_ZS As Decimal = 0

        Dim K_PS As Decimal = 0
        Dim K_UU As Decimal = 0
        Dim K_UP As Decimal = 0
        Dim K_UI As Decimal = 0
        Dim K_PL_NEP_FBIH As Decimal = 0
        Dim K_PL_NEP_RS As Decimal = 0
        Dim K_PL_NEP_BD As Decimal = 0
        Dim K_PL_POV_FBIH As Decimal = 0
        Dim K_PL_POV_RS As Decimal = 0
        Dim K_PL_POV_BD As Decimal = 0
        Dim K_ZS As Decimal = 0

        Dim MJ_PS As Decimal = 0
        Dim MJ_UU As Decimal = 0
        Dim MJ_UP As Decimal = 0
        Dim MJ_UI As Decimal = 0
        Dim MJ_PL_NEP_FBIH As Decimal = 0
        Dim MJ_PL_NEP_RS As Decimal = 0
        Dim MJ_PL_NEP_BD As Decimal = 0
        Dim MJ_PL_POV_FBIH As Decimal = 0
        Dim MJ_PL_POV_RS As Decimal = 0
        Dim MJ_PL_POV_BD As Decimal = 0
        Dim MJ_ZS As Decimal = 0

        Dim S_PS As Decimal = 0
        Dim S_UU As Decimal = 0
        Dim S_UP As Decimal = 0
        Dim S_UI As Decimal = 0
        Dim S_PL_NEP_FBIH As Decimal = 0
        Dim S_PL_NEP_RS As Decimal = 0
        Dim S_PL_NEP_BD As Decimal = 0
        Dim S_PL_POV_FBIH As Decimal = 0
        Dim S_PL_POV_RS As Decimal = 0
        Dim S_PL_POV_BD As Decimal = 0
        Dim S_ZS As Decimal = 0

        Dim OP_PS As Decimal = 0
        Dim OP_UU As Decimal = 0
        Dim OP_UP As Decimal = 0
        Dim OP_UI As Decimal = 0
        Dim OP_PL_NEP_FBIH As Decimal = 0
        Dim OP_PL_NEP_RS As Decimal = 0
        Dim OP_PL_NEP_BD As Decimal = 0
        Dim OP_PL_POV_FBIH As Decimal = 0
        Dim OP_PL_POV_RS As Decimal = 0
        Dim OP_PL_POV_BD As Decimal = 0
        Dim OP_ZS As Decimal = 0

        ' Only two levels are walked: the root's children and their children. Unknown element
        ' names at either level are ignored. Element order matters only in that the first
        ' non-empty value of each reporter and operator field is kept.
        For Each node As XmlNode In xmlDoc.DocumentElement.ChildNodes
            For Each innerNode As XmlNode In node
                If node.Name = "reporter" Then
                    If innerNode.Name = "id-number" Then
                        ' The empty test makes the first value win. A later reporter element with
                        ' another id-number does not replace it, but a value found after an empty
                        ' first one does.
                        If sPartnerJIB = "" Then
                            sPartnerJIB = innerNode.InnerText
                        End If
                    ElseIf innerNode.Name = "full-name" Then
                        If sPartnerName = "" Then
                            sPartnerName = innerNode.InnerText
                        End If
                    ElseIf innerNode.Name = "business-activity-code" Then
                        If vSifDjelatnosti = "" Then
                            vSifDjelatnosti = innerNode.InnerText
                        End If
                    ElseIf innerNode.Name = "business-activity-name" Then
                        If vNazDjelatnosti = "" Then
                            vNazDjelatnosti = innerNode.InnerText
                        End If
                    ElseIf innerNode.Name = "authorized-person" Then
                        If vPredIme = "" Then
                            vPredIme = innerNode.InnerText
                        End If
                    ElseIf innerNode.Name = "function" Then
                        If vPredFunkcija = "" Then
                            vPredFunkcija = innerNode.InnerText
                        End If
                    ElseIf innerNode.Name = "phone-number" Then
                        If vPredTelefon = "" Then
                            vPredTelefon = innerNode.InnerText
                        End If
                    End If
                ElseIf node.Name = "operator" Then
                    If innerNode.Name = "full-name" Then
                        If vPrenTenderID = "" Then
                            vPrenTenderID = innerNode.InnerText
                        End If
                    ElseIf innerNode.Name = "id-number" Then
                        If vPrenTelefon = "" Then
                            vPrenTelefon = innerNode.InnerText
                        End If
                    ElseIf innerNode.Name = "phone-number" Then
                        If vPrenEmail = "" Then
                            vPrenEmail = innerNode.InnerText
                        End If
                    End If
                ElseIf node.Name = "document-year" Then
                    ' The text inside document-year is the element's only child, so
                    ' innerNode.InnerText is the year itself. CInt throws on text such as "2015a",
                    ' and that exception leaves the function before anything is inserted.
                    If iGodina = 0 Then
                        iGodina = CInt(innerNode.InnerText)
                    End If
                ElseIf node.Name = "items" Then
                    ' Every amount element except bd-reusable-amount must be present. Indexing a
                    ' missing child returns Nothing, and reading its InnerText then throws out of
                    ' the function, with no row inserted.
                    If innerNode.Name = "item" Then
                        ' A comma becomes a point and the XML amounts are parsed with the
                        ' invariant culture, so "12.5" and "12,5" both read as 12.5 under any
                        ' culture.
                        V_PS_Dio = Decimal.Parse(innerNode("initial-amount").InnerText.ToString().Replace(",", "."), Globalization.CultureInfo.InvariantCulture)
                        V_UU_Dio = Decimal.Parse(innerNode("imported-amount").InnerText.ToString().Replace(",", "."), Globalization.CultureInfo.InvariantCulture) 'uvezeno
                        V_UP_Dio = Decimal.Parse(innerNode("manufactured-amount").InnerText.ToString().Replace(",", "."), Globalization.CultureInfo.InvariantCulture) 'industrija-proizvedeno
                        V_UI_Dio = Decimal.Parse(innerNode("exported-amount").InnerText.ToString().Replace(",", "."), Globalization.CultureInfo.InvariantCulture) 'izvezeno
                        V_PL_NEP_FBIH_Dio = Decimal.Parse(innerNode("fbih-non-reusable-amount").InnerText.ToString().Replace(",", "."), Globalization.CultureInfo.InvariantCulture)
                        V_PL_NEP_RS_Dio = Decimal.Parse(innerNode("rs-non-reusable-amount").InnerText.ToString().Replace(",", "."), Globalization.CultureInfo.InvariantCulture)
                        V_PL_NEP_BD_Dio = Decimal.Parse(innerNode("bd-non-reusable-amount").InnerText.ToString().Replace(",", "."), Globalization.CultureInfo.InvariantCulture)
                        V_PL_POV_FBIH_Dio = Decimal.Parse(innerNode("fbih-reusable-amount").InnerText.ToString().Replace(",", "."), Globalization.CultureInfo.InvariantCulture)
                        V_PL_POV_RS_Dio = Decimal.Parse(innerNode("rs-reusable-amount").InnerText.ToString().Replace(",", "."), Globalization.CultureInfo.InvariantCulture)
                        ' A report without bd-reusable-amount has no reusable amount for BD.
                        If innerNode("bd-reusable-amount") Is Nothing Then
                            V_PL_POV_BD_Dio = 0
                        Else
                            V_PL_POV_BD_Dio = Decimal.Parse(innerNode("bd-reusable-amount").InnerText.ToString().Replace(",", "."), Globalization.CultureInfo.InvariantCulture)
                        End If
                        V_ZS_Dio = Decimal.Parse(innerNode("final-amount").InnerText.ToString().Replace(",", "."), Globalization.CultureInfo.InvariantCulture)
                        ' When an item has several packaged-waste-category children, the code of
                        ' the last one is used.
                        For Each innerInnerNode As XmlNode In innerNode
                            If innerInnerNode.Name = "packaged-waste-category" Then
                                ' Spaces inside the code are removed as well as around it, so " 15
                                ' 01 01 " becomes "150101" and matches the first case.
                                sVrstaOtpada = innerInnerNode("code").InnerText.Trim().Replace(" ", "")
                            End If
                        Next
                        ' Example: two items coded 150102 with initial-amount "3.5" and "1,25"
                        ' leave PL_PS at 4.75, while every other category's PS total stays zero.
                        Select Case sVrstaOtpada
                            Case "150101"
                                P_PS += V_PS_Dio
                                P_UU += V_UU_Dio
                                P_UP += V_UP_Dio
                                P_UI += V_UI_Dio
                                P_PL_NEP_FBIH += V_PL_NEP_FBIH_Dio
                                P_PL_NEP_RS += V_PL_NEP_RS_Dio
                                P_PL_NEP_BD += V_PL_NEP_BD_Dio
                                P_PL_POV_FBIH += V_PL_POV_FBIH_Dio
                                P_PL_POV_RS += V_PL_POV_RS_Dio
                                P_PL_POV_BD += V_PL_POV_BD_Dio
                                P_ZS += V_ZS_Dio
                            Case "150102"
                                PL_PS += V_PS_Dio
                                PL_UU += V_UU_Dio
                                PL_UP += V_UP_Dio
                                PL_UI += V_UI_Dio
                                PL_PL_NEP_FBIH += V_PL_NEP_FBIH_Dio
                                PL_PL_NEP_RS += V_PL_NEP_RS_Dio
                                PL_PL_NEP_BD += V_PL_NEP_BD_Dio
                                PL_PL_POV_FBIH += V_PL_POV_FBIH_Dio
                                PL_PL_POV_RS += V_PL_POV_RS_Dio
                                PL_PL_POV_BD += V_PL_POV_BD_Dio
                                PL_ZS += V_ZS_Dio
                            Case "150103"
                                D_PS += V_PS_Dio
                                D_UU += V_UU_Dio
                                D_UP += V_UP_Dio
                                D_UI += V_UI_Dio
                                D_PL_NEP_FBIH += V_PL_NEP_FBIH_Dio
                                D_PL_NEP_RS += V_PL_NEP_RS_Dio
                                D_PL_NEP_BD += V_PL_NEP_BD_Dio
                                D_PL_POV_FBIH += V_PL_POV_FBIH_Dio
                                D_PL_POV_RS += V_PL_POV_RS_Dio
                                D_PL_POV_BD += V_PL_POV_BD_Dio
                                D_ZS += V_ZS_Dio
                            Case "150104"
                                M_PS += V_PS_Dio
                                M_UU += V_UU_Dio
                                M_UP += V_UP_Dio
                                M_UI += V_UI_Dio
                                M_PL_NEP_FBIH += V_PL_NEP_FBIH_Dio
                                M_PL_NEP_RS += V_PL_NEP_RS_Dio
                                M_PL_NEP_BD += V_PL_NEP_BD_Dio
                                M_PL_POV_FBIH += V_PL_POV_FBIH_Dio
                                M_PL_POV_RS += V_PL_POV_RS_Dio
                                M_PL_POV_BD += V_PL_POV_BD_Dio
                                M_ZS += V_ZS_Dio
                            Case "150105"
                                K_PS += V_PS_Dio
                                K_UU += V_UU_Dio
                                K_UP += V_UP_Dio
                                K_UI += V_UI_Dio
                                K_PL_NEP_FBIH += V_PL_NEP_FBIH_Dio
                                K_PL_NEP_RS += V_PL_NEP_RS_Dio
                                K_PL_NEP_BD += V_PL_NEP_BD_Dio
                                K_PL_POV_FBIH += V_PL_POV_FBIH_Dio
                                K_PL_POV_RS += V_PL_POV_RS_Dio
                                K_PL_POV_BD += V_PL_POV_BD_Dio
                                K_ZS += V_ZS_Dio
                            Case "150106"
                                MJ_PS += V_PS_Dio
                                MJ_UU += V_UU_Dio
                                MJ_UP += V_UP_Dio
                                MJ_UI += V_UI_Dio
                                MJ_PL_NEP_FBIH += V_PL_NEP_FBIH_Dio
                                MJ_PL_NEP_RS += V_PL_NEP_RS_Dio
                                MJ_PL_NEP_BD += V_PL_NEP_BD_Dio
                                MJ_PL_POV_FBIH += V_PL_POV_FBIH_Dio
                                MJ_PL_POV_RS += V_PL_POV_RS_Dio
                                MJ_PL_POV_BD += V_PL_POV_BD_Dio
                                MJ_ZS += V_ZS_Dio
                            Case "150107"
                                S_PS += V_PS_Dio
                                S_UU += V_UU_Dio
                                S_UP += V_UP_Dio
                                S_UI += V_UI_Dio
                                S_PL_NEP_FBIH += V_PL_NEP_FBIH_Dio
                                S_PL_NEP_RS += V_PL_NEP_RS_Dio
                                S_PL_NEP_BD += V_PL_NEP_BD_Dio
                                S_PL_POV_FBIH += V_PL_POV_FBIH_Dio
                                S_PL_POV_RS += V_PL_POV_RS_Dio
                                S_PL_POV_BD += V_PL_POV_BD_Dio
                                S_ZS += V_ZS_Dio
                            Case "150110"
                                OP_PS += V_PS_Dio
                                OP_UU += V_UU_Dio
                                OP_UP += V_UP_Dio
                                OP_UI += V_UI_Dio
                                OP_PL_NEP_FBIH += V_PL_NEP_FBIH_Dio
                                OP_PL_NEP_RS += V_PL_NEP_RS_Dio
                                OP_PL_NEP_BD += V_PL_NEP_BD_Dio
                                OP_PL_POV_FBIH += V_PL_POV_FBIH_Dio
                                OP_PL_POV_RS += V_PL_POV_RS_Dio
                                OP_PL_POV_BD += V_PL_POV_BD_Dio
                                OP_ZS += V_ZS_Dio
                            ' An unknown code stops the whole import at once. Nothing is inserted,
                            ' the totals gathered so far are dropped, and the message carries only
                            ' the JIB read so far, which is empty if the reporter element comes
                            ' after the items.
                            Case Else
                                sGreske &= "Nepoznata kategorija otpada:" & sVrstaOtpada & " za obveznika " & sPartnerJIB & " u datoteci:" & Path.GetFileNameWithoutExtension(FullXMLDatoteka) & vbCrLf
                                sResult = sGreske
                                Return sResult
                        End Select
                    End If
                End If
            Next
        Next
        sPartnerID = ""
        sExec = ""
        ' When several partners share one JIB, TOP 1 with ORDER BY PartnerName DESC picks the one
        ' whose name sorts last. An empty JIB is sent as it is and matches only partners stored
        ' with an empty JIB.
        sExec = "SELECT TOP 1 PartnerID FROM tblPartners WHERE PartnerJIB=@PartnerJIB ORDER BY PartnerName DESC "
        cmdInsert = New SqlCommand(sExec, AppGetDB)
        cmdInsert.CommandType = CommandType.Text
        cmdInsert.Parameters.AddWithValue("@PartnerJIB", sPartnerJIB)
        sPartnerID = NullToPrazno(cmdInsert.ExecuteScalar())
        cmdInsert.Dispose()
        ' No row is inserted without a partner, and the returned text is this single message line.
        If sPartnerID = "" Then
            sGreske &= "Nedostaje Partner sa JIB:" & sPartnerJIB & " u datoteci:" & Path.GetFileNameWithoutExtension(FullXMLDatoteka) & vbCrLf
            sResult = sGreske
            Return sResult
        Else
            sExec = ""
            ' The new row's LocationID is the partner's PartnerCityID, read by the PartnerID just
            ' found.
            sExec = "SELECT PartnerCityID FROM tblPartners WHERE PartnerID=@PartnerID"
            cmdInsert = New SqlCommand(sExec, AppGetDB)
            cmdInsert.CommandType = CommandType.Text
            cmdInsert.Parameters.AddWithValue("@PartnerID", sPartnerID)
            iLocationID = NullToNula(cmdInsert.ExecuteScalar())
            cmdInsert.Dispose()
            ' The rate depends on the report year: 2012 gives 0.08, 2013 gives 0.13, 2014 gives
            ' 0.2 and 2015 gives 0.25. Every later year, any earlier year and the default 0 all
            ' give 0.35. The rate is written only to A_KOEF_NAC.
            Select Case iGodina
                Case CInt("2012") : dStopa = CDec("0.08")
                Case CInt("2013") : dStopa = CDec("0.13")
                Case CInt("2014") : dStopa = CDec("0.2")
                Case CInt("2015") : dStopa = CDec("0.25")
                Case CInt("2016") : dStopa = CDec("0.35")
                Case CInt("2017") : dStopa = CDec("0.35")
                Case CInt("2018") : dStopa = CDec("0.35")
                Case CInt("2019") : dStopa = CDec("0.35")
                Case Else : dStopa = CDec("0.35")
            End Select
            sExec = ""
            ' The column list and the VALUES list are matched by position, so a column added or
            ' removed must change at the same place in both lists. The vbCrLf pieces only break
            ' lines in the SQL text.
            sExec &= " INSERT INTO tblTenderiKupci (OBMETRO,ProjectID,WBCODE,NazivLoc,NazivEng,PartnerID,LocationID,"
            sExec &= " UserID,Vrsta,Z_KM_UKUPNO,Z_NACIN,Z_STATUS,A_KAT_OTPAD, "
            sExec &= " A_KATEGORIJA,A_SIFDJELATNOSTI,A_NAZDJELATNOSTI,A_PRED_IME,A_PRED_FUNKCIJA,A_PRED_TELEFON,A_PRED_EMAIL, "
            sExec &= " A_PREN_NAZIV,A_PREN_REG,A_PREN_TELEFON,A_PREN_EMAIL,NAPOMENA, "
            sExec &= " A_PAPIR_PS, A_PAPIR_UU, A_PAPIR_UP, A_PAPIR_UI, A_PAPIR_PL_NEP_FBIH, A_PAPIR_PL_NEP_RS, A_PAPIR_PL_NEP_BD,  " & vbCrLf
            sExec &= " A_PAPIR_PL_POV_FBIH, A_PAPIR_PL_POV_RS, A_PAPIR_PL_POV_BD, A_PAPIR_ZS, A_PLASTIKA_PS, A_PLASTIKA_UU, A_PLASTIKA_UP,  " & vbCrLf
            sExec &= " A_PLASTIKA_UI, A_PLASTIKA_PL_NEP_FBIH, A_PLASTIKA_PL_NEP_RS, A_PLASTIKA_PL_NEP_BD, A_PLASTIKA_PL_POV_FBIH,  " & vbCrLf
            sExec &= " A_PLASTIKA_PL_POV_RS, A_PLASTIKA_PL_POV_BD, A_PLASTIKA_ZS, A_DRVO_PS, A_DRVO_UU, A_DRVO_UP, A_DRVO_UI, A_DRVO_PL_NEP_FBIH,  " & vbCrLf
            sExec &= " A_DRVO_PL_NEP_RS, A_DRVO_PL_NEP_BD, A_DRVO_PL_POV_FBIH, A_DRVO_PL_POV_RS, A_DRVO_PL_POV_BD, A_DRVO_ZS, A_METAL_PS,  " & vbCrLf
            sExec &= " A_METAL_UU, A_METAL_UP, A_METAL_UI, A_METAL_PL_NEP_FBIH, A_METAL_PL_NEP_RS, A_METAL_PL_NEP_BD, A_METAL_PL_POV_FBIH,  " & vbCrLf
            sExec &= " A_METAL_PL_POV_RS, A_METAL_PL_POV_BD, A_METAL_ZS, A_KOMPOZIT_PS, A_KOMPOZIT_UU, A_KOMPOZIT_UP, A_KOMPOZIT_UI,  " & vbCrLf
            sExec &= " A_KOMPOZIT_PL_NEP_FBIH, A_KOMPOZIT_PL_NEP_RS, A_KOMPOZIT_PL_NEP_BD, A_KOMPOZIT_PL_POV_FBIH, A_KOMPOZIT_PL_POV_RS,  " & vbCrLf
            sExec &= " A_KOMPOZIT_PL_POV_BD, A_KOMPOZIT_ZS, A_MJESANI_PS, A_MJESANI_UU, A_MJESANI_UP, A_MJESANI_UI, A_MJESANI_PL_NEP_FBIH,  " & vbCrLf
            sExec &= " A_MJESANI_PL_NEP_RS, A_MJESANI_PL_NEP_BD, A_MJESANI_PL_POV_FBIH, A_MJESANI_PL_POV_RS, A_MJESANI_PL_POV_BD, A_MJESANI_ZS,  " & vbCrLf
            sExec &= " A_STAKLO_PS, A_STAKLO_UU, A_STAKLO_UP, A_STAKLO_UI, A_STAKLO_PL_NEP_FBIH, A_STAKLO_PL_NEP_RS, A_STAKLO_PL_NEP_BD,  " & vbCrLf
            sExec &= " A_STAKLO_PL_POV_FBIH, A_STAKLO_PL_POV_RS, A_STAKLO_PL_POV_BD, A_STAKLO_ZS, A_OPASNI_PS, A_OPASNI_UU, A_OPASNI_UP,  " & vbCrLf
            sExec &= " A_OPASNI_UI, A_OPASNI_PL_NEP_FBIH, A_OPASNI_PL_NEP_RS, A_OPASNI_PL_NEP_BD, A_OPASNI_PL_POV_FBIH, A_OPASNI_PL_POV_RS,  " & vbCrLf
            sExec &= " A_OPASNI_PL_POV_BD, A_OPASNI_ZS, " & vbCrLf
            sExec &= " A_KOEF_PAPIR,A_KOEF_PLASTIKA,A_KOEF_DRVO,A_KOEF_METAL,A_KOEF_KOMPOZIT,A_KOEF_MJESANI,"
            sExec &= " A_KOEF_STAKLO,A_KOEF_OPASNI, A_KOEF_NAC, A_OPCA_KOEF, E_POLUGOD "
            sExec &= " ) VALUES ("
            ' NazivEng is written as an empty literal rather than a parameter.
            sExec &= " @OBMETRO,@ProjectID,@WBCODE,@NazivLoc,'',@PartnerID,@LocationID,"
            ' Vrsta, Z_KM_UKUPNO, Z_NACIN and Z_STATUS are fixed literals, so every imported row
            ' starts with the same type, a zero total and the same status text.
            sExec &= " @UserID,1,0,'Ispusti','1. Izvještaj zaprimljen u Fond',@A_KAT_OTPAD, "
            sExec &= " @A_KATEGORIJA,@A_SIFDJELATNOSTI,@A_NAZDJELATNOSTI,@A_PRED_IME,@A_PRED_FUNKCIJA,@A_PRED_TELEFON,@A_PRED_EMAIL, "
            sExec &= " @A_PREN_NAZIV,@A_PREN_REG,@A_PREN_TELEFON,@A_PREN_EMAIL,@NAPOMENA, "
            sExec &= " @A_PAPIR_PS, @A_PAPIR_UU, @A_PAPIR_UP, @A_PAPIR_UI, @A_PAPIR_PL_NEP_FBIH, @A_PAPIR_PL_NEP_RS,  " & vbCrLf
            sExec &= " @A_PAPIR_PL_NEP_BD, @A_PAPIR_PL_POV_FBIH, @A_PAPIR_PL_POV_RS, @A_PAPIR_PL_POV_BD, @A_PAPIR_ZS, @A_PLASTIKA_PS,  " & vbCrLf
            sExec &= " @A_PLASTIKA_UU, @A_PLASTIKA_UP, @A_PLASTIKA_UI, @A_PLASTIKA_PL_NEP_FBIH, @A_PLASTIKA_PL_NEP_RS, @A_PLASTIKA_PL_NEP_BD,  " & vbCrLf
            sExec &= " @A_PLASTIKA_PL_POV_FBIH, @A_PLASTIKA_PL_POV_RS, @A_PLASTIKA_PL_POV_BD, @A_PLASTIKA_ZS, @A_DRVO_PS, @A_DRVO_UU,  " & vbCrLf
            sExec &= " @A_DRVO_UP, @A_DRVO_UI, @A_DRVO_PL_NEP_FBIH, @A_DRVO_PL_NEP_RS, @A_DRVO_PL_NEP_BD, @A_DRVO_PL_POV_FBIH,  " & vbCrLf
            sExec &= " @A_DRVO_PL_POV_RS, @A_DRVO_PL_POV_BD, @A_DRVO_ZS, @A_METAL_PS, @A_METAL_UU, @A_METAL_UP, @A_METAL_UI,  " & vbCrLf
            sExec &= " @A_METAL_PL_NEP_FBIH, @A_METAL_PL_NEP_RS, @A_METAL_PL_NEP_BD, @A_METAL_PL_POV_FBIH, @A_METAL_PL_POV_RS,  " & vbCrLf
            sExec &= " @A_METAL_PL_POV_BD, @A_METAL_ZS, @A_KOMPOZIT_PS, @A_KOMPOZIT_UU, @A_KOMPOZIT_UP, @A_KOMPOZIT_UI,  " & vbCrLf
            sExec &= " @A_KOMPOZIT_PL_NEP_FBIH, @A_KOMPOZIT_PL_NEP_RS, @A_KOMPOZIT_PL_NEP_BD, @A_KOMPOZIT_PL_POV_FBIH,  " & vbCrLf
            sExec &= " @A_KOMPOZIT_PL_POV_RS, @A_KOMPOZIT_PL_POV_BD, @A_KOMPOZIT_ZS, @A_MJESANI_PS, @A_MJESANI_UU, @A_MJESANI_UP,  " & vbCrLf
            sExec &= " @A_MJESANI_UI, @A_MJESANI_PL_NEP_FBIH, @A_MJESANI_PL_NEP_RS, @A_MJESANI_PL_NEP_BD, @A_MJESANI_PL_POV_FBIH,  " & vbCrLf
            sExec &= " @A_MJESANI_PL_POV_RS, @A_MJESANI_PL_POV_BD, @A_MJESANI_ZS, @A_STAKLO_PS, @A_STAKLO_UU, @A_STAKLO_UP, @A_STAKLO_UI,  " & vbCrLf
            sExec &= " @A_STAKLO_PL_NEP_FBIH, @A_STAKLO_PL_NEP_RS, @A_STAKLO_PL_NEP_BD, @A_STAKLO_PL_POV_FBIH, @A_STAKLO_PL_POV_RS,  " & vbCrLf
            sExec &= " @A_STAKLO_PL_POV_BD, @A_STAKLO_ZS, @A_OPASNI_PS, @A_OPASNI_UU, @A_OPASNI_UP, @A_OPASNI_UI, @A_OPASNI_PL_NEP_FBIH,  " & vbCrLf
            sExec &= " @A_OPASNI_PL_NEP_RS, @A_OPASNI_PL_NEP_BD, @A_OPASNI_PL_POV_FBIH, @A_OPASNI_PL_POV_RS, @A_OPASNI_PL_POV_BD,  " & vbCrLf
            sExec &= " @A_OPASNI_ZS, " & vbCrLf
            ' The eight per-category coefficient columns get fixed literals in column order, from
            ' A_KOEF_PAPIR at 0.4 through A_KOEF_OPASNI at 5. Only A_KOEF_NAC comes from the year
            ' rate, and A_OPCA_KOEF and E_POLUGOD start at 0.
            sExec &= " 0.4,0.6,0.25,0.3,0.6,0.6,0.4,5,@A_KOEF_NAC,0,0 "
            sExec &= " ) "
            ' Reading the identity in the same batch lets the output parameter @TenderID bring the
            ' new row's id back with the insert itself. @@IDENTITY gives the last identity value
            ' generated in the current session.
            sExec &= " SELECT @TenderID=@@IDENTITY "
            cmdInsert = New SqlCommand(sExec, AppGetDB)
            cmdInsert.CommandType = CommandType.Text

            ' This trimmed name is what later imports compare against in the duplicate check.
            paramNew = New SqlParameter("@OBMETRO", SqlDbType.NVarChar, 50)
            paramNew.Value = svOBMETRO
            cmdInsert.Parameters.Add(paramNew)

            paramNew = New SqlParameter("@ProjectID", SqlDbType.Int)
            ' Every row imported here gets ProjectID 14.
            paramNew.Value = 14
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@WBCode", SqlDbType.NVarChar, 64)
            ' WBCODE holds the report year as text, for example "2015".
            paramNew.Value = iGodina.ToString()
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@NazivLoc", SqlDbType.NVarChar, 64)
            ' For 2015 the title reads "Rješenje o obračunu naknade za 2015. godinu", well within
            ' the 64-character size.
            paramNew.Value = "Rješenje o obračunu naknade za " & iGodina.ToString() & ". godinu"
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@PartnerID", SqlDbType.Int)
            ' PartnerID was read as text, but the parameter is typed Int, so the string is
            ' converted when the command runs.
            paramNew.Value = sPartnerID
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@LocationID", SqlDbType.Int)
            paramNew.Value = iLocationID
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@UserID", SqlDbType.Int)
            ' UserID is taken from gUserID at the moment of import.
            paramNew.Value = gUserID
            cmdInsert.Parameters.Add(paramNew)

            paramNew = New SqlParameter("@A_KAT_OTPAD", SqlDbType.NVarChar, 20)
            ' Every row from this function gets A_KAT_OTPAD "AA".
            paramNew.Value = "AA"
            cmdInsert.Parameters.Add(paramNew)

            paramNew = New SqlParameter("@A_KATEGORIJA", SqlDbType.NVarChar, 20)
            paramNew.Value = sWBCode
            cmdInsert.Parameters.Add(paramNew)

            paramNew = New SqlParameter("@A_SIFDJELATNOSTI", SqlDbType.NVarChar, 10)
            paramNew.Value = vSifDjelatnosti.Trim()
            cmdInsert.Parameters.Add(paramNew)

            paramNew = New SqlParameter("@A_NAZDJELATNOSTI", SqlDbType.NVarChar, 50)
            ' Only the activity name is cut to its parameter size of 50 characters. A 72-character
            ' name, for example, keeps its first 50.
            If vNazDjelatnosti.Length > 50 Then
                vNazDjelatnosti = vNazDjelatnosti.Substring(0, 50)
            End If
            paramNew.Value = vNazDjelatnosti
            cmdInsert.Parameters.Add(paramNew)

            paramNew = New SqlParameter("@A_PRED_IME", SqlDbType.NVarChar, 30)
            paramNew.Value = vPredIme
            cmdInsert.Parameters.Add(paramNew)

            paramNew = New SqlParameter("@A_PRED_FUNKCIJA", SqlDbType.NVarChar, 30)
            paramNew.Value = vPredFunkcija
            cmdInsert.Parameters.Add(paramNew)

            paramNew = New SqlParameter("@A_PRED_TELEFON", SqlDbType.NVarChar, 20)
            paramNew.Value = vPredTelefon
            cmdInsert.Parameters.Add(paramNew)

            paramNew = New SqlParameter("@A_PRED_EMAIL", SqlDbType.NVarChar, 50)
            paramNew.Value = vPredEmail
            cmdInsert.Parameters.Add(paramNew)

            paramNew = New SqlParameter("@A_PREN_NAZIV", SqlDbType.NVarChar, 30)
            ' For that one operator id-number the operator name is stored as empty. Any other
            ' id-number keeps the full-name read from the XML.
            If vPrenTelefon = "4201117120007" Then
                paramNew.Value = ""
            Else
                paramNew.Value = vPrenTenderID
            End If

            cmdInsert.Parameters.Add(paramNew)

            paramNew = New SqlParameter("@A_PREN_REG", SqlDbType.NVarChar, 20)
            paramNew.Value = vPrenTelefon
            cmdInsert.Parameters.Add(paramNew)

            paramNew = New SqlParameter("@A_PREN_TELEFON", SqlDbType.NVarChar, 20)
            paramNew.Value = vPrenEmail
            cmdInsert.Parameters.Add(paramNew)

            paramNew = New SqlParameter("@A_PREN_EMAIL", SqlDbType.NVarChar, 50)
            paramNew.Value = vPrenEmailAdresa
            cmdInsert.Parameters.Add(paramNew)

            paramNew = New SqlParameter("@NAPOMENA", SqlDbType.NVarChar, 4000)
            ' NAPOMENA holds the full file name with its extension, for example "Obmetro Import
            ' report1.xml".
            paramNew.Value = vNapomena
            cmdInsert.Parameters.Add(paramNew)

            ' Each category's eleven totals go to its A_ columns in the same suffix order as the
            ' accumulators: PS, UU, UP, UI, the six PL_ region amounts, then ZS.
            paramNew = New SqlParameter("@A_PAPIR_PS", SqlDbType.Decimal)
            paramNew.Value = P_PS
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_PAPIR_UU", SqlDbType.Decimal)
            paramNew.Value = P_UU
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_PAPIR_UP", SqlDbType.Decimal)
            paramNew.Value = P_UP
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_PAPIR_UI", SqlDbType.Decimal)
            paramNew.Value = P_UI
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_PAPIR_PL_NEP_FBIH", SqlDbType.Decimal)
            paramNew.Value = P_PL_NEP_FBIH
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_PAPIR_PL_NEP_RS", SqlDbType.Decimal)
            paramNew.Value = P_PL_NEP_RS
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_PAPIR_PL_NEP_BD", SqlDbType.Decimal)
            paramNew.Value = P_PL_NEP_BD
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_PAPIR_PL_POV_FBIH", SqlDbType.Decimal)
            paramNew.Value = P_PL_POV_FBIH
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_PAPIR_PL_POV_RS", SqlDbType.Decimal)
            paramNew.Value = P_PL_POV_RS
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_PAPIR_PL_POV_BD", SqlDbType.Decimal)
            paramNew.Value = P_PL_POV_BD
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_PAPIR_ZS", SqlDbType.Decimal)
            paramNew.Value = P_ZS
            cmdInsert.Parameters.Add(paramNew)

            paramNew = New SqlParameter("@A_PLASTIKA_PS", SqlDbType.Decimal)
            paramNew.Value = PL_PS
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_PLASTIKA_UU", SqlDbType.Decimal)
            paramNew.Value = PL_UU
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_PLASTIKA_UP", SqlDbType.Decimal)
            paramNew.Value = PL_UP
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_PLASTIKA_UI", SqlDbType.Decimal)
            paramNew.Value = PL_UI
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_PLASTIKA_PL_NEP_FBIH", SqlDbType.Decimal)
            paramNew.Value = PL_PL_NEP_FBIH
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_PLASTIKA_PL_NEP_RS", SqlDbType.Decimal)
            paramNew.Value = PL_PL_NEP_RS
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_PLASTIKA_PL_NEP_BD", SqlDbType.Decimal)
            paramNew.Value = PL_PL_NEP_BD
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_PLASTIKA_PL_POV_FBIH", SqlDbType.Decimal)
            paramNew.Value = PL_PL_POV_FBIH
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_PLASTIKA_PL_POV_RS", SqlDbType.Decimal)
            paramNew.Value = PL_PL_POV_RS
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_PLASTIKA_PL_POV_BD", SqlDbType.Decimal)
            paramNew.Value = PL_PL_POV_BD
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_PLASTIKA_ZS", SqlDbType.Decimal)
            paramNew.Value = PL_ZS
            cmdInsert.Parameters.Add(paramNew)

            paramNew = New SqlParameter("@A_DRVO_PS", SqlDbType.Decimal)
            paramNew.Value = D_PS
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_DRVO_UU", SqlDbType.Decimal)
            paramNew.Value = D_UU
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_DRVO_UP", SqlDbType.Decimal)
            paramNew.Value = D_UP
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_DRVO_UI", SqlDbType.Decimal)
            paramNew.Value = D_UI
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_DRVO_PL_NEP_FBIH", SqlDbType.Decimal)
            paramNew.Value = D_PL_NEP_FBIH
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_DRVO_PL_NEP_RS", SqlDbType.Decimal)
            paramNew.Value = D_PL_NEP_RS
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_DRVO_PL_NEP_BD", SqlDbType.Decimal)
            paramNew.Value = D_PL_NEP_BD
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_DRVO_PL_POV_FBIH", SqlDbType.Decimal)
            paramNew.Value = D_PL_POV_FBIH
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_DRVO_PL_POV_RS", SqlDbType.Decimal)
            paramNew.Value = D_PL_POV_RS
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_DRVO_PL_POV_BD", SqlDbType.Decimal)
            paramNew.Value = D_PL_POV_BD
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_DRVO_ZS", SqlDbType.Decimal)
            paramNew.Value = D_ZS
            cmdInsert.Parameters.Add(paramNew)

            paramNew = New SqlParameter("@A_METAL_PS", SqlDbType.Decimal)
            paramNew.Value = M_PS
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_METAL_UU", SqlDbType.Decimal)
            paramNew.Value = M_UU
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_METAL_UP", SqlDbType.Decimal)
            paramNew.Value = M_UP
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_METAL_UI", SqlDbType.Decimal)
            paramNew.Value = M_UI
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_METAL_PL_NEP_FBIH", SqlDbType.Decimal)
            paramNew.Value = M_PL_NEP_FBIH
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_METAL_PL_NEP_RS", SqlDbType.Decimal)
            paramNew.Value = M_PL_NEP_RS
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_METAL_PL_NEP_BD", SqlDbType.Decimal)
            paramNew.Value = M_PL_NEP_BD
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_METAL_PL_POV_FBIH", SqlDbType.Decimal)
            paramNew.Value = M_PL_POV_FBIH
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_METAL_PL_POV_RS", SqlDbType.Decimal)
            paramNew.Value = M_PL_POV_RS
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_METAL_PL_POV_BD", SqlDbType.Decimal)
            paramNew.Value = M_PL_POV_BD
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_METAL_ZS", SqlDbType.Decimal)
            paramNew.Value = M_ZS
            cmdInsert.Parameters.Add(paramNew)

            paramNew = New SqlParameter("@A_KOMPOZIT_PS", SqlDbType.Decimal)
            paramNew.Value = K_PS
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_KOMPOZIT_UU", SqlDbType.Decimal)
            paramNew.Value = K_UU
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_KOMPOZIT_UP", SqlDbType.Decimal)
            paramNew.Value = K_UP
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_KOMPOZIT_UI", SqlDbType.Decimal)
            paramNew.Value = K_UI
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_KOMPOZIT_PL_NEP_FBIH", SqlDbType.Decimal)
            paramNew.Value = K_PL_NEP_FBIH
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_KOMPOZIT_PL_NEP_RS", SqlDbType.Decimal)
            paramNew.Value = K_PL_NEP_RS
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_KOMPOZIT_PL_NEP_BD", SqlDbType.Decimal)
            paramNew.Value = K_PL_NEP_BD
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_KOMPOZIT_PL_POV_FBIH", SqlDbType.Decimal)
            paramNew.Value = K_PL_POV_FBIH
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_KOMPOZIT_PL_POV_RS", SqlDbType.Decimal)
            paramNew.Value = K_PL_POV_RS
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_KOMPOZIT_PL_POV_BD", SqlDbType.Decimal)
            paramNew.Value = K_PL_POV_BD
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_KOMPOZIT_ZS", SqlDbType.Decimal)
            paramNew.Value = K_ZS
            cmdInsert.Parameters.Add(paramNew)

            paramNew = New SqlParameter("@A_MJESANI_PS", SqlDbType.Decimal)
            paramNew.Value = MJ_PS
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_MJESANI_UU", SqlDbType.Decimal)
            paramNew.Value = MJ_UU
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_MJESANI_UP", SqlDbType.Decimal)
            paramNew.Value = MJ_UP
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_MJESANI_UI", SqlDbType.Decimal)
            paramNew.Value = MJ_UI
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_MJESANI_PL_NEP_FBIH", SqlDbType.Decimal)
            paramNew.Value = MJ_PL_NEP_FBIH
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_MJESANI_PL_NEP_RS", SqlDbType.Decimal)
            paramNew.Value = MJ_PL_NEP_RS
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_MJESANI_PL_NEP_BD", SqlDbType.Decimal)
            paramNew.Value = MJ_PL_NEP_BD
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_MJESANI_PL_POV_FBIH", SqlDbType.Decimal)
            paramNew.Value = MJ_PL_POV_FBIH
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_MJESANI_PL_POV_RS", SqlDbType.Decimal)
            paramNew.Value = MJ_PL_POV_RS
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_MJESANI_PL_POV_BD", SqlDbType.Decimal)
            paramNew.Value = MJ_PL_POV_BD
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_MJESANI_ZS", SqlDbType.Decimal)
            paramNew.Value = MJ_ZS
            cmdInsert.Parameters.Add(paramNew)

            paramNew = New SqlParameter("@A_STAKLO_PS", SqlDbType.Decimal)
            paramNew.Value = S_PS
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_STAKLO_UU", SqlDbType.Decimal)
            paramNew.Value = S_UU
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_STAKLO_UP", SqlDbType.Decimal)
            paramNew.Value = S_UP
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_STAKLO_UI", SqlDbType.Decimal)
            paramNew.Value = S_UI
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_STAKLO_PL_NEP_FBIH", SqlDbType.Decimal)
            paramNew.Value = S_PL_NEP_FBIH
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_STAKLO_PL_NEP_RS", SqlDbType.Decimal)
            paramNew.Value = S_PL_NEP_RS
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_STAKLO_PL_NEP_BD", SqlDbType.Decimal)
            paramNew.Value = S_PL_NEP_BD
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_STAKLO_PL_POV_FBIH", SqlDbType.Decimal)
            paramNew.Value = S_PL_POV_FBIH
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_STAKLO_PL_POV_RS", SqlDbType.Decimal)
            paramNew.Value = S_PL_POV_RS
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_STAKLO_PL_POV_BD", SqlDbType.Decimal)
            paramNew.Value = S_PL_POV_BD
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_STAKLO_ZS", SqlDbType.Decimal)
            paramNew.Value = S_ZS
            cmdInsert.Parameters.Add(paramNew)

            paramNew = New SqlParameter("@A_OPASNI_PS", SqlDbType.Decimal)
            paramNew.Value = OP_PS
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_OPASNI_UU", SqlDbType.Decimal)
            paramNew.Value = OP_UU
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_OPASNI_UP", SqlDbType.Decimal)
            paramNew.Value = OP_UP
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_OPASNI_UI", SqlDbType.Decimal)
            paramNew.Value = OP_UI
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_OPASNI_PL_NEP_FBIH", SqlDbType.Decimal)
            paramNew.Value = OP_PL_NEP_FBIH
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_OPASNI_PL_NEP_RS", SqlDbType.Decimal)
            paramNew.Value = OP_PL_NEP_RS
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_OPASNI_PL_NEP_BD", SqlDbType.Decimal)
            paramNew.Value = OP_PL_NEP_BD
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_OPASNI_PL_POV_FBIH", SqlDbType.Decimal)
            paramNew.Value = OP_PL_POV_FBIH
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_OPASNI_PL_POV_RS", SqlDbType.Decimal)
            paramNew.Value = OP_PL_POV_RS
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_OPASNI_PL_POV_BD", SqlDbType.Decimal)
            paramNew.Value = OP_PL_POV_BD
            cmdInsert.Parameters.Add(paramNew)
            paramNew = New SqlParameter("@A_OPASNI_ZS", SqlDbType.Decimal)
            paramNew.Value = OP_ZS
            cmdInsert.Parameters.Add(paramNew)

            paramNew = New SqlParameter("@A_KOEF_NAC", SqlDbType.Decimal)
            ' The year rate chosen above is the only computed coefficient in the row.
            paramNew.Value = dStopa
            cmdInsert.Parameters.Add(paramNew)

            ' The output parameter receives the value of the SELECT @TenderID assignment at the
            ' end of the batch.
            paramNew = New SqlParameter("@TenderID", SqlDbType.Int)
            paramNew.Direction = ParameterDirection.Output
            cmdInsert.Parameters.Add(paramNew)
            ' Only the insert and the steps after it are guarded. The success line is added before
            ' AzurirajTotalAA and KopirajDatoteku run. If either of them throws, the result holds
            ' both the success line and a GREŠKA line, and the inserted row stays, so a retry with
            ' the same file fails the duplicate check.
            Try
                cmdInsert.ExecuteNonQuery()
                ' The output value is converted to Integer on assignment.
                iNewTenderID = cmdInsert.Parameters("@TenderID").Value
                sGreske &= "USPJEŠNO: Import predmeta: " & svOBMETRO & " Obveznik: " & sPartnerName & vbCrLf
                cmdInsert.Dispose()
                ' AzurirajTotalAA is called only after the insert has returned an id, and it
                ' receives that id and the report year.
                AzurirajTotalAA(iNewTenderID, iGodina)
                KopirajDatoteku(FullXMLDatoteka)
            Catch ex As Exception
                ' If the insert itself fails, neither follow-on call runs and no id is read. The
                ' line holds the exception text.
                sGreske &= "GREŠKA: " & ex.Message & vbCrLf
            End Try

            sResult = sGreske
        End If
        ' This is reached only from the partner-found branch, carrying its collected lines. Every
        ' other outcome has already returned above.
        Return sResult
    End Function
End Class
