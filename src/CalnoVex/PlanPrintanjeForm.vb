''' <summary>
''' Lets the user choose projects and users from check lists and print one of two plan reports for
''' the checked items. On load the form sets its captions and fills both lists from tables that
''' appear in dbo.tblTenderi, with every item checked. Print runs either the PLAN_Korisnici
''' procedure straight into a report, or PLAN_Dinamicki, whose rows are turned into two text bar
''' charts before the report opens. Both report paths join the checked IDs into comma-separated
''' strings for the procedure parameters.
''' </summary>
Public Class PlanPrintanjeForm

    ''' <summary>
    ''' Captions are set first, then both lists are filled, so each list starts fully checked with
    ''' its first item selected.
    ''' </summary>
    Private Sub PlanPrintanjeForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'jezici
        Resursi()

        'popuni listu projekata
        PopulateLVProjekti()

        'populiraj listu korisnika
        PopulateLVKorisnici()

    End Sub

    ''' <summary>
    ''' Only rb1 and rb2 stay visible, so cmdPrint_Click has just those two report choices.
    ''' CancelButton makes Esc trigger cmdExit.
    ''' </summary>
    Private Sub Resursi()
        Me.Text = "Plan - Print "
        Me.CancelButton = cmdExit

        cmdPrint.Text = LoadRes(44, 0) 'print
        cmdExit.Text = LoadRes(22, 0)

        rb1.Text = LoadRes(23, -1)
        rb2.Text = LoadRes(634, -1)
        rb3.Visible = False
        rb4.Visible = False
        rb5.Visible = False

        'Lista
        ColumnHeader1.Text = " "
        ' The first and third columns hold the numeric IDs and get a blank header; the second and
        ' fourth columns show the names.
        ColumnHeader2.Text = LoadRes(53, -1)

        ColumnHeader3.Text = " "
        ColumnHeader4.Text = LoadRes(205, -1)

    End Sub

#Region " Kontrole "

    ''' <summary>
    ''' Fills LVProjekti with the projects that appear at least once in dbo.tblTenderi. Every item
    ''' starts checked, so by default printing covers all listed projects.
    ''' </summary>
    Private Sub PopulateLVProjekti()
        Dim SQL As String
        Dim Cmd As SqlClient.SqlCommand
        Dim OneParam As SqlClient.SqlParameter
        Dim DR As SqlClient.SqlDataReader
        Dim LI As ListViewItem

        SQL = "SELECT * " & _
              "FROM dbo.tblProjects " & _
              "WHERE ProjectID IN (SELECT DISTINCT ProjectID FROM dbo.tblTenderi)"


        Cmd = New SqlClient.SqlCommand(SQL, modDatabase.AppGetDB)
        Cmd.CommandType = CommandType.Text
        OneParam = New SqlClient.SqlParameter("@UserID", SqlDbType.Int)
        OneParam.Value = gUserID
        Cmd.Parameters.Add(OneParam)
        DR = Cmd.ExecuteReader
        Cmd.Dispose()

        LVProjekti.Items.Clear()

        Do While DR.Read
            LI = New ListViewItem
            ' The ID goes into the item text because Plan and Dinamicki read CheckedItems(I).Text
            ' to build the project list.
            LI.Text = DR.Item("ProjectID")
            LI.SubItems.Add(NullToPrazno(DR.Item("ProjectShortName")))
            LI.Checked = True
            LVProjekti.Items.Add(LI)
        Loop

        DR.Close()

        'selektuj prvu stavku
        If LVProjekti.Items.Count > 0 Then
            LVProjekti.Items.Item(0).Selected = True
        End If

    End Sub

    ''' <summary>
    ''' Fills LVKorisnici the same way, with the users referenced by PL_User in dbo.tblTenderi, all
    ''' of them checked.
    ''' </summary>
    Private Sub PopulateLVKorisnici()
        Dim SQL As String
        Dim Cmd As SqlClient.SqlCommand
        Dim DR As SqlClient.SqlDataReader
        Dim LI As ListViewItem

        SQL = "SELECT * " & _
              "FROM dbo.tblUsers " & _
              "WHERE UserID IN (SELECT DISTINCT PL_User FROM dbo.tblTenderi)"

        Cmd = New SqlClient.SqlCommand(SQL, modDatabase.AppGetDB)
        Cmd.CommandType = CommandType.Text
        DR = Cmd.ExecuteReader
        Cmd.Dispose()

        LVKorisnici.Items.Clear()

        Do While DR.Read
            LI = New ListViewItem
            ' The UserID in the item text is what the report methods join into @NIZKORISNIKA.
            LI.Text = DR.Item("UserID")
            LI.SubItems.Add(NullToPrazno(DR.Item("UserName")))
            LI.Checked = True
            LVKorisnici.Items.Add(LI)
        Loop

        DR.Close()

        'selektuj prvu stavku
        If LVKorisnici.Items.Count > 0 Then
            LVKorisnici.Items.Item(0).Selected = True
        End If

    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")

        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs Plan when rb1 is chosen and Dinamicki when rb2 is chosen. If neither is checked,
    ''' nothing happens.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click

        If rb1.Checked Then
            Plan()
            Exit Sub
        End If

        If rb2.Checked Then
            Dinamicki()
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Clicking any column header flips the check on each item one by one. A mixed selection is
    ''' inverted, so it does not simply select or clear everything.
    ''' </summary>
    Private Sub LVProjekti_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LVProjekti.ColumnClick
        Dim I As Integer

        For I = 0 To LVProjekti.Items.Count - 1
            LVProjekti.Items(I).Checked = Not LVProjekti.Items(I).Checked
        Next
    End Sub

    Private Sub LVKorisnici_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LVKorisnici.ColumnClick
        Dim I As Integer

        For I = 0 To LVKorisnici.Items.Count - 1
            LVKorisnici.Items(I).Checked = Not LVKorisnici.Items(I).Checked
        Next
    End Sub

#End Region

#Region " Print "

    ''' <summary>
    ''' Both lists need at least one checked item. Without that guard, the Substring that trims the
    ''' trailing comma would get a length of -1.
    ''' </summary>
    Private Sub Plan()
        Dim SPROC As String
        Dim Cmd As SqlClient.SqlCommand
        Dim DA As SqlClient.SqlDataAdapter
        Dim DS As New DataSet
        Dim Parametar As SqlClient.SqlParameter
        Dim I As Integer = 0
        Dim ListaProjekata As String = ""
        Dim ListaKorisnika As String = ""

        If LVProjekti.CheckedItems.Count = 0 Then
            Exit Sub
        End If

        If LVKorisnici.CheckedItems.Count = 0 Then
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        For I = 0 To LVProjekti.CheckedItems.Count - 1
            ' For checked IDs 3, 7 and 12 this builds "3,7,12," and the Substring below drops the
            ' final comma, giving "3,7,12".
            ListaProjekata = ListaProjekata & LVProjekti.CheckedItems.Item(I).Text & ","
        Next
        ListaProjekata = ListaProjekata.Substring(0, ListaProjekata.Length - 1)

        For I = 0 To LVKorisnici.CheckedItems.Count - 1
            ListaKorisnika = ListaKorisnika & LVKorisnici.CheckedItems.Item(I).Text & ","
        Next
        ListaKorisnika = ListaKorisnika.Substring(0, ListaKorisnika.Length - 1)

        SPROC = "PLAN_Korisnici"
        Cmd = New SqlClient.SqlCommand(SPROC, modDatabase.AppGetDB)
        Cmd.CommandType = CommandType.StoredProcedure

        ' Each list is passed as one NVarChar(4000) string, so the procedure receives all IDs in a
        ' single parameter.
        Parametar = New SqlClient.SqlParameter("@NIZPROJEKATA", SqlDbType.NVarChar, 4000)
        Parametar.Value = ListaProjekata
        Cmd.Parameters.Add(Parametar)
        Parametar = New SqlClient.SqlParameter("@NIZKORISNIKA", SqlDbType.NVarChar, 4000)
        Parametar.Value = ListaKorisnika
        Cmd.Parameters.Add(Parametar)

        DA = New SqlClient.SqlDataAdapter(Cmd)
        DA.Fill(DS)

        DA.Dispose()

        ' PLAN_Korisnici needs no extra report values, so all the trailing string arguments are
        ' empty.
        OpenReport("PLAN_Korisnici", DS, "", "", "", "", "", "", "", "", "", "", "")

        DS.Dispose()

    End Sub

    ''' <summary>
    ''' Fetches the PLAN_Dinamicki rows, works out a shared date range, and writes two fixed-width
    ''' block-character bars per row into the AC and PL columns. It then passes the range and scale
    ''' to the report.
    ''' </summary>
    Private Sub Dinamicki()
        Dim SPROC As String
        Dim Cmd As SqlClient.SqlCommand
        Dim DA As SqlClient.SqlDataAdapter
        Dim DS As New DataSet
        Dim K1, K2, K3 As Integer
        Dim OstatQ, DoOstak, Deljitelj As Integer
        Dim I As Integer = 0, J As Integer = 0
        Dim Pocetak As Date = #01/01/2000#
        ' Going through the short date string drops the time of day, so the default end is today
        ' at midnight.
        Dim Kraj As Date = FormatDateTime(Now(), DateFormat.ShortDate)
        Dim B13, B17, B20 As Date
        Dim BrojDana As Integer
        Dim ProcenjeneVrednosti As Integer
        Dim ZZZ As String = ""
        Dim BrojSimbola As Integer = 0
        Dim Simbol As String = Chr(219)
        Dim Parametar As SqlClient.SqlParameter
        Dim ListaProjekata As String = ""
        Dim ListaKorisnika As String = ""

        'provera selektovanih projekata
        If LVProjekti.CheckedItems.Count = 0 Then
            Exit Sub
        End If

        'provera selektovanih korisnika
        If LVKorisnici.CheckedItems.Count = 0 Then
            Exit Sub
        End If

        'start
        Cursor.Current = Cursors.WaitCursor

        'nizovi
        For I = 0 To LVProjekti.CheckedItems.Count - 1
            ListaProjekata = ListaProjekata & LVProjekti.CheckedItems.Item(I).Text & ","
        Next
        ListaProjekata = ListaProjekata.Substring(0, ListaProjekata.Length - 1)

        For I = 0 To LVKorisnici.CheckedItems.Count - 1
            ListaKorisnika = ListaKorisnika & LVKorisnici.CheckedItems.Item(I).Text & ","
        Next
        ListaKorisnika = ListaKorisnika.Substring(0, ListaKorisnika.Length - 1)

        SPROC = "PLAN_Dinamicki"
        Cmd = New SqlClient.SqlCommand(SPROC, modDatabase.AppGetDB)
        Cmd.CommandType = CommandType.StoredProcedure

        Parametar = New SqlClient.SqlParameter("@NIZPROJEKATA", SqlDbType.NVarChar, 4000)
        Parametar.Value = ListaProjekata
        Cmd.Parameters.Add(Parametar)
        Parametar = New SqlClient.SqlParameter("@NIZKORISNIKA", SqlDbType.NVarChar, 4000)
        Parametar.Value = ListaKorisnika
        Cmd.Parameters.Add(Parametar)

        DA = New SqlClient.SqlDataAdapter(Cmd)
        DA.Fill(DS)

        Cmd.Dispose()
        DA.Dispose()

        'krenuli smo....
        'prvo cemo da nadjemo Pocetak i Kraj
        For I = 0 To DS.Tables(0).Rows.Count - 1
            'najmanja vrednost ds-ova
            If I = 0 Then K1 = DS.Tables(0).Rows(I).Item("DS_Assigned")
            ' Row 0 seeds each running minimum and maximum. Later rows replace the value only when
            ' it is smaller (Received) or larger (Archive). Rows with an empty date are skipped,
            ' so if row 0 has no Received, Pocetak starts from 1 Jan 2000.
            If DS.Tables(0).Rows(I).Item("DS_Assigned") < K1 Then K1 = DS.Tables(0).Rows(I).Item("DS_Assigned")

            'najveca vrednost WIP-ova
            If I = 0 Then K2 = DS.Tables(0).Rows(I).Item("DS_WIP")
            If DS.Tables(0).Rows(I).Item("DS_WIP") > K2 Then K2 = DS.Tables(0).Rows(I).Item("DS_WIP")

            'pretvaranje Pocetak
            If NullToPrazno(DS.Tables(0).Rows(I).Item("Received")) <> "" Then
                If I = 0 Then Pocetak = DS.Tables(0).Rows(I).Item("Received")
                If DS.Tables(0).Rows(I).Item("Received") < Pocetak Then Pocetak = DS.Tables(0).Rows(I).Item("Received")
            End If

            'pretvaranje Kraj
            If NullToPrazno(DS.Tables(0).Rows(I).Item("Archive")) <> "" Then
                If I = 0 Then Kraj = DS.Tables(0).Rows(I).Item("Archive")
                If DS.Tables(0).Rows(I).Item("Archive") > Kraj Then Kraj = DS.Tables(0).Rows(I).Item("Archive")
            End If
        Next

        'ajde sad izracunavamo Broj Dana od Pocetka do Kraja
        K1 = 0
        ' K3 becomes the whole span in days from Pocetak to Kraj.
        K2 = CInt(DateDiff(DateInterval.Day, Pocetak, Kraj))
        K3 = K2 - K1

        ' B13, B17 and B20 are the dates about one half, one quarter and three quarters of the way
        ' through the span. They go to the report alongside Pocetak and Kraj.
        B13 = DateAdd(DateInterval.Day, K3 * 0.5, Pocetak)

        B17 = DateAdd(DateInterval.Day, K3 * 0.25, Pocetak)

        B20 = DateAdd(DateInterval.Day, K3 * 0.75, Pocetak)


        ' K3 now means days per bar character, so the span fits into about 100 characters.
        ' Assigning to an Integer rounds: a 730-day span gives 7.3, so K3 is 7.
        K3 = K3 / 100

        'proverimo da li je to mozda bilo manje od 100
        If K3 = 0 Then K3 = 1

        For I = 0 To DS.Tables(0).Rows.Count - 1
            If DS.Tables(0).Rows(I).Item("TenderID") = 41 Then
                I = I
            End If

            'ocistimo prazan string
            ZZZ = ""
            BrojSimbola = 0

            'Prvi brojevi: odavde pocinjemo simbole #Received i #Archive
            If NullToPrazno(DS.Tables(0).Rows(I).Item("Received")) = "" Then
                BrojSimbola = 0
            Else
                ' Leading full blocks mark how far this row's Received date lies after Pocetak.
                ' With K3 = 7, a date 21 days in gives 3 blocks. A missing date gives none.
                BrojSimbola = CInt(DateDiff(DateInterval.Day, Pocetak, DS.Tables(0).Rows(I).Item("Received")))
            End If

            'sada broj simbola treba izmeniti jer se moze desiti da ima vise od 300 ovde
            BrojSimbola = CInt(BrojSimbola / K3)

            For J = 1 To BrojSimbola
                ZZZ = ZZZ & "█"
            Next

            ' The DS_Assigned and DS_NO segments are forced to at least one character, so they
            ' always appear even when their days are fewer than half of K3.
            BrojSimbola = CInt(DS.Tables(0).Rows(I).Item("DS_Assigned") / K3)
            'treba proveriti da ne bude 0 ovde kao rezultat K3
            If BrojSimbola = 0 Then BrojSimbola = 1
            For J = 1 To BrojSimbola
                ZZZ = ZZZ & "▓"
            Next

            'NO
            BrojSimbola = CInt(DS.Tables(0).Rows(I).Item("DS_NO") / K3)
            'treba proveriti da ne bude 0 ovde kao rezultat K3
            If BrojSimbola = 0 Then BrojSimbola = 1
            For J = 1 To BrojSimbola
                ZZZ = ZZZ & "░"
            Next

            'WIP
            BrojSimbola = CInt(DS.Tables(0).Rows(I).Item("DS_WIP") / K3)
            For J = 1 To BrojSimbola
                ZZZ = ZZZ & " "
            Next

            ' Pads the bar with full blocks to 102 characters so every row lines up. Example:
            ' 3+1+1+2 = 7 characters, so 95 blocks are added. If the bar is already longer, the
            ' loop runs zero times and the bar is left as is.
            For J = 1 To (100 - ZZZ.Length + 2)
                ZZZ = ZZZ & "█"
            Next

            ' The bar is written into the AC column of the fetched rows, so the report reads it
            ' like any other field.
            DS.Tables(0).Rows(I).Item("AC") = ZZZ


            ZZZ = ""
            ' The second bar is built the same way from ReceivedPlan and the DP_ columns, and is
            ' stored in PL.
            If NullToPrazno(DS.Tables(0).Rows(I).Item("ReceivedPlan")) = "" Then
                BrojSimbola = 0
            Else
                BrojSimbola = CInt(DateDiff(DateInterval.Day, Pocetak, DS.Tables(0).Rows(I).Item("ReceivedPlan")))
            End If

            BrojSimbola = CInt(BrojSimbola / K3)
            For J = 1 To BrojSimbola
                ZZZ = ZZZ & "█"
            Next

            BrojSimbola = CInt(DS.Tables(0).Rows(I).Item("DP_Assigned") / K3)
            If BrojSimbola = 0 Then BrojSimbola = 1
            For J = 1 To BrojSimbola
                ZZZ = ZZZ & "▓"
            Next

            BrojSimbola = CInt(DS.Tables(0).Rows(I).Item("DP_NO") / K3)
            If BrojSimbola = 0 Then BrojSimbola = 1
            For J = 1 To BrojSimbola
                ZZZ = ZZZ & "░"
            Next

            BrojSimbola = CInt(DS.Tables(0).Rows(I).Item("DP_WIP") / K3)
            For J = 1 To BrojSimbola
                ZZZ = ZZZ & " "
            Next

            For J = 1 To (100 - ZZZ.Length + 2)
                ZZZ = ZZZ & "█"
            Next

            DS.Tables(0).Rows(I).Item("PL") = ZZZ

        Next

        ' Sends the dates and the days-per-character scale K3 as strings, so the report can label
        ' its axis to match the bars.
        OpenReport("PLAN_Dinamicki", DS, CStr(Pocetak), CStr(Kraj), CStr(B13), CStr(B17), CStr(B20), CStr(K3), "", "", "", "", "")

        DS.Dispose()

    End Sub

#End Region

End Class
