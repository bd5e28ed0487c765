' Lists rows of dbo.tblGradovi and lets the user edit, for one row at a time, the PLACE_SIFOPCINE
' code and sixteen Banka/Racun text columns, then writes them back with a single parameterized
' UPDATE. Load runs Resursi, UserRights and PopulateLV. Modify can be reached from cmdModify, a
' double-click or Enter on LV. It hides LV, shows PN through Lock(True) and fills the text boxes
' through LoadFields. PN.Visible decides what cmdPrint and cmdExit do: while editing they save or
' cancel, and otherwise they print or close. Printaj writes a text report to the temp folder and
' opens it in notepad. The copy and paste links carry the sixteen values from one row to another
' through form fields.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Threading

Public Class PlaceFBiHPostavke
    ''' <summary>
    ''' Set only by UserRights. Modify checks it, so a read-only user cannot enter edit mode through
    ''' a double-click or Enter either, even though those paths never touch the hidden cmdModify.
    ''' </summary>
    Dim MyReadOnly As Boolean = False
    ''' <summary>
    ''' True while Load is running, so cbAktivne_CheckedChanged does not query again before Load's
    ''' own single call to PopulateLV.
    ''' </summary>
    Dim MyLoading As Boolean = False


    ''' <summary>
    ''' PopulateLV reads cbAktivne, so it runs after the captions and rights are set up. MyLoading
    ''' is cleared only once the list is filled.
    ''' </summary>
    Private Sub PlaceFBiHPostavke_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MyLoading = True

        Call Resursi()
        Call UserRights()
        Call PopulateLV()
        MyLoading = False
    End Sub

    Private Sub Resursi()
        ' Every caption comes from LoadRes. Changing a resource id changes the text shown, not the
        ' logic.
        Me.Text = LoadRes(372, -1) & " - " & LoadRes(636, -1)

        ' Escape then runs cmdExit_Click, which cancels edit mode when PN is shown and closes the
        ' form otherwise.
        Me.CancelButton = cmdExit

        ' The first column is left untitled because PopulateLV puts GradID in the item Text.
        ' Headers 2 to 4 must stay in the same order as the sub-items that PopulateLV adds:
        ' PLACE_SIFOPCINE, GradNaziv, Regija.
        ColumnHeader1.Text = ""
        ColumnHeader2.Text = LoadRes(637, -1)
        ColumnHeader3.Text = LoadRes(401, -1)
        ColumnHeader4.Text = LoadRes(246, -1)

        cmdModify.Text = LoadRes(42, 0)
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)
        cbAktivne.Text = LoadRes(635, -1)

        lblSifraOpcine.Text = LoadRes(637, -1) & ":"

        '---- left part
        lblPorezBanka.Text = LoadRes(418, -1) & " " & LoadRes(251, -1) & ":"
        ' Each Banka/Racun label pair shares its first resource id and differs only in the second:
        ' 251 for every Banka label and 253 for every Racun label.
        lblPorezRacun.Text = LoadRes(418, -1) & " " & LoadRes(253, -1) & ":"
        lblPorNBanka.Text = LoadRes(419, -1) & " " & LoadRes(251, -1) & ":"
        lblPorNRacun.Text = LoadRes(419, -1) & " " & LoadRes(253, -1) & ":"
        lblPorVBanka.Text = LoadRes(627, -1) & " " & LoadRes(251, -1) & ":"
        lblPorVRacun.Text = LoadRes(627, -1) & " " & LoadRes(253, -1) & ":"
        lblPIOBanka.Text = LoadRes(416, -1) & " " & LoadRes(251, -1) & ":"
        lblPIORacun.Text = LoadRes(416, -1) & " " & LoadRes(253, -1) & ":"

        ' The percentage is concatenated as a literal, so the 92/8 and 70/30 pairs differ only in
        ' that number, matching the ZDR92/ZDR8 and NEZ70/NEZ30 column pairs.
        lblZDR92Banka.Text = LoadRes(415, -1) & " " & "92" & "% " & LoadRes(251, -1) & ":"
        lblZDR92Racun.Text = LoadRes(415, -1) & " " & "92" & "% " & LoadRes(253, -1) & ":"
        lblZDR8Banka.Text = LoadRes(415, -1) & " " & "8" & "% " & LoadRes(251, -1) & ":"
        lblZDR8Racun.Text = LoadRes(415, -1) & " " & "8" & "% " & LoadRes(253, -1) & ":"

        lblNez70Banka.Text = LoadRes(417, -1) & " " & "70" & "% " & LoadRes(251, -1) & ":"
        lblNez70Racun.Text = LoadRes(417, -1) & " " & "70" & "% " & LoadRes(253, -1) & ":"
        lblNez30Banka.Text = LoadRes(417, -1) & " " & "30" & "% " & LoadRes(251, -1) & ":"
        lblNez30Racun.Text = LoadRes(417, -1) & " " & "30" & "% " & LoadRes(253, -1) & ":"
    End Sub

    Private Sub UserRights()
        ' Only the RO value makes the form read-only. Any other value of CurrentUser.PL leaves
        ' editing allowed.
        If CurrentUser.PL = enumPravaLista.RO Then
            MyReadOnly = True
            cmdModify.Visible = False
        End If
    End Sub

    Private Sub PopulateLV()
        Dim myCommand As SqlCommand

        Dim MyReader As SqlDataReader
        Dim tmpLVitm As ListViewItem

        Dim sqlPopunjavanje As String

        ' Checked limits the list to GradIDs found in tblUsers, plus the partner city of every
        ' tblUgovoriOD row. UNION merges both sets without duplicates, so a city with 3 users and
        ' 2 contracts still appears once.
        If cbAktivne.Checked Then
            sqlPopunjavanje = "SELECT * FROM dbo.tblGradovi WHERE GradID IN ("
            sqlPopunjavanje += " SELECT DISTINCT GradID FROM dbo.tblUsers "
            sqlPopunjavanje += " UNION "
            sqlPopunjavanje += " SELECT DISTINCT dbo.tblPartners.PartnerCityID AS GradID FROM dbo.tblUgovoriOD INNER JOIN dbo.tblPartners ON dbo.tblUgovoriOD.PartnerID = dbo.tblPartners.PartnerID "

            sqlPopunjavanje += " ) ORDER BY GradNaziv"
        Else
            sqlPopunjavanje = "SELECT * FROM dbo.tblGradovi ORDER BY GradNaziv"
        End If

        ' The command is disposed right after ExecuteReader while the reader stays open. The
        ' reader is closed at the end, before any other query uses AppGetDB.
        myCommand = New SqlCommand(sqlPopunjavanje, AppGetDB)
        myCommand.CommandType = CommandType.Text
        MyReader = myCommand.ExecuteReader
        myCommand.Dispose()

        ' Clearing first makes a cbAktivne toggle replace the list instead of appending to it.
        LV.Items.Clear()

        Cursor.Current = Cursors.WaitCursor

        While MyReader.Read
            tmpLVitm = New ListViewItem

            ' The item Text holds GradID as a string. LoadFields later sends it back as the Int
            ' @GradID, so this column must stay the key. CStr assumes GradID is never null.
            tmpLVitm.Text = CStr(MyReader("GradID"))

            tmpLVitm.SubItems.Add(NullToPrazno(MyReader("PLACE_SIFOPCINE")))
            tmpLVitm.SubItems.Add(NullToPrazno(MyReader("GradNaziv")))
            tmpLVitm.SubItems.Add(NullToPrazno(MyReader("Regija")))

            LV.Items.Add(tmpLVitm)
        End While

        MyReader.Close()

        ' Selecting the first row lets Enter or Modify work at once. An empty result leaves
        ' nothing selected, and Modify then does nothing.
        If LV.Items.Count > 0 Then
            LV.Items(0).Selected = True
        End If

        Cursor.Current = Cursors.Default
    End Sub

    Private Sub cbAktivne_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAktivne.CheckedChanged
        ' The list is rebuilt on every toggle after loading, which also drops the current
        ' selection in favour of the first row.
        If Not MyLoading Then
            PopulateLV()
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' While PN is shown this acts as cancel. It returns to the list without writing anything,
        ' so edits made in the text boxes are discarded.
        If PN.Visible Then
            Call Lock(False)
        Else
            Sviraj("IZLAZ")
            Me.Close()
        End If
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' cmdPrint doubles as the save button: with PN hidden it prints, and in edit mode it runs
        ' Save.
        If PN.Visible = False Then
            Printaj()
        Else
            Call Save()
        End If
    End Sub

    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Call Modify()
    End Sub

    ''' <summary>
    ''' True switches to edit mode and False back to the list. The button captions are swapped so
    ''' that cmdPrint and cmdExit show the role they currently have in the click handlers.
    ''' </summary>
    Private Sub Lock(ByVal Ulaz As Boolean)
        If Not Ulaz Then
            PN.Visible = False
            LV.Visible = True

            cmdModify.Visible = True

            cmdPrint.Text = LoadRes(44, 0)
            cmdExit.Text = LoadRes(22, 0)
        Else
            LV.Visible = False
            ' PN is moved to the same corner so it occupies the space left by the hidden LV.
            PN.Location = New System.Drawing.Point(12, 12)
            PN.Visible = True

            cmdModify.Visible = False
            cmdPrint.Text = LoadRes(55, 0)
            cmdExit.Text = LoadRes(45, 0)
        End If
    End Sub

    ''' <summary>
    ''' Clears all seventeen edit boxes. lblCode is not cleared, so it keeps the last loaded GradID
    ''' until LoadFields overwrites it.
    ''' </summary>
    Private Sub ClearFields()
        txtSifraOpcine.Text = ""

        txtPorezBanka.Text = ""
        txtPorezRacun.Text = ""
        txtPorNBanka.Text = ""
        txtPorNRacun.Text = ""
        txtPorVBanka.Text = ""
        txtPorVRacun.Text = ""
        txtPIOBanka.Text = ""
        txtPIORacun.Text = ""
        txtZDR92Banka.Text = ""
        txtZDR92Racun.Text = ""
        txtZDR8Banka.Text = ""
        txtZDR8Racun.Text = ""
        txtNEZ70Banka.Text = ""
        txtNEZ70Racun.Text = ""
        txtNEZ30Banka.Text = ""
        txtNEZ30Racun.Text = ""
    End Sub

    Private Sub LoadFields()
        Dim MyCommand As SqlCommand

        Dim MyReader As SqlDataReader
        Dim sqlPopunjavanje As String

        Call ClearFields()

        ' With no selection the boxes stay blank and lblCode keeps its previous value.
        If LV.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        sqlPopunjavanje = "SELECT * FROM dbo.tblGradovi WHERE GradID=@GradID"

        MyCommand = New SqlCommand(sqlPopunjavanje, AppGetDB)
        MyCommand.CommandType = CommandType.Text
        ' The selected item's Text is the GradID string that PopulateLV stored. It is converted to
        ' Int when the command runs.
        MyCommand.Parameters.Add("@GradID", SqlDbType.Int).Value = LV.SelectedItems(0).Text
        MyReader = MyCommand.ExecuteReader
        MyCommand.Dispose()

        ' GradID is looked up as a single key. If more than one row came back, the last row's
        ' values would be the ones left in the boxes.
        While MyReader.Read
            ' lblCode is the only source of @GradID in Save, so Save updates the row loaded here
            ' even if the LV selection changes later.
            lblCode.Text = CStr(MyReader("GradID"))
            txtSifraOpcine.Text = NullToPrazno(MyReader("PLACE_SIFOPCINE"))
            txtPorezBanka.Text = NullToPrazno(MyReader("PLACE_POREZ_BANKA"))
            txtPorezRacun.Text = NullToPrazno(MyReader("PLACE_POREZ_RACUN"))
            txtPorNBanka.Text = NullToPrazno(MyReader("PLACE_PORN_BANKA"))
            txtPorNRacun.Text = NullToPrazno(MyReader("PLACE_PORN_RACUN"))
            txtPorVBanka.Text = NullToPrazno(MyReader("PLACE_PORV_BANKA"))
            txtPorVRacun.Text = NullToPrazno(MyReader("PLACE_PORV_RACUN"))
            txtPIOBanka.Text = NullToPrazno(MyReader("PLACE_PIO_BANKA"))
            txtPIORacun.Text = NullToPrazno(MyReader("PLACE_PIO_RACUN"))
            txtZDR92Banka.Text = NullToPrazno(MyReader("PLACE_ZDR92_BANKA"))
            txtZDR92Racun.Text = NullToPrazno(MyReader("PLACE_ZDR92_RACUN"))
            txtZDR8Banka.Text = NullToPrazno(MyReader("PLACE_ZDR8_BANKA"))
            txtZDR8Racun.Text = NullToPrazno(MyReader("PLACE_ZDR8_RACUN"))
            txtNEZ70Banka.Text = NullToPrazno(MyReader("PLACE_NEZ70_BANKA"))
            txtNEZ70Racun.Text = NullToPrazno(MyReader("PLACE_NEZ70_RACUN"))
            txtNEZ30Banka.Text = NullToPrazno(MyReader("PLACE_NEZ30_BANKA"))
            txtNEZ30Racun.Text = NullToPrazno(MyReader("PLACE_NEZ30_RACUN"))
        End While

        MyReader.Close()
    End Sub

    Private Sub LV_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.DoubleClick
        ' Double-clicking empty space in LV leaves no selection, so nothing happens.
        If LV.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        Call Modify()
    End Sub

    Private Sub LV_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LV.KeyDown
        If LV.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        ' Only Enter opens editing. All other keys keep their default ListView behaviour.
        If e.KeyCode <> Keys.Enter Then
            Exit Sub
        End If

        Call Modify()
    End Sub

    Private Sub Modify()
        ' All three entry points pass through here, so the selection check and the read-only check
        ' apply to every one of them.
        If LV.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        If MyReadOnly Then
            Exit Sub
        End If

        ' Lock(True) runs first because Focus only succeeds on a visible control, and
        ' txtSifraOpcine sits on PN. LoadFields clears the boxes again itself, so the separate
        ' ClearFields call only repeats that step.
        Call Lock(True)
        Call ClearFields()
        Call LoadFields()
        txtSifraOpcine.Focus()
    End Sub

    ''' <summary>
    ''' Overwrites all seventeen columns of one tblGradovi row with the current text box contents.
    ''' Empty boxes are sent as empty strings, not NULL.
    ''' </summary>
    Private Sub Save()
        Dim myCommand As SqlCommand
        Dim parGradID As SqlParameter
        Dim parPLACE_SIFOPCINE As SqlParameter
        Dim parPLACE_POREZ_BANKA As SqlParameter
        Dim parPLACE_POREZ_RACUN As SqlParameter
        Dim parPLACE_PORN_BANKA As SqlParameter
        Dim parPLACE_PORN_RACUN As SqlParameter
        Dim parPLACE_PORV_BANKA As SqlParameter
        Dim parPLACE_PORV_RACUN As SqlParameter
        Dim parPLACE_PIO_BANKA As SqlParameter
        Dim parPLACE_PIO_RACUN As SqlParameter
        Dim parPLACE_ZDR92_BANKA As SqlParameter
        Dim parPLACE_ZDR92_RACUN As SqlParameter
        Dim parPLACE_ZDR8_BANKA As SqlParameter
        Dim parPLACE_ZDR8_RACUN As SqlParameter
        Dim parPLACE_NEZ70_BANKA As SqlParameter
        Dim parPLACE_NEZ70_RACUN As SqlParameter
        Dim parPLACE_NEZ30_BANKA As SqlParameter
        Dim parPLACE_NEZ30_RACUN As SqlParameter


        Dim sqlUpdate As String

        sqlUpdate = "UPDATE dbo.tblGradovi " & vbNewLine
        sqlUpdate += "SET PLACE_SIFOPCINE = @PLACE_SIFOPCINE, PLACE_POREZ_BANKA = @PLACE_POREZ_BANKA, PLACE_POREZ_RACUN = @PLACE_POREZ_RACUN, PLACE_PORN_BANKA = @PLACE_PORN_BANKA,  " & vbNewLine
        sqlUpdate += "   PLACE_PORN_RACUN = @PLACE_PORN_RACUN, PLACE_PORV_BANKA = @PLACE_PORV_BANKA, PLACE_PORV_RACUN = @PLACE_PORV_RACUN,  " & vbNewLine
        sqlUpdate += "   PLACE_PIO_BANKA = @PLACE_PIO_BANKA, PLACE_PIO_RACUN = @PLACE_PIO_RACUN, PLACE_ZDR92_BANKA = @PLACE_ZDR92_BANKA,  " & vbNewLine
        sqlUpdate += "   PLACE_ZDR92_RACUN = @PLACE_ZDR92_RACUN, PLACE_ZDR8_BANKA = @PLACE_ZDR8_BANKA, PLACE_ZDR8_RACUN = @PLACE_ZDR8_RACUN,  " & vbNewLine
        sqlUpdate += "   PLACE_NEZ70_BANKA = @PLACE_NEZ70_BANKA, PLACE_NEZ70_RACUN = @PLACE_NEZ70_RACUN,  " & vbNewLine
        sqlUpdate += "   PLACE_NEZ30_BANKA = @PLACE_NEZ30_BANKA, PLACE_NEZ30_RACUN = @PLACE_NEZ30_RACUN " & vbNewLine

        sqlUpdate += "WHERE     (GradID = @GradID) " & vbNewLine

        myCommand = New SqlCommand(sqlUpdate, AppGetDB)
        myCommand.CommandType = CommandType.Text

        parGradID = New SqlParameter("@GradID", SqlDbType.Int)
        ' lblCode.Text holds the GradID loaded by LoadFields and is converted to Int for the WHERE
        ' clause.
        parGradID.Value = lblCode.Text
        myCommand.Parameters.Add(parGradID)

        ' The sizes (8 for the code, 32 for every Banka/Racun column) cap how much text is sent
        ' for each parameter.
        parPLACE_SIFOPCINE = New SqlParameter("@PLACE_SIFOPCINE", SqlDbType.NVarChar, 8)
        parPLACE_SIFOPCINE.Value = txtSifraOpcine.Text
        myCommand.Parameters.Add(parPLACE_SIFOPCINE)

        parPLACE_POREZ_BANKA = New SqlParameter("@PLACE_POREZ_BANKA", SqlDbType.NVarChar, 32)
        parPLACE_POREZ_BANKA.Value = txtPorezBanka.Text
        myCommand.Parameters.Add(parPLACE_POREZ_BANKA)

        parPLACE_POREZ_RACUN = New SqlParameter("@PLACE_POREZ_RACUN", SqlDbType.NVarChar, 32)
        parPLACE_POREZ_RACUN.Value = txtPorezRacun.Text
        myCommand.Parameters.Add(parPLACE_POREZ_RACUN)

        parPLACE_PORN_BANKA = New SqlParameter("@PLACE_PORN_BANKA", SqlDbType.NVarChar, 32)
        parPLACE_PORN_BANKA.Value = txtPorNBanka.Text
        myCommand.Parameters.Add(parPLACE_PORN_BANKA)

        parPLACE_PORN_RACUN = New SqlParameter("@PLACE_PORN_RACUN", SqlDbType.NVarChar, 32)
        parPLACE_PORN_RACUN.Value = txtPorNRacun.Text
        myCommand.Parameters.Add(parPLACE_PORN_RACUN)

        parPLACE_PORV_BANKA = New SqlParameter("@PLACE_PORV_BANKA", SqlDbType.NVarChar, 32)
        parPLACE_PORV_BANKA.Value = txtPorVBanka.Text
        myCommand.Parameters.Add(parPLACE_PORV_BANKA)

        parPLACE_PORV_RACUN = New SqlParameter("@PLACE_PORV_RACUN", SqlDbType.NVarChar, 32)
        parPLACE_PORV_RACUN.Value = txtPorVRacun.Text
        myCommand.Parameters.Add(parPLACE_PORV_RACUN)

        parPLACE_PIO_BANKA = New SqlParameter("@PLACE_PIO_BANKA", SqlDbType.NVarChar, 32)
        parPLACE_PIO_BANKA.Value = txtPIOBanka.Text
        myCommand.Parameters.Add(parPLACE_PIO_BANKA)

        parPLACE_PIO_RACUN = New SqlParameter("@PLACE_PIO_RACUN", SqlDbType.NVarChar, 32)
        parPLACE_PIO_RACUN.Value = txtPIORacun.Text
        myCommand.Parameters.Add(parPLACE_PIO_RACUN)

        parPLACE_ZDR92_BANKA = New SqlParameter("@PLACE_ZDR92_BANKA", SqlDbType.NVarChar, 32)
        parPLACE_ZDR92_BANKA.Value = txtZDR92Banka.Text
        myCommand.Parameters.Add(parPLACE_ZDR92_BANKA)

        parPLACE_ZDR92_RACUN = New SqlParameter("@PLACE_ZDR92_RACUN", SqlDbType.NVarChar, 32)
        parPLACE_ZDR92_RACUN.Value = txtZDR92Racun.Text
        myCommand.Parameters.Add(parPLACE_ZDR92_RACUN)

        parPLACE_ZDR8_BANKA = New SqlParameter("@PLACE_ZDR8_BANKA", SqlDbType.NVarChar, 32)
        parPLACE_ZDR8_BANKA.Value = txtZDR8Banka.Text
        myCommand.Parameters.Add(parPLACE_ZDR8_BANKA)

        parPLACE_ZDR8_RACUN = New SqlParameter("@PLACE_ZDR8_RACUN", SqlDbType.NVarChar, 32)
        parPLACE_ZDR8_RACUN.Value = txtZDR8Racun.Text
        myCommand.Parameters.Add(parPLACE_ZDR8_RACUN)

        parPLACE_NEZ70_BANKA = New SqlParameter("@PLACE_NEZ70_BANKA", SqlDbType.NVarChar, 32)
        parPLACE_NEZ70_BANKA.Value = txtNEZ70Banka.Text
        myCommand.Parameters.Add(parPLACE_NEZ70_BANKA)

        parPLACE_NEZ70_RACUN = New SqlParameter("@PLACE_NEZ70_RACUN", SqlDbType.NVarChar, 32)
        parPLACE_NEZ70_RACUN.Value = txtNEZ70Racun.Text
        myCommand.Parameters.Add(parPLACE_NEZ70_RACUN)

        parPLACE_NEZ30_BANKA = New SqlParameter("@PLACE_NEZ30_BANKA", SqlDbType.NVarChar, 32)
        parPLACE_NEZ30_BANKA.Value = txtNEZ30Banka.Text
        myCommand.Parameters.Add(parPLACE_NEZ30_BANKA)

        parPLACE_NEZ30_RACUN = New SqlParameter("@PLACE_NEZ30_RACUN", SqlDbType.NVarChar, 32)
        parPLACE_NEZ30_RACUN.Value = txtNEZ30Racun.Text
        myCommand.Parameters.Add(parPLACE_NEZ30_RACUN)

        ' The number of affected rows is not checked, so the steps below run even if no row
        ' matched.
        myCommand.ExecuteNonQuery()
        myCommand.Dispose()

        Sviraj("STAVKA")
        ' Only sub-item 1, the PLACE_SIFOPCINE column, is updated in place. The Banka/Racun values
        ' are not shown in LV, so no other cell needs refreshing. Example: saving code "077"
        ' changes only that cell of the selected row.
        If LV.SelectedItems.Count > 0 Then
            LV.SelectedItems(0).SubItems(1).Text = txtSifraOpcine.Text
        End If
        Call Lock(False)
    End Sub

    ''' <summary>
    ''' Builds a plain-text report of the Banka/Racun settings and opens it in notepad. The query is
    ''' fixed: it ignores cbAktivne and the partner cities and lists only cities whose GradID
    ''' appears in tblUsers.
    ''' </summary>
    Private Sub Printaj()
        Dim MyCommand As SqlCommand
        Dim MyReader As SqlDataReader

        Dim sqlPopunjavanje As String


        Dim ptempPrintBuffer As String = ""


        sqlPopunjavanje = "SELECT * FROM dbo.tblGradovi WHERE GradID IN (SELECT DISTINCT GradID FROM dbo.tblUsers) ORDER BY GradNaziv"


        MyCommand = New SqlCommand(sqlPopunjavanje, AppGetDB)
        MyCommand.CommandType = CommandType.Text
        MyReader = MyCommand.ExecuteReader
        MyCommand.Dispose()

        ptempPrintBuffer = ""

        While MyReader.Read

            ' Each city becomes eighteen labelled lines followed by a dashed separator and a blank
            ' line. NULL columns print as whatever NullToPrazno returns.
            ptempPrintBuffer += "Naziv: " & NullToPrazno(MyReader("GradNaziv")) & vbNewLine
            ptempPrintBuffer += "Šifra: " & NullToPrazno(MyReader("PLACE_SIFOPCINE")) & vbNewLine
            ptempPrintBuffer += "Porez Banka: " & NullToPrazno(MyReader("PLACE_POREZ_BANKA")) & vbNewLine
            ptempPrintBuffer += "Porez Racun: " & NullToPrazno(MyReader("PLACE_POREZ_RACUN")) & vbNewLine

            ptempPrintBuffer += "Porez Nepogode Banka: " & NullToPrazno(MyReader("PLACE_PORN_BANKA")) & vbNewLine
            ptempPrintBuffer += "Porez Nepogode Racun: " & NullToPrazno(MyReader("PLACE_PORN_RACUN")) & vbNewLine

            ptempPrintBuffer += "Porez Voda Banka: " & NullToPrazno(MyReader("PLACE_PORV_BANKA")) & vbNewLine
            ptempPrintBuffer += "Porez Voda Racun: " & NullToPrazno(MyReader("PLACE_PORV_RACUN")) & vbNewLine

            ptempPrintBuffer += "PIO Banka: " & NullToPrazno(MyReader("PLACE_PIO_BANKA")) & vbNewLine
            ptempPrintBuffer += "PIO Racun: " & NullToPrazno(MyReader("PLACE_PIO_RACUN")) & vbNewLine

            ptempPrintBuffer += "Zdravstvo 92% Banka: " & NullToPrazno(MyReader("PLACE_ZDR92_BANKA")) & vbNewLine
            ptempPrintBuffer += "Zdravstvo 92% Racun: " & NullToPrazno(MyReader("PLACE_ZDR92_RACUN")) & vbNewLine

            ptempPrintBuffer += "Zdravstvo 8% Banka: " & NullToPrazno(MyReader("PLACE_ZDR8_BANKA")) & vbNewLine
            ptempPrintBuffer += "Zdravstvo 8% Racun: " & NullToPrazno(MyReader("PLACE_ZDR8_RACUN")) & vbNewLine

            ptempPrintBuffer += "Nezaposlenost 70% Banka: " & NullToPrazno(MyReader("PLACE_NEZ70_BANKA")) & vbNewLine
            ptempPrintBuffer += "Nezaposlenost 70% Racun: " & NullToPrazno(MyReader("PLACE_NEZ70_RACUN")) & vbNewLine

            ptempPrintBuffer += "Nezaposlenost 30% Banka: " & NullToPrazno(MyReader("PLACE_NEZ30_BANKA")) & vbNewLine
            ptempPrintBuffer += "Nezaposlenost 30% Racun: " & NullToPrazno(MyReader("PLACE_NEZ30_RACUN")) & vbNewLine

            ptempPrintBuffer += "--------------------------------------------------" & vbNewLine & vbNewLine
        End While

        MyReader.Close()

        Dim PrintFileName As String
        Dim myFile As Integer
        ' The report normally reuses one fixed file name in the temp folder. If an old copy cannot
        ' be deleted, a timestamped name from nNow is used instead.
        PrintFileName = Path.GetTempPath & "Postavke.txt"

        Dim p As Process

        If File.Exists(PrintFileName) Then
            Try
                File.Delete(PrintFileName)
            Catch ex As Exception
                PrintFileName = Path.GetTempPath & "Postavke_" & nNow() & ".txt"
            End Try
        End If

        ' FreeFile supplies an unused VB file number. Output mode creates the file or truncates an
        ' existing one, and PrintLine writes the whole buffer followed by one more line break.
        myFile = FreeFile()
        Try
            FileOpen(myFile, PrintFileName, OpenMode.Output)
        Catch ex As Exception
            MsgBox("Could not make Error file in Temp folder")
            GoTo Pusti_me_dalje
        End Try

        PrintLine(myFile, ptempPrintBuffer)
        FileClose(myFile)

        ' A short pause after closing the file, before notepad is launched on it.
        Thread.Sleep(100)

        ' Close and Dispose in Finally release only this Process object. Notepad keeps running
        ' with the file open.
        p = New Process
        Try
            p.StartInfo.FileName = "notepad"
            p.StartInfo.Arguments = PrintFileName
            p.Start()
        Catch ex As Exception
            MsgBox("Postavke file created in temp folder but Could not be opened.")
            GoTo Pusti_me_dalje
        Finally
            p.Close()
            p.Dispose()
        End Try

' Both failure branches jump here to skip the remaining steps. The normal path reaches it too, so
' the method simply ends.
Pusti_me_dalje:
    End Sub

    ''' <summary>
    ''' Builds a file-name suffix from the current day, month, year, hour, minute and second, joined
    ''' by underscores with no zero padding. Example: day 5, month 3, 9:07:03 gives
    ''' "5_3_&lt;year&gt;_9_7_3".
    ''' </summary>
    Friend Function nNow() As String
        Dim nVratiMi As String

        nVratiMi = CStr(DateAndTime.Day(Now)) & "_" & CStr(Month(Now)) & "_" & CStr(Year(Now)) & "_" & CStr(Hour(Now)) & "_" & CStr(Minute(Now)) & "_" & CStr(Second(Now))
        nNow = nVratiMi
    End Function

    ''' <summary>
    ''' One stored set of the sixteen Banka/Racun values, filled by lnkCopy and read by lnkPaste.
    ''' They keep their values for the life of the form, so a copy from one city can be pasted into
    ''' several others. Before any copy they are empty, so pasting first blanks every box.
    ''' </summary>
    Private MyPorezBanka As String = ""
    Private MyPorezRacun As String = ""
    Private MyPorNBanka As String = ""
    Private MyPorNRacun As String = ""
    Private MyPorVBanka As String = ""
    Private MyPorVRacun As String = ""
    Private MyPIOBanka As String = ""
    Private MyPIORacun As String = ""
    Private MyZDR92Banka As String = ""
    Private MyZDR92Racun As String = ""
    Private MyZDR8Banka As String = ""
    Private MyZDR8Racun As String = ""
    Private MyNEZ70Banka As String = ""
    Private MyNEZ70Racun As String = ""
    Private MyNEZ30Banka As String = ""
    Private MyNEZ30Racun As String = ""


    ''' <summary>
    ''' txtSifraOpcine is deliberately outside the copied set, so each row keeps its own
    ''' PLACE_SIFOPCINE code.
    ''' </summary>
    Private Sub lnkCopy_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkCopy.LinkClicked
        MyPorezBanka = txtPorezBanka.Text
        MyPorezRacun = txtPorezRacun.Text
        MyPorNBanka = txtPorNBanka.Text
        MyPorNRacun = txtPorNRacun.Text
        MyPorVBanka = txtPorVBanka.Text
        MyPorVRacun = txtPorVRacun.Text
        MyPIOBanka = txtPIOBanka.Text
        MyPIORacun = txtPIORacun.Text
        MyZDR92Banka = txtZDR92Banka.Text
        MyZDR92Racun = txtZDR92Racun.Text
        MyZDR8Banka = txtZDR8Banka.Text
        MyZDR8Racun = txtZDR8Racun.Text
        MyNEZ70Banka = txtNEZ70Banka.Text
        MyNEZ70Racun = txtNEZ70Racun.Text
        MyNEZ30Banka = txtNEZ30Banka.Text
        MyNEZ30Racun = txtNEZ30Racun.Text
    End Sub

    ''' <summary>
    ''' Only the text boxes change here. Nothing reaches the database until Save runs through
    ''' cmdPrint in edit mode, and cmdExit still discards the pasted values.
    ''' </summary>
    Private Sub lnkPaste_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkPaste.LinkClicked
        txtPorezBanka.Text = MyPorezBanka
        txtPorezRacun.Text = MyPorezRacun
        txtPorNBanka.Text = MyPorNBanka
        txtPorNRacun.Text = MyPorNRacun
        txtPorVBanka.Text = MyPorVBanka
        txtPorVRacun.Text = MyPorVRacun
        txtPIOBanka.Text = MyPIOBanka
        txtPIORacun.Text = MyPIORacun
        txtZDR92Banka.Text = MyZDR92Banka
        txtZDR92Racun.Text = MyZDR92Racun
        txtZDR8Banka.Text = MyZDR8Banka
        txtZDR8Racun.Text = MyZDR8Racun
        txtNEZ70Banka.Text = MyNEZ70Banka
        txtNEZ70Racun.Text = MyNEZ70Racun
        txtNEZ30Banka.Text = MyNEZ30Banka
        txtNEZ30Racun.Text = MyNEZ30Racun
    End Sub
End Class
