' Builds annual payroll and service-contract reports for a chosen period and opens them through
' OpenReport, or exports a yearly payroll table to an Excel workbook. The caller sets a sender
' string with SetPosiljalac before the form loads. Resursi uses that string to pick the captions
' and visible radio buttons, and PlaceGodisnji uses it to pick one of three sections when Print is
' clicked. Year and month choices are encoded as year*100+month and passed to stored procedures or
' parameterized queries. The resulting DataSet is patched row by row before the report opens. In
' Ugovori_Godisnji mode the From-month combo is refilled with partners, and only the years, the
' contract kind and an optional partner filter the query.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Data.OleDb

Public Class PlaceFBIHGodisnji
    ''' <summary>
    ''' Sender string that picks the captions in Resursi and the section PlaceGodisnji runs. It
    ''' stays empty unless SetPosiljalac is called, and an empty or unknown value falls through to
    ''' the contracts section of PlaceGodisnji.
    ''' </summary>
    Dim MyPosiljalac As String = ""

    ''' <summary>
    ''' Resursi reads MyPosiljalac, so SetPosiljalac must be called before the form is shown. Both
    ''' month combos are filled with months first. Only in Ugovori_Godisnji mode is cboOdMjesec then
    ''' replaced by the partner list.
    ''' </summary>
    Private Sub PlaceFBIHGodisnji_Load(sender As Object, e As EventArgs) Handles Me.Load
        Resursi()
        PopulateCBOGodine()
        PopulateCBOMjesec()
        ' Runs after Resursi, so this text and visibility override the hidden lblMjesec that
        ' Resursi set for this sender. cboDoMjesec stays hidden, as Resursi left it.
        If MyPosiljalac = "Ugovori_Godisnji" Then
            lblMjesec.Text = "Zaposleni:"
            lblMjesec.Visible = True
            cboOdMjesec.Visible = True
            PopulateCBOdMjesecOverwrite()
        End If
    End Sub
    ''' <summary>
    ''' Sets the common button and label captions from resource lookups, then the title and radio
    ''' captions for the current sender. A sender matching no case keeps only the common captions
    ''' and whatever the radio buttons had before.
    ''' </summary>
    Private Sub Resursi()
        ' Makes Esc trigger cmdExit, so cmdExit_Click also runs its sound before closing.
        Me.CancelButton = cmdExit
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)
        lblGodina.Text = LoadRes(177, -1) & ":"
        lblMjesec.Text = LoadRes(409, -1) & ":"
        lblOd.Text = LoadRes(472, -1) & ":"
        lblDo.Text = LoadRes(473, -1) & ":"
        Select Case MyPosiljalac
            Case "PlaceGodisnji"
                Me.Text = LoadRes(464, -1)
                rb1.Text = LoadRes(465, -1)
                rb2.Text = LoadRes(466, -1)
                rb3.Text = LoadRes(281, -1)
                rb4.Text = LoadRes(467, -1)
                rb5.Text = LoadRes(468, -1)
                rb6.Text = LoadRes(469, -1)
                rb7.Text = LoadRes(470, -1)
                rb8.Text = LoadRes(471, -1)
                Exit Sub
            Case "PlaceGodisnjiNew"
                ' Only when Lokalizacija equals 1 do rb8 and rb9 get captions and stay available.
                ' Otherwise both are hidden, so the rb8 and rb9 branches of the new-payroll
                ' section cannot be chosen.
                If MojaFirma.Lokalizacija = 1 Then
                    Me.Text = LoadRes(464, -1) & " (" & LoadRes(41, -1) & ")"
                    rb1.Text = LoadRes(465, -1)
                    rb2.Text = LoadRes(466, -1)
                    rb3.Text = "Obračunski list plaća (OLP-1021)"
                    rb4.Text = LoadRes(467, -1)
                    rb5.Text = "Godišnji izvještaj (GIP-1022)"
                    rb6.Text = LoadRes(469, -1)
                    rb7.Text = LoadRes(470, -1)
                    rb8.Text = "Obrazac JS3400"
                    rb9.Text = "Obrazac PMIP 1024"
                Else
                    Me.Text = LoadRes(464, -1) & " (" & LoadRes(41, -1) & ")"
                    rb1.Text = LoadRes(465, -1)
                    rb2.Text = LoadRes(466, -1)
                    rb3.Text = "Obračunski list plaća (OLP-1021)"
                    rb4.Text = LoadRes(467, -1)
                    rb5.Text = "Godišnji izvještaj (GIP-1022)"
                    rb6.Text = LoadRes(469, -1)
                    rb7.Text = LoadRes(470, -1)
                    rb8.Visible = False
                    rb9.Visible = False
                End If
                Exit Sub
            ' Only rb1 to rb3 remain visible, and PlaceGodisnji maps them to contract kinds 0, 1
            ' and 2.
            Case "Ugovori_Godisnji"
                Me.Text = LoadRes(663, -1) & " - " & LoadRes(873, -1)
                rb1.Text = LoadRes(911, -1)
                rb2.Text = LoadRes(912, -1)
                rb3.Text = LoadRes(913, -1)
                rb4.Visible = False
                rb5.Visible = False
                rb6.Visible = False
                rb7.Visible = False
                rb8.Visible = False
                rb9.Visible = False
                lblMjesec.Visible = False
                cboOdMjesec.Visible = True
                cboDoMjesec.Visible = False
        End Select
    End Sub

    ''' <summary>
    ''' Stores the sender before the form loads. A call made after Load does not redo the captions,
    ''' but PlaceGodisnji reads the new value.
    ''' </summary>
    Friend Sub SetPosiljalac(Posiljalac As String)
        MyPosiljalac = Posiljalac
    End Sub
    ''' <summary>
    ''' Fills both year combos with 2003 to 2025. Each clsComboHolder instance is added to both
    ''' lists, so the two combos share the same item objects. The default is the previous year,
    ''' falling back to 2025 when that year lies outside the list: in 2024, 2023 is selected; in
    ''' 2027, Now.Year-1 is 2026, so 2025 is selected.
    ''' </summary>
    Private Sub PopulateCBOGodine()
        Dim MyCBO As clsComboHolder

        cboOdGodina.Items.Clear()
        cboDoGodina.Items.Clear()
        For i As Integer = 2003 To 2025
            MyCBO = New clsComboHolder
            MyCBO.ID = i
            MyCBO.Naziv = i
            cboOdGodina.Items.Add(MyCBO)
            cboDoGodina.Items.Add(MyCBO)
        Next
        Dim odBroj As Integer = Now.Year - 1
        If Not (2003 <= odBroj And odBroj <= 2025) Then
            odBroj = 2025
        End If
        ' Looks the year up by ID, so the selected index is found even if the start of the list
        ' changes. The same index is then set in both combos, giving a one-year range by default.
        For i As Integer = 0 To cboOdGodina.Items.Count - 1
            If cboOdGodina.Items(i).id = odBroj Then
                cboOdGodina.SelectedIndex = i
                cboDoGodina.SelectedIndex = i
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' IDs 1 to 12 are the month numbers used in the year*100+month encoding. Index 0 and 11
    ''' preselect January to December, a full year.
    ''' </summary>
    Private Sub PopulateCBOMjesec()
        Dim MyCBO As clsComboHolder

        cboOdMjesec.Items.Clear()
        cboDoMjesec.Items.Clear()
        For i As Integer = 1 To 12
            MyCBO = New clsComboHolder
            MyCBO.ID = i
            MyCBO.Naziv = Mjesec(i)
            cboOdMjesec.Items.Add(MyCBO)
            cboDoMjesec.Items.Add(MyCBO)
        Next
        cboOdMjesec.SelectedIndex = 0
        cboDoMjesec.SelectedIndex = 11
    End Sub
    ''' <summary>
    ''' Reuses cboOdMjesec as a partner picker for the contracts report. It lists only partners that
    ''' appear in tblUgovoriOD. Index 0 is "Svi" with an empty ID, and PlaceGodisnji adds a partner
    ''' filter only when SelectedIndex is not 0, so this entry must stay first.
    ''' </summary>
    Private Sub PopulateCBOdMjesecOverwrite()
        Dim MyCBO As clsComboHolder
        Dim SQL As String = ""
        Dim mycmd As SqlCommand
        Dim reader As SqlDataReader

        cboOdMjesec.Items.Clear()
        MyCBO = New clsComboHolder
        MyCBO.ID = ""
        MyCBO.Naziv = "Svi"
        cboOdMjesec.Items.Add(MyCBO)
        ' Plain text with no user input. The IN subquery keeps each partner once, however many
        ' contracts it has.
        SQL = "SELECT PartnerID, PartnerName FROM tblPartners WHERE PartnerID IN (SELECT PartnerID FROM tblUgovoriOD) "
        mycmd = New SqlCommand(SQL, AppGetDB)
        mycmd.CommandType = CommandType.Text
        reader = mycmd.ExecuteReader
        mycmd.Dispose()
        While reader.Read
            MyCBO = New clsComboHolder
            ' The raw PartnerID becomes the item ID and is later sent as an NVarChar parameter.
            ' The display text is "ID - name", with NullToPrazno applied to both parts.
            MyCBO.ID = reader.Item("PartnerID")
            MyCBO.Naziv = NullToPrazno(reader.Item("PartnerID")) & " - " & NullToPrazno(reader.Item("PartnerName"))
            cboOdMjesec.Items.Add(MyCBO)
        End While
        reader.Close()

        ' Defaults to "Svi", meaning all partners.
        cboOdMjesec.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Enter (character 13) on rb1 to rb8 moves focus to the next control by sending Tab, and
    ''' Handled stops the Enter itself. rb9 is not in the Handles list.
    ''' </summary>
    Private Sub rbOVI_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles rb8.KeyPress, rb7.KeyPress, rb6.KeyPress, rb5.KeyPress, rb4.KeyPress, rb3.KeyPress, rb2.KeyPress, rb1.KeyPress
        If Asc(e.KeyChar) = 13 Then 'Enter
            SendKeys.Send("{tab}")
            e.Handled = True
        End If
    End Sub
    Private Sub cmdPrint_Click(sender As System.Object, e As System.EventArgs) Handles cmdPrint.Click
        PlaceGodisnji()
    End Sub

    ''' <summary>
    ''' Plays the exit sound before closing. Esc reaches this handler too, through CancelButton.
    ''' </summary>
    Private Sub cmdExit_Click(sender As System.Object, e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Me.Close()
    End Sub
    ''' <summary>
    ''' Runs the report for the checked radio button in one of three sections. PlaceGodisnji and
    ''' PlaceGodisnjiNew each end with Exit Sub. Any other sender value, including an empty one,
    ''' reaches the contracts section at the end.
    ''' </summary>
    Private Sub PlaceGodisnji()
        Dim Naslov As String = ""
        Dim mycmd As SqlCommand
        Dim myds As New DataSet
        Dim mySDA As SqlDataAdapter
        Dim myparam As SqlParameter
        Dim TempSQL As String = ""
        Dim i As Integer = 0
        Dim od As Integer
        Dim do_ As Integer

        Try
            ' Encodes the period as year*100+month: From 2024 with March gives 202403, To 2024
            ' with December gives 202412. Any exception here is swallowed and leaves 0 in od or
            ' do_. The contracts section does not use either value.
            od = 100 * cboOdGodina.SelectedItem.id + cboOdMjesec.SelectedItem.id
            do_ = 100 * cboDoGodina.SelectedItem.id + cboDoMjesec.SelectedItem.id
        Catch
        End Try
        ' Shown while the procedures run. Nothing later in this method sets it back.
        Cursor.Current = Cursors.WaitCursor
        If MyPosiljalac = "PlaceGodisnji" Then
            ' Each payroll branch puts the stored procedure name in Naslov and passes both values
            ' to OpenReport. TempSQL holds a period caption here, not SQL. It is built from the
            ' resource text used by lblOd, the From month name and year, the lowercased lblDo
            ' text, and the To month name and year, for example "<lblOd text> <month name>-2024
            ' <lblDo text> <month name>-2024".
            If rb1.Checked Then
                Naslov = "PlaceFBiH_God_Mjeseci"
                TempSQL = LoadRes("472") & " " & cboOdMjesec.SelectedItem.naziv & "-" & cboOdGodina.SelectedItem.ID & " " & LoadRes("473").ToLower & " " & cboDoMjesec.SelectedItem.naziv & "-" & cboDoGodina.SelectedItem.ID
                mycmd = New SqlCommand(Naslov, AppGetDB)
                mycmd.CommandType = CommandType.StoredProcedure
                myparam = New SqlParameter("@OdPeriod", SqlDbType.Int)
                myparam.Value = od
                mycmd.Parameters.Add(myparam)
                myparam = New SqlParameter("@DoPeriod", SqlDbType.Int)
                myparam.Value = do_
                mycmd.Parameters.Add(myparam)
                mySDA = New SqlDataAdapter(mycmd)
                mySDA.Fill(myds)
                mySDA.Dispose()

                'predpostavka, jer hocemo brže da radimo, da znamo šta pozivamo
                OpenReport("PlaceFBiH_God_Mjeseci", myds, Naslov, TempSQL)
            ElseIf rb2.Checked Then
                Naslov = "PlaceFBiH_God_Zaposleni"
                TempSQL = LoadRes("472") & " " & cboOdMjesec.SelectedItem.naziv & "-" & cboOdGodina.SelectedItem.ID & " " & LoadRes("473").ToLower & " " & cboDoMjesec.SelectedItem.naziv & "-" & cboDoGodina.SelectedItem.ID
                mycmd = New SqlCommand(Naslov, AppGetDB)
                mycmd.CommandType = CommandType.StoredProcedure
                myparam = New SqlParameter("@OdPeriod", SqlDbType.Int)
                myparam.Value = od
                mycmd.Parameters.Add(myparam)
                myparam = New SqlParameter("@DoPeriod", SqlDbType.Int)
                myparam.Value = do_
                mycmd.Parameters.Add(myparam)
                mySDA = New SqlDataAdapter(mycmd)
                mySDA.Fill(myds)
                mySDA.Dispose()

                'predpostavka, jer hocemo brže da radimo, da znamo šta pozivamo
                OpenReport("PlaceFBiH_God_Zaposleni", myds, Naslov, TempSQL)
            ElseIf rb3.Checked Then
                Naslov = "PlaceFBiH_God_Kartice"
                TempSQL = LoadRes("472") & " " & cboOdMjesec.SelectedItem.naziv & "-" & cboOdGodina.SelectedItem.ID & " " & LoadRes("473").ToLower & " " & cboDoMjesec.SelectedItem.naziv & "-" & cboDoGodina.SelectedItem.ID
                mycmd = New SqlCommand(Naslov, AppGetDB)
                mycmd.CommandType = CommandType.StoredProcedure
                myparam = New SqlParameter("@OdPeriod", SqlDbType.Int)
                myparam.Value = od
                mycmd.Parameters.Add(myparam)
                myparam = New SqlParameter("@DoPeriod", SqlDbType.Int)
                myparam.Value = do_
                mycmd.Parameters.Add(myparam)
                mySDA = New SqlDataAdapter(mycmd)
                mySDA.Fill(myds)
                mySDA.Dispose()

                'predpostavka, jer hocemo brže da radimo, da znamo šta pozivamo
                OpenReport("PlaceFBiH_God_Kartice", myds, Naslov, TempSQL)
            ElseIf rb4.Checked Then
                Naslov = "PlaceFBiH_God_Rekapitulacija"
                TempSQL = LoadRes("472") & " " & cboOdMjesec.SelectedItem.naziv & "-" & cboOdGodina.SelectedItem.ID & " " & LoadRes("473").ToLower & " " & cboDoMjesec.SelectedItem.naziv & "-" & cboDoGodina.SelectedItem.ID
                mycmd = New SqlCommand(Naslov, AppGetDB)
                mycmd.CommandType = CommandType.StoredProcedure
                myparam = New SqlParameter("@OdPeriod", SqlDbType.Int)
                myparam.Value = od
                mycmd.Parameters.Add(myparam)
                myparam = New SqlParameter("@DoPeriod", SqlDbType.Int)
                myparam.Value = do_
                mycmd.Parameters.Add(myparam)
                mySDA = New SqlDataAdapter(mycmd)
                mySDA.Fill(myds)
                mySDA.Dispose()

                'predpostavka, jer hocemo brže da radimo, da znamo šta pozivamo
                OpenReport("PlaceFBiH_God_Rekapitulacija", myds, Naslov, TempSQL)
            ElseIf rb5.Checked Then
                Naslov = "PlaceFBiH_God_ObrazacDP"
                TempSQL = LoadRes("472") & " " & cboOdMjesec.SelectedItem.naziv & "-" & cboOdGodina.SelectedItem.ID & " " & LoadRes("473").ToLower & " " & cboDoMjesec.SelectedItem.naziv & "-" & cboDoGodina.SelectedItem.ID
                mycmd = New SqlCommand(Naslov, AppGetDB)
                mycmd.CommandType = CommandType.StoredProcedure
                myparam = New SqlParameter("@OdPeriod", SqlDbType.Int)
                myparam.Value = od
                mycmd.Parameters.Add(myparam)
                myparam = New SqlParameter("@DoPeriod", SqlDbType.Int)
                myparam.Value = do_
                mycmd.Parameters.Add(myparam)
                mySDA = New SqlDataAdapter(mycmd)
                mySDA.Fill(myds)
                mySDA.Dispose()

                'predpostavka, jer hocemo brže da radimo, da znamo šta pozivamo
                OpenReport("PlaceFBiH_God_ObrazacDP", myds, Naslov, TempSQL)
            ElseIf rb6.Checked Then
                ' Runs three procedures with the same period parameters, each filled into the same
                ' DataSet. When OpenReport is called, Naslov holds the third procedure name, while
                ' the layout named is PlaceFBiH_God_Obustave.
                Naslov = "PlaceFBiH_God_Obustave"
                TempSQL = LoadRes("472") & " " & cboOdMjesec.SelectedItem.naziv & "-" & cboOdGodina.SelectedItem.ID & " " & LoadRes("473").ToLower & " " & cboDoMjesec.SelectedItem.naziv & "-" & cboDoGodina.SelectedItem.ID
                mycmd = New SqlCommand(Naslov, AppGetDB)
                mycmd.CommandType = CommandType.StoredProcedure
                myparam = New SqlParameter("@OdPeriod", SqlDbType.Int)
                myparam.Value = od
                mycmd.Parameters.Add(myparam)
                myparam = New SqlParameter("@DoPeriod", SqlDbType.Int)
                myparam.Value = do_
                mycmd.Parameters.Add(myparam)
                mySDA = New SqlDataAdapter(mycmd)
                mySDA.Fill(myds)
                Naslov = "PlaceFBiH_God_Obustave2"
                TempSQL = LoadRes("472") & " " & cboOdMjesec.SelectedItem.naziv & "-" & cboOdGodina.SelectedItem.ID & " " & LoadRes("473").ToLower & " " & cboDoMjesec.SelectedItem.naziv & "-" & cboDoGodina.SelectedItem.ID
                mycmd = New SqlCommand(Naslov, AppGetDB)
                mycmd.CommandType = CommandType.StoredProcedure
                myparam = New SqlParameter("@OdPeriod", SqlDbType.Int)
                myparam.Value = od
                mycmd.Parameters.Add(myparam)
                myparam = New SqlParameter("@DoPeriod", SqlDbType.Int)
                myparam.Value = do_
                mycmd.Parameters.Add(myparam)
                mySDA = New SqlDataAdapter(mycmd)
                mySDA.Fill(myds)

                Naslov = "PlaceFBiH_God_Obustave3"
                TempSQL = LoadRes("472") & " " & cboOdMjesec.SelectedItem.naziv & "-" & cboOdGodina.SelectedItem.ID & " " & LoadRes("473").ToLower & " " & cboDoMjesec.SelectedItem.naziv & "-" & cboDoGodina.SelectedItem.ID
                mycmd = New SqlCommand(Naslov, AppGetDB)
                mycmd.CommandType = CommandType.StoredProcedure
                myparam = New SqlParameter("@OdPeriod", SqlDbType.Int)
                myparam.Value = od
                mycmd.Parameters.Add(myparam)
                myparam = New SqlParameter("@DoPeriod", SqlDbType.Int)
                myparam.Value = do_
                mycmd.Parameters.Add(myparam)
                mySDA = New SqlDataAdapter(mycmd)
                mySDA.Fill(myds)
                mySDA.Dispose()

                'predpostavka, jer hocemo brže da radimo, da znamo šta pozivamo
                OpenReport("PlaceFBiH_God_Obustave", myds, Naslov, TempSQL)
            ElseIf rb7.Checked Then
                ' Closes any open instance first, so the list form is shown again with the new
                ' sender. Any error from Close is ignored.
                Try
                    UpitnaListaForm.Close()
                Catch ex As Exception

                End Try
                ' Owned by this form, so it stays in front of it and closes with it.
                UpitnaListaForm.Owner = Me
                UpitnaListaForm.SetPosiljalac("Zaposleni")
                UpitnaListaForm.Show()
                UpitnaListaForm.BringToFront()
            ElseIf rb8.Checked Then
                ' Writes to a workbook directly and does not use myds.
                ExportToExcel()
            End If

            ' Disposing and leaving here keeps the later sections from running for this sender.
            myds.Dispose()
            Exit Sub
        End If

        ' Upper index for the row-fixing loops below. It is -1 when a result is empty, so those
        ' loops then do nothing.
        Dim MaxBroj As Integer

        If MyPosiljalac = "PlaceGodisnjiNew" Then
            If rb1.Checked Then
                ' The procedure depends on the company's locale, but both locales use the same
                ' report layout. rb2, rb4 and rb6 follow the same pattern.
                If MojaFirma.Lokalizacija = eLokal.FBIH Then
                    Naslov = "NewPlaceFBiH_God_Mjeseci"
                Else
                    Naslov = "NewPlaceRS_God_Mjeseci"
                End If

                TempSQL = LoadRes("472") & " " & cboOdMjesec.SelectedItem.naziv & "-" & cboOdGodina.SelectedItem.ID & " " & LoadRes("473").ToLower & " " & cboDoMjesec.SelectedItem.naziv & "-" & cboDoGodina.SelectedItem.ID
                mycmd = New SqlCommand(Naslov, AppGetDB)
                mycmd.CommandType = CommandType.StoredProcedure
                myparam = New SqlParameter("@OdPeriod", SqlDbType.Int)
                myparam.Value = od
                mycmd.Parameters.Add(myparam)
                myparam = New SqlParameter("@DoPeriod", SqlDbType.Int)
                myparam.Value = do_
                mycmd.Parameters.Add(myparam)
                mySDA = New SqlDataAdapter(mycmd)
                mySDA.Fill(myds)
                mySDA.Dispose()

                'predpostavka, jer hocemo brže da radimo, da znamo šta pozivamo
                OpenReport("PlaceFBiH_God_Mjeseci", myds, Naslov, TempSQL)
            ElseIf rb2.Checked Then
                If MojaFirma.Lokalizacija = eLokal.FBIH Then
                    Naslov = "NewPlaceFBiH_God_Zaposleni"
                Else
                    Naslov = "NewPlaceRS_God_Zaposleni"
                End If
                TempSQL = LoadRes("472") & " " & cboOdMjesec.SelectedItem.naziv & "-" & cboOdGodina.SelectedItem.ID & " " & LoadRes("473").ToLower & " " & cboDoMjesec.SelectedItem.naziv & "-" & cboDoGodina.SelectedItem.ID
                mycmd = New SqlCommand(Naslov, AppGetDB)
                mycmd.CommandType = CommandType.StoredProcedure
                myparam = New SqlParameter("@OdPeriod", SqlDbType.Int)
                myparam.Value = od
                mycmd.Parameters.Add(myparam)
                myparam = New SqlParameter("@DoPeriod", SqlDbType.Int)
                myparam.Value = do_
                mycmd.Parameters.Add(myparam)
                mySDA = New SqlDataAdapter(mycmd)
                mySDA.Fill(myds)
                mySDA.Dispose()

                'predpostavka, jer hocemo brže da radimo, da znamo šta pozivamo
                OpenReport("PlaceFBiH_God_Zaposleni", myds, Naslov, TempSQL)
            ElseIf rb3.Checked Then
                ' The 1021 and 1022 forms exist only for the FBIH procedures. Under RepSrpska
                ' these branches show a message and return before any query runs.
                If MojaFirma.Lokalizacija = eLokal.RepSrpska Then
                    MsgBox(" Under Construction ")
                    Exit Sub
                End If
                Naslov = "NewPlaceFBiH_1021"
                TempSQL = LoadRes("472") & " " & cboOdMjesec.SelectedItem.naziv & "-" & cboOdGodina.SelectedItem.ID & " " & LoadRes("473").ToLower & " " & cboDoMjesec.SelectedItem.naziv & "-" & cboDoGodina.SelectedItem.ID
                mycmd = New SqlCommand(Naslov, AppGetDB)
                mycmd.CommandType = CommandType.StoredProcedure
                myparam = New SqlParameter("@OdPeriod", SqlDbType.Int)
                myparam.Value = od
                mycmd.Parameters.Add(myparam)
                myparam = New SqlParameter("@DoPeriod", SqlDbType.Int)
                myparam.Value = do_
                mycmd.Parameters.Add(myparam)
                mySDA = New SqlDataAdapter(mycmd)
                mySDA.Fill(myds)
                mySDA.Dispose()

                'predpostavka, jer hocemo brže da radimo, da znamo šta pozivamo
                OpenReport("NewPlaceFBiH_1021", myds, Naslov, TempSQL)
            ElseIf rb4.Checked Then
                If MojaFirma.Lokalizacija = eLokal.FBIH Then
                    Naslov = "NewPlaceFBiH_God_Rekapitulacija"
                Else
                    Naslov = "NewPlaceRS_God_Rekapitulacija"
                End If

                TempSQL = LoadRes("472") & " " & cboOdMjesec.SelectedItem.naziv & "-" & cboOdGodina.SelectedItem.ID & " " & LoadRes("473").ToLower & " " & cboDoMjesec.SelectedItem.naziv & "-" & cboDoGodina.SelectedItem.ID
                mycmd = New SqlCommand(Naslov, AppGetDB)
                mycmd.CommandType = CommandType.StoredProcedure
                myparam = New SqlParameter("@OdPeriod", SqlDbType.Int)
                myparam.Value = od
                mycmd.Parameters.Add(myparam)
                myparam = New SqlParameter("@DoPeriod", SqlDbType.Int)
                myparam.Value = do_
                mycmd.Parameters.Add(myparam)
                mySDA = New SqlDataAdapter(mycmd)
                mySDA.Fill(myds)
                mySDA.Dispose()

                'predpostavka, jer hocemo brže da radimo, da znamo šta pozivamo
                OpenReport("PlaceFBiH_God_Rekapitulacija", myds, Naslov, TempSQL)
            ElseIf rb5.Checked Then
                If MojaFirma.Lokalizacija = eLokal.RepSrpska Then
                    MsgBox(" Under Construction ")
                    Exit Sub
                End If
                Naslov = "NewPlaceFBiH_1022"
                TempSQL = LoadRes("472") & " " & cboOdMjesec.SelectedItem.naziv & "-" & cboOdGodina.SelectedItem.ID & " " & LoadRes("473").ToLower & " " & cboDoMjesec.SelectedItem.naziv & "-" & cboDoGodina.SelectedItem.ID
                mycmd = New SqlCommand(Naslov, AppGetDB)
                mycmd.CommandType = CommandType.StoredProcedure
                myparam = New SqlParameter("@OdPeriod", SqlDbType.Int)
                myparam.Value = od
                mycmd.Parameters.Add(myparam)
                myparam = New SqlParameter("@DoPeriod", SqlDbType.Int)
                myparam.Value = do_
                mycmd.Parameters.Add(myparam)
                mySDA = New SqlDataAdapter(mycmd)
                mySDA.Fill(myds)
                mySDA.Dispose()

                'popravi datume mjeseca
                MaxBroj = myds.Tables(0).Rows.Count - 1
                ' Fills MJESEC_OPISNO with the month name for each numeric MJESECISPLATE. This
                ' report gets the From-year text as its argument instead of the period caption.
                Dim j As Integer = 0
                For j = 0 To MaxBroj
                    myds.Tables(0).Rows(j).Item("MJESEC_OPISNO") = Mjesec(myds.Tables(0).Rows(j).Item("MJESECISPLATE"))
                Next

                'predpostavka, jer hocemo brže da radimo, da znamo šta pozivamo
                OpenReport("NewPlaceFBiH_1022", myds, Naslov, cboOdGodina.Text)
            ElseIf rb6.Checked Then
                If MojaFirma.Lokalizacija = eLokal.FBIH Then
                    Naslov = "NewPlaceFBIH_God_Obustave"
                Else
                    Naslov = "NewPlaceRS_God_Obustave"
                End If
                TempSQL = LoadRes("472") & " " & cboOdMjesec.SelectedItem.naziv & "-" & cboOdGodina.SelectedItem.ID & " " & LoadRes("473").ToLower & " " & cboDoMjesec.SelectedItem.naziv & "-" & cboDoGodina.SelectedItem.ID
                mycmd = New SqlCommand(Naslov, AppGetDB)
                mycmd.CommandType = CommandType.StoredProcedure
                myparam = New SqlParameter("@OdPeriod", SqlDbType.Int)
                myparam.Value = od
                mycmd.Parameters.Add(myparam)
                myparam = New SqlParameter("@DoPeriod", SqlDbType.Int)
                myparam.Value = do_
                mycmd.Parameters.Add(myparam)
                mySDA = New SqlDataAdapter(mycmd)
                mySDA.Fill(myds)
                mySDA.Dispose()

                'predpostavka, jer hocemo brže da radimo, da znamo šta pozivamo
                OpenReport("PlaceFBiH_God_Obustave", myds, Naslov, TempSQL)
            ElseIf rb7.Checked Then
                Try
                    UpitnaListaForm.Close()
                Catch ex As Exception

                End Try
                UpitnaListaForm.Owner = Me
                ' Same flow as the older rb7 branch, but the list form gets sender "ZaposleniNew".
                UpitnaListaForm.SetPosiljalac("ZaposleniNew")
                UpitnaListaForm.Show()
                UpitnaListaForm.BringToFront()
            ElseIf rb8.Checked Then
                ' Builds the JS3400 data. Both variants read the same _FBIH tables and return one
                ' row per employee. They differ only in PIO and ZDR: under RepSrpska each sums
                ' both the R and F amounts, otherwise only the R amounts. NEZ and UKU are the same
                ' in both. OD and DO come back as empty strings and are filled per row below.
                If MojaFirma.Lokalizacija = eLokal.RepSrpska Then
                    TempSQL = "SELECT dbo.tblNewPlaSta_FBIH.ZaposleniID AS RADNIKID, dbo.tblUsers.JMB AS JIB, dbo.tblUsers.UserName AS IME, dbo.tblUsers.DATZAP AS DOSAO, " +
                                                 " dbo.tblUsers.DATODL AS OTISAO, N'' AS OD, N'' AS DO, SUM(dbo.tblNewPlaSta_FBIH.SATI) AS SATI, SUM(dbo.tblNewPlaSta_FBIH.BRUTO) " +
                                                 " AS OSNOVICA, SUM(dbo.tblNewPlaSta_FBIH.PIOR_IZNOS+dbo.tblNewPlaSta_FBIH.PIOF_IZNOS) AS PIO, SUM(dbo.tblNewPlaSta_FBIH.ZDRR_IZNOS+dbo.tblNewPlaSta_FBIH.ZDRF_IZNOS) AS ZDR, " +
                                                 " SUM(dbo.tblNewPlaSta_FBIH.NEZR_IZNOS+dbo.tblNewPlaSta_FBIH.NEZF_IZNOS) AS NEZ, " +
                                                 " SUM(dbo.tblNewPlaSta_FBIH.PIOR_IZNOS + dbo.tblNewPlaSta_FBIH.ZDRR_IZNOS + dbo.tblNewPlaSta_FBIH.NEZR_IZNOS+dbo.tblNewPlaSta_FBIH.PIOF_IZNOS + dbo.tblNewPlaSta_FBIH.ZDRF_IZNOS + dbo.tblNewPlaSta_FBIH.NEZF_IZNOS) AS UKU" +
                                                 " FROM dbo.tblNewPlaZag_FBIH INNER JOIN " +
                                                 " dbo.tblNewPlaSta_FBIH ON dbo.tblNewPlaZag_FBIH.PLZID = dbo.tblNewPlaSta_FBIH.PLZID INNER JOIN " +
                                                 " dbo.tblUsers ON dbo.tblNewPlaSta_FBIH.ZaposleniID = dbo.tblUsers.UserID" +
                                                 " WHERE dbo.tblNewPlaZag_FBIH.GODINA*100+dbo.tblNewPlaZag_FBIH.MJESEC BETWEEN  @OD AND @DO" +
                    " GROUP BY dbo.tblNewPlaSta_FBIH.ZaposleniID, dbo.tblUsers.JMB, dbo.tblUsers.UserName, dbo.tblUsers.DATZAP, dbo.tblUsers.DATODL"
                Else
                    TempSQL = "SELECT dbo.tblNewPlaSta_FBIH.ZaposleniID AS RADNIKID, dbo.tblUsers.JMB AS JIB, dbo.tblUsers.UserName AS IME, dbo.tblUsers.DATZAP AS DOSAO, " +
                                                 " dbo.tblUsers.DATODL AS OTISAO, N'' AS OD, N'' AS DO, SUM(dbo.tblNewPlaSta_FBIH.SATI) AS SATI, SUM(dbo.tblNewPlaSta_FBIH.BRUTO) " +
                                                 " AS OSNOVICA, SUM(dbo.tblNewPlaSta_FBIH.PIOR_IZNOS) AS PIO, SUM(dbo.tblNewPlaSta_FBIH.ZDRR_IZNOS) AS ZDR, " +
                                                 " SUM(dbo.tblNewPlaSta_FBIH.NEZR_IZNOS + dbo.tblNewPlaSta_FBIH.NEZF_IZNOS) AS NEZ,  " +
                                                 " SUM(dbo.tblNewPlaSta_FBIH.PIOR_IZNOS + dbo.tblNewPlaSta_FBIH.ZDRR_IZNOS + dbo.tblNewPlaSta_FBIH.NEZR_IZNOS + dbo.tblNewPlaSta_FBIH.PIOF_IZNOS + dbo.tblNewPlaSta_FBIH.ZDRF_IZNOS + dbo.tblNewPlaSta_FBIH.NEZF_IZNOS) AS UKU" +
                                                 " FROM dbo.tblNewPlaZag_FBIH INNER JOIN " +
                                                 " dbo.tblNewPlaSta_FBIH ON dbo.tblNewPlaZag_FBIH.PLZID = dbo.tblNewPlaSta_FBIH.PLZID INNER JOIN " +
                                                 " dbo.tblUsers ON dbo.tblNewPlaSta_FBIH.ZaposleniID = dbo.tblUsers.UserID" +
                                                " WHERE dbo.tblNewPlaZag_FBIH.GODINA*100+dbo.tblNewPlaZag_FBIH.MJESEC BETWEEN  @OD AND @DO" +
                                                " GROUP BY dbo.tblNewPlaSta_FBIH.ZaposleniID, dbo.tblUsers.JMB, dbo.tblUsers.UserName, dbo.tblUsers.DATZAP, dbo.tblUsers.DATODL"
                End If

                ' The filter uses the same year*100+month encoding as the stored procedures.
                ' January to December 2024 becomes BETWEEN 202401 AND 202412. The values are
                ' recomputed from the combos and equal od and do_.
                mycmd = New SqlCommand(TempSQL, AppGetDB)
                mycmd.CommandType = CommandType.Text
                myparam = New SqlParameter("@OD", SqlDbType.Int)
                myparam.Value = cboOdGodina.SelectedItem.ID * 100 + cboOdMjesec.SelectedItem.ID
                mycmd.Parameters.Add(myparam)
                myparam = New SqlParameter("@DO", SqlDbType.Int)
                myparam.Value = cboDoGodina.SelectedItem.ID * 100 + cboDoMjesec.SelectedItem.ID
                mycmd.Parameters.Add(myparam)
                mySDA = New SqlDataAdapter(mycmd)
                Try
                    ' myds starts empty, so Tables(0) in the loop below is this table. A fill
                    ' error is shown in a message box and the report is not opened.
                    mySDA.Fill(myds, "Obrazac_3400")
                Catch ex As Exception
                    MsgBox(ex.ToString)
                    myds.Dispose()
                    Exit Sub
                Finally
                    mycmd.Dispose()
                    mySDA.Dispose()
                End Try

                'posebno rješavamo zadnje prikazivanje, a pošto mi je inače loše, ne lomim detaljnije
                MaxBroj = myds.Tables(0).Rows.Count - 1

                ' "Dosao" finds the DOSAO column because DataTable column lookup ignores case. An
                ' empty start date, or one in a year other than the To year, is replaced by 1
                ' January of the To year. With a To year of 2024, a hire date of 2019-06-01
                ' becomes 01-01-2024. The "01-01-" string reads the same whichever of day or month
                ' comes first.
                For i = 0 To MaxBroj
                    If NullToPrazno((myds.Tables(0).Rows(i).Item("Dosao"))) = "" Then
                        myds.Tables(0).Rows(i).Item("Dosao") = FormatDateTime(CDate("01-01-" & cboDoGodina.Text), DateFormat.ShortDate)
                    Else
                        If Year(myds.Tables(0).Rows(i).Item("Dosao")) <> CDbl(cboDoGodina.Text) Then
                            myds.Tables(0).Rows(i).Item("Dosao") = FormatDateTime(CDate("01-01-" & cboDoGodina.Text), DateFormat.ShortDate)
                        End If
                    End If
                    ' An empty end date becomes 31 December of the To year. "31-12-2024" parses
                    ' only where the day comes first, so if CDate throws, "12-31-2024" is tried.
                    ' An end date in another year is kept as it is.
                    If NullToPrazno((myds.Tables(0).Rows(i).Item("Otisao"))) = "" Then
                        Try
                            myds.Tables(0).Rows(i).Item("Otisao") = FormatDateTime(CDate("31-12-" & cboDoGodina.Text), DateFormat.ShortDate)
                        Catch ex As Exception
                            myds.Tables(0).Rows(i).Item("Otisao") = FormatDateTime(CDate("12-31-" & cboDoGodina.Text), DateFormat.ShortDate)
                        End Try
                    End If
                    ' Builds the month-year code: DodajNulu of the month, followed by the last two
                    ' characters of the year. With Dosao in 2024, the code ends in "24". Boxiraj
                    ' is then applied to OD, DO and JIB.
                    myds.Tables(0).Rows(i).Item("OD") = DodajNulu(Month(myds.Tables(0).Rows(i).Item("Dosao").ToString)) & Year(myds.Tables(0).Rows(i).Item("Dosao")).ToString.Substring(2)
                    myds.Tables(0).Rows(i).Item("DO") = DodajNulu(Month(myds.Tables(0).Rows(i).Item("Otisao").ToString)) & Year(myds.Tables(0).Rows(i).Item("Otisao")).ToString.Substring(2)
                    myds.Tables(0).Rows(i).Item("OD") = Boxiraj(CStr(myds.Tables(0).Rows(i).Item("OD")))
                    myds.Tables(0).Rows(i).Item("DO") = Boxiraj(CStr(myds.Tables(0).Rows(i).Item("DO")))
                    myds.Tables(0).Rows(i).Item("JIB") = Boxiraj(CStr(myds.Tables(0).Rows(i).Item("JIB")))

                Next

                ' Pads the table to 15 rows with "-" texts and zero amounts. With 4 employees, i
                ' runs from 5 to 15 and adds 11 rows, giving 15. With 15 or more rows, nothing is
                ' added. RADNIKID, DOSAO and OTISAO stay null in the padding rows.
                If myds.Tables(0).Rows.Count < 15 Then
                    For i = myds.Tables(0).Rows.Count + 1 To 15
                        Dim liRow As DataRow = myds.Tables(0).NewRow()
                        liRow("JIB") = "-"
                        liRow("IME") = "-"
                        liRow("OD") = "-"
                        liRow("DO") = "-"
                        liRow("SATI") = 0
                        liRow("OSNOVICA") = 0
                        liRow("PIO") = 0
                        liRow("ZDR") = 0
                        liRow("NEZ") = 0
                        liRow("UKU") = 0
                        myds.Tables(0).Rows.Add(liRow)
                    Next
                End If
                ' Passes the displayed combo texts for both ends of the period, followed by seven
                ' empty strings.
                OpenReport("PlateJS3400", myds, cboOdGodina.Text, cboOdMjesec.Text, cboDoGodina.Text, cboDoMjesec.Text, "", "", "", "", "", "", "")
                If myds IsNot Nothing Then
                    myds.Dispose()
                End If
            ElseIf rb9.Checked Then
                ' MyPeriod is set after SetPosiljalac and before Show. The IDs are unpadded
                ' numbers, so January to December 2024 gives "1/2024 - 12/2024".
                Try
                    UpitnaListaForm.Close()
                Catch ex As Exception
                End Try
                UpitnaListaForm.Owner = Me
                UpitnaListaForm.SetPosiljalac("1024")
                UpitnaListaForm.MyPeriod = cboOdMjesec.SelectedItem.ID & "/" & cboOdGodina.SelectedItem.ID & " - " & cboDoMjesec.SelectedItem.ID & "/" & cboDoGodina.SelectedItem.ID
                UpitnaListaForm.Show()
                UpitnaListaForm.BringToFront()
            End If

            ' Disposing and leaving here keeps the contracts section from running for the
            ' new-payroll sender.
            myds.Dispose()
            Exit Sub
        End If

        ' Contracts section. rb1 gives contract kind 0, rb2 gives 1, and any other choice gives 2.
        ' vGodina takes the To year and is passed to the report.
        Dim Vrsta As Integer = 0
        Dim vGodina As String

        vGodina = cboDoGodina.SelectedItem.ID
        If rb1.Checked Then
            Vrsta = 0
        ElseIf rb2.Checked Then
            Vrsta = 1
        Else
            Vrsta = 2
        End If

        ' Only the years of Datum filter the contracts, because cboOdMjesec holds partners here
        ' and months play no part. UGOVOR_DATUM and UGOVOR_VRSTA are empty placeholders.
        ' tblGradovi is left-joined, so a partner with no city is kept with a null GRAD.
        TempSQL = "SELECT YEAR(dbo.tblUgovoriOD.Datum) AS GODINA, dbo.tblPartners.PartnerJIB AS JMBG, dbo.tblPartners.PartnerName AS NAZIV, " +
                                         " dbo.tblPartners.PartnerAddress AS ADRESA, dbo.tblGradovi.GradNaziv AS GRAD, dbo.tblUgovoriOD.BrojUgovora AS UGOVOR_BROJ, " +
                                         " N'' AS UGOVOR_DATUM, N'' AS UGOVOR_VRSTA, dbo.tblUgovoriOD.Bruto AS PRIHOD, dbo.tblUgovoriOD.OlaksicaIznos AS RASHOD, " +
                                         " dbo.tblUgovoriOD.Osnovica AS DOHODAK, dbo.tblUgovoriOD.ZdravstvoIznos AS ZDR, dbo.tblUgovoriOD.OsnovicaPorez AS OSNOVICA, " +
                                         " dbo.tblUgovoriOD.PorezIznos AS POREZ, dbo.tblUgovoriOD.Neto AS NETO, dbo.tblUgovoriOD.PIOIznos AS PIO, " +
                                         " dbo.tblUgovoriOD.Datum AS ISPLATA_DATUM, dbo.tblPartners.PartnerID AS GRUPA, 0 AS tmp1, dbo.tblUgovoriOD.Vrsta" +
                                         " FROM dbo.tblUgovoriOD INNER JOIN " +
                                         " dbo.tblPartners ON dbo.tblUgovoriOD.PartnerID = dbo.tblPartners.PartnerID LEFT OUTER JOIN " +
                                         " dbo.tblGradovi ON dbo.tblPartners.PartnerCityID = dbo.tblGradovi.GradID" +
                                         " WHERE (YEAR(dbo.tblUgovoriOD.Datum) BETWEEN @OdGod AND @DoGod) AND (dbo.tblUgovoriOD.Vrsta = @Vrsta) "

        ' The clause and its parameter below use the same test, so the command text and its
        ' parameters always match. Index 0 ("Svi") leaves out both.
        If cboOdMjesec.SelectedIndex <> 0 Then
            TempSQL += " AND dbo.tblPartners.PartnerID=@PartnerID "
        End If
        TempSQL += " ORDER BY dbo.tblPartners.PartnerName "

        mycmd = New SqlCommand(TempSQL, AppGetDB)
        mycmd.CommandType = CommandType.Text
        myparam = New SqlParameter("@OdGod", SqlDbType.Int)
        myparam.Value = cboOdGodina.SelectedItem.ID
        mycmd.Parameters.Add(myparam)
        myparam = New SqlParameter("@DoGod", SqlDbType.Int)
        myparam.Value = cboDoGodina.SelectedItem.ID
        mycmd.Parameters.Add(myparam)

        myparam = New SqlParameter("@Vrsta", SqlDbType.Int)
        myparam.Value = Vrsta
        mycmd.Parameters.Add(myparam)

        If cboOdMjesec.SelectedIndex <> 0 Then
            ' Partner IDs are compared as NVarChar, taken from the ID stored in
            ' PopulateCBOdMjesecOverwrite.
            myparam = New SqlParameter("@PartnerID", SqlDbType.NVarChar)
            myparam.Value = CStr(cboOdMjesec.SelectedItem.ID)
            mycmd.Parameters.Add(myparam)
        End If

        mySDA = New SqlDataAdapter(mycmd)
        mySDA.Fill(myds)
        mySDA.Dispose()
        mycmd.Dispose()

        'popravi primanja i tekst: ugovor o ...
        MaxBroj = myds.Tables(0).Rows.Count - 1
        Dim Spojnica As String
        For i = 0 To MaxBroj
            ' Vrsta can only be 0, 1 or 2 here, so every case assigns Spojnica. With Vrsta 1 and
            ' contract number 15, UGOVOR_VRSTA becomes "Ugovor o autorskom djelu broj: 15".
            Select Case Vrsta
                Case 0
                    Spojnica = "Ugovor o djelu broj: "
                Case 1
                    Spojnica = "Ugovor o autorskom djelu broj: "
                Case 2
                    Spojnica = "Ugovor ASD broj: "
            End Select
            myds.Tables(0).Rows(i).Item("UGOVOR_VRSTA") = Spojnica & myds.Tables(0).Rows(i).Item("UGOVOR_BROJ")
            ' Appends the city to the address, with NullToPrazno applied to both, so the report
            ' reads a single ADRESA field.
            myds.Tables(0).Rows(i).Item("ADRESA") = NullToPrazno(myds.Tables(0).Rows(i).Item("ADRESA")) & " " & NullToPrazno(myds.Tables(0).Rows(i).Item("GRAD"))
        Next


        'predpostavka, jer hocemo brže da radimo, da znamo šta pozivamo
        OpenReport("Ugovori_Godisnji", myds, vGodina, CStr(Vrsta))
        ' Releases the DataSet after OpenReport has been called with it.
        myds.Dispose()
    End Sub

    ''' <summary>
    ''' Writes the PlaceFBiH_God_ExcelDP result to an .xls file in the temp folder, then lets the
    ''' user save a copy. The steps run in order: fill and patch a DataTable, delete any old temp
    ''' file, create a sheet table from the column types, insert each row, then copy the file to the
    ''' chosen path.
    ''' </summary>
    Private Sub ExportToExcel()
        Dim tmpSQL As String = ""
        Dim BazaAdresa As String = ""
        Dim StringKonekcije As String = ""
        Dim cmd As SqlCommand
        Dim dt As DataTable
        Dim myparam As SqlParameter
        Dim od As Integer
        Dim do_ As Integer

        dt = New DataTable
        ' Uses the same year*100+month encoding as PlaceGodisnji but without its Try, so a missing
        ' combo selection throws here.
        od = 100 * cboOdGodina.SelectedItem.ID + cboOdMjesec.SelectedItem.ID
        do_ = 100 * cboDoGodina.SelectedItem.ID + cboDoMjesec.SelectedItem.ID


        ' The temp file is named after the company JIB, or Export.xls when the JIB is empty. The
        ' same company therefore reuses one path on every run.
        BazaAdresa = Path.GetTempPath
        If MojaFirma.JIB = "" Or IsDBNull(MojaFirma.JIB) Then
            BazaAdresa = BazaAdresa & "Export.xls"
        Else
            BazaAdresa = BazaAdresa & MojaFirma.JIB & ".xls"
        End If

        ' Uses the Jet 4.0 OLE DB provider with Excel 8.0 properties to write an .xls workbook
        ' through SQL. This provider is available only to 32-bit processes.
        StringKonekcije = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & BazaAdresa & ";" & "Extended Properties=""Excel 8.0;"""
        tmpSQL = "PlaceFBiH_God_ExcelDP"
        cmd = New SqlCommand(tmpSQL, AppGetDB)
        cmd.CommandType = CommandType.StoredProcedure
        myparam = New SqlParameter("@OdPeriod", SqlDbType.Int)
        myparam.Value = od
        cmd.Parameters.Add(myparam)
        myparam = New SqlParameter("@DoPeriod", SqlDbType.Int)
        myparam.Value = do_
        cmd.Parameters.Add(myparam)

        Dim MyDA As SqlDataAdapter = New SqlDataAdapter(cmd)
        MyDA.Fill(dt)
        MyDA.Dispose()
        cmd.Dispose()

        ' An empty result ends the export silently, with no file, dialog or message.
        If dt.Rows.Count = 0 Then Exit Sub

        Dim i As Integer
        Dim j As Integer
        Cursor.Current = Cursors.WaitCursor
        For i = 0 To dt.Rows.Count - 1
            dt.Rows(i).Item("C") = MojaFirma.ShortName
            dt.Rows(i).Item("D") = MojaFirma.JIB
            dt.Rows(i).Item("E") = SplitString(NullToPrazno(MojaFirma.Address), 1, 2)
            dt.Rows(i).Item("F") = SplitString(NullToPrazno(MojaFirma.Address), 2, 2)
            dt.Rows(i).Item("G") = MojaFirma.Phone
            dt.Rows(i).Item("H") = MojaFirma.Account
            dt.Rows(i).Item("I") = MojaFirma.Bank
            dt.Rows(i).Item("J") = SplitString(NullToPrazno(dt.Rows(i).Item("J")), 2, 1)
            dt.Rows(i).Item("K") = SplitString(NullToPrazno(dt.Rows(i).Item("K")), 1, 1)
            dt.Rows(i).Item("M") = SplitString(NullToPrazno(dt.Rows(i).Item("M")), 1, 2)
            dt.Rows(i).Item("N") = SplitString(NullToPrazno(dt.Rows(i).Item("N")), 2, 2)
            ' A null R becomes 1 January of the From year. A null S becomes 31 December of the To
            ' year. Here "12-31-" is tried first and "31-12-" is the fallback, the reverse of the
            ' JS3400 branch.
            If IsDBNull(dt.Rows(i).Item("R")) Then
                dt.Rows(i).Item("R") = FormatDateTime(CDate("01-01-" & cboOdGodina.SelectedItem.ID), DateFormat.ShortDate)
            End If
            If IsDBNull(dt.Rows(i).Item("S")) Then
                Try
                    dt.Rows(i).Item("S") = FormatDateTime(CDate("12-31-" & cboDoGodina.SelectedItem.ID), DateFormat.ShortDate)
                Catch ex As Exception
                    dt.Rows(i).Item("S") = FormatDateTime(CDate("31-12-" & cboDoGodina.SelectedItem.ID), DateFormat.ShortDate)
                End Try
            End If

            ' AA and AB get the same U+W+Y sum and are then rewritten with two decimals. AF and AG
            ' add AD to that already formatted AB. With U=100, W=20.5, Y=0 and AD=10, AA and AB
            ' become 120.50 and AF and AG become 130.50.
            dt.Rows(i).Item("AA") = NullToNula(dt.Rows(i).Item("U")) + NullToNula(dt.Rows(i).Item("W")) + NullToNula(dt.Rows(i).Item("Y"))
            dt.Rows(i).Item("AB") = NullToNula(dt.Rows(i).Item("U")) + NullToNula(dt.Rows(i).Item("W")) + NullToNula(dt.Rows(i).Item("Y"))
            dt.Rows(i).Item("AA") = FormatNumber(dt.Rows(i).Item("AA"), 2)
            dt.Rows(i).Item("AB") = FormatNumber(dt.Rows(i).Item("AB"), 2)
            dt.Rows(i).Item("AF") = NullToNula(dt.Rows(i).Item("AB")) + NullToNula(dt.Rows(i).Item("AD"))
            dt.Rows(i).Item("AG") = NullToNula(dt.Rows(i).Item("AB")) + NullToNula(dt.Rows(i).Item("AD"))
            dt.Rows(i).Item("AF") = FormatNumber(dt.Rows(i).Item("AF"), 2)
            dt.Rows(i).Item("AG") = FormatNumber(dt.Rows(i).Item("AG"), 2)
            ' AI is parsed as a date and rewritten as a short-date string.
            dt.Rows(i).Item("AI") = FormatDateTime(CDate(dt.Rows(i).Item("AI")), DateFormat.ShortDate)


            ' AJ and AK take the logged-in user's name and JMB on every row.
            dt.Rows(i).Item("AJ") = CurrentUser.UserName
            dt.Rows(i).Item("AK") = CurrentUser.JMB
        Next

        ' A workbook left over from an earlier export would already contain ExportedData, and
        ' CREATE TABLE would fail. A failed delete stops the export with a message.
        If File.Exists(BazaAdresa) Then
            Try
                File.Delete(BazaAdresa)
            Catch ex As Exception
                Cursor.Current = Cursors.Default
                MsgBox(ex.Message)
                Exit Sub
            End Try
        End If

        ' The Finally closes and disposes the connection even when CREATE or INSERT fails. There
        ' is no Catch, so the error then leaves ExportToExcel and the partly written workbook
        ' stays in the temp folder.
        Dim connection As New OleDbConnection(StringKonekcije)
        Dim cmdhere As OleDbCommand
        Try
        connection.Open()

        'tabela
        tmpSQL = "CREATE TABLE ExportedData ( "

        ' Declares one sheet column per DataTable column, using ExcelType, and strips the trailing
        ' comma. A table with columns C (String) and U (Decimal) gives "CREATE TABLE ExportedData
        ' ( [C] VARCHAR, [U] Double)".
        For j = 0 To dt.Columns.Count - 1
            tmpSQL += " [" & dt.Columns(j).ColumnName & "] " & ExcelType(dt.Columns(j).DataType.ToString) & ","
        Next
        tmpSQL = tmpSQL.Substring(0, tmpSQL.Length - 1)
        tmpSQL += ")"
        cmdhere = New OleDbCommand(tmpSQL, connection)
        cmdhere.ExecuteNonQuery()
        cmdhere.Dispose()

        'podaci
        tmpSQL = ""
        tmpSQL = "INSERT INTO ExportedData ( "

        ' The INSERT text is built once and reused for every row. Its column list and @name
        ' placeholders follow the DataTable column order.
        For j = 0 To dt.Columns.Count - 1
            tmpSQL += " [" & dt.Columns(j).ColumnName & "],"
        Next
        tmpSQL = tmpSQL.Substring(0, tmpSQL.Length - 1)
        tmpSQL += ") VALUES ("
        For j = 0 To dt.Columns.Count - 1
            tmpSQL += "@" & dt.Columns(j).ColumnName & ","
        Next
        tmpSQL = tmpSQL.Substring(0, tmpSQL.Length - 1)
        tmpSQL += ")"
        ' Uses a new command per row. OleDb binds parameters by position rather than by name, so
        ' they must be added in the same column order as the placeholders. OleType must stay in
        ' step with ExcelType so each value matches its declared column type.
        For i = 0 To dt.Rows.Count - 1
            cmdhere = New OleDbCommand(tmpSQL, connection)
            Dim myparam2 As OleDbParameter
            For j = 0 To dt.Columns.Count - 1
                myparam2 = New OleDbParameter("@" & dt.Columns(j).ColumnName, OleType(dt.Columns(j).DataType.ToString))
                ' Passes each cell through NullToPrazno before the insert.
                myparam2.Value = NullToPrazno(dt.Rows(i).Item(j))
                cmdhere.Parameters.Add(myparam2)
            Next
            cmdhere.ExecuteNonQuery()
            cmdhere.Dispose()
        Next
        Finally
            connection.Close()
            connection.Dispose()
        End Try

        Dim Ime As String = ""
        ' The dialog starts with the temp file's name. OK copies the finished workbook to the
        ' chosen path. Cancel leaves it only in the temp folder, where the next export for the
        ' same company deletes it.
        sfd.DefaultExt = "XLS"
        sfd.Filter = "XLS Files (*.XLS)|*.XLS"
        sfd.Title = "Save Excel File"
        sfd.AddExtension = True
        sfd.OverwritePrompt = True
        sfd.FileName = Path.GetFileName(BazaAdresa)
        Cursor.Current = Cursors.Default
        If sfd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Ime = sfd.FileName
            FileCopy(BazaAdresa, Ime)
        End If
    End Sub
    ''' <summary>
    ''' Maps a .NET type name from Type.ToString to the column type used in CREATE TABLE. For
    ''' example, System.Decimal gives "Double" and System.DateTime gives "Date". Any unmatched type
    ''' becomes VARCHAR(100). Keep its cases in step with OleType.
    ''' </summary>
    Private Function ExcelType(Tip As String) As String
        ExcelType = ""
        Select Case Tip
            Case "System.String"
                ExcelType = "VARCHAR"
            Case "System.Decimal", "System.Double", "System.Single"
                ExcelType = "Double"
            Case "System.DateTime"
                ExcelType = "Date"
            Case "System.Int16", "System.Int32", "System.Int64", "System.Integer", "System.UInt16", "System.UInt32", "System.UInt64", "System.UInteger"
                ExcelType = "Integer"
            Case "System.Boolean"
                ExcelType = "YesNo"
            Case Else
                ExcelType = "VARCHAR(100)"
        End Select
    End Function
    ''' <summary>
    ''' Maps the same type names to the OleDbType of each INSERT parameter. Unmatched types default
    ''' to VarChar, matching the VARCHAR(100) that ExcelType declares for them.
    ''' </summary>
    Private Function OleType(Tip As String) As System.Data.OleDb.OleDbType
        OleType = OleDbType.VarChar
        Select Case Tip
            Case "System.String"
                OleType = OleDbType.VarChar
            Case "System.Decimal", "System.Double", "System.Single"
                OleType = OleDbType.Double
            Case "System.DateTime"
                OleType = OleDbType.Date
            Case "System.Int16", "System.Int32", "System.Int64", "System.Integer", "System.UInt16", "System.UInt32", "System.UInt64", "System.UInteger"
                OleType = OleDbType.Integer
            Case "System.Boolean"
                OleType = OleDbType.Boolean
            Case Else
                OleType = OleDbType.VarChar
        End Select
    End Function
End Class
