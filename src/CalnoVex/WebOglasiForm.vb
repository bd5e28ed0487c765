' Lists, adds, edits and deletes rows of dbo.tblOglasi, grouped by project. Load fills the project
' list LB from a stored procedure for the current user, and each change of project reloads LV with
' that project's rows, newest publication date first. Lock switches between list mode and the edit
' panel PN, turning cmdPrint into save and cmdExit into cancel; the click handlers check
' PN.Visible to tell the modes apart. Save checks the required fields, turns both rich text boxes
' into simple HTML, and sends HTML and RTF to a stored procedure; lblCode "-1" marks a new row.
' The formatting buttons act on whichever text box last got focus.
Imports System.Data.SqlClient
Imports TabControlEL
Public Class WebOglasiForm

  ''' <summary>
  ''' Set by UserRights when CurrentUser.WEB = 1; while it is True, Delete and Modify return without
  ''' doing anything.
  ''' </summary>
  Private MyReadOnly As Boolean = False
  ''' <summary>
  ''' Raised while Load fills the project list and cleared before the explicit PopulateLV call.
  ''' </summary>
  Private MyNemojPopulate As Boolean = True
  ''' <summary>
  ''' 0 means the English text box had focus last and 1 the local one; set by the GotFocus handlers
  ''' and read by every formatting button.
  ''' </summary>
  Private MyGdjeSam As Integer = 0
  ''' <summary>
  ''' Captions come first, then rights, then the project list; PopulateLV runs last so LV matches
  ''' the project PopulateLB selected.
  ''' </summary>
  Private Sub WebOglasiForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    MyNemojPopulate = True
    Call Resursi()
    Call UserRights()
    Call PopulateLB()
    MyNemojPopulate = False
    Call PopulateLV()
  End Sub
  Public Sub New()

    InitializeComponent()
    Call PostaviVelicinuForme()

  End Sub
  Private Sub PostaviVelicinuForme()
    ' The form fills most of the primary screen's working area, e.g. 1920x1040 gives a 1880x940
    ' form.
    Me.Width = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Width - 40
    Me.Height = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Height - 100
    Me.StartPosition = Windows.Forms.FormStartPosition.CenterScreen
    ' Columns 2 and 3 split what is left after columns 0, 1 and 4 and a 40 px margin, e.g. LV 1000
    ' wide with columns of 60, 100 and 120 gives (1000-60-100-120-40)/2 = 340 each.
    LV.Columns(2).Width = (LV.Width - LV.Columns(0).Width - LV.Columns(1).Width - LV.Columns(4).Width - 40) / 2
    LV.Columns(3).Width = LV.Columns(2).Width


    ' Each text box takes about 28% of the form height (940 * 0.28 gives 263); the local box is 4
    ' px shorter and is placed, with its label, 4 px below the English box.
    txtTekstEng.Height = Me.Height * 0.28
    txtTekstLoc.Height = txtTekstEng.Height - 4
    txtTekstLoc.Location = New Point(txtTekstLoc.Location.X, txtTekstEng.Location.Y + txtTekstEng.Height + 4)
    lblTekstLoc.Location = New Point(lblTekstLoc.Location.X, txtTekstEng.Location.Y + txtTekstEng.Height + 4)
  End Sub
  ''' <summary>
  ''' Sets the form title, button captions, column headers and edit labels from LoadRes resources;
  ''' cmdExit also becomes the Esc button.
  ''' </summary>
  Private Sub Resursi()
    Me.Text = "Web - " & LoadRes(717, -1)
    Me.CancelButton = cmdExit

    cmdNew.Text = LoadRes(41, 0)
    cmdModify.Text = LoadRes(42, 0)
    cmdDelete.Text = LoadRes(43, 0)
    cmdPrint.Text = LoadRes(44, 0)
    cmdExit.Text = LoadRes(22, 0)

    ColumnHeader1.Text = " "
    ColumnHeader2.Text = LoadRes(53, -1)

    ColumnHeader3.Text = " "
    ColumnHeader4.Text = LoadRes(90, -1) 'datum objave
    ColumnHeader5.Text = LoadRes(700, -1) & " (Eng)" 'naziv 
    ColumnHeader6.Text = LoadRes(700, -1) & " (Loc)" 'naziv 
    ColumnHeader7.Text = LoadRes(703, -1) 'trajanje


    lblProject.Text = LoadRes(53, -1) & ":" 'Project
    lblDatum.Text = LoadRes(90, -1) & ":" 'datum objave
    lblTraje.Text = LoadRes(703, -1) & ":" 'trajanje
    lblTitleEng.Text = LoadRes(700, -1) & " (Eng):" 'Naziv Eng
    lblTitleLoc.Text = LoadRes(700, -1) & " (Loc):" 'Naziv Loc
    lblTekstEng.Text = LoadRes(702, -1) & " (Eng):" 'tekst Eng
    lblTekstLoc.Text = LoadRes(702, -1) & " (Loc):" 'tekst loc
    lblObjavljenU.Text = LoadRes(716, -1) & ":" 'objavljenu

  End Sub
  ''' <summary>
  ''' A WEB right of 1 leaves the form view-only by hiding the three editing buttons.
  ''' </summary>
  Private Sub UserRights()
    If CurrentUser.WEB = 1 Then
      MyReadOnly = True
      cmdNew.Visible = False
      cmdModify.Visible = False
      cmdDelete.Visible = False
    End If
  End Sub

  ''' <summary>
  ''' Fills LB with the current user's projects: item text is ProjectID, which PopulateLV and Save
  ''' read back, and subitem 1 is the short name, shown in txtProject.
  ''' </summary>
  Private Sub PopulateLB()
    'ProjectsFilterWeb
    Dim SQLComm As New SqlClient.SqlCommand("ProjectsFilterWeb", AppGetDB)
    SQLComm.CommandType = CommandType.StoredProcedure

    Dim Param1 As New SqlClient.SqlParameter("@UserID", SqlDbType.Int)
    Param1.Value = CurrentUser.UserID
    SQLComm.Parameters.Add(Param1)

    ' The reader stays usable after the command is disposed and is closed explicitly once all rows
    ' are read.
    Dim DR As SqlClient.SqlDataReader = SQLComm.ExecuteReader
    SQLComm.Dispose()
    LB.Items.Clear()

    While DR.Read

      Dim lvi As New ListViewItem
      lvi.Text = DR("ProjectID")
      lvi.SubItems.Add(NullToPrazno(DR("ProjectShortName")))
      LB.Items.Add(lvi)

    End While
    DR.Close()

    ' Selecting the first project gives PopulateLV and cmdNew a project to work with.
    If LB.Items.Count > 0 Then LB.Items(0).Selected = True
  End Sub
  ''' <summary>
  ''' Reloads LV for the selected project, or empties it when none is selected. Item text is
  ''' OglasID, followed by publication date, English title, local title and closing date, so
  ''' SubItems(3) is the local title that Delete shows.
  ''' </summary>
  Private Sub PopulateLV()
    Dim ID As Integer
    Dim SQL As String = ""

    If LB.SelectedItems.Count = 0 Then
      LV.Items.Clear()
      Exit Sub
    End If

    ' CInt makes the ID an integer before it goes into the query text.
    ID = CInt(LB.SelectedItems(0).Text)
    SQL = "SELECT * " & _
    "FROM dbo.tblOglasi " & _
    "WHERE ProjectID=" & ID & " " & _
    "ORDER BY DATUMOBJAVE DESC"

    Dim SQLComm As New SqlClient.SqlCommand(SQL, AppGetDB)
    SQLComm.CommandType = CommandType.Text

    Dim DR As SqlClient.SqlDataReader = SQLComm.ExecuteReader
    SQLComm.Dispose()
    LV.Items.Clear()

    While DR.Read

      Dim lvi As New ListViewItem
      lvi.Text = DR("OglasID")
      lvi.SubItems.Add(NullToPrazno(DR("DatumObjave")))
      lvi.SubItems.Add(NullToPrazno(DR("NazivEng")))
      lvi.SubItems.Add(NullToPrazno(DR("NazivLoc")))
      lvi.SubItems.Add(NullToPrazno(DR("DatumZatvaranja")))
      LV.Items.Add(lvi)

    End While
    DR.Close()

    ' Preselecting the first row gives Enter, Delete and double-click a target at once.
    If LV.Items.Count > 0 Then LV.Items(0).Selected = True
  End Sub
  ''' <summary>
  ''' True enters edit mode: the list is hidden, PN appears at 12,12 and LB is disabled, so the
  ''' project that Save reads from LB cannot change while editing. False restores list mode and the
  ''' original button captions.
  ''' </summary>
  Private Sub Lock(ByVal Ulaz As Boolean)
    If Ulaz = False Then
      PN.Visible = False
      LB.Enabled = True
      LV.Visible = True
      cmdNew.Visible = True
      cmdModify.Visible = True
      cmdDelete.Visible = True
      cmdPrint.Text = LoadRes(44, 0)
      cmdExit.Text = LoadRes(22, 0)
    Else
      LB.Enabled = False
      LV.Visible = False
      PN.Location = New Point(12, 12)
      PN.Visible = True
      cmdNew.Visible = False
      cmdModify.Visible = False
      cmdDelete.Visible = False

      cmdPrint.Text = LoadRes(55, 0)
      cmdExit.Text = LoadRes(45, 0)
    End If
  End Sub
  ''' <summary>
  ''' Leaves lblCode untouched; cmdNew and LoadFields set it themselves.
  ''' </summary>
  Private Sub ClearFields()
    txtProject.Text = ""
    txtTraje.Text = ""
    txtDatum.Text = ""
    txtTitleEng.Text = ""
    txtTitleLoc.Text = ""
    txtTekstEng.Text = ""
    txtTekstLoc.Text = ""
    txtObjavljenU.Text = ""
  End Sub
  ''' <summary>
  ''' Reads the full row again by OglasID, because LV holds only summary columns. The texts come
  ''' back as RTF; the stored HTML is not read, since Save builds it again from the RTF.
  ''' </summary>
  Private Sub LoadFields()
    Call ClearFields()

    If LV.SelectedItems.Count = 0 Then Exit Sub

    Dim SQLCommand As New SqlClient.SqlCommand("SELECT * FROM dbo.tblOglasi WHERE OglasID=@OglasID", AppGetDB)
    SQLCommand.CommandType = CommandType.Text

    Dim ParamID As New SqlClient.SqlParameter("@OglasID", SqlDbType.Int)
    ParamID.Value = LV.SelectedItems(0).Text
    SQLCommand.Parameters.Add(ParamID)

    Dim DR As SqlClient.SqlDataReader = SQLCommand.ExecuteReader
    SQLCommand.Dispose()

    While DR.Read
      lblCode.Text = DR("OglasID")
      txtProject.Text = LB.SelectedItems(0).SubItems(1).Text
      txtTraje.Text = NullToPrazno(DR("DatumZatvaranja"))
      txtDatum.Text = NullToPrazno(DR("DatumObjave"))
      txtTitleEng.Text = NullToPrazno(DR("NazivEng"))
      txtTitleLoc.Text = NullToPrazno(DR("NazivLoc"))
      txtTekstEng.Rtf = NullToPrazno(DR("TekstEngRTF"))
      txtTekstLoc.Rtf = NullToPrazno(DR("TekstLocRTF"))
      txtObjavljenU.Text = NullToPrazno(DR("ObjavljenU"))
    End While

    DR.Close()
  End Sub

  Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
    Call Delete()
  End Sub
  Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
    Call Modify()
  End Sub
  ''' <summary>
  ''' In edit mode Exit acts as cancel, dropping unsaved edits; in list mode it calls Sviraj and
  ''' closes the form.
  ''' </summary>
  Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
    If PN.Visible = True Then
      Call Lock(False)
      Exit Sub
    End If
    Call Sviraj("IZLAZ")
    Me.Close()
  End Sub
  ''' <summary>
  ''' A new row needs a selected project. lblCode "-1" tells Save to call OglasiNew, and the
  ''' publication date defaults to today in short date form.
  ''' </summary>
  Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
    If LB.SelectedItems.Count = 0 Then Exit Sub

    Call ClearFields()
    Call Lock(True)
    lblCode.Text = "-1"
    txtProject.Text = LB.SelectedItems(0).SubItems(1).Text
    txtDatum.Text = FormatDateTime(Now, DateFormat.ShortDate)

    txtDatum.Focus()
  End Sub
  ''' <summary>
  ''' In list mode the button prints; in edit mode it saves.
  ''' </summary>
  Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
    If PN.Visible = False Then
      Call Print()
      Exit Sub
    End If

    Call Save()
  End Sub
  Private Sub LB_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LB.SelectedIndexChanged
    Call PopulateLV()
  End Sub

  ''' <summary>
  ''' Enter opens the selected row for editing and Delete removes it, with the same checks as the
  ''' buttons.
  ''' </summary>
  Private Sub LV_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LV.KeyDown
    If LV.SelectedItems.Count = 0 Then Exit Sub

    If e.KeyCode = Keys.Enter Then
      Call Modify()
    ElseIf e.KeyCode = Keys.Delete Then
      Call Delete()
    End If
  End Sub
  Private Sub LV_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.DoubleClick
    If LV.SelectedItems.Count = 0 Then Exit Sub
    Call Modify()
  End Sub
  ''' <summary>
  ''' Asks for confirmation with the row's local title; ShowYesNo leaves the answer in gYesNo, where
  ''' 0 means no.
  ''' </summary>
  Private Sub Delete()
    If LV.SelectedItems.Count = 0 Then Exit Sub
    If MyReadOnly = True Then Exit Sub

    ShowYesNo(LoadRes(58, -1), LV.SelectedItems(0).SubItems(3).Text, LoadRes(17, -1))
    If gYesNo = 0 Then Exit Sub

    Dim SQL As String = "DELETE FROM dbo.tblOglasi WHERE OglasID=@OglasID"

    Dim SQLComm As New SqlClient.SqlCommand(SQL, AppGetDB)
    SQLComm.CommandType = CommandType.Text

    Dim ParamID As New SqlClient.SqlParameter("@OglasID", SqlDbType.Int)
    ParamID.Value = LV.SelectedItems(0).Text
    SQLComm.Parameters.Add(ParamID)

    SQLComm.ExecuteNonQuery()
    SQLComm.Dispose()

    ' Logged before PopulateLV, which clears the items this line reads.
    Log("Delete Oglas:" & LV.SelectedItems(0).Text)

    Call PopulateLV()
  End Sub
  ''' <summary>
  ''' Read-only users cannot open the edit panel, whatever the trigger.
  ''' </summary>
  Private Sub Modify()
    If LV.SelectedItems.Count = 0 Then Exit Sub
    If MyReadOnly = True Then Exit Sub

    Call LoadFields()
    Call Lock(True)
    txtDatum.Focus()
  End Sub
  ''' <summary>
  ''' Hands the form title and LV to the rptx_LVPrint report and opens it in a ribbon preview
  ''' window, so the output shows the rows currently listed.
  ''' </summary>
  Private Sub Print()
    Dim MyReport As DevExpress.XtraReports.UI.XtraReport
    Dim printTool As DevExpress.XtraReports.UI.ReportPrintTool

    MyReport = New rptx_LVPrint(Me.Text, LV)
    printTool = New DevExpress.XtraReports.UI.ReportPrintTool(MyReport, False)
    printTool.ShowRibbonPreview()
  End Sub
  ''' <summary>
  ''' Writes the edit panel to the database, then reloads the list, reselects the saved row and
  ''' returns to list mode.
  ''' </summary>
  Private Sub Save()
    Dim SQLComm As SqlClient.SqlCommand
    Dim Param As SqlClient.SqlParameter
    Dim SPName As String
    Dim Cod As Integer
    Dim i As Integer
    Dim HTML_Eng As String = ""
    Dim HTML_Loc As String = ""
    Dim MsgError As String = ""

    'provjera obveznih elemenata
    If txtDatum.Text = "" Then MsgError = MsgError & MM(lblDatum.Text)
    If txtTraje.Text = "" Then MsgError = MsgError & MM(lblTraje.Text)
    If txtTitleEng.Text = "" Then MsgError = MsgError & MM(lblTitleEng.Text)
    If txtTitleLoc.Text = "" Then MsgError = MsgError & MM(lblTitleLoc.Text)

    ' Each empty required field adds its label through MM and one combined message is shown, so
    ' nothing is written until date, closing date and both titles are filled.
    If MsgError <> "" Then
      MsgBox(MME(MsgError))
      Exit Sub
    End If

    ' "-1" comes only from cmdNew; any other value is the OglasID loaded by LoadFields.
    If lblCode.Text = "-1" Then
      SPName = "OglasiNew"
    Else
      SPName = "OglasiModify"
    End If

    Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

    ' Both conversions move the selection inside the text boxes while they read formatting, so
    ' they run before the RTF is read for the parameters.
    HTML_Eng = RTF_U_HTML_ENG()
    HTML_Loc = RTF_U_HTML_LOC()


    SQLComm = New SqlClient.SqlCommand(SPName, AppGetDB)
    SQLComm.CommandType = CommandType.StoredProcedure

    Param = New SqlClient.SqlParameter("@OglasID", SqlDbType.Int)
    ' A new row gets its ID back from OglasiNew through this output parameter; an existing row
    ' passes its ID in.
    If lblCode.Text = "-1" Then
      Param.Direction = ParameterDirection.Output
    Else
      Param.Value = lblCode.Text
    End If
    SQLComm.Parameters.Add(Param)

    Param = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
    Param.Value = LB.SelectedItems(0).Text
    SQLComm.Parameters.Add(Param)

    ' The dates go to the procedure as the text typed into the boxes.
    Param = New SqlClient.SqlParameter("@DatumObjave", SqlDbType.SmallDateTime)
    Param.Value = txtDatum.Text
    SQLComm.Parameters.Add(Param)

    Param = New SqlClient.SqlParameter("@DatumZatvaranja", SqlDbType.SmallDateTime)
    Param.Value = txtTraje.Text
    SQLComm.Parameters.Add(Param)

    Param = New SqlClient.SqlParameter("@NazivEng", SqlDbType.NVarChar, 256)
    Param.Value = txtTitleEng.Text
    SQLComm.Parameters.Add(Param)

    Param = New SqlClient.SqlParameter("@NazivLoc", SqlDbType.NVarChar, 256)
    Param.Value = txtTitleLoc.Text
    SQLComm.Parameters.Add(Param)

    ' HTML and RTF are both stored: the HTML is produced here, while the RTF is what LoadFields
    ' loads back for editing.
    Param = New SqlClient.SqlParameter("@TekstEngHTML", SqlDbType.NText)
    Param.Value = HTML_Eng
    SQLComm.Parameters.Add(Param)

    Param = New SqlClient.SqlParameter("@TekstLocHTML", SqlDbType.NText)
    Param.Value = HTML_Loc
    SQLComm.Parameters.Add(Param)

    Param = New SqlClient.SqlParameter("@TekstEngRTF", SqlDbType.NText)
    Param.Value = txtTekstEng.Rtf
    SQLComm.Parameters.Add(Param)

    Param = New SqlClient.SqlParameter("@TekstLocRTF", SqlDbType.NText)
    Param.Value = txtTekstLoc.Rtf
    SQLComm.Parameters.Add(Param)

    Param = New SqlClient.SqlParameter("@ObjavljenU", SqlDbType.NVarChar, 256)
    Param.Value = txtObjavljenU.Text
    SQLComm.Parameters.Add(Param)

    SQLComm.ExecuteNonQuery()

    ' The output value is only filled after ExecuteNonQuery, so the new ID is read here, before
    ' Dispose.
    If lblCode.Text = "-1" Then
      Cod = SQLComm.Parameters("@OglasID").Value
    Else
      Cod = CInt(lblCode.Text)
    End If

    SQLComm.Dispose()

    Log("Save Oglas:" & Cod)

    Call PopulateLV()

    ' After the reload the saved row is found by its ID, e.g. Cod 57 matches the item whose text
    ' is "57", and is selected, focused and scrolled into view.
    For i = 0 To LV.Items.Count - 1
      If LV.Items(i).Text = Cod Then
        LV.Items(i).Selected = True
        LV.Items(i).Focused = True
        LV.Items(i).EnsureVisible()
        Exit For
      End If
    Next

    Call Sviraj("STAVKA")
    Call Lock(False)
  End Sub

  ''' <summary>
  ''' Builds HTML from txtTekstEng by cutting the text into pieces at each space, each line feed and
  ''' the last character. Each piece is selected in the box so its font and color can be read. Only
  ''' one style tag is used per piece, with bold before italic before underline. Red, blue and green
  ''' add a FONT tag, and a line feed adds BR. Empty text returns an empty string.
  ''' </summary>
  Private Function RTF_U_HTML_ENG()
    Dim OvoJeHTML As String = ""
    Dim OvoJeTekst As String
    Dim i As Integer = 0
    Dim ImaStartni As Integer = 0
    Dim ImaLength As Integer = 1
    Dim ImaRijec As Boolean = False
    Dim ImaTeksta As Boolean = False
    Dim OvoRijec As String = ""

    ' ImaLength counts the characters since ImaStartni including the current one: with "Hi there"
    ' the space at 2 selects (0,3) = "Hi ", and the last character at 7 selects (3,5) = "there".
    For i = 0 To txtTekstEng.TextLength - 1

      If txtTekstEng.Text.Substring(i, 1) = " " Then
        OvoJeTekst = txtTekstEng.Text.Substring(ImaStartni, ImaLength)
        ImaRijec = True
        ImaTeksta = False
      ElseIf txtTekstEng.Text.Substring(i, 1) = vbLf Then
        OvoJeTekst = txtTekstEng.Text.Substring(ImaStartni, ImaLength - 1)
        ImaTeksta = True
        ImaRijec = True
      ElseIf i = txtTekstEng.TextLength - 1 Then
        OvoJeTekst = txtTekstEng.Text.Substring(ImaStartni, ImaLength)
        ImaRijec = True
        ImaTeksta = False
      End If

      If ImaRijec = True Then

        If ImaTeksta = True Then
          txtTekstEng.Select(ImaStartni, ImaLength - 1)
        Else
          txtTekstEng.Select(ImaStartni, ImaLength)
        End If

        OvoRijec = txtTekstEng.SelectedText

        ' SelectionFont is Nothing when the piece mixes fonts, and the plain text is used then.
        If txtTekstEng.SelectionFont Is Nothing Then
          OvoRijec = txtTekstEng.SelectedText
        ElseIf txtTekstEng.SelectionFont.Bold = True Then
          OvoRijec = "<STRONG>" & txtTekstEng.SelectedText & "</STRONG>"
        ElseIf txtTekstEng.SelectionFont.Italic = True Then
          OvoRijec = "<EM>" & txtTekstEng.SelectedText & "</EM>"
        ElseIf txtTekstEng.SelectionFont.Underline = True Then
          OvoRijec = "<U>" & txtTekstEng.SelectedText & "</U>"
        Else
          OvoRijec = txtTekstEng.SelectedText
        End If

        If txtTekstEng.SelectionColor = Color.Red Then
          OvoRijec = "<FONT color=red>" & OvoRijec & "</FONT>"
        ElseIf txtTekstEng.SelectionColor = Color.Blue Then
          OvoRijec = "<FONT color=blue>" & OvoRijec & "</FONT>"
        ElseIf txtTekstEng.SelectionColor = Color.Green Then
          OvoRijec = "<FONT color=green>" & OvoRijec & "</FONT>"
        End If

        If ImaTeksta = True Then
          OvoRijec = OvoRijec & "<BR>"
        End If

        OvoJeHTML = OvoJeHTML & OvoRijec
        ImaRijec = False
        ImaTeksta = False
        ' The next piece starts after the cut character; ImaLength goes to 0 here and the
        ' increment below brings it back to 1.
        ImaStartni = i + 1
        ImaLength = 0
      End If

      ImaLength = ImaLength + 1
    Next

    Return OvoJeHTML
  End Function
  ''' <summary>
  ''' The same conversion as RTF_U_HTML_ENG, applied to txtTekstLoc.
  ''' </summary>
  Private Function RTF_U_HTML_LOC()
    Dim OvoJeHTML As String = ""
    Dim OvoJeTekst As String
    Dim i As Integer = 0
    Dim ImaStartni As Integer = 0
    Dim ImaLength As Integer = 1
    Dim ImaRijec As Boolean = False
    Dim ImaTeksta As Boolean = False
    Dim OvoRijec As String = ""

    For i = 0 To txtTekstLoc.TextLength - 1

      If txtTekstLoc.Text.Substring(i, 1) = " " Then
        OvoJeTekst = txtTekstLoc.Text.Substring(ImaStartni, ImaLength)
        ImaRijec = True
        ImaTeksta = False
      ElseIf txtTekstLoc.Text.Substring(i, 1) = vbLf Then
        OvoJeTekst = txtTekstLoc.Text.Substring(ImaStartni, ImaLength - 1)
        ImaTeksta = True
        ImaRijec = True
      ElseIf i = txtTekstLoc.TextLength - 1 Then
        OvoJeTekst = txtTekstLoc.Text.Substring(ImaStartni, ImaLength)
        ImaRijec = True
        ImaTeksta = False
      End If

      If ImaRijec = True Then

        If ImaTeksta = True Then
          txtTekstLoc.Select(ImaStartni, ImaLength - 1)
        Else
          txtTekstLoc.Select(ImaStartni, ImaLength)
        End If

        OvoRijec = txtTekstLoc.SelectedText

        If txtTekstLoc.SelectionFont Is Nothing Then
          OvoRijec = txtTekstLoc.SelectedText
        ElseIf txtTekstLoc.SelectionFont.Bold = True Then
          OvoRijec = "<STRONG>" & txtTekstLoc.SelectedText & "</STRONG>"
        ElseIf txtTekstLoc.SelectionFont.Italic = True Then
          OvoRijec = "<EM>" & txtTekstLoc.SelectedText & "</EM>"
        ElseIf txtTekstLoc.SelectionFont.Underline = True Then
          OvoRijec = "<U>" & txtTekstLoc.SelectedText & "</U>"
        Else
          OvoRijec = txtTekstLoc.SelectedText
        End If

        If txtTekstLoc.SelectionColor = Color.Red Then
          OvoRijec = "<FONT color=red>" & OvoRijec & "</FONT>"
        ElseIf txtTekstLoc.SelectionColor = Color.Blue Then
          OvoRijec = "<FONT color=blue>" & OvoRijec & "</FONT>"
        ElseIf txtTekstLoc.SelectionColor = Color.Green Then
          OvoRijec = "<FONT color=green>" & OvoRijec & "</FONT>"
        End If

        If ImaTeksta = True Then
          OvoRijec = OvoRijec & "<BR>"
        End If

        OvoJeHTML = OvoJeHTML & OvoRijec
        ImaRijec = False
        ImaTeksta = False
        ImaStartni = i + 1
        ImaLength = 0
      End If

      ImaLength = ImaLength + 1
    Next

    Return OvoJeHTML
  End Function


  ''' <summary>
  ''' The formatting buttons take focus when clicked, so this value keeps track of which text box to
  ''' format.
  ''' </summary>
  Private Sub txtTekstEng_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTekstEng.GotFocus
    MyGdjeSam = 0
  End Sub
  Private Sub txtTekstLoc_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTekstLoc.GotFocus
    MyGdjeSam = 1
  End Sub
  ''' <summary>
  ''' Replaces the selection's font with bold Tahoma 8.25 (charset 238) rather than adding bold, so
  ''' a later italic or underline click drops the bold; this matches the converter, which writes one
  ''' style tag per piece.
  ''' </summary>
  Private Sub cmdB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdB.Click
    If MyGdjeSam = 0 Then
      txtTekstEng.SelectionFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Else
      txtTekstLoc.SelectionFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    End If

  End Sub
  Private Sub cmdI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdI.Click
    If MyGdjeSam = 0 Then
      txtTekstEng.SelectionFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Else
      txtTekstLoc.SelectionFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    End If

  End Sub
  Private Sub cmdU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdU.Click
    If MyGdjeSam = 0 Then
      txtTekstEng.SelectionFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Else
      txtTekstLoc.SelectionFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    End If

  End Sub
  ''' <summary>
  ''' Resets the selection to regular Tahoma, which the converter writes without a style tag.
  ''' </summary>
  Private Sub cmdX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdX.Click
    If MyGdjeSam = 0 Then
      txtTekstEng.SelectionFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Else
      txtTekstLoc.SelectionFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    End If

  End Sub
  ''' <summary>
  ''' Red, blue and green are the only colors that the converter wraps in a FONT tag.
  ''' </summary>
  Private Sub cmdGreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGreen.Click
    If MyGdjeSam = 0 Then
      txtTekstEng.SelectionColor = Color.Green
    Else
      txtTekstLoc.SelectionColor = Color.Green
    End If

  End Sub
  Private Sub cmdRed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRed.Click
    If MyGdjeSam = 0 Then
      txtTekstEng.SelectionColor = Color.Red
    Else
      txtTekstLoc.SelectionColor = Color.Red
    End If

  End Sub
  Private Sub cmdBlue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBlue.Click
    If MyGdjeSam = 0 Then
      txtTekstEng.SelectionColor = Color.Blue
    Else
      txtTekstLoc.SelectionColor = Color.Blue
    End If

  End Sub
  ''' <summary>
  ''' Black sets the selection back to a color that the converter leaves untagged.
  ''' </summary>
  Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
    If MyGdjeSam = 0 Then
      txtTekstEng.SelectionColor = Color.Black
    Else
      txtTekstLoc.SelectionColor = Color.Black
    End If

  End Sub
End Class
