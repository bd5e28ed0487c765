' Builds payroll and fixed-asset list reports for the options form. PlaceNove first branches on
' MojaFirma.Lokalizacija, where 1 uses NewPlaceFBIH.LB and 3 uses NewPlaceRS.LB. It then branches
' on the checked radio button, runs a stored procedure that shares its name with ReportName, and
' fills one DataSet. Some branches rewrite the rows, and the result goes to modReports.OpenReport,
' an XML_1023 call or a DevExpress ribbon preview. ListeStalnih reads the same rb1 to rb4 buttons
' with a different meaning: they pick one of four asset-list procedures, which run against the
' txtDoDat cutoff date before the rows are localized.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI

Partial Public Class OptionsForm
    Inherits System.Windows.Forms.Form

    Private Sub PlaceNove()
        Dim ReportName As String = ""
        Dim Command As SqlCommand
        Dim param As SqlParameter
        ' Only one branch runs per call, so this DataSet is filled at most once and is disposed at
        ' the end. If Lokalizacija is neither 1 nor 3, nothing is queried.
        Dim myDataSet As New DataSet
        Dim myDataAdapter As SqlDataAdapter
        Dim Naslov As String = ""
        Dim i As Integer = 0

        Cursor.Current = Cursors.WaitCursor

        If MojaFirma.Lokalizacija = 1 Then  'FBiH
            If rb1.Checked = True Then

                ReportName = "NewPlaceFBIH_Zbirni"
                ' The title joins three sub-items, so values X, Y and Z in SubItems 1, 3 and 4
                ' give "X - Y (Z)".
                Naslov = NewPlaceFBIH.LB.SelectedItems(0).SubItems(1).Text & " - " & NewPlaceFBIH.LB.SelectedItems(0).SubItems(3).Text & " (" & NewPlaceFBIH.LB.SelectedItems(0).SubItems(4).Text & ")"
                Command = New SqlCommand(ReportName, AppGetDB)
                Command.CommandType = CommandType.StoredProcedure
                param = New SqlParameter("@PLZID", SqlDbType.Int)
                ' The value is the list text, not an Integer, and SqlClient converts it to Int
                ' only when the command executes. Non-numeric text therefore fails inside Fill,
                ' not here.
                param.Value = NewPlaceFBIH.LB.SelectedItems(0).Text
                Command.Parameters.Add(param)
                myDataAdapter = New SqlDataAdapter(Command)
                myDataAdapter.Fill(myDataSet)
                myDataAdapter.Dispose()

                ' The first argument selects the report layout. In this branch it matches the
                ' procedure name, but in later branches the two differ.
                modReports.OpenReport("NewPlaceFBIH_Zbirni", myDataSet, ReportName, cboProject.Text, Naslov, "", "", "", "", "", "", "", "")

            ElseIf rb2.Checked = True Then

                ReportName = "NewPlaceFBIH_Pojedinacni"
                Naslov = NewPlaceFBIH.LB.SelectedItems(0).SubItems(1).Text & " - " & NewPlaceFBIH.LB.SelectedItems(0).SubItems(3).Text & " (" & NewPlaceFBIH.LB.SelectedItems(0).SubItems(4).Text & ")"
                Command = New SqlCommand(ReportName, AppGetDB)
                Command.CommandType = CommandType.StoredProcedure
                param = New SqlParameter("@PLZID", SqlDbType.Int)
                param.Value = NewPlaceFBIH.LB.SelectedItems(0).Text
                Command.Parameters.Add(param)
                myDataAdapter = New SqlDataAdapter(Command)
                myDataAdapter.Fill(myDataSet)
                myDataAdapter.Dispose()

                modReports.OpenReport("NewPlaceFBIH_Pojedinacni", myDataSet, ReportName, cboProject.Text, Naslov, "", "", "", "", "", "", "", "")

            ElseIf rb3.Checked = True Then
                If MojaFirma.Lokalizacija = 1 Then
                    ' chkDio picks the _Dio procedure variant, and only that variant also gets the
                    ' @Dio parameter, taken from SubItems(4).
                    If chkDio.Checked = False Then
                        ReportName = "NewPlaceFBIH_Specifikacija"
                    Else
                        ReportName = "NewPlaceFBIH_Specifikacija_Dio"
                    End If

                    ' Unlike the other FBiH titles, this one leaves out the bracketed SubItems(4)
                    ' part.
                    Naslov = NewPlaceFBIH.LB.SelectedItems(0).SubItems(1).Text & " - " & NewPlaceFBIH.LB.SelectedItems(0).SubItems(3).Text
                    Command = New SqlCommand(ReportName, AppGetDB)
                    Command.CommandType = CommandType.StoredProcedure
                    ' This procedure is keyed by year and month from the list row, not by @PLZID.
                    param = New SqlParameter("@Godina", SqlDbType.Int)
                    param.Value = NewPlaceFBIH.LB.SelectedItems(0).SubItems(1).Text
                    Command.Parameters.Add(param)
                    param = New SqlParameter("@Mjesec", SqlDbType.Int)
                    param.Value = NewPlaceFBIH.LB.SelectedItems(0).SubItems(2).Text
                    Command.Parameters.Add(param)
                    If chkDio.Checked = True Then
                        param = New SqlParameter("@Dio", SqlDbType.Int)
                        param.Value = NewPlaceFBIH.LB.SelectedItems(0).SubItems(4).Text
                        Command.Parameters.Add(param)
                    End If
                    myDataAdapter = New SqlDataAdapter(Command)
                    myDataAdapter.Fill(myDataSet)
                    myDataAdapter.Dispose()

                    ' Both procedure variants render through the same NewPlaceFBIH_Specifikacija
                    ' layout, and year and month are passed again as extra report arguments.
                    modReports.OpenReport("NewPlaceFBIH_Specifikacija", myDataSet, ReportName, cboProject.Text, Naslov, NewPlaceFBIH.LB.SelectedItems(0).SubItems(1).Text, NewPlaceFBIH.LB.SelectedItems(0).SubItems(2).Text, "", "", "", "", "", "")
                End If

            ElseIf rb4.Checked = True Then
                ' This branch runs the same procedure as rb2 but renders it with the
                ' PlaceFBIH_PlatneListe layout.
                ReportName = "NewPlaceFBIH_Pojedinacni"

                If MojaFirma.Lokalizacija = 1 Then
                    Naslov = NewPlaceFBIH.LB.SelectedItems(0).SubItems(1).Text & " - " & NewPlaceFBIH.LB.SelectedItems(0).SubItems(3).Text & " (" & NewPlaceFBIH.LB.SelectedItems(0).SubItems(4).Text & ")"
                End If

                Command = New SqlCommand(ReportName, AppGetDB)
                Command.CommandType = CommandType.StoredProcedure

                param = New SqlParameter("@PLZID", SqlDbType.Int)
                If MojaFirma.Lokalizacija = 1 Then
                    param.Value = NewPlaceFBIH.LB.SelectedItems(0).Text
                End If
                Command.Parameters.Add(param)

                myDataAdapter = New SqlDataAdapter(Command)
                myDataAdapter.Fill(myDataSet)
                myDataAdapter.Dispose()

                modReports.OpenReport("PlaceFBIH_PlatneListe", myDataSet, ReportName, cboProject.Text, Naslov, "", "", "", "", "", "", "", "")

            ElseIf rb5.Checked = True Then
                ' The Obustave procedure's rows go to the PlaceFBIH_Obustave layout.
                ReportName = "NewPlaceFBIH_Obustave"

                If MojaFirma.Lokalizacija = 1 Then
                    Naslov = NewPlaceFBIH.LB.SelectedItems(0).SubItems(1).Text & " - " & NewPlaceFBIH.LB.SelectedItems(0).SubItems(3).Text & " (" & NewPlaceFBIH.LB.SelectedItems(0).SubItems(4).Text & ")"
                End If

                Command = New SqlCommand(ReportName, AppGetDB)
                Command.CommandType = CommandType.StoredProcedure

                param = New SqlParameter("@PLZID", SqlDbType.Int)
                If MojaFirma.Lokalizacija = 1 Then
                    param.Value = NewPlaceFBIH.LB.SelectedItems(0).Text
                End If
                Command.Parameters.Add(param)

                myDataAdapter = New SqlDataAdapter(Command)
                myDataAdapter.Fill(myDataSet)
                myDataAdapter.Dispose()

                modReports.OpenReport("PlaceFBIH_Obustave", myDataSet, ReportName, cboProject.Text, Naslov, "", "", "", "", "", "", "", "")

            ElseIf rb6.Checked = True Then
                ' The 1023 rows are rewritten in three passes before printing. Pass one totals
                ' T25, T26 and T27 over all rows and sets each row's F19_OSNOVICA. Pass two copies
                ' the totals into every row. Pass three marks rows by sick-leave hours.
                ReportName = "NewPlaceFBIH_1023"

                Command = New SqlCommand(ReportName, AppGetDB)
                Command.CommandType = CommandType.StoredProcedure
                param = New SqlParameter("@PLZID", SqlDbType.Int)
                param.Value = NewPlaceFBIH.LB.SelectedItems(0).Text
                Command.Parameters.Add(param)
                myDataAdapter = New SqlDataAdapter(Command)
                myDataAdapter.Fill(myDataSet)
                myDataAdapter.Dispose()

                Dim tmp_Rad As Double = 0
                Dim tmp_ZivotnoOsiguranje As Double = 0
                Dim tmp_ZdravstvenoOsiguranje As Double = 0

                ' The row count is taken before the rewriting passes and becomes the third
                ' OpenReport argument.
                Dim brojaClanova As Integer = myDataSet.Tables(0).Rows.Count

                ' Late-bound arithmetic on the row values. For example, two rows with T25 equal to
                ' 10 and 15 give tmp_Rad = 25. F19_OSNOVICA is F16_PRIHOD_UMANJEN minus
                ' F18_LICNI_ODBITAK, so 1000 and 300 give 700.
                For i = 0 To myDataSet.Tables(0).Rows.Count - 1
                    tmp_Rad = tmp_Rad + myDataSet.Tables(0).Rows(i)("T25")
                    tmp_ZivotnoOsiguranje = tmp_ZivotnoOsiguranje + myDataSet.Tables(0).Rows(i)("T26")
                    tmp_ZdravstvenoOsiguranje = tmp_ZdravstvenoOsiguranje + myDataSet.Tables(0).Rows(i)("T27")
                    myDataSet.Tables(0).Rows(i)("F19_OSNOVICA") = myDataSet.Tables(0).Rows(i)("F16_PRIHOD_UMANJEN") - myDataSet.Tables(0).Rows(i)("F18_LICNI_ODBITAK")
                Next

                ' Every row receives the same grand totals, so with the numbers above each row's
                ' F25_PIO becomes 25.
                For i = 0 To myDataSet.Tables(0).Rows.Count - 1
                    myDataSet.Tables(0).Rows(i)("F25_PIO") = tmp_Rad
                    myDataSet.Tables(0).Rows(i)("F26_ZDR") = tmp_ZivotnoOsiguranje
                    myDataSet.Tables(0).Rows(i)("F27_NEZ") = tmp_ZdravstvenoOsiguranje
                Next

                For i = 0 To myDataSet.Tables(0).Rows.Count - 1
                    ' The test asks whether F07_BOLOVANJE is more than the remaining hours, that
                    ' is, more than half of F06_SATI. With F06_SATI 160, 90 sick hours gives 90 >
                    ' 70 and sets F02_VRSTAISPLATE to 3. Exactly 80 gives 80 > 80, which is false,
                    ' so the value is left unchanged.
                    If myDataSet.Tables(0).Rows(i)("F07_BOLOVANJE") > (myDataSet.Tables(0).Rows(i)("F06_SATI") - myDataSet.Tables(0).Rows(i)("F07_BOLOVANJE")) Then
                        myDataSet.Tables(0).Rows(i)("F02_VRSTAISPLATE") = 3
                    End If
                Next

                ' This call passes SubItems(2) before SubItems(1), the reverse of the
                ' Specifikacija call's order.
                OpenReport("NewPlaceFBIH_1023", myDataSet, brojaClanova, NewPlaceFBIH.LB.SelectedItems(0).SubItems(2).Text, NewPlaceFBIH.LB.SelectedItems(0).SubItems(1).Text, "", "", "", "", "", "", "", "")

            ElseIf rb7.Checked = True Then 'XML
                ' rb7 and rb9 both hand off to XML_1023 and differ only in the Boolean argument.
                ' Neither fills the DataSet here.
                XML_1023(False)

            ElseIf rb8.Checked = True Then

                ' This branch runs the same procedure as rb6 but skips the three rewriting passes,
                ' so the rows reach the _Specifikacija layout exactly as returned.
                ReportName = "NewPlaceFBIH_1023"

                Command = New SqlCommand(ReportName, AppGetDB)
                Command.CommandType = CommandType.StoredProcedure
                param = New SqlParameter("@PLZID", SqlDbType.Int)
                param.Value = NewPlaceFBIH.LB.SelectedItems(0).Text
                Command.Parameters.Add(param)
                myDataAdapter = New SqlDataAdapter(Command)
                myDataAdapter.Fill(myDataSet)
                myDataAdapter.Dispose()

                Dim brojaClanova As Integer = myDataSet.Tables(0).Rows.Count

                modReports.OpenReport("NewPlaceFBIH_1023_Specifikacija", myDataSet, brojaClanova, NewPlaceFBIH.LB.SelectedItems(0).SubItems(2).Text, NewPlaceFBIH.LB.SelectedItems(0).SubItems(1).Text, "", "", "", "", "", "", "", "")

            ElseIf rb9.Checked = True Then 'XML 1023 Specifikacija
                XML_1023(True) 'Specifikacija

            ElseIf rb10.Checked = True Then
                ' rb10 and rb11 build rptx_PlaceTabela from the selected row's Text and SubItems
                ' 1, 2 and 4 without a procedure call here. They differ only in the final
                ' argument, 0 or 1, and open in a ribbon preview window.
                Dim Report As XtraReport = New rptx_PlaceTabela(NewPlaceFBIH.LB.SelectedItems(0).Text, NewPlaceFBIH.LB.SelectedItems(0).SubItems(1).Text, NewPlaceFBIH.LB.SelectedItems(0).SubItems(2).Text, NewPlaceFBIH.LB.SelectedItems(0).SubItems(4).Text, 0)
                Dim printTool As ReportPrintTool = New ReportPrintTool(Report, False)
                printTool.ShowRibbonPreview()

            ElseIf rb11.Checked = True Then
                Dim Report As XtraReport = New rptx_PlaceTabela(NewPlaceFBIH.LB.SelectedItems(0).Text,
                                                                 NewPlaceFBIH.LB.SelectedItems(0).SubItems(1).Text,
                                                                 NewPlaceFBIH.LB.SelectedItems(0).SubItems(2).Text,
                                                                 NewPlaceFBIH.LB.SelectedItems(0).SubItems(4).Text, 1)
                Dim printTool As ReportPrintTool = New ReportPrintTool(Report, False)
                printTool.ShowRibbonPreview()

            End If

        ElseIf MojaFirma.Lokalizacija = 3 Then   'RS
            ' The RS side only handles rb1 to rb5. It calls the NewPlaceRS_* procedures but reuses
            ' the FBiH layout names for every branch except Specifikacija.
            If rb1.Checked = True Then

                ReportName = "NewPlaceRS_Zbirni"
                Naslov = NewPlaceRS.LB.SelectedItems(0).SubItems(1).Text & " - " & NewPlaceRS.LB.SelectedItems(0).SubItems(3).Text & " (" & NewPlaceRS.LB.SelectedItems(0).SubItems(4).Text & ")"
                Command = New SqlCommand(ReportName, AppGetDB)
                Command.CommandType = CommandType.StoredProcedure
                param = New SqlParameter("@PLZID", SqlDbType.Int)
                param.Value = NewPlaceRS.LB.SelectedItems(0).Text
                Command.Parameters.Add(param)
                myDataAdapter = New SqlDataAdapter(Command)
                myDataAdapter.Fill(myDataSet)
                myDataAdapter.Dispose()

                modReports.OpenReport("NewPlaceFBIH_Zbirni", myDataSet, ReportName, cboProject.Text, Naslov, "", "", "", "", "", "", "", "")

            ElseIf rb2.Checked = True Then

                ReportName = "NewPlaceRS_Pojedinacni"
                Naslov = NewPlaceRS.LB.SelectedItems(0).SubItems(1).Text & " - " & NewPlaceRS.LB.SelectedItems(0).SubItems(3).Text & " (" & NewPlaceRS.LB.SelectedItems(0).SubItems(4).Text & ")"
                Command = New SqlCommand(ReportName, AppGetDB)
                Command.CommandType = CommandType.StoredProcedure
                param = New SqlParameter("@PLZID", SqlDbType.Int)
                param.Value = NewPlaceRS.LB.SelectedItems(0).Text
                Command.Parameters.Add(param)
                myDataAdapter = New SqlDataAdapter(Command)
                myDataAdapter.Fill(myDataSet)
                myDataAdapter.Dispose()

                modReports.OpenReport("NewPlaceFBIH_Pojedinacni", myDataSet, ReportName, cboProject.Text, Naslov, "", "", "", "", "", "", "", "")

            ElseIf rb3.Checked = True Then

                ReportName = "NewPlaceRS_Specifikacija"
                Naslov = NewPlaceRS.LB.SelectedItems(0).SubItems(1).Text & " - " & NewPlaceRS.LB.SelectedItems(0).SubItems(3).Text & " (" & NewPlaceRS.LB.SelectedItems(0).SubItems(4).Text & ")"
                Command = New SqlCommand(ReportName, AppGetDB)
                Command.CommandType = CommandType.StoredProcedure
                param = New SqlParameter("@PLZID", SqlDbType.Int)
                param.Value = NewPlaceRS.LB.SelectedItems(0).Text
                Command.Parameters.Add(param)

                ' Start and end dates come from the row's Tag as the month and SubItems(1) as the
                ' year. They are built as day.month.year strings and parsed by CDate under the
                ' current culture. The last day comes from DateTime.DaysInMonth, so Tag 4 gives
                ' day 30, and Tag 2 gives 29 in a leap year and 28 otherwise.
                param = New SqlParameter("@DatumStart", SqlDbType.NVarChar, 50)
                param.Value = CDate("01." & NewPlaceRS.LB.SelectedItems(0).Tag & "." & NewPlaceRS.LB.SelectedItems(0).SubItems(1).Text)
                Command.Parameters.Add(param)
                param = New SqlParameter("@DatumEnd", SqlDbType.NVarChar, 50)
                param.Value = CDate(DateTime.DaysInMonth(NewPlaceRS.LB.SelectedItems(0).SubItems(1).Text, NewPlaceRS.LB.SelectedItems(0).Tag) & "." & NewPlaceRS.LB.SelectedItems(0).Tag & "." & NewPlaceRS.LB.SelectedItems(0).SubItems(1).Text)
                Command.Parameters.Add(param)
                param = New SqlParameter("@DatumPodnosenja", SqlDbType.NVarChar, 50)
                ' The current local time is sent as @DatumPodnosenja.
                param.Value = Now
                Command.Parameters.Add(param)

                myDataAdapter = New SqlDataAdapter(Command)
                ' The adapter stays alive through the row loop and is disposed only after it.
                myDataAdapter.Fill(myDataSet)

                Dim splitName As String()
                For i = 0 To myDataSet.Tables(0).Rows.Count - 1
                    ' Ime is trimmed and split on single spaces. The first token stays in Ime and
                    ' the second goes to Prezime, so "A B C" yields Ime "A" and Prezime "B", and
                    ' "C" is dropped. Two spaces in a row give an empty second token, so "A  B"
                    ' sets Prezime to "".
                    splitName = CStr(myDataSet.Tables(0).Rows(i)("Ime")).Trim.Split(" ")
                    myDataSet.Tables(0).Rows(i)("Ime") = splitName(0)
                    ' A one-word name has no second token, so indexing throws here. The empty
                    ' Catch then leaves Prezime as the procedure returned it.
                    Try
                        myDataSet.Tables(0).Rows(i)("Prezime") = splitName(1)
                    Catch ex As Exception

                    End Try
                    ' Both counts take the item count of NewPlaceRS.LV, so every row carries the
                    ' same value.
                    myDataSet.Tables(0).Rows(i)("BrojZaposlenih") = NewPlaceRS.LV.Items.Count
                    myDataSet.Tables(0).Rows(i)("BrojIsplacenih") = myDataSet.Tables(0).Rows(i)("BrojZaposlenih")
                    ' Employer details from MojaFirma are stamped on every row, overwriting
                    ' whatever the procedure returned in these columns.
                    myDataSet.Tables(0).Rows(i)("PoslovnaJedinica") = MojaFirma.PLACE_FIRMA
                    myDataSet.Tables(0).Rows(i)("JIB") = MojaFirma.JIB
                    myDataSet.Tables(0).Rows(i)("Opstina") = MojaFirma.City
                    myDataSet.Tables(0).Rows(i)("SifraOpstine") = MojaFirma.PLACE_FIRMA_SIFOPCINE
                    myDataSet.Tables(0).Rows(i)("AdresaPoslodavca") = MojaFirma.Address
                    myDataSet.Tables(0).Rows(i)("TelefonPoslodavca") = MojaFirma.Phone
                Next
                myDataAdapter.Dispose()

                ' Year and month from the selected row are passed to the report as extra
                ' arguments.
                modReports.OpenReport("NewPlaceRS_Specifikacija", myDataSet, ReportName, cboProject.Text, Naslov, NewPlaceRS.LB.SelectedItems(0).SubItems(1).Text, NewPlaceRS.LB.SelectedItems(0).SubItems(2).Text, "", "", "", "", "", "")

            ElseIf rb4.Checked = True Then
                ' This branch runs the same procedure as rb2 but renders it with the
                ' PlaceFBIH_PlatneListe layout.
                ReportName = "NewPlaceRS_Pojedinacni"
                Naslov = NewPlaceRS.LB.SelectedItems(0).SubItems(1).Text & " - " & NewPlaceRS.LB.SelectedItems(0).SubItems(3).Text & " (" & NewPlaceRS.LB.SelectedItems(0).SubItems(4).Text & ")"


                Command = New SqlCommand(ReportName, AppGetDB)
                Command.CommandType = CommandType.StoredProcedure

                param = New SqlParameter("@PLZID", SqlDbType.Int)
                param.Value = NewPlaceRS.LB.SelectedItems(0).Text
                Command.Parameters.Add(param)

                myDataAdapter = New SqlDataAdapter(Command)
                myDataAdapter.Fill(myDataSet)
                myDataAdapter.Dispose()

                modReports.OpenReport("PlaceFBIH_PlatneListe", myDataSet, ReportName, cboProject.Text, Naslov, "", "", "", "", "", "", "", "")

            ElseIf rb5.Checked = True Then
                ' The RS deductions procedure's rows are shown with the FBiH deductions layout.
                ReportName = "NewPlaceRS_Obustave"
                Naslov = NewPlaceRS.LB.SelectedItems(0).SubItems(1).Text & " - " & NewPlaceRS.LB.SelectedItems(0).SubItems(3).Text & " (" & NewPlaceRS.LB.SelectedItems(0).SubItems(4).Text & ")"


                Command = New SqlCommand(ReportName, AppGetDB)
                Command.CommandType = CommandType.StoredProcedure

                param = New SqlParameter("@PLZID", SqlDbType.Int)

                param.Value = NewPlaceRS.LB.SelectedItems(0).Text

                Command.Parameters.Add(param)

                myDataAdapter = New SqlDataAdapter(Command)
                myDataAdapter.Fill(myDataSet)
                myDataAdapter.Dispose()

                modReports.OpenReport("PlaceFBIH_Obustave", myDataSet, ReportName, cboProject.Text, Naslov, "", "", "", "", "", "", "", "")

            End If

        End If

        ' The DataSet is disposed after the report call returns.
        myDataSet.Dispose()

    End Sub


    ''' <summary>
    ''' rb1 to rb4 pick the procedure and a ReportType from 1 to 4. If none is checked, SQL stays
    ''' empty and ReportType stays 0, and SqlClient rejects a command with empty text when Fill
    ''' runs.
    ''' </summary>
    Private Sub ListeStalnih()

        Dim SQL As String = ""
        Dim Command As SqlCommand
        Dim param As SqlParameter
        Dim myDataSet As New DataSet
        Dim i As Integer = 0
        Dim ReportType As Integer = 0

        ' An empty cutoff date is filled with today's short date and written back to the textbox,
        ' so the query and the report caption get the same text.
        If txtDoDat.Text = "" Then
            txtDoDat.Text = FormatDateTime(Now, DateFormat.ShortDate)
        End If

        Cursor.Current = Cursors.WaitCursor

        If rb1.Checked = True Then
            SQL = "Stalna_Liste_Nomenklature"
            ReportType = 1
        ElseIf rb2.Checked = True Then
            SQL = "Stalna_Liste_Projekti"
            ReportType = 2
        ElseIf rb3.Checked = True Then
            SQL = "Stalna_Liste_Konto"
            ReportType = 3
        ElseIf rb4.Checked = True Then
            SQL = "Stalna_Liste_Rashod"
            ReportType = 4
        End If

        Command = New SqlCommand(SQL, AppGetDB)
        Command.CommandType = CommandType.StoredProcedure

        param = New SqlParameter("@Datum", SqlDbType.SmallDateTime)
        ' The text is converted to SmallDateTime only when the command executes, so text that
        ' cannot be parsed fails inside Fill.
        param.Value = txtDoDat.Text
        Command.Parameters.Add(param)

        Dim myDataAdapter As New SqlDataAdapter(Command)
        myDataAdapter.Fill(myDataSet)
        myDataAdapter.Dispose()

        For i = 0 To myDataSet.Tables(0).Rows.Count - 1
            ' For any language other than English, the localized columns replace GRUPA, PODGRUPA
            ' and OPIS. This step runs before the rate suffix below, so the suffix lands on the
            ' localized group text.
            If UserStuff.CurrentUser.Language <> "English" Then
                myDataSet.Tables(0).Rows(i)("GRUPA") = NullToPrazno(myDataSet.Tables(0).Rows(i)("GrupaLoc"))
                myDataSet.Tables(0).Rows(i)("PODGRUPA") = NullToPrazno(myDataSet.Tables(0).Rows(i)("PodGrupaLoc"))
                myDataSet.Tables(0).Rows(i)("OPIS") = NullToPrazno(myDataSet.Tables(0).Rows(i)("OpisLoc"))
            End If

            ' Only the nomenclature list adds the rate. A group "G" with STOPA 12.5 becomes "G
            ' (12.50%)", using the current culture's decimal separator.
            If (rb1.Checked = True) Then
                myDataSet.Tables(0).Rows(i)("GRUPA") = myDataSet.Tables(0).Rows(i)("GRUPA") & " (" & FormatNumber(myDataSet.Tables(0).Rows(i)("STOPA"), 2) & "%)"
            End If

        Next
        ' ReportType tells the shared Stalna_Liste layout which list it is showing, and the cutoff
        ' date text is passed with it.
        modReports.OpenReport("Stalna_Liste", myDataSet, ReportType, txtDoDat.Text, "", "", "", "", "", "", "", "", "")
        myDataSet.Dispose()

    End Sub
End Class
