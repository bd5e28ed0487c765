' Keeps a list of currencies and their dated exchange rates, and lets the user browse, add, edit,
' delete and print them. It also imports rates from an online feed, from downloaded spreadsheets
' or from a chosen XML file. The form has two modes. In browse mode the currency list LV drives
' the rate list LVStavke. In edit mode the panel PN is shown, cmdPrint acts as the save button and
' cmdExit acts as the back button. lblCode holds the ID of the record being edited, and "-1" marks
' a new record for Save. When another form opens this one, it first calls SetPosiljalac, and that
' value decides whether Enter or a double-click on a rate edits it or passes it back to the
' caller.
Imports System.Drawing.Printing
Imports System.Net
Imports System.IO
Imports System.Xml

Public Class ValuteForm
    ''' <summary>
    ''' MyReadOnly is set by UserRights and makes Delete and Modify return at once. MyPosiljalac is
    ''' the caller tag read by the LVStavke handlers and by Prenesi. MyDec is the number of decimals
    ''' used to show and enter rates, so a rate of 1.95583 is shown with eight decimals.
    ''' </summary>
    Dim MyReadOnly As Boolean = False, MyPosiljalac As String = "", MyDec As Integer = 8

    ''' <summary>
    ''' Resursi runs before UserRights because UserRights hides lblCBBH after Resursi may have shown
    ''' it. PopulateLVStavke must follow PopulateLV because it reads the currency that PopulateLV
    ''' selects.
    ''' </summary>
    Private Sub ValuteForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Resursi()
        Call UserRights()

        Call PopulateLV()
        Call PopulateLVStavke()
    End Sub

    ''' <summary>
    ''' F1 opens help for this form; any other key is left to the focused control.
    ''' </summary>
    Private Sub OvaForma_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F1 Then
            Call CallHelp(0, CType(Me, System.Windows.Forms.Form))
        End If
    End Sub

    ''' <summary>
    ''' Must be called before the form is used for picking a rate, because the empty default matches
    ''' none of the caller tags, so double-click and Enter then do nothing.
    ''' </summary>
    Friend Sub SetPosiljalac(Posiljalac As String)
        MyPosiljalac = Posiljalac
    End Sub

    ''' <summary>
    ''' Captions come from LoadRes by resource number. The second argument is 0 for button captions
    ''' and -1 for the rest, as the calls here show.
    ''' </summary>
    Private Sub Resursi()
        Me.Text = LoadRes(535, -1)
        Me.CancelButton = cmdExit

        cmdNew.Text = LoadRes(41, 0)
        cmdModify.Text = LoadRes(42, 0)
        cmdDelete.Text = LoadRes(43, 0)
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)

        lblDatum.Text = LoadRes(90, -1) & ":"
        lblKurs.Text = LoadRes(368, -1) & ":"
        lblCBBH.Text = "CB BiH"

        ColumnHeader1.Text = "ID"
        ColumnHeader2.Text = LoadRes(240, -1)

        ColumnHeader3.Text = "ID"
        ColumnHeader4.Text = LoadRes(90, -1)
        ColumnHeader5.Text = LoadRes(368, -1)

        ' The link label shows only for localisation 1 or 3; UserRights and Lock may hide it again
        ' later.
        If MojaFirma.Lokalizacija = 1 Or MojaFirma.Lokalizacija = 3 Then
            lblCBBH.Visible = True
        Else
            lblCBBH.Visible = False
        End If

        txtKurs.Decimals = MyDec
    End Sub

    ''' <summary>
    ''' A user with SA equal to 1 is made read-only. The edit buttons and the import link are
    ''' hidden, and MyReadOnly blocks Delete and Modify, which can also be reached by keyboard and
    ''' double-click.
    ''' </summary>
    Private Sub UserRights()
        If CurrentUser.SA = 1 Then
            MyReadOnly = True
            cmdDelete.Visible = False
            cmdModify.Visible = False
            cmdNew.Visible = False
            lblCBBH.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the currency list from GetValute. Both the item text and sub-item 1 hold ValutaID:
    ''' the text is used as the query key, and sub-item 1 is what LoadFields and cmdNew copy into
    ''' lblValuta.
    ''' </summary>
    Private Sub PopulateLV()
        Dim Index As Short, dt As New DataTable, LVItem As ListViewItem

        LV.Items.Clear()

        dt = GetValute()

        For Index = 0 To dt.Rows.Count - 1
            LVItem = New ListViewItem

            LVItem.Text = dt.Rows(Index).Item("ValutaID")
            LVItem.SubItems.Add(dt.Rows(Index).Item("ValutaID"))

            LV.Items.Add(LVItem)
        Next
        dt.Dispose()

        ' Selecting the first currency raises LV.SelectedIndexChanged, which reloads the rate list
        ' for it; with no currencies nothing is selected.
        If LV.Items.Count > 0 Then LV.Items(0).Selected = True
    End Sub

    ''' <summary>
    ''' Loads all rates of the selected currency, oldest date first. With no currency selected it
    ''' only empties the rate list, so stale rates are never left showing.
    ''' </summary>
    Private Sub PopulateLVStavke()
        Dim SQL As String = "", SelVID As String = ""
        Dim CMM As SqlClient.SqlCommand
        Dim PRM As SqlClient.SqlParameter
        Dim DR As SqlClient.SqlDataReader
        Dim LVItem As ListViewItem

        If LV.SelectedItems.Count = 0 Then
            LVStavke.Items.Clear()

            Exit Sub
        End If

        SelVID = LV.SelectedItems(0).Text

        SQL = "SELECT * FROM dbo.tblValute WHERE VALUTA=@Valuta "
        SQL = SQL & " ORDER BY DATUM "

        ' The command runs on the connection returned by AppGetDB. The reader is closed at the end
        ' of this method so that later commands can run on that same connection.
        CMM = New SqlClient.SqlCommand(SQL, AppGetDB())
        CMM.CommandType = CommandType.Text
        ' The currency code is passed as a three-character NVarChar parameter, matching the length
        ' used by every other query and insert here.
        PRM = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar, 3)
        PRM.Value = SelVID
        CMM.Parameters.Add(PRM)
        DR = CMM.ExecuteReader
        CMM.Dispose()

        LVStavke.Items.Clear()
        While DR.Read
            LVItem = New ListViewItem
            LVItem.Text = DR("ID")
            ' A null date shows as NullToPrazno's result, and a null rate as NullToNula's result
            ' formatted with MyDec decimals. For example, a stored 1.5 is shown as 1.50000000.
            LVItem.SubItems.Add(NullToPrazno(DR("DATUM")))
            LVItem.SubItems.Add(FormatNumber(NullToNula(DR("KURS")), MyDec))
            LVStavke.Items.Add(LVItem)
        End While
        DR.Close()

        If LVStavke.Items.Count > 0 Then LVStavke.Items(0).Selected = True
    End Sub


    ''' <summary>
    ''' Ulaz True switches to edit mode: the lists are hidden, PN is placed at the top left, and
    ''' cmdPrint and cmdExit get their save and back captions. Ulaz False restores browse mode. Both
    ''' branches end by hiding lblCBBH outside localisations 1 and 3.
    ''' </summary>
    Private Sub Lock(ByVal Ulaz As Boolean)
        ''Lock or User entry
        If Ulaz = False Then
            PN.Visible = False

            LV.Visible = True
            LVStavke.Visible = True

            cmdNew.Visible = True
            cmdModify.Visible = True
            cmdDelete.Visible = True

            cmdPrint.Text = LoadRes(44, 0)
            cmdExit.Text = LoadRes(22, 0)

            lblCBBH.Visible = True
        Else
            LV.Visible = False
            LVStavke.Visible = False

            PN.Location = New Point(12, 12)
            PN.Visible = True

            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False

            cmdPrint.Text = LoadRes(55, 0)
            cmdExit.Text = LoadRes(45, 0)

            lblCBBH.Visible = False
        End If

        ' The empty Then branch leaves lblCBBH as the branch above set it; only other
        ' localisations force it hidden.
        If MojaFirma.Lokalizacija = 1 Or MojaFirma.Lokalizacija = 3 Then
        Else
            lblCBBH.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' A new record starts with an empty date and a rate of 1 shown with MyDec decimals.
    ''' </summary>
    Private Sub ClearFields()
        txtDatum.Text = ""
        txtKurs.Text = FormatNumber(1, MyDec)
    End Sub

    ''' <summary>
    ''' Fills the edit panel from the selected rate row. The fields are cleared first, so an ID that
    ''' returns no row leaves the defaults and lblCode unchanged. ID is unique, so the loop sets the
    ''' fields at most once.
    ''' </summary>
    Private Sub LoadFields()
        Call ClearFields()

        If LVStavke.SelectedItems.Count = 0 Then Exit Sub

        Dim SQL As String = "SELECT * FROM dbo.tblValute WHERE ID=@ID"

        Dim CMM As New SqlClient.SqlCommand(SQL, AppGetDB())
        CMM.CommandType = CommandType.Text
        Dim PRM As New SqlClient.SqlParameter("@ID", SqlDbType.Int)
        PRM.Value = LVStavke.SelectedItems(0).Text
        CMM.Parameters.Add(PRM)
        Dim DR As SqlClient.SqlDataReader
        DR = CMM.ExecuteReader
        CMM.Dispose()

        While DR.Read
            lblCode.Text = DR("ID")
            txtDatum.Text = NullToPrazno(DR("DATUM"))
            txtKurs.Text = FormatNumber(NullToNula(DR("KURS")), MyDec)
        End While
        DR.Close()

        ' lblValuta takes the currency code from the currency list, not from the rate row.
        lblValuta.Text = LV.SelectedItems(0).SubItems(1).Text
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Call Delete()
    End Sub

    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Call Modify()
    End Sub

    ''' <summary>
    ''' In edit mode this acts as back and only returns to browse mode. Otherwise it refreshes
    ''' InfoForm's list before closing; any exception from that refresh is ignored so the form still
    ''' closes.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        If PN.Visible = True Then
            Call Lock(False)
            Exit Sub
        End If

        Try
            InfoForm.PopulateLV()
        Catch ex As Exception

        End Try

        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    ''' <summary>
    ''' A new rate needs a selected currency, because Save reads the currency code from LV. lblCode
    ''' "-1" makes Save check for duplicates and call ValuteNew.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        If LV.SelectedItems.Count = 0 Then Exit Sub

        Call ClearFields()
        Call Lock(True)

        lblCode.Text = "-1"
        lblValuta.Text = LV.SelectedItems(0).SubItems(1).Text
        txtDatum.Focus()
    End Sub

    ''' <summary>
    ''' The same button prints in browse mode and saves in edit mode, following the captions Lock
    ''' sets.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        If PN.Visible = False Then
            Call Print()
        Else
            Call Save()
        End If
    End Sub

    ''' <summary>
    ''' The caller tag decides the action. "Sifrarnik" edits the rate; the two GKSingle tags pass
    ''' the rate to the calling form through Prenesi; any other tag does nothing.
    ''' </summary>
    Private Sub LVStavke_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LVStavke.DoubleClick
        If LVStavke.SelectedItems.Count = 0 Then Exit Sub

        If MyPosiljalac = "Sifrarnik" Then
            Call Modify()
        ElseIf MyPosiljalac = "GKSingle_Duguje" Then
            Call Prenesi()
        ElseIf MyPosiljalac = "GKSingle_Potrazuje" Then
            Call Prenesi()
        End If
    End Sub

    ''' <summary>
    ''' Enter follows the same rules as a double-click, and Delete removes the selected rate,
    ''' subject to the read-only check inside Delete.
    ''' </summary>
    Private Sub LVStavke_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LVStavke.KeyDown
        If LVStavke.SelectedItems.Count = 0 Then Exit Sub

        If e.KeyCode = Windows.Forms.Keys.Enter Then
            If MyPosiljalac = "Sifrarnik" Then
                Call Modify()
            ElseIf MyPosiljalac = "GKSingle_Duguje" Then
                Call Prenesi()
            ElseIf MyPosiljalac = "GKSingle_Potrazuje" Then
                Call Prenesi()
            End If
        ElseIf e.KeyCode = Windows.Forms.Keys.Delete Then
            Call Delete()
        End If
    End Sub

    ''' <summary>
    ''' Each change of currency reloads the rate list. The event also fires when the selection is
    ''' cleared, and PopulateLVStavke then empties the list.
    ''' </summary>
    Private Sub LV_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.SelectedIndexChanged
        PopulateLVStavke()
    End Sub

    ''' <summary>
    ''' Validates the panel, blocks a second rate for the same currency and date on insert, then
    ''' saves through a stored procedure. Afterwards it reloads the rate list, reselects the saved
    ''' row and returns to browse mode.
    ''' </summary>
    Private Sub Save()
        Dim SQL As String = "", SelectedId As Integer = 0, lIdx As Integer = 0
        Dim CMD As SqlClient.SqlCommand, PRM As SqlClient.SqlParameter

        'CHECKING FOR MANDATORY FIELDS
        Dim OneFail As String = ""

        ' A missing date or rate is added to OneFail through MM, and all missing fields are
        ' reported together in one message.
        If txtDatum.Text = "" Then
            OneFail = OneFail & MM(lblDatum.Text)
        End If

        If txtKurs.Text = "" Then
            OneFail = OneFail & MM(lblKurs.Text)
        End If

        If OneFail <> "" Then
            MsgBox(MME(OneFail))
            Exit Sub
        End If

        ' The duplicate check runs only for new records, so editing an existing row may change its
        ' date to one that is already taken.
        If lblCode.Text = "-1" Then
            SQL = "SELECT COUNT(ID) AS ICount FROM dbo.tblValute WHERE Valuta=@Valuta AND Datum=@Datum"

            CMD = New SqlClient.SqlCommand(SQL, AppGetDB())
            CMD.CommandType = CommandType.Text

            PRM = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar, 3)
            PRM.Value = LV.SelectedItems(0).Text
            CMD.Parameters.Add(PRM)

            PRM = New SqlClient.SqlParameter("@Datum", SqlDbType.SmallDateTime)
            ' CDate reads the date text with the current culture, and text it cannot parse raises
            ' an exception, since there is no handler here.
            PRM.Value = CDate(txtDatum.Text)
            CMD.Parameters.Add(PRM)

            lIdx = CMD.ExecuteScalar()
            CMD.Dispose()

            If lIdx <> 0 Then
                MsgBox(LoadRes(536, -1), MsgBoxStyle.Information)
                Exit Sub
            End If
        End If

        If lblCode.Text = "-1" Then
            SQL = "ValuteNew"
        Else
            SQL = "ValuteModify"
        End If

        CMD = New SqlClient.SqlCommand(SQL, AppGetDB())
        CMD.CommandType = CommandType.StoredProcedure

        ' @ID is an output parameter for ValuteNew, which returns the new key, and an input for
        ' ValuteModify, which identifies the row to update.
        PRM = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
        If lblCode.Text = "-1" Then
            PRM.Direction = ParameterDirection.Output
        Else
            PRM.Value = lblCode.Text
        End If
        CMD.Parameters.Add(PRM)

        PRM = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar, 3)
        PRM.Value = LV.SelectedItems(0).Text
        CMD.Parameters.Add(PRM)

        PRM = New SqlClient.SqlParameter("@Datum", SqlDbType.SmallDateTime)
        PRM.Value = CDate(txtDatum.Text)
        CMD.Parameters.Add(PRM)

        PRM = New SqlClient.SqlParameter("@Kurs", SqlDbType.Float)
        ' FormatNumber rounds the entered rate to MyDec decimals before it is stored as Float.
        PRM.Value = FormatNumber(txtKurs.Text, MyDec)
        CMD.Parameters.Add(PRM)

        CMD.ExecuteNonQuery()

        ' SelectedId is the key of the saved row and is used after the reload to find and select
        ' it in the rate list.
        If lblCode.Text = "-1" Then
            SelectedId = CMD.Parameters("@ID").Value
        Else
            SelectedId = lblCode.Text
        End If
        CMD.Dispose()

        Log("Save Currency:" & lblCode.Text)

        Call PopulateLVStavke()

        ' The reselect compares the item text with the integer ID. If no row matches, nothing is
        ' selected, but the form still returns to browse mode.
        For lIdx = 0 To LVStavke.Items.Count - 1
            If LVStavke.Items(lIdx).Text = SelectedId Then
                LVStavke.Items(lIdx).Selected = True
                LVStavke.Items(lIdx).Focused = True
                LVStavke.Items(lIdx).EnsureVisible()

                Exit For
            End If
        Next lIdx

        Sviraj("STAVKA")
        Call Lock(False)
    End Sub

    ''' <summary>
    ''' Deletes the selected rate after a yes/no prompt that shows its date. gYesNo equal to 0 is
    ''' treated as the answer no.
    ''' </summary>
    Private Sub Delete()
        Dim SQL As String = "", CMD As SqlClient.SqlCommand, PRM As SqlClient.SqlParameter

        If LVStavke.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly = True Then Exit Sub

        ShowYesNo(LoadRes(58, -1), LVStavke.SelectedItems(0).SubItems(1).Text, LoadRes(17, -1))
        If gYesNo = 0 Then Exit Sub

        SQL = "DELETE FROM dbo.tblValute WHERE ID=@ID"
        CMD = New SqlClient.SqlCommand(SQL, AppGetDB())
        CMD.CommandType = CommandType.Text
        PRM = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
        PRM.Value = LVStavke.SelectedItems(0).Text
        CMD.Parameters.Add(PRM)

        CMD.ExecuteNonQuery()
        CMD.Dispose()

        Log("Delete Currency:" & LVStavke.SelectedItems(0).Text)

        ' Reloading the currency list reselects the first currency, so the rate list that follows
        ' shows that currency, not the one just edited.
        Call PopulateLV()
    End Sub

    ''' <summary>
    ''' Lock is called before LoadFields so the panel is visible when its fields are filled and
    ''' focused.
    ''' </summary>
    Private Sub Modify()
        If LVStavke.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly = True Then Exit Sub

        Call Lock(True)
        Call LoadFields()

        txtDatum.Focus()
    End Sub

    ''' <summary>
    ''' The ValuteReport procedure runs with no parameters, so the report is not limited to the
    ''' selected currency. The filled DataSet is handed to OpenReport along with eleven empty
    ''' strings.
    ''' </summary>
    Private Sub Print()
        Dim SQL As String = "", MyCommand As SqlClient.SqlCommand
        Dim MyDataAdapter As SqlClient.SqlDataAdapter, myDataSet As DataSet

        myDataSet = New DataSet()
        SQL = "ValuteReport"

        MyCommand = New SqlClient.SqlCommand(SQL, AppGetDB())
        MyCommand.CommandType = CommandType.StoredProcedure

        MyDataAdapter = New SqlClient.SqlDataAdapter(MyCommand)
        MyDataAdapter.Fill(myDataSet)
        MyDataAdapter.Dispose()

        Cursor.Current = Cursors.WaitCursor

        OpenReport("ValuteReport", myDataSet, "", "", "", "", "", "", "", "", "", "", "")

        myDataSet.Dispose()
    End Sub

    ''' <summary>
    ''' Converts the amount already entered on GKSingleForm using the selected rate and writes the
    ''' result back, rounded to two decimals. The Duguje tag reads and writes txtDuguje. Any other
    ''' tag reads txtPotrazuje, and the BEEP tag writes to GKSingleBEEP instead.
    ''' </summary>
    Private Sub Prenesi()
        If LVStavke.SelectedItems.Count = 0 Then Exit Sub

        Dim IznosU As Double = 0, IznosValute As Double = 0

        ' Sub-item 2 is the rate as shown with MyDec decimals; assigning it to a Double parses it
        ' with the current culture.
        IznosValute = LVStavke.SelectedItems(0).SubItems(2).Text
        If MyPosiljalac = "GKSingle_Duguje" Then
            IznosU = GKSingleForm.txtDuguje.Text
        Else
            IznosU = GKSingleForm.txtPotrazuje.Text
        End If

        ' A zero rate counts as 1, so the amount passes through unchanged instead of becoming
        ' zero.
        If IznosValute = 0 Then IznosValute = 1

        ' For example, an amount of 100 at a rate of 1.95583 gives 195.583, which rounds to
        ' 195.58.
        IznosU = IznosU * IznosValute
        IznosU = FormatNumber(IznosU, 2)

        If MyPosiljalac = "GKSingle_BEEP" Then
            GKSingleBEEP.txtIznos.Text = FormatNumber(IznosU, 2)
        ElseIf MyPosiljalac = "GKSingle_Duguje" Then
            GKSingleForm.txtDuguje.Text = FormatNumber(IznosU, 2)
        Else
            GKSingleForm.txtPotrazuje.Text = FormatNumber(IznosU, 2)
        End If

        Sviraj("STAVKA")
        Me.Close()
    End Sub

    ''' <summary>
    ''' The link only shows a message; it does not start either import routine.
    ''' </summary>
    Private Sub lblCBBH_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblCBBH.LinkClicked
        MsgBox("Stari sistem preuzimanja više nije u funkciji")
    End Sub

    ''' <summary>
    ''' Tries spreadsheet numbers 1 to 300 in turn. For each one it downloads the file next to the
    ''' executable, reads Sheet1 through the Jet OLE DB provider, takes the sheet's date, and
    ''' inserts four rates if that date has no rates yet. A number whose download fails is skipped.
    ''' CNT counts the sheets that were imported.
    ''' </summary>
    Private Sub XLS_CBBH()
        Dim InitCounter As Integer = 300

        Dim Baza As String = "http://www.cbbh.ba/files/kursna/2009/kursna", URLFile As String = "", SnimljenoIme As String = ""
        Dim I As Integer = 0
        Dim strIDX As String = ""

        Dim dt As DataTable, str As String = ""
        Dim PRM As SqlClient.SqlParameter
        Dim ICount As Integer = 0, SND As String = "", SND1 As String = ""
        Dim SND2 As DateTime, CUR As String = "", EXC As Double = 0, CNT As Integer = 0

        Cursor.Current = Cursors.WaitCursor

        For I = 1 To InitCounter
            If I = 1 Then
                Me.Text = "Preparing Download..."
                Application.DoEvents()
            Else
                Me.Text = "Downloading...(" & strIDX & ")..." & CInt((I / InitCounter) * 100) & " % ..."
                Application.DoEvents()
            End If

            ' Pads the counter to three digits with leading zeros: 7 becomes "007", 42 becomes
            ' "042", and 300 stays "300".
            strIDX = Strings.Left("000", 3 - I.ToString.Length) & CStr(I)
            URLFile = Baza & strIDX & ".xls"
            SnimljenoIme = "kursna" & strIDX & ".xls"

            ' Download_File saves the file under the name taken from the URL, while the code below
            ' opens SnimljenoIme, so both must produce the same name.
            If Download_File(URLFile) = False Then
                Continue For
            End If

            Dim strExcel As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ExtractPathName(Application.ExecutablePath) & "\" & SnimljenoIme & ";Extended Properties=""Excel 8.0;"""

            dt = New DataTable

            dt.Rows.Clear()
            dt.Columns.Clear()

            Dim myDataAdapter As New OleDb.OleDbDataAdapter("SELECT * FROM [Sheet1$]", strExcel)
            myDataAdapter.TableMappings.Add("Table1", ExtractPathName(Application.ExecutablePath) & "\" & SnimljenoIme)

            myDataAdapter.Fill(dt)
            myDataAdapter.Dispose()


            SND = ""
            SND1 = ""
            ' Takes the date from cell row 5, column 0. It cuts from two characters before the
            ' first dot to just before the last dot, then removes the spaces. For example, "za 05.
            ' 03. 2009." gives "05. 03. 2009" and then "05.03.2009", which CDate reads with the
            ' current culture.
            SND = dt.Rows(5)(0)
            ICount = SND.IndexOf(".")
            SND = SND.Substring(ICount - 2)
            ICount = SND.LastIndexOf(".")
            SND = SND.Substring(0, ICount)
            For ICount = 0 To SND.Length - 1
                If SND.Substring(ICount, 1) <> " " Then SND1 = SND1 & SND.Substring(ICount, 1)
            Next
            SND = SND1
            SND2 = CDate(SND)

            ' The check matches only the date and ignores the currency, so a sheet is skipped if
            ' any rate already exists for that day.
            str = "SELECT COUNT(ID) AS ICount FROM dbo.tblValute WHERE (Datum = @Datum)"

            Dim CMM As New SqlClient.SqlCommand(str, AppGetDB())
            CMM.CommandType = CommandType.Text

            PRM = New SqlClient.SqlParameter("@Datum", SqlDbType.SmallDateTime)
            PRM.Value = SND2
            CMM.Parameters.Add(PRM)

            ICount = NullToNula(CMM.ExecuteScalar())

            If ICount = 0 Then
                ' Each of the first three inserts takes its currency code from column 2 and its
                ' rate from column 5 of a fixed row, and rounds the rate to six decimals.
                CUR = dt.Rows(26)(2)
                EXC = FormatNumber(CDbl(CStr(dt.Rows(26)(5))), 6)

                str = "ValuteNew"

                CMM = New SqlClient.SqlCommand(str, AppGetDB())
                CMM.CommandType = CommandType.StoredProcedure
                PRM = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
                PRM.Direction = ParameterDirection.Output
                CMM.Parameters.Add(PRM)
                PRM = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar, 3)
                PRM.Value = CUR
                CMM.Parameters.Add(PRM)
                PRM = New SqlClient.SqlParameter("@Datum", SqlDbType.SmallDateTime)
                PRM.Value = SND2
                CMM.Parameters.Add(PRM)
                PRM = New SqlClient.SqlParameter("@Kurs", SqlDbType.Float)
                PRM.Value = EXC
                CMM.Parameters.Add(PRM)
                CMM.ExecuteNonQuery()
                CMM.Dispose()

                CUR = dt.Rows(13)(2)
                EXC = FormatNumber(CDbl(CStr(dt.Rows(13)(5))), 6)

                str = "ValuteNew"

                CMM = New SqlClient.SqlCommand(str, AppGetDB())
                CMM.CommandType = CommandType.StoredProcedure
                PRM = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
                PRM.Direction = ParameterDirection.Output
                CMM.Parameters.Add(PRM)
                PRM = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar, 3)
                PRM.Value = CUR
                CMM.Parameters.Add(PRM)
                PRM = New SqlClient.SqlParameter("@Datum", SqlDbType.SmallDateTime)
                PRM.Value = SND2
                CMM.Parameters.Add(PRM)
                PRM = New SqlClient.SqlParameter("@Kurs", SqlDbType.Float)
                PRM.Value = EXC
                CMM.Parameters.Add(PRM)
                CMM.ExecuteNonQuery()
                CMM.Dispose()


                CUR = dt.Rows(25)(2)
                EXC = FormatNumber(CDbl(CStr(dt.Rows(25)(5))), 6)

                str = "ValuteNew"
                CMM = New SqlClient.SqlCommand(str, AppGetDB())
                CMM.CommandType = CommandType.StoredProcedure
                PRM = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
                PRM.Direction = ParameterDirection.Output
                CMM.Parameters.Add(PRM)
                PRM = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar, 3)
                PRM.Value = CUR
                CMM.Parameters.Add(PRM)
                PRM = New SqlClient.SqlParameter("@Datum", SqlDbType.SmallDateTime)
                PRM.Value = SND2
                CMM.Parameters.Add(PRM)
                PRM = New SqlClient.SqlParameter("@Kurs", SqlDbType.Float)
                PRM.Value = EXC
                CMM.Parameters.Add(PRM)
                CMM.ExecuteNonQuery()
                CMM.Dispose()

                ' The fourth insert uses the fixed code "XDR", with its rate taken from row 31,
                ' column 6.
                CUR = "XDR"
                EXC = FormatNumber(CDbl(CStr(dt.Rows(31)(6))), 6)

                str = "ValuteNew"
                CMM = New SqlClient.SqlCommand(str, AppGetDB())
                CMM.CommandType = CommandType.StoredProcedure
                PRM = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
                PRM.Direction = ParameterDirection.Output
                CMM.Parameters.Add(PRM)
                PRM = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar, 3)
                PRM.Value = CUR
                CMM.Parameters.Add(PRM)
                PRM = New SqlClient.SqlParameter("@Datum", SqlDbType.SmallDateTime)
                PRM.Value = SND2
                CMM.Parameters.Add(PRM)
                PRM = New SqlClient.SqlParameter("@Kurs", SqlDbType.Float)
                PRM.Value = EXC
                CMM.Parameters.Add(PRM)
                CMM.ExecuteNonQuery()
                CMM.Dispose()

                CNT = CNT + 1
            End If

            dt.Dispose()

            ' The downloaded file is removed whether or not it was imported; a failed delete is
            ' ignored so the loop continues.
            Try
                File.Delete(ExtractPathName(Application.ExecutablePath) & "\" & SnimljenoIme)
            Catch ex As Exception
            End Try
        Next
        Cursor.Current = System.Windows.Forms.Cursors.Default
        Me.Text = LoadRes(535, -1)

        Call PopulateLV()

        Cursor.Current = System.Windows.Forms.Cursors.Default

        If CNT <> 0 Then
            MsgBox(LoadRes(723, -1) & ": " & CNT, MsgBoxStyle.Information)
        Else
            MsgBox(LoadRes(729, -1), MsgBoxStyle.Information)
        End If

        Try
            InfoForm.PopulateLV()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reads the online XML feed into a DataSet. The first pass takes the list date from the
    ''' channel description and stops if rates for that date already exist. The second pass inserts
    ''' CAD, GBP and USD from the item rows. A failed read shows a connection error and resets the
    ''' title.
    ''' </summary>
    Private Sub RSS_CBBH()
        Dim DS As New DataSet
        Dim DataSetPubDate As String = ""
        Dim DataSetDatum As String = ""
        Dim DataSetDate As DateTime
        Dim DataSetValuta As String = ""
        Dim DataSetKurs As Double = 0
        Dim ICount As Integer = 0

        Cursor.Current = Cursors.WaitCursor
        Me.Text = LoadRes(722, -1)

        Try
            DS.ReadXml("http://www.cbbh.ba/kursna_bs.xml", XmlReadMode.Auto)
        Catch
            Cursor.Current = System.Windows.Forms.Cursors.Default
            Me.Text = LoadRes(535, -1)
            MsgBox("Internet Connection Error", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ERROR")
            Exit Sub
        End Try

        Me.Text = "Processing..."
        Me.Refresh()

        For Each DT As DataTable In DS.Tables
            For RowIndex As Integer = 0 To DT.Rows.Count - 1
                For Each DC As DataColumn In DT.Columns
                    Dim Table As String = DT.TableName.Trim()
                    Select Case Table
                        Case "channel"
                            If (DC.ColumnName.Trim = "description") Then
                                If DataSetPubDate = "" Then
                                    DataSetPubDate = DT.Rows(RowIndex)(DC)
                                    ' The date is the ten characters starting at position 20 of
                                    ' the description, read by CDate with the current culture.
                                    DataSetDatum = DataSetPubDate.Substring(20, 10)

                                    DataSetDate = CDate(DataSetDatum)

                                    Me.Text = DataSetPubDate & "..."
                                    Me.Refresh()

                                    Dim str As String
                                    Dim PRM As SqlClient.SqlParameter

                                    str = "SELECT COUNT(ID) AS ICount FROM dbo.tblValute WHERE (Datum = @Datum)"
                                    Dim CMM As New SqlClient.SqlCommand(str, AppGetDB())
                                    CMM.CommandType = CommandType.Text
                                    PRM = New SqlClient.SqlParameter("@Datum", SqlDbType.SmallDateTime)
                                    PRM.Value = DataSetDate
                                    CMM.Parameters.Add(PRM)
                                    ICount = NullToNula(CMM.ExecuteScalar())
                                    CMM.Dispose()

                                    If ICount <> 0 Then
                                        Cursor.Current = System.Windows.Forms.Cursors.Default
                                        Me.Text = LoadRes(535, -1)
                                        MsgBox(LoadRes(724, -1) & ": " & DataSetDatum)

                                        Exit Sub
                                    End If
                                End If

                                ' Exit For leaves only the column loop of the current row.
                                ' DataSetPubDate being set stops the date from being read again on
                                ' later rows.
                                Exit For
                            End If
                    End Select
                Next
            Next
        Next

        For Each DT As DataTable In DS.Tables
            Select Case DT.TableName.Trim
                Case "item"
                    For RowIndex As Integer = 0 To DT.Rows.Count - 1
                        For Each DC As DataColumn In DT.Columns
                            If (DC.ColumnName.Trim = "title") Then
                                DataSetValuta = DT.Rows(RowIndex)(DC)
                                ' The currency code is the text between the first "(" and the
                                ' first ")" of the title.
                                DataSetValuta = DataSetValuta.Substring(DataSetValuta.IndexOf("(") + 1, DataSetValuta.IndexOf(")") - DataSetValuta.IndexOf("(") - 1)
                            ElseIf (DC.ColumnName.Trim = "description") Then
                                Dim th As String
                                th = DT.Rows(RowIndex)(DC)
                                ' The rate is the seven characters that start 19 characters after
                                ' "Srednji za devize:". That label is 18 characters long, so one
                                ' following character is skipped.
                                DataSetKurs = th.Substring(th.IndexOf("Srednji za devize:") + 19, 7)
                                ' A value above 99999 is divided by 100000 and rounded to six
                                ' decimals; for example, 155830 becomes 1.5583.
                                If DataSetKurs > 99999 Then
                                    DataSetKurs = FormatNumber(DataSetKurs / 100000, 6)
                                End If
                            End If
                        Next

                        ' There is no duplicate check per currency here; the date check in the
                        ' first pass is the only guard against inserting twice.
                        If DataSetValuta = "CAD" OrElse DataSetValuta = "GBP" OrElse DataSetValuta = "USD" Then

                            Dim str As String
                            Dim PRM As SqlClient.SqlParameter

                            str = "ValuteNew"

                            Dim CMM As New SqlClient.SqlCommand(str, AppGetDB())
                            CMM.CommandType = CommandType.StoredProcedure
                            PRM = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
                            PRM.Direction = ParameterDirection.Output
                            CMM.Parameters.Add(PRM)
                            PRM = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar, 3)
                            PRM.Value = DataSetValuta
                            CMM.Parameters.Add(PRM)
                            PRM = New SqlClient.SqlParameter("@Datum", SqlDbType.SmallDateTime)
                            PRM.Value = DataSetDate
                            CMM.Parameters.Add(PRM)
                            PRM = New SqlClient.SqlParameter("@Kurs", SqlDbType.Float)
                            PRM.Value = DataSetKurs
                            CMM.Parameters.Add(PRM)
                            CMM.ExecuteNonQuery()
                            CMM.Dispose()
                        End If
                    Next
            End Select
        Next

        DS.Dispose()

        Cursor.Current = System.Windows.Forms.Cursors.Default
        Me.Text = LoadRes(535, -1)

        Call PopulateLV()

        MsgBox(LoadRes(723, -1) & ": " & DataSetDatum, MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Returns False when the download throws for any reason, which the caller treats as a missing
    ''' file. The call passes empty credentials, no progress UI, a 10000 ms timeout and overwrite
    ''' set to True, and saves beside the executable.
    ''' </summary>
    Private Function Download_File(URLFile As String) As Boolean
        Download_File = True

        Dim SnimljenoIme As String = ExtractURLFileName(URLFile)
        Dim AppPathZaSnimanje As String = ExtractPathName(Application.ExecutablePath) & "\"

        Try
            My.Computer.Network.DownloadFile(URLFile, AppPathZaSnimanje & SnimljenoIme, "", "", False, 10000, True)
            Download_File = True
        Catch ex As Exception
            Download_File = False
        End Try
    End Function

    ''' <summary>
    ''' Streams a URL to a file in AppPath, 1000 bytes at a time, until Read returns 0. It returns
    ''' an empty string on success, "No Write Access Rights" if an existing file cannot be removed,
    ''' or the exception message if writing fails.
    ''' </summary>
    Private Function DownLoadFile(ByVal URLFajl As String, ByVal SnimljenoIme As String, ByVal AppPath As String) As String
        Dim hReq As HttpWebRequest = WebRequest.Create(URLFajl)
        Dim hResp As HttpWebResponse
        Dim Proxy As New WebProxy
        WebProxy.GetDefaultProxy()

        hReq.Proxy = Proxy
        hResp = hReq.GetResponse

        Dim sStream As Stream = hReq.GetResponse.GetResponseStream
        Dim sBuffer(999) As Byte
        Dim BytesSoFar As Long = 0
        Dim FileDownloaded As String = ""
        Dim NewFullFileName As String = AppPath & "\"
        Dim TotalBytes As Long = hResp.ContentLength
        Dim fStream As FileStream
        Dim Bytes As Integer

        Try
            If File.Exists(NewFullFileName & SnimljenoIme) Then
                File.Delete(NewFullFileName & SnimljenoIme)
            End If
        Catch ex As Exception
            FileDownloaded = "No Write Access Rights"
            DownLoadFile = FileDownloaded
            Exit Function
        End Try

        Try
            Dim filename As String = NewFullFileName & SnimljenoIme
            fStream = New FileStream(filename, FileMode.Create)

            ' The new file is marked with the Temporary attribute as soon as it is created.
            Dim FI As New FileInfo(filename)
            FI.Attributes = FileAttributes.Temporary
            Do
                Bytes = sStream.Read(sBuffer, 0, 1000)
                fStream.Write(sBuffer, 0, Bytes)
                BytesSoFar += Bytes
                Application.DoEvents()
            Loop While Bytes <> 0
        Catch ex As Exception
            FileDownloaded = ex.Message
        End Try

        If fStream IsNot Nothing Then fStream.Close()
        If hResp IsNot Nothing Then hResp.GetResponseStream.Close()
        If sStream IsNot Nothing Then sStream.Close()

        DownLoadFile = FileDownloaded
    End Function

    ''' <summary>
    ''' Returns False if getting the response or opening a reader on it throws, and True otherwise;
    ''' the content itself is not read.
    ''' </summary>
    Private Function CheckFile(ByVal URL As String) As Boolean
        Dim FajlTu As Boolean = True

        Dim hReq As HttpWebRequest = WebRequest.Create(URL)
        Dim sStream As System.IO.Stream
        Dim Proxy As New WebProxy
        WebProxy.GetDefaultProxy()
        hReq.Proxy = Proxy

        Try
            sStream = hReq.GetResponse.GetResponseStream
        Catch ex As Exception
            CheckFile = False
            Exit Function
        End Try

        Try
            Dim sR As New StreamReader(sStream)
        Catch ex As Exception
            CheckFile = False
            Exit Function
        End Try

        CheckFile = FajlTu
    End Function

    ''' <summary>
    ''' Imports rates from a user-chosen XML file. Each CurrencyExchaneData row gives a date, and
    ''' its child rows reached through the two named relations give the currency items. An item is
    ''' inserted only if its currency is CAD, GBP or USD and no rate exists for that currency and
    ''' date. The rate is taken from the Middle column.
    ''' </summary>
    Private Sub lblBrowseXML_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblBrowseXML.LinkClicked
        Dim myDataSet As New DataSet
        Dim xTryb As Integer = 0
        Dim ICount As Integer = 0
        Dim Str As String
        Dim PRM As SqlClient.SqlParameter
        Dim ChoosenFile As String = ""

        ofd.DefaultExt = "XML"
        ofd.Filter = "XML Files (*.xml)|*.xml"
        ofd.Multiselect = False
        ofd.Title = "Open XML"
        ofd.FileName = ""

        If ofd.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            ChoosenFile = ofd.FileName
        End If

        If ChoosenFile <> "" Then
            Dim SetDateTime As DateTime

            ' The table and relation names used below must exist in the file's schema; otherwise
            ' the lookups that follow fail.
            myDataSet.ReadXml(ChoosenFile)

            For xTryb = 0 To myDataSet.Tables("CurrencyExchaneData").Rows.Count - 1
                SetDateTime = CType(myDataSet.Tables("CurrencyExchaneData").Rows(xTryb)("Date"), Date)
                ' Passing the date through FormatDateTime with ShortDate drops its time part, so
                ' the duplicate check and the insert use the date alone.
                SetDateTime = FormatDateTime(SetDateTime, DateFormat.ShortDate)
                For Each rowDetail As DataRow In myDataSet.Tables("CurrencyExchaneData").Rows(xTryb).GetChildRows("CurrencyExchaneData_CurrencyExchangeItems")
                    For Each CupRow As DataRow In rowDetail.GetChildRows("CurrencyExchangeItems_CurrencyExchangeItem")
                        Str = "SELECT COUNT(ID) AS ICount FROM dbo.tblValute WHERE (Datum = @Datum) AND (Valuta=@Valuta) "
                        Dim CMM As New SqlClient.SqlCommand(Str, AppGetDB())
                        CMM.CommandType = CommandType.Text
                        PRM = New SqlClient.SqlParameter("@Datum", SqlDbType.SmallDateTime)
                        PRM.Value = SetDateTime
                        CMM.Parameters.Add(PRM)
                        PRM = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar, 3)
                        PRM.Value = CupRow("AlphaCode")
                        CMM.Parameters.Add(PRM)
                        ICount = NullToNula(CMM.ExecuteScalar())
                        CMM.Dispose()

                        If ICount = 0 Then
                            ' The duplicate check runs for every currency, but only the three
                            ' listed codes are inserted; all others are ignored.
                            Select Case CupRow("AlphaCode")
                                Case "CAD", "GBP", "USD"
                                    Str = "ValuteNew"

                                    Dim CMM2 As New SqlClient.SqlCommand(Str, AppGetDB())
                                    CMM2.CommandType = CommandType.StoredProcedure
                                    PRM = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
                                    PRM.Direction = ParameterDirection.Output
                                    CMM2.Parameters.Add(PRM)
                                    PRM = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar, 3)
                                    PRM.Value = CupRow("AlphaCode")
                                    CMM2.Parameters.Add(PRM)
                                    PRM = New SqlClient.SqlParameter("@Datum", SqlDbType.SmallDateTime)
                                    PRM.Value = SetDateTime
                                    CMM2.Parameters.Add(PRM)
                                    PRM = New SqlClient.SqlParameter("@Kurs", SqlDbType.Float)
                                    PRM.Value = CupRow("Middle")
                                    CMM2.Parameters.Add(PRM)
                                    CMM2.ExecuteNonQuery()
                                    CMM2.Dispose()
                            End Select
                        End If
                    Next
                Next
            Next
            myDataSet.Dispose()

            ' Only the rate list of the currently selected currency is refreshed; the currency
            ' list is not reloaded.
            Call PopulateLVStavke()
        End If
    End Sub
End Class
