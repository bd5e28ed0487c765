' Builds a semicolon-delimited CSV for one month of general-ledger rows, in either the KUF or the
' KIF layout, and saves it where the user chooses. On load the form fills the year and month
' combos and puts today in the date box. The print button reads those choices and runs one SQL
' query for that month. It then writes a header line (type 1), one item line per row (type 2) and
' a trailer line (type 3) holding column totals and the item count. The EKK_ helpers shape each
' field: they truncate, clean free text, write dates as yyyy-MM-dd and write numbers with two
' decimals and a dot.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Text

Public Class eKUFKIFForm
    ''' <summary>
    ''' Form caption captured on load and restored after the export, because cmdPrint_Click uses the
    ''' caption to show progress.
    ''' </summary>
    Dim MyTitle As String = ""

    Private Sub eKUFKIFForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MyTitle = Me.Text
        PopulateCBOGodina()
        PopulateCBOMjesec()
        txtDatum.Text = FormatDateTime(Now, DateFormat.ShortDate)
    End Sub
    ''' <summary>
    ''' Offers the years 2020 through 2040, with the same text as ID and Naziv, then selects the
    ''' current year; if the current year is outside that range, nothing is selected.
    ''' </summary>
    Private Sub PopulateCBOGodina()
        Cursor.Current = Cursors.WaitCursor

        cboGodina.Items.Clear()
        Dim myComboDataHolder As clsComboHolder
        Dim X As Integer = 0

        X = 2020
        Do
            myComboDataHolder = New clsComboHolder
            myComboDataHolder.ID = X.ToString
            myComboDataHolder.Naziv = X.ToString
            cboGodina.Items.Add(myComboDataHolder)
            X = X + 1
        Loop While X <= 2040

        For X = 0 To cboGodina.Items.Count - 1
            ' ID holds text, so this late-bound comparison with the integer year relies on VB
            ' converting the string, e.g. "2024" equals 2024.
            If cboGodina.Items(X).ID = Year(Now) Then
                cboGodina.SelectedIndex = X
                Exit For
            End If
        Next

        Cursor.Current = Cursors.Default
    End Sub
    Private Sub PopulateCBOMjesec()
        Cursor.Current = Cursors.WaitCursor

        cboMjesec.Items.Clear()
        Dim myComboDataHolder As clsComboHolder
        Dim X As Integer = 0

        X = 1
        Do
            myComboDataHolder = New clsComboHolder
            myComboDataHolder.ID = X.ToString
            myComboDataHolder.Naziv = X.ToString
            cboMjesec.Items.Add(myComboDataHolder)
            X = X + 1
        Loop While X <= 12

        ' Index 0 is the fallback: the loop below looks for the month before the current one, e.g.
        ' ID 4 in May, but in January Month(Now)-1 is 0, matches nothing, and month 1 stays
        ' chosen.
        cboMjesec.SelectedIndex = 0

        For X = 0 To cboMjesec.Items.Count - 1
            If cboMjesec.Items(X).ID = Month(Now) - 1 Then
                cboMjesec.SelectedIndex = X
                Exit For
            End If
        Next

        Cursor.Current = Cursors.Default
    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Builds the whole file in memory from the query result for the chosen month and year, then
    ''' asks where to save it. izOBR is 1 for KUF and 2 for KIF; it goes into the header and the
    ''' file name and switches the item and trailer layouts.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' The date in this box is written into the header line as the submission date, so an empty
        ' box, or one that holds no date, falls back to today.
        If txtDatum.Text = "" OrElse Not IsDate(txtDatum.Text) Then txtDatum.Text = FormatDateTime(Now, DateFormat.ShortDate)

        Dim izKUFKIF As String = ""
        Dim izOBR As Integer

        If rbEKUF.Checked Then
            izKUFKIF = "KUF"
            izOBR = 1
        Else
            izKUFKIF = "KIF"
            izOBR = 2
        End If

        ' The combo IDs are strings and are converted to Integer here.
        Dim iMJESEC As Integer = cboMjesec.SelectedItem.ID
        Dim iGOD As Integer = cboGodina.SelectedItem.ID
        Dim myDAT As Date = CStr(iGOD) & "-" & iMJESEC.ToString.PadLeft(2, "0"c) & "-" & "01"

        Select Case iMJESEC
            Case 4, 6, 9, 11
                myDAT = CStr(iGOD) & "-" & iMJESEC.ToString.PadLeft(2, "0"c) & "-" & "30"
            Case 2
                If Date.IsLeapYear(iGOD) Then
                    myDAT = CStr(iGOD) & "-" & iMJESEC.ToString.PadLeft(2, "0"c) & "-" & "29"
                Else
                    myDAT = CStr(iGOD) & "-" & iMJESEC.ToString.PadLeft(2, "0"c) & "-" & "28"
                End If
            Case Else
                myDAT = CStr(iGOD) & "-" & iMJESEC.ToString.PadLeft(2, "0"c) & "-" & "31"
        End Select

        Dim tt As New DataTable
        Dim tCmd As SqlCommand
        Dim Sql As String = ""
        Dim i As Integer = 0

        Dim ZAG As String = ""
        Dim myDAT1 As Date = txtDatum.Text
        Dim myDAT2 As Date = Now

        Dim sbSTAVKA As New StringBuilder
        Dim sbSTAVKE As New StringBuilder

        Dim rStr As String = ""
        Dim sPIB As String = ""
        Dim sJIB As String = ""

        Dim tUKUPNO_01 As Decimal = 0
        Dim tUKUPNO_02 As Decimal = 0
        Dim tUKUPNO_03 As Decimal = 0
        Dim tUKUPNO_04 As Decimal = 0
        Dim tUKUPNO_05 As Decimal = 0
        Dim tUKUPNO_06 As Decimal = 0
        Dim tUKUPNO_07 As Decimal = 0
        Dim tUKUPNO_08 As Decimal = 0
        Dim tUKUPNO_09 As Decimal = 0
        Dim tUKUPNO_10 As Decimal = 0
        Dim tUKUPNO_11 As Decimal = 0
        Dim tUKUPNO_12 As Decimal = 0
        Dim tUKUPNO_13 As Decimal = 0
        Dim tUKUPNO_14 As Decimal = 0
        Dim tUKUPNO_15 As Decimal = 0
        Dim tUKUPNO_16 As Decimal = 0
        Dim tUKUPNO_17 As Decimal = 0
        Dim tUKUPNO As Integer = 0
        Dim ostatak As String = ""

        ' The literal 0 AS F01 gives each row a writable column that the loop fills with its
        ' 1-based sequence number.
        Sql = "SELECT "
        Sql = Sql & " 0 AS F01, " & vbCrLf
        Sql = Sql & " tblGkMaster.DOK, tblGkMaster.DATDOK, tblGkMaster.DATNALOG, "

        ' KUF reads POTRAZUJE on accounts of type 2 and KIF reads DUGUJE on accounts of type 1.
        ' The WHERE clause below drops rows where that amount is zero.
        If izKUFKIF = "KUF" Then
            Sql = Sql & " tblGkMaster.POTRAZUJE AS IZNOS, " & vbCrLf
        Else
            Sql = Sql & " tblGkMaster.DUGUJE AS IZNOS, " & vbCrLf
        End If

        Sql = Sql & " PartnerName, GradNaziv, PartnerAddress, PartnerJIB, PIB, "
        Sql = Sql & " PDVDa, PDVNe "
        ' All joins are inner, so a ledger row is left out when its account, its partner, the
        ' partner's city or that city's country row has no match.
        Sql = Sql & " FROM tblDrzave INNER JOIN " & vbCrLf
        Sql = Sql & " tblGradovi ON tblDrzave.DrzavaID = tblGradovi.DrzavaID INNER JOIN " & vbCrLf
        Sql = Sql & " tblGkMaster INNER JOIN " & vbCrLf
        Sql = Sql & " tblKonta ON tblGkMaster.KONTO = tblKonta.Konto INNER JOIN " & vbCrLf
        Sql = Sql & " tblPartners ON tblGkMaster.PartnerID = tblPartners.PartnerID ON tblGradovi.GradID = tblPartners.PartnerCityID " & vbCrLf

        If izKUFKIF = "KUF" Then
            Sql = Sql & " WHERE tblKonta.KontoTypeID = 2 " & vbCrLf
            Sql = Sql & " AND tblGkMaster.POTRAZUJE<>0 " & vbCrLf
        Else
            Sql = Sql & " WHERE tblKonta.KontoTypeID = 1 " & vbCrLf
            Sql = Sql & " AND tblGkMaster.DUGUJE<>0 " & vbCrLf
        End If

        ' Rows are filtered only by the month and year of DATNALOG; both values are integers taken
        ' from the combos.
        Sql = Sql & " AND MONTH(tblGkMaster.DATNALOG)=" & iMJESEC & " " & vbCrLf
        Sql = Sql & " AND YEAR(tblGkMaster.DATNALOG)=" & iGOD & " " & vbCrLf

        ' Ordering by DATDOK, then ID, fixes the order in which the loop hands out sequence
        ' numbers.
        Sql = Sql & " ORDER BY dbo.tblGkMaster.DATDOK, dbo.tblGkMaster.ID " & vbCrLf

        tCmd = New SqlCommand(Sql, AppGetDB)
        tCmd.CommandType = CommandType.Text

        Dim tDataAdapter As New SqlDataAdapter(tCmd)

        tDataAdapter.Fill(tt)
        tDataAdapter.Dispose()
        tCmd.Dispose()

        'ZAGLAVLJE
        Me.Text = "Zaglavlje..."

        ZAG = ""
        ' Header fields are: type 1, company JIB, the period as a two-digit year plus a two-digit
        ' month, variant 1 or 2, the constant 01, the date from txtDatum as yyyy-MM-dd, and the
        ' current time as HH:mm:ss. For March 2024 KUF, the period is 2403 and the variant is 1.
        ' Substring(2) works because the combo offers only four-digit years.
        ZAG &= "1;"
        ZAG &= NullToPrazno(SinglesStuff.MojaFirma.JIB).Trim & ";"

        ZAG &= iGOD.ToString.Substring(2)
        ZAG &= iMJESEC.ToString.PadLeft(2, "0"c) & ";"
        ZAG &= izOBR.ToString & ";"
        ZAG &= "01" & ";"
        ZAG &= Year(myDAT1).ToString & "-" & Month(myDAT1).ToString.PadLeft(2, "0"c) & "-" & DateAndTime.Day(myDAT1).ToString.PadLeft(2, "0"c) & ";"
        ZAG &= Hour(myDAT2).ToString.PadLeft(2, "0"c) & ":" & Minute(myDAT2).ToString.PadLeft(2, "0"c) & ":" & Second(myDAT2).ToString.PadLeft(2, "0"c)
        ZAG &= vbCrLf

        'STAVKE
        Me.Text = "Stavke..."

        Dim tCount As Integer = tt.Rows.Count

        For i = 0 To tCount - 1
            sbSTAVKA.Clear()
            Dim tR As DataRow = tt.Rows(i)
            ' The caption counts from 0, so the last row shows (n-1)/n.
            Me.Text = "Stavke..." & i & "/" & tCount & "..."

            sbSTAVKA.Append("2;")

            sbSTAVKA.Append(iGOD.ToString.Substring(2) & iMJESEC.ToString.PadLeft(2, "0"c) & ";")

            ' Stores i+1 in F01 so the first item is numbered 1; the same number is written as the
            ' item's sequence field.
            tt.Rows(i)("F01") = (i + 1).ToString
            sbSTAVKA.Append(tt.Rows(i)("F01").ToString & ";")
            sbSTAVKA.Append("01" & ";")

            ' Semicolons in the document number become commas so it cannot split into extra
            ' fields; the result is then cut to 100 characters.
            rStr = tt.Rows(i)("DOK")
            rStr = rStr.Replace(";", ",")
            sbSTAVKA.Append(EKK_MMAX(rStr, 100) & ";")
            sbSTAVKA.Append(EKK_DATUM(tt.Rows(i)("DATDOK")) & ";")

            ' Only the KUF layout carries DATNALOG as a second date, so KIF lines have one field
            ' fewer at this point.
            If izOBR = 1 Then sbSTAVKA.Append(EKK_DATUM(tt.Rows(i)("DATNALOG")) & ";")

            ' The name is cut to 100 characters before EKK_Sigurica runs; because that helper
            ' trims and strips characters, the written name can be shorter.
            If (NullToPrazno(tt.Rows(i)("PartnerName"))).Length > 100 Then
                tt.Rows(i)("PartnerName") = tt.Rows(i)("PartnerName").ToString.Substring(0, 100)
            End If

            sbSTAVKA.Append(EKK_Sigurica(NullToPrazno(tt.Rows(i)("PartnerName")).Trim) & ";")

            ' City name, a space and the cleaned address, limited together to 100 characters by
            ' EKK_MMAX.
            sbSTAVKA.Append(EKK_MMAX(tt.Rows(i)("GradNaziv") & " " & EKK_Sigurica(NullToPrazno(tt.Rows(i)("PartnerAddress"))).Trim, 100) & ";")

            sPIB = NullToPrazno(tt.Rows(i)("PIB")).Trim
            sJIB = NullToPrazno(tt.Rows(i)("PartnerJIB")).Trim

            sbSTAVKA.Append(sPIB & ";")
            sbSTAVKA.Append(sJIB & ";")

            If izOBR = 1 Then  'eKUF
                ' KUF amounts are: IZNOS minus both PDV columns, IZNOS, a zero, PDVDA plus PDVNE,
                ' PDVDA, PDVNE, then three further slots. For example, IZNOS 117, PDVDA 17, PDVNE
                ' 0 gives 100.00;117.00;0.00;17.00;17.00;0.00.
                sbSTAVKA.Append(EKK_Number(tt.Rows(i)("IZNOS") - tt.Rows(i)("PDVDA") - tt.Rows(i)("PDVNE")) & ";")
                sbSTAVKA.Append(EKK_Number(tt.Rows(i)("IZNOS")) & ";")
                sbSTAVKA.Append(EKK_Number(0) & ";")
                sbSTAVKA.Append(EKK_Number(tt.Rows(i)("PDVDA") + tt.Rows(i)("PDVNE")) & ";")
                sbSTAVKA.Append(EKK_Number(tt.Rows(i)("PDVDA")) & ";")
                sbSTAVKA.Append(EKK_Number(tt.Rows(i)("PDVNE")) & ";")

                ' PDVNE goes in the first trailing slot, or in the second when Lokalizacija is 3;
                ' the trailer totals 07 and 08 follow the same split. The last slot has no
                ' semicolon because it ends the line.
                If SinglesStuff.MojaFirma.Lokalizacija <> 3 Then
                    sbSTAVKA.Append(EKK_Number(tt.Rows(i)("PDVNE")) & ";")
                    sbSTAVKA.Append(EKK_Number(0) & ";")
                    sbSTAVKA.Append(EKK_Number(0))
                Else
                    sbSTAVKA.Append(EKK_Number(0) & ";")
                    sbSTAVKA.Append(EKK_Number(tt.Rows(i)("PDVNE")) & ";")
                    sbSTAVKA.Append(EKK_Number(0))
                End If

                ' Running totals in the same order as the item columns; tUKUPNO_03 and tUKUPNO_09
                ' stay zero, matching the zero columns.
                tUKUPNO_01 += (tt.Rows(i)("IZNOS") - tt.Rows(i)("PDVDA") - tt.Rows(i)("PDVNE"))
                tUKUPNO_02 += tt.Rows(i)("IZNOS")
                tUKUPNO_03 = 0
                tUKUPNO_04 = tUKUPNO_04 + tt.Rows(i)("PDVDA") + tt.Rows(i)("PDVNE")
                tUKUPNO_05 += tt.Rows(i)("PDVDA")
                tUKUPNO_06 += tt.Rows(i)("PDVNE")

                If SinglesStuff.MojaFirma.Lokalizacija <> 3 Then
                    tUKUPNO_07 += tt.Rows(i)("PDVNE")
                Else
                    tUKUPNO_08 += tt.Rows(i)("PDVNE")
                End If
            Else 'eKIF
                ' KIF amounts are: IZNOS and three zeros, then IZNOS minus PDVDA and PDVDA. That
                ' pair goes in the first two columns when the partner has a PIB and in the next
                ' two when PIB is blank; PDVNE is not used. For example, IZNOS 117 and PDVDA 17
                ' with a PIB gives 117.00;0.00;0.00;0.00;100.00;17.00;0.00;0.00.
                sbSTAVKA.Append(EKK_Number(tt.Rows(i)("IZNOS")) & ";")
                sbSTAVKA.Append(EKK_Number(0) & ";")
                sbSTAVKA.Append(EKK_Number(0) & ";")
                sbSTAVKA.Append(EKK_Number(0) & ";")

                If NullToPrazno(tt.Rows(i)("PIB")).Trim = "" Then
                    sbSTAVKA.Append(EKK_Number(0) & ";")
                    sbSTAVKA.Append(EKK_Number(0) & ";")
                    sbSTAVKA.Append(EKK_Number(tt.Rows(i)("IZNOS") - tt.Rows(i)("PDVDA")) & ";")
                    sbSTAVKA.Append(EKK_Number(tt.Rows(i)("PDVDA")) & ";")

                    tUKUPNO_16 += (tt.Rows(i)("IZNOS") - tt.Rows(i)("PDVDA"))
                    tUKUPNO_17 += tt.Rows(i)("PDVDA")
                Else
                    sbSTAVKA.Append(EKK_Number(tt.Rows(i)("IZNOS") - tt.Rows(i)("PDVDA")) & ";")
                    sbSTAVKA.Append(EKK_Number(tt.Rows(i)("PDVDA")) & ";")
                    sbSTAVKA.Append(EKK_Number(0) & ";")
                    sbSTAVKA.Append(EKK_Number(0) & ";")

                    tUKUPNO_14 += (tt.Rows(i)("IZNOS") - tt.Rows(i)("PDVDA"))
                    tUKUPNO_15 += tt.Rows(i)("PDVDA")
                End If

                ' Three more slots carry PDVDA only for partners without a PIB: in the first slot,
                ' or in the second when Lokalizacija is 3. Partners with a PIB get three zeros
                ' here.
                If NullToPrazno(tt.Rows(i)("PIB")).Trim = "" Then
                    If SinglesStuff.MojaFirma.Lokalizacija <> 3 Then
                        sbSTAVKA.Append(EKK_Number(tt.Rows(i)("PDVDA")) & ";")
                        sbSTAVKA.Append(EKK_Number(0) & ";")
                        sbSTAVKA.Append(EKK_Number(0))
                        tUKUPNO_07 += tt.Rows(i)("PDVDA")
                    Else
                        sbSTAVKA.Append(EKK_Number(0) & ";")
                        sbSTAVKA.Append(EKK_Number(tt.Rows(i)("PDVDA")) & ";")
                        sbSTAVKA.Append(EKK_Number(0))
                        tUKUPNO_08 += tt.Rows(i)("PDVDA")
                    End If
                Else
                    sbSTAVKA.Append(EKK_Number(0) & ";")
                    sbSTAVKA.Append(EKK_Number(0) & ";")
                    sbSTAVKA.Append(EKK_Number(0))
                End If

                tUKUPNO_10 += tt.Rows(i)("IZNOS")
                tUKUPNO_11 += 0
                tUKUPNO_12 += 0
                tUKUPNO_13 += 0
            End If

            ' Each item ends with CRLF, so the trailer follows the last item directly.
            sbSTAVKA.Append(vbCrLf)
            sbSTAVKE.Append(sbSTAVKA.ToString)
            tUKUPNO += 1
        Next

        Me.Text = "Prateci..."

        ' Trailer fields are: type 3, the column totals in the item column order, then the item
        ' count. The KIF trailer reuses tUKUPNO_07 and 08, which are locals filled only by this
        ' run's variant.
        If izOBR = 1 Then 'eKUF
            ostatak = ""
            ostatak += "3;"
            ostatak += EKK_Number(tUKUPNO_01) & ";"
            ostatak += EKK_Number(tUKUPNO_02) & ";"
            ostatak += EKK_Number(tUKUPNO_03) & ";"
            ostatak += EKK_Number(tUKUPNO_04) & ";"
            ostatak += EKK_Number(tUKUPNO_05) & ";"
            ostatak += EKK_Number(tUKUPNO_06) & ";"
            ostatak += EKK_Number(tUKUPNO_07) & ";"
            ostatak += EKK_Number(tUKUPNO_08) & ";"
            ostatak += EKK_Number(tUKUPNO_09) & ";"
            ostatak += tUKUPNO.ToString
        Else 'eKIF
            ostatak = ""
            ostatak += "3;"
            ostatak += EKK_Number(tUKUPNO_10) & ";"
            ostatak += EKK_Number(tUKUPNO_11) & ";"
            ostatak += EKK_Number(tUKUPNO_12) & ";"
            ostatak += EKK_Number(tUKUPNO_13) & ";"
            ostatak += EKK_Number(tUKUPNO_14) & ";"
            ostatak += EKK_Number(tUKUPNO_15) & ";"
            ostatak += EKK_Number(tUKUPNO_16) & ";"
            ostatak += EKK_Number(tUKUPNO_17) & ";"
            ostatak += EKK_Number(tUKUPNO_07) & ";"
            ostatak += EKK_Number(tUKUPNO_08) & ";"
            ostatak += EKK_Number(tUKUPNO_09) & ";"
            ostatak += tUKUPNO.ToString
        End If

        ' With no rows, the file holds only the header and a trailer of zeros with a count of 0.
        Dim tStr As String = ZAG & sbSTAVKE.ToString & ostatak

        tt.Dispose()

        Dim NameStr As String = ""
        ' The suggested name is JIB_YYMM_variant_01, e.g. JIB_2403_1_01 for March 2024 KUF; the
        ' dialog adds .csv.
        NameStr = NameStr & SinglesStuff.MojaFirma.JIB.Trim & "_"
        NameStr = NameStr & cboGodina.SelectedItem.ID.ToString.Substring(2)
        NameStr = NameStr & cboMjesec.SelectedItem.ID.ToString.PadLeft(2, "0"c) & "_"
        NameStr = NameStr & izOBR.ToString & "_"
        NameStr = NameStr & "01"

        SFD.FileName = NameStr
        SFD.FilterIndex = 0
        SFD.DefaultExt = "csv"
        SFD.Filter = "CSV Files (*.csv)|*.csv"

        If SFD.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Try
                ' File.WriteAllText writes UTF-8 without a byte-order mark and replaces any
                ' existing file; an exception is shown in full and the caption is restored.
                File.WriteAllText(SFD.FileName, tStr)
            Catch ex As Exception
                Me.Text = MyTitle
                MsgBox(ex.ToString)
            End Try
        End If

        Me.Text = MyTitle

        Exit Sub

    End Sub
    ''' <summary>
    ''' Trims first and then cuts to at most Duzina characters, so outer spaces do not count against
    ''' the limit; e.g. "  AB-12  " with a limit of 3 gives "AB-".
    ''' </summary>
    Private Function EKK_MMAX(ByVal Ulaz As String, ByVal Duzina As Integer) As String
        EKK_MMAX = NullToPrazno(Ulaz).Trim

        If EKK_MMAX.Length > Duzina Then EKK_MMAX = EKK_MMAX.Substring(0, Duzina)
    End Function
    ''' <summary>
    ''' Builds yyyy-MM-dd with a zero-padded month and day whatever the culture's date pattern is,
    ''' e.g. 5 March 2024 gives 2024-03-05.
    ''' </summary>
    Private Function EKK_DATUM(ByVal Ulaz As Date) As String
        Dim MYMJESEC As String
        Dim MYGODINA As String
        Dim MYDAN As String

        EKK_DATUM = ""

        If NullToPrazno(Ulaz) = "" Then
            EKK_DATUM = ""
        Else
            MYMJESEC = Month(Ulaz).ToString.PadLeft(2, "0"c)
            MYGODINA = Year(Ulaz).ToString
            MYDAN = DateAndTime.Day(Ulaz).ToString.PadLeft(2, "0"c)
            EKK_DATUM = MYGODINA & "-" & MYMJESEC & "-" & MYDAN
        End If

        Exit Function
    End Function
    ''' <summary>
    ''' Keeps free text inside one field on one line. After trimming, semicolons and line breaks
    ''' become spaces, and asterisks and slashes are removed, e.g. "A;B/C" gives "A BC".
    ''' </summary>
    Private Function EKK_Sigurica(ByVal ulaz As String) As String
        Return NullToPrazno(ulaz).Trim.Replace(";", " ").Replace("*", "").Replace("/", "").Replace(vbCr, " ").Replace(vbLf, " ").Replace(vbCrLf, " ")
    End Function
    ''' <summary>
    ''' Formats with two decimals in the current culture, then removes dots, turns commas into dots
    ''' and removes spaces. With dot grouping and a decimal comma, 1234.5 becomes 1.234,50, then
    ''' 1234,50, then 1234.50.
    ''' </summary>
    Friend Function EKK_Number(ByVal Ulaz As Decimal) As String
        Return FormatNumber(Ulaz, 2).Replace(".", "").Replace(",", ".").Replace(" ", "")
    End Function
End Class
