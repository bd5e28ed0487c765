''' <summary>
''' Manages the application's user accounts in tblUsers: it lists them, creates, edits and deletes
''' them, and prints a report, along with per-module access levels and payroll-related details. The
''' form has two modes, the list LV and the tab panel PN, and Lock switches between them. In each
''' mode the same buttons take a different role: cmdPrint prints from the list but saves from the
''' panel, and cmdExit closes the form from the list but returns to the list from the panel. lblCode
''' holds the ID of the user being edited, with "-1" marking a new user, and Lock, Save and the
''' tax-details button all read it. Load fills every combo once, before any call to ClearFields or
''' LoadFields sets their indices.
''' </summary>
Public Class UsersForm

    ''' <summary>
    ''' Set only when the current user's SY right equals 1. Modify and Delete then return without
    ''' doing anything.
    ''' </summary>
    Private MyReadOnly As Boolean = False

    ''' <summary>
    ''' Lock(False) makes the New, Modify and Delete buttons visible, so it must run before
    ''' UserRights, which may hide them again. The combos are all filled here, before ClearFields or
    ''' LoadFields can ever select an index in them.
    ''' </summary>
    Private Sub UsersForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Lock(False)

        Resursi()
        UserRights()
        PopulateLV()
        PopulateCBOJezici()
        PopulateCBOPrava()
        PopulateCBOGrad()
        PopulateCBOProject()

    End Sub
    ''' <summary>
    ''' F1 opens help topic 269 for this form.
    ''' </summary>
    Private Sub OvaForma_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.F1 Then
            modPomocneFunkcije.CallHelp(269, CType(Me, Form))
        End If

    End Sub
    ''' <summary>
    ''' Rebuilds the whole list from tblUsers, sorted by user name. It is called again after every
    ''' save and delete, so the list always shows the stored state.
    ''' </summary>
    Private Sub PopulateLV()
        Dim CMD As SqlClient.SqlCommand
        Dim RDR As SqlClient.SqlDataReader
        Dim LVI As ListViewItem

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        CMD = New SqlClient.SqlCommand("SELECT * FROM tblUsers Order By UserName", AppGetDB)
        CMD.CommandType = CommandType.Text
        RDR = CMD.ExecuteReader
        CMD.Dispose()

        LV.Items.Clear()

        Do While RDR.Read()

            LVI = New ListViewItem
            ' Column 0 holds the UserID and subitem 1 holds the user name. Save finds the saved
            ' row by the number in column 0. Lock, Save and Delete compare subitem 1 with the
            ' system account name.
            LVI.Text = CType(RDR("UserID"), String)
            LVI.SubItems.Add(NullToPrazno(RDR("UserName")))
            LVI.SubItems.Add(NullToPrazno(RDR("LogIn")))
            LVI.SubItems.Add(NullToPrazno(RDR("EMail")))
            LVI.SubItems.Add(NullToPrazno(RDR("Language")))

            LV.Items.Add(LVI)

            LVI = Nothing

        Loop

        RDR.Close()

        ' After each refresh the first row is selected, so Modify and Delete have a target. If the
        ' table is empty, nothing is selected and both of them exit early.
        If LV.Items.Count > 0 Then
            LV.Items.Item(0).Selected = True
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

    End Sub
    ''' <summary>
    ''' Fills the city combo from tblGradovi, ordered by name.
    ''' </summary>
    Private Sub PopulateCBOGrad()
        Dim CMD As SqlClient.SqlCommand
        Dim RDR As SqlClient.SqlDataReader
        Dim CBOH As clsComboHolder

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        CMD = New SqlClient.SqlCommand("SELECT * FROM dbo.tblGradovi ORDER BY GradNaziv", AppGetDB)
        CMD.CommandType = CommandType.Text
        RDR = CMD.ExecuteReader
        CMD.Dispose()

        cboGrad.Items.Clear()

        ' A blank entry with ID "0" always sits at index 0. ClearFields selects it, LoadFields
        ' falls back to it when GradID is null, and Save treats its empty text as a missing city.
        CBOH = New clsComboHolder
        CBOH.ID = CType(0, String)
        CBOH.Naziv = ""
        cboGrad.Items.Add(CBOH)

        Do While RDR.Read()

            CBOH = New clsComboHolder
            CBOH.ID = CType(RDR("GradID"), String)
            CBOH.Naziv = NullToPrazno(RDR("GradNaziv"))
            cboGrad.Items.Add(CBOH)

        Loop

        RDR.Close()

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

    End Sub
    ''' <summary>
    ''' Fills all ten access-right combos with the same three levels: 0 No Rights, 1 Read Only and 2
    ''' Read/Write.
    ''' </summary>
    Private Sub PopulateCBOPrava()
        Dim cboh As clsComboHolder

        cboSY.Items.Clear()
        cboGL.Items.Clear()
        cboFA.Items.Clear()
        cboFI.Items.Clear()
        cboTE.Items.Clear()
        cboTL.Items.Clear()
        cboSA.Items.Clear()
        cboPL.Items.Clear()
        cboWeb.Items.Clear()
        cboEV.Items.Clear()

        ' One holder instance is shared by all ten combos. Because the items are added in ID
        ' order, each SelectedIndex equals the holder's ID. Save relies on this when it sends
        ' SelectedIndex as the right value.
        cboh = New clsComboHolder
        cboh.ID = "0"
        cboh.Naziv = "No Rights"
        cboSY.Items.Add(cboh)
        cboGL.Items.Add(cboh)
        cboFA.Items.Add(cboh)
        cboFI.Items.Add(cboh)
        cboTE.Items.Add(cboh)
        cboTL.Items.Add(cboh)
        cboSA.Items.Add(cboh)
        cboPL.Items.Add(cboh)
        cboWeb.Items.Add(cboh)
        cboEV.Items.Add(cboh)
        cboh = Nothing

        cboh = New clsComboHolder
        cboh.ID = "1"
        cboh.Naziv = "Read Only"
        cboSY.Items.Add(cboh)
        cboGL.Items.Add(cboh)
        cboFA.Items.Add(cboh)
        cboFI.Items.Add(cboh)
        cboTE.Items.Add(cboh)
        cboTL.Items.Add(cboh)
        cboSA.Items.Add(cboh)
        cboPL.Items.Add(cboh)
        cboWeb.Items.Add(cboh)
        cboEV.Items.Add(cboh)
        cboh = Nothing

        cboh = New clsComboHolder
        cboh.ID = "2"
        cboh.Naziv = "Read/Write"
        cboSY.Items.Add(cboh)
        cboGL.Items.Add(cboh)
        cboFA.Items.Add(cboh)
        cboFI.Items.Add(cboh)
        cboTE.Items.Add(cboh)
        cboTL.Items.Add(cboh)
        cboSA.Items.Add(cboh)
        cboPL.Items.Add(cboh)
        cboWeb.Items.Add(cboh)
        cboEV.Items.Add(cboh)
        cboh = Nothing

    End Sub
    Private Sub PopulateCBOJezici()
        Dim cboh As clsComboHolder

        cboJezik.Items.Clear()
        cboh = New clsComboHolder
        cboh.ID = "Bosanski"
        cboh.Naziv = "Bosanski"
        cboJezik.Items.Add(cboh)
        cboh = Nothing

        cboh = New clsComboHolder
        cboh.ID = "English"
        cboh.Naziv = "English"
        cboJezik.Items.Add(cboh)
        cboh = Nothing

        cboh = New clsComboHolder
        cboh.ID = "Hrvatski"
        cboh.Naziv = "Hrvatski"
        cboJezik.Items.Add(cboh)
        cboh = Nothing

        cboh = New clsComboHolder
        cboh.ID = "Srpski"
        cboh.Naziv = "Srpski"
        cboJezik.Items.Add(cboh)
        cboh = Nothing

        cboh = New clsComboHolder
        cboh.ID = "SrpskiBH"
        cboh.Naziv = "SrpskiBH"
        cboJezik.Items.Add(cboh)
        cboh = Nothing

        cboh = New clsComboHolder
        cboh.ID = "Crnogorski"
        cboh.Naziv = "Crnogorski"
        cboJezik.Items.Add(cboh)
        cboh = Nothing
    End Sub
    ''' <summary>
    ''' Fills the project combo from tblProjects. Unlike the city combo it has no blank entry, so it
    ''' can be empty. Save and ClearFields both check for that case.
    ''' </summary>
    Private Sub PopulateCBOProject()
        Dim CMD As SqlClient.SqlCommand
        Dim RDR As SqlClient.SqlDataReader
        Dim CBOH As clsComboHolder

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        CMD = New SqlClient.SqlCommand("SELECT * FROM dbo.tblProjects ORDER BY ProjectID", AppGetDB)
        CMD.CommandType = CommandType.Text
        RDR = CMD.ExecuteReader
        CMD.Dispose()

        cboProject.Items.Clear()

        Do While RDR.Read()

            CBOH = New clsComboHolder
            CBOH.ID = CType(RDR("ProjectID"), String)
            CBOH.Naziv = NullToPrazno(RDR("ProjectShortName"))
            cboProject.Items.Add(CBOH)

        Loop

        RDR.Close()

        If cboProject.Items.Count > 0 Then
            cboProject.SelectedIndex = 0
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

    End Sub

    Private Sub Resursi()

        Text = JeziciStuff.LoadRes(23, -1)
        ' With cmdExit as the CancelButton, Escape runs cmdExit_Click. From the edit panel Escape
        ' returns to the list, and from the list it closes the form.
        Me.CancelButton = cmdExit

        TabPage1.Text = JeziciStuff.LoadRes(158, -1)
        TabPage2.Text = JeziciStuff.LoadRes(49, -1)
        TabPage3.Text = JeziciStuff.LoadRes(372, -1)


        cmdNew.Text = JeziciStuff.LoadRes(41, 0)
        cmdModify.Text = JeziciStuff.LoadRes(42, 0)
        cmdDelete.Text = JeziciStuff.LoadRes(43, 0)
        cmdPrint.Text = JeziciStuff.LoadRes(44, 0)
        cmdExit.Text = JeziciStuff.LoadRes(22, 0)

        lblUserName.Text = JeziciStuff.LoadRes(50, -1) & ":"
        lblLogIn.Text = JeziciStuff.LoadRes(51, -1) & ":"
        lblPassword.Text = JeziciStuff.LoadRes(52, -1) & ":"

        chkZvuk.Text = JeziciStuff.LoadRes(102, -1)
        chkDirectPrint.Text = "Direct Print"
        lblJezik.Text = JeziciStuff.LoadRes(103, -1) & ":"
        lblEMail.Text = "e-Mail" & ":"

        lblRoditelj.Text = JeziciStuff.LoadRes(800, -1) & ":"
        lblTelefon.Text = JeziciStuff.LoadRes(75, -1) & " (387-33-123456):"

        lblSY.Text = JeziciStuff.LoadRes(18, -1) & ":"
        lblGL.Text = JeziciStuff.LoadRes(29, -1) & ":"
        lblFA.Text = JeziciStuff.LoadRes(30, -1) & ":"
        lblFI.Text = JeziciStuff.LoadRes(31, -1) & ":"
        lblTE.Text = JeziciStuff.LoadRes(32, -1) & ":"
        lblTL.Text = JeziciStuff.LoadRes(33, -1) & ":"
        lblSA.Text = JeziciStuff.LoadRes(104, -1) & ":"
        ' This label and TabPage3 use the same resource 372. UserRights ties the PL right to that
        ' tab.
        lblPL.Text = JeziciStuff.LoadRes(372, -1) & ":"
        lblWeb.Text = "Web" & ":"

        lblEV.Text = JeziciStuff.LoadRes(927, -1) & ":"

        lblOpcina.Text = JeziciStuff.LoadRes(401, -1) & ":"
        lblJMB.Text = JeziciStuff.LoadRes(402, -1) & ":"
        lblMjestoIsplate.Text = JeziciStuff.LoadRes(403, -1) & ":"
        lblMjestoIsplateRacun.Text = JeziciStuff.LoadRes(253, -1) & ":"
        lblTekRacun.Text = JeziciStuff.LoadRes(404, -1) & ":"
        lblKoef.Text = JeziciStuff.LoadRes(405, -1) & ":"
        lblDatZap.Text = JeziciStuff.LoadRes(406, -1) & ":"
        lblDatOdl.Text = JeziciStuff.LoadRes(407, -1) & ":"
        cbNePlate.Text = JeziciStuff.LoadRes(408, -1)
        lblAdresa.Text = JeziciStuff.LoadRes(72, -1) & ":"
        lblProject.Text = JeziciStuff.LoadRes(53, -1) & ":"

        lnkPredlozi.Text = JeziciStuff.LoadRes(639, -1)
        lblRadnoMjesto.Text = JeziciStuff.LoadRes(642, -1) & ":"
        lblStrucnaSprema.Text = JeziciStuff.LoadRes(944, -1) & ":"

        ColumnHeader1.Text = "ID"
        ColumnHeader2.Text = JeziciStuff.LoadRes(50, -1)
        ColumnHeader3.Text = JeziciStuff.LoadRes(51, -1)
        ColumnHeader4.Text = "e-Mail"
        ColumnHeader5.Text = JeziciStuff.LoadRes(103, -1)

        lblKoefPorez.Text = JeziciStuff.LoadRes(764, -1) & ":"
        lblKoefPorezOpis.Text = JeziciStuff.LoadRes(765, -1) & ":"
        cmdPorezDetalji.Text = JeziciStuff.LoadRes(801, -1) & "..."

    End Sub
    ''' <summary>
    ''' Applies the current user's rights to this form. SY = 1 makes the form read-only by hiding
    ''' the edit buttons, and SY = 0 removes TabPage2. PL = 0 removes TabPage3, and PL = 1 leaves
    ''' TabPage3 visible but disabled. Any other value leaves everything unchanged.
    ''' </summary>
    Private Sub UserRights()

        If UserStuff.CurrentUser.SY = 1 Then
            MyReadOnly = True
            cmdNew.Visible = False
            cmdDelete.Visible = False
            cmdModify.Visible = False
        ElseIf UserStuff.CurrentUser.SY = 0 Then
            If PN.TabPages.Contains(TabPage2) = True Then
                PN.TabPages.Remove(TabPage2)
            End If
        End If

        If UserStuff.CurrentUser.PL = 0 Then
            If PN.TabPages.Contains(TabPage3) = True Then
                PN.TabPages.Remove(TabPage3)
            End If
        ElseIf UserStuff.CurrentUser.PL = 1 Then
            TabPageReadOnly(TabPage3)
        End If

    End Sub
    ''' <summary>
    ''' Disables only the direct child controls of the page. Controls nested inside a container are
    ''' disabled through their parent.
    ''' </summary>
    Private Sub TabPageReadOnly(ByVal TP As TabPage)

        Dim I As Integer

        For I = 0 To TP.Controls.Count - 1
            TP.Controls.Item(I).Enabled = False
        Next

    End Sub
    ''' <summary>
    ''' False shows the list with its buttons, and True shows the edit panel. In edit mode cmdPrint
    ''' and cmdExit get new captions because their click handlers act differently while PN is
    ''' visible.
    ''' </summary>
    Private Sub Lock(ByVal Ulaz As Boolean)

        If Ulaz = False Then
            PN.Visible = False
            LV.Visible = True
            cmdNew.Visible = True
            cmdModify.Visible = True
            cmdDelete.Visible = True
            cmdPrint.Text = JeziciStuff.LoadRes(44, 0)
            cmdExit.Text = JeziciStuff.LoadRes(22, 0)
        Else
            LV.Visible = False
            PN.Location = New Point(12, 12)
            PN.Visible = True
            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False
            cmdPrint.Text = JeziciStuff.LoadRes(55, 0)
            cmdExit.Text = JeziciStuff.LoadRes(45, 0)
            ' For a new user ("-1") the selected list row is not read, so cmdNew works even when
            ' the list is empty. For an existing user the list must have a selection, and Modify
            ' makes sure it does.
            If lblCode.Text = "-1" Then
                txtUserName.Enabled = True
                txtLogIn.Enabled = True
            Else
                ' The user name and login of the system account cannot be edited. Delete and Save
                ' also treat this account specially.
                If LV.SelectedItems(0).SubItems.Item(1).Text = "FMS.Sys Administrator" Then
                    txtUserName.Enabled = False
                    txtLogIn.Enabled = False
                Else
                    txtUserName.Enabled = True
                    txtLogIn.Enabled = True
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Resets every field to its default for a new user. Sound starts on, the coefficient is 0.00,
    ''' the tax coefficient is 1.000 and years are 0.00.
    ''' </summary>
    Private Sub ClearFields()
        txtUserName.Text = ""
        txtLogIn.Text = ""
        txtPassword.Text = ""
        chkZvuk.Checked = True
        chkDirectPrint.Checked = False
        txtEMail.Text = ""
        cboJezik.SelectedIndex = 0
        cboSY.SelectedIndex = 0
        cboGL.SelectedIndex = 0
        cboFA.SelectedIndex = 0
        cboFI.SelectedIndex = 0
        cboTE.SelectedIndex = 0
        cboTL.SelectedIndex = 0
        cboSA.SelectedIndex = 0
        cboPL.SelectedIndex = 0
        cboWeb.SelectedIndex = 0
        cboEV.SelectedIndex = 0
        ' Index 0 always exists here because of the blank city entry. The project combo may be
        ' empty, so it is guarded on the next line.
        cboGrad.SelectedIndex = 0
        If cboProject.Items.Count > 0 Then cboProject.SelectedIndex = 0
        txtJMB.Text = ""
        txtMjestoIsplate.Text = ""
        txtMjestoIsplateRacun.Text = ""
        txtTekRacun.Text = ""
        txtKoef.Text = FormatNumber(0, 2)
        txtDatZap.Text = ""
        txtDatOdl.Text = ""
        txtAdresa.Text = ""
        txtRadnoMjesto.Text = ""
        txtStrucnaSprema.Text = ""
        cbNePlate.Checked = False
        txtKoefPorez.Text = FormatNumber(1, 3)
        txtKoefPorezOpis.Text = ""
        txtRoditelj.Text = ""
        txtTelefon.Text = ""
        txtFond.Text = ""
        txtGodine.Text = FormatNumber(0, 2)

    End Sub
    ''' <summary>
    ''' Loads the user selected in the list into the edit panel and sets lblCode to that user's ID.
    ''' </summary>
    Private Sub LoadFields()
        Dim CMD As SqlClient.SqlCommand
        Dim RDR As SqlClient.SqlDataReader
        Dim STR As String
        Dim I As Integer = 0

        ' Clearing first means a null column or a missing row leaves defaults in place and not
        ' values from the previously edited user.
        ClearFields()

        If LV.SelectedItems.Count = 0 Then
            Exit Sub
        Else
            STR = "SELECT * FROM tblUsers WHERE UserID=@UserID"
        End If

        CMD = New SqlClient.SqlCommand(STR, AppGetDB)
        CMD.CommandType = CommandType.Text
        ' The list's ID text goes to an Int parameter, so this depends on column 0 holding a
        ' numeric UserID as PopulateLV writes it.
        CMD.Parameters.Add("@UserID", SqlDbType.Int).Value = LV.SelectedItems(0).Text
        RDR = CMD.ExecuteReader
        CMD.Dispose()

        Do While RDR.Read()

            lblCode.Text = RDR("UserID")
            txtUserName.Text = NullToPrazno(RDR("UserName"))
            txtLogIn.Text = NullToPrazno(RDR("LogIn"))
            txtEMail.Text = NullToPrazno(RDR("EMail"))
            txtRoditelj.Text = NullToPrazno(RDR("Roditelj"))
            txtTelefon.Text = NullToPrazno(RDR("Telefon"))

            ' A stored password is decrypted for display. If decryption throws, the field is left
            ' empty. Because Save sends an empty password when the field is empty, saving this
            ' user afterwards stores an empty password.
            If NullToPrazno(RDR("Password")) = "" Then
                txtPassword.Text = ""
            Else
                Try
                    txtPassword.Text = DecryptString(NullToPrazno(RDR("Password")))
                Catch EX As Exception
                    txtPassword.Text = ""
                End Try
            End If

            If NullToNula(RDR("Zvuk")) = 0 Then
                chkZvuk.Checked = False
            Else
                chkZvuk.Checked = True
            End If

            If NullToNula(RDR("DirectPrint")) = 0 Then
                chkDirectPrint.Checked = False
            Else
                chkDirectPrint.Checked = True
            End If

            ' The loop has no Exit For, so the last match wins. If no language matches, the index
            ' 0 set by ClearFields remains.
            For I = 0 To cboJezik.Items.Count - 1
                If cboJezik.Items(I).ID = NullToPrazno(RDR("Language")) Then
                    cboJezik.SelectedIndex = I
                End If
            Next

            ' The stored right is compared as text with the holder IDs "0" to "2". A null or
            ' out-of-range value matches nothing and leaves No Rights selected.
            For I = 0 To cboSY.Items.Count - 1
                If cboSY.Items.Item(I).ID = NullToPrazno(RDR("SY")) Then
                    cboSY.SelectedIndex = I
                End If
            Next

            For I = 0 To cboGL.Items.Count - 1
                If cboGL.Items.Item(I).ID = NullToPrazno(RDR("GL")) Then
                    cboGL.SelectedIndex = I
                End If
            Next

            For I = 0 To cboFA.Items.Count - 1
                If cboFA.Items.Item(I).ID = NullToPrazno(RDR("FA")) Then
                    cboFA.SelectedIndex = I
                End If
            Next

            For I = 0 To cboFI.Items.Count - 1
                If cboFI.Items.Item(I).ID = NullToPrazno(RDR("FI")) Then
                    cboFI.SelectedIndex = I
                End If
            Next

            For I = 0 To cboTE.Items.Count - 1
                If cboTE.Items.Item(I).ID = NullToPrazno(RDR("TE")) Then
                    cboTE.SelectedIndex = I
                End If
            Next

            For I = 0 To cboTL.Items.Count - 1
                If cboTL.Items.Item(I).ID = NullToPrazno(RDR("TL")) Then
                    cboTL.SelectedIndex = I
                End If
            Next

            For I = 0 To cboSA.Items.Count - 1
                If cboSA.Items.Item(I).ID = NullToPrazno(RDR("SA")) Then
                    cboSA.SelectedIndex = I
                End If
            Next

            For I = 0 To cboPL.Items.Count - 1
                If cboPL.Items.Item(I).ID = NullToPrazno(RDR("PL")) Then
                    cboPL.SelectedIndex = I
                End If
            Next

            For I = 0 To cboWeb.Items.Count - 1
                ' WEB goes through NullToNula, unlike the other rights, so a null WEB becomes 0
                ' and selects No Rights.
                If cboWeb.Items.Item(I).ID = NullToNula(RDR("WEB")) Then
                    cboWeb.SelectedIndex = I
                End If
            Next

            For I = 0 To cboEV.Items.Count - 1
                If cboEV.Items.Item(I).ID = NullToPrazno(RDR("EV")) Then
                    cboEV.SelectedIndex = I
                End If
            Next

            ' A null GradID becomes 0 and matches the blank entry. The loop stops at the first
            ' match.
            For I = 0 To cboGrad.Items.Count - 1
                If cboGrad.Items.Item(I).ID = NullToNula(RDR("GradID")) Then
                    cboGrad.SelectedIndex = I
                    Exit For
                End If
            Next

            ' A null ProjectID becomes 0. If no project has that ID, the first project selected by
            ' ClearFields stays.
            For I = 0 To cboProject.Items.Count - 1
                If cboProject.Items.Item(I).ID = NullToNula(RDR("ProjectID")) Then
                    cboProject.SelectedIndex = I
                    Exit For
                End If
            Next

            txtJMB.Text = NullToPrazno(RDR("JMB"))
            txtMjestoIsplate.Text = NullToPrazno(RDR("MJESTOISPLATE"))
            txtMjestoIsplateRacun.Text = NullToPrazno(RDR("MJESTOISPLATERACUN"))
            txtTekRacun.Text = NullToPrazno(RDR("TEKRACUN"))
            ' Shown with two decimals, so a stored 1.5 appears as 1.50. KoefPorez below uses
            ' three.
            txtKoef.Text = FormatNumber(NullToNula(RDR("KOEF")), 2)
            txtDatZap.Text = NullToPrazno(RDR("DATZAP"))
            txtDatOdl.Text = NullToPrazno(RDR("DATODL"))

            If NullToNula(RDR("NEPLATE")) = 0 Then
                cbNePlate.Checked = False
            Else
                cbNePlate.Checked = True
            End If
            txtAdresa.Text = NullToPrazno(RDR("ADRESA"))
            txtRadnoMjesto.Text = NullToPrazno(RDR("RadnoMjesto"))
            txtStrucnaSprema.Text = NullToPrazno(RDR("StrucnaSprema"))
            txtKoefPorez.Text = FormatNumber(NullToNula(RDR("KoefPorez")), 3)
            txtKoefPorezOpis.Text = NullToPrazno(RDR("KoefPorezOpis"))
            txtFond.Text = NullToPrazno(RDR("Fond"))

            txtGodine.Text = FormatNumber(NullToNula(RDR("GODINE")), 2)

        Loop

        RDR.Close()

    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click

        Delete()

    End Sub
    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click

        Modify()

    End Sub
    ''' <summary>
    ''' While PN is visible this only leaves edit mode and restores the form title. Nothing is
    ''' saved.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click

        If PN.Visible = True Then
            Lock(False)
            Text = JeziciStuff.LoadRes(23, -1)
        Else
            Sviraj("IZLAZ")
            Me.Close()
        End If

    End Sub
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click

        ClearFields()
        ' lblCode must be "-1" before Lock(True) runs, because Lock reads it to decide whether to
        ' look at the list selection.
        lblCode.Text = "-1"
        PN.SelectedIndex = 0
        Lock(True)

        Text = JeziciStuff.LoadRes(23, -1)

        ' Hidden for a new user because the tax-details form would receive UserID -1, as no stored
        ' ID exists yet.
        cmdPorezDetalji.Visible = False

        txtUserName.Focus()

    End Sub
    ''' <summary>
    ''' The button's role depends on the mode: from the list it prints, and from the edit panel it
    ''' saves.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click

        If PN.Visible = False Then
            Print()
        Else
            Save()
        End If

    End Sub
    Private Sub LV_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.DoubleClick

        If LV.SelectedItems.Count = 0 Then
            Exit Sub
        Else
            Modify()
        End If

    End Sub
    ''' <summary>
    ''' Enter edits and Delete removes the selected user, through the same checks as the buttons.
    ''' </summary>
    Private Sub LV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LV.KeyDown

        If LV.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        Select Case e.KeyCode

            Case Keys.Enter
                Modify()

            Case Keys.Delete
                Delete()

        End Select

    End Sub
    Private Sub lnkPredlozi_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkPredlozi.LinkClicked

        ' Any open instance of the browse form is closed before it is opened again. Errors from
        ' closing are ignored.
        Try
            BrowseForm.Close()
        Catch ex As Exception
        End Try

        BrowseForm.Owner = Me
        BrowseForm.SetPosiljalac("MjestoIsplate", "%")
        BrowseForm.Show()
        BrowseForm.BringToFront()

    End Sub
    Private Sub cmdPorezDetalji_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPorezDetalji.Click

        Try
            PorezDetaljiForm.Close()
        Catch ex As Exception
        End Try

        PorezDetaljiForm.Owner = Me
        ' lblCode holds a real ID here because this button is visible only after Modify has loaded
        ' a user.
        PorezDetaljiForm.UserID = CType(lblCode.Text, Integer)
        PorezDetaljiForm.UserName = txtUserName.Text
        PorezDetaljiForm.Show()
        PorezDetaljiForm.BringToFront()

    End Sub
    ''' <summary>
    ''' Validates the panel and inserts or updates the user through a stored procedure. It then
    ''' refreshes the list, reselects the saved user and returns to list mode.
    ''' </summary>
    Private Sub Save()

        Dim STR As String
        Dim INT As Integer
        Dim I As Integer
        Dim CMD As SqlClient.SqlCommand
        Dim PRM As SqlClient.SqlParameter
        Dim PROJID As Integer = 0
        Dim MSG As String

        ' Empty coefficients are replaced by their defaults so the Float parameters below always
        ' receive a number.
        If txtKoef.Text = "" Then
            txtKoef.Text = FormatNumber(0, 2)
        End If
        If txtKoefPorez.Text = "" Then
            txtKoefPorez.Text = FormatNumber(1, 3)
        End If

        ' When there are no projects, 0 is sent as the project ID.
        If cboProject.Items.Count = 0 Then
            PROJID = 0
        Else
            PROJID = cboProject.SelectedItem.ID
        End If

        ' Non-numeric years text is reset to 0.00 so the Integer conversion further down cannot
        ' fail on it.
        If txtGodine.Text = "" OrElse IsNumeric(txtGodine.Text) = False Then
            txtGodine.Text = FormatNumber(0, 2)
        End If

        ' The names of all missing required fields are collected from the label captions and
        ' reported together. For example, an empty user name and an empty login give one message
        ' naming both.
        MSG = ""
        If txtUserName.Text = "" Then
            MSG = MSG & MM(lblUserName.Text)
        End If
        If txtLogIn.Text = "" Then
            MSG = MSG & MM(lblLogIn.Text)
        End If
        ' City, payment place, payment account and employment date are required only when NePlate
        ' is unchecked.
        If cbNePlate.Checked = False Then
            If cboGrad.Text = "" Then
                MSG = MSG & MM(lblOpcina.Text)
            End If
            If txtMjestoIsplate.Text = "" Then
                MSG = MSG & MM(lblMjestoIsplate.Text)
            End If
            If txtMjestoIsplateRacun.Text = "" Then
                MSG = MSG & MM(lblMjestoIsplateRacun.Text)
            End If
            If txtDatZap.Text = "" Then
                MSG = MSG & MM(lblDatZap.Text)
            End If
        End If

        If MSG <> "" Then
            MsgBox(MME(MSG))
            Exit Sub
        End If

        ' When the system account is saved, every right is forced to Read/Write (index 2),
        ' whatever was chosen on the panel.
        If lblCode.Text <> "-1" AndAlso LV.SelectedItems.Item(0).SubItems.Item(1).Text = "FMS.Sys Administrator" Then

            cboSY.SelectedIndex = 2
            cboGL.SelectedIndex = 2
            cboFA.SelectedIndex = 2
            cboFI.SelectedIndex = 2
            cboTE.SelectedIndex = 2
            cboTL.SelectedIndex = 2
            cboSA.SelectedIndex = 2
            cboPL.SelectedIndex = 2
            cboWeb.SelectedIndex = 2
            cboEV.SelectedIndex = 2

        End If


        If lblCode.Text = "-1" Then

            STR = "UsersNew"

        Else

            STR = "UsersModify"

        End If

        'Sacuvaj
        CMD = New SqlClient.SqlCommand(STR, AppGetDB)
        CMD.CommandType = CommandType.StoredProcedure

        'Passing Parameters
        PRM = New SqlClient.SqlParameter("@UserID", SqlDbType.Int)
        ' A new user's ID is produced by UsersNew and returned through this output parameter. An
        ' existing user's ID is sent as input.
        If lblCode.Text = "-1" Then
            PRM.Direction = ParameterDirection.Output
        Else
            PRM.Value = lblCode.Text
        End If
        CMD.Parameters.Add(PRM)

        PRM = New SqlClient.SqlParameter("@UserName", SqlDbType.NVarChar, 64)
        PRM.Value = txtUserName.Text
        CMD.Parameters.Add(PRM)

        PRM = New SqlClient.SqlParameter("@LogIn", SqlDbType.NVarChar, 64)
        PRM.Value = txtLogIn.Text
        CMD.Parameters.Add(PRM)

        ' The trimmed password text is encrypted before it is sent. An empty field is sent as an
        ' empty string, without encryption.
        PRM = New SqlClient.SqlParameter("@Password", SqlDbType.NVarChar, 256)
        If txtPassword.Text = "" Then
            PRM.Value = ""
        Else
            PRM.Value = EncryptString(txtPassword.Text.Trim)
        End If
        CMD.Parameters.Add(PRM)

        PRM = New SqlClient.SqlParameter("@Zvuk", SqlDbType.Bit)
        If chkZvuk.Checked = True Then
            PRM.Value = 1
        Else
            PRM.Value = 0
        End If
        CMD.Parameters.Add(PRM)

        PRM = New SqlClient.SqlParameter("@Language", SqlDbType.NVarChar, 16)
        PRM.Value = cboJezik.SelectedItem.ID
        CMD.Parameters.Add(PRM)

        PRM = New SqlClient.SqlParameter("@EMail", SqlDbType.NVarChar, 64)
        PRM.Value = txtEMail.Text
        CMD.Parameters.Add(PRM)

        ' SelectedIndex is sent as the right value. This works because the items were added in the
        ' order 0, 1 and 2.
        PRM = New SqlClient.SqlParameter("@SY", SqlDbType.Int)
        PRM.Value = cboSY.SelectedIndex
        CMD.Parameters.Add(PRM)

        PRM = New SqlClient.SqlParameter("@GL", SqlDbType.Int)
        PRM.Value = cboGL.SelectedIndex
        CMD.Parameters.Add(PRM)

        PRM = New SqlClient.SqlParameter("@FA", SqlDbType.Int)
        PRM.Value = cboFA.SelectedIndex
        CMD.Parameters.Add(PRM)

        PRM = New SqlClient.SqlParameter("@FI", SqlDbType.Int)
        PRM.Value = cboFI.SelectedIndex
        CMD.Parameters.Add(PRM)

        PRM = New SqlClient.SqlParameter("@TE", SqlDbType.Int)
        PRM.Value = cboTE.SelectedIndex
        CMD.Parameters.Add(PRM)

        PRM = New SqlClient.SqlParameter("@TL", SqlDbType.Int)
        PRM.Value = cboTL.SelectedIndex
        CMD.Parameters.Add(PRM)

        PRM = New SqlClient.SqlParameter("@SA", SqlDbType.Int)
        PRM.Value = cboSA.SelectedIndex
        CMD.Parameters.Add(PRM)

        PRM = New SqlClient.SqlParameter("@PL", SqlDbType.Int)
        PRM.Value = cboPL.SelectedIndex
        CMD.Parameters.Add(PRM)

        PRM = New SqlClient.SqlParameter("@GradID", SqlDbType.Int)
        ' The blank city entry sends ID 0.
        PRM.Value = cboGrad.SelectedItem.ID
        CMD.Parameters.Add(PRM)

        PRM = New SqlClient.SqlParameter("@JMB", SqlDbType.NVarChar, 64)
        PRM.Value = txtJMB.Text
        CMD.Parameters.Add(PRM)

        PRM = New SqlClient.SqlParameter("@MJESTOISPLATE", SqlDbType.NVarChar, 64)
        PRM.Value = txtMjestoIsplate.Text
        CMD.Parameters.Add(PRM)

        PRM = New SqlClient.SqlParameter("@MJESTOISPLATERACUN", SqlDbType.NVarChar, 64)
        PRM.Value = txtMjestoIsplateRacun.Text
        CMD.Parameters.Add(PRM)

        PRM = New SqlClient.SqlParameter("@TEKRACUN", SqlDbType.NVarChar, 64)
        PRM.Value = txtTekRacun.Text
        CMD.Parameters.Add(PRM)

        PRM = New SqlClient.SqlParameter("@KOEF", SqlDbType.Float)
        PRM.Value = txtKoef.Text
        CMD.Parameters.Add(PRM)

        PRM = New SqlClient.SqlParameter("@DATZAP", SqlDbType.SmallDateTime)
        ' Empty date text is not passed to the SmallDateTime parameter. Nothing is sent in its
        ' place.
        If txtDatZap.Text = "" Then
            PRM.Value = Nothing
        Else
            PRM.Value = txtDatZap.Text
        End If
        CMD.Parameters.Add(PRM)

        PRM = New SqlClient.SqlParameter("@DATODL", SqlDbType.SmallDateTime)
        If txtDatOdl.Text = "" Then
            PRM.Value = Nothing
        Else
            PRM.Value = txtDatOdl.Text
        End If
        CMD.Parameters.Add(PRM)

        PRM = New SqlClient.SqlParameter("@NEPLATE", SqlDbType.Bit)
        If cbNePlate.Checked = False Then
            PRM.Value = 0
        Else
            PRM.Value = 1
        End If
        CMD.Parameters.Add(PRM)

        PRM = New SqlClient.SqlParameter("@ADRESA", SqlDbType.NVarChar, 32)
        PRM.Value = txtAdresa.Text
        CMD.Parameters.Add(PRM)

        PRM = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
        PRM.Value = PROJID
        CMD.Parameters.Add(PRM)

        PRM = New SqlClient.SqlParameter("@RadnoMjesto", SqlDbType.NVarChar, 64)
        PRM.Value = txtRadnoMjesto.Text
        CMD.Parameters.Add(PRM)

        PRM = New SqlClient.SqlParameter("@StrucnaSprema", SqlDbType.NVarChar, 8)
        PRM.Value = txtStrucnaSprema.Text
        CMD.Parameters.Add(PRM)

        PRM = New SqlClient.SqlParameter("@WEB", SqlDbType.Int)
        PRM.Value = cboWeb.SelectedIndex
        CMD.Parameters.Add(PRM)

        PRM = New SqlClient.SqlParameter("@KoefPorez", SqlDbType.Float)
        PRM.Value = txtKoefPorez.Text
        CMD.Parameters.Add(PRM)

        PRM = New SqlClient.SqlParameter("@KoefPorezOpis", SqlDbType.NVarChar, 512)
        PRM.Value = txtKoefPorezOpis.Text
        CMD.Parameters.Add(PRM)

        PRM = New SqlClient.SqlParameter("@Roditelj", SqlDbType.NVarChar, 32)
        PRM.Value = txtRoditelj.Text
        CMD.Parameters.Add(PRM)

        PRM = New SqlClient.SqlParameter("@Telefon", SqlDbType.NVarChar, 32)
        PRM.Value = txtTelefon.Text
        CMD.Parameters.Add(PRM)

        PRM = New SqlClient.SqlParameter("@DirectPrint", SqlDbType.SmallInt)
        If chkDirectPrint.Checked = True Then
            PRM.Value = 1
        Else
            PRM.Value = 0
        End If
        CMD.Parameters.Add(PRM)

        PRM = New SqlClient.SqlParameter("@EV", SqlDbType.Int)
        PRM.Value = cboEV.SelectedIndex

        CMD.Parameters.Add(PRM)

        PRM = New SqlClient.SqlParameter("@Fond", SqlDbType.NVarChar, 100)
        PRM.Value = txtFond.Text
        CMD.Parameters.Add(PRM)

        PRM = New SqlClient.SqlParameter("@Godine", SqlDbType.Int)
        ' The years text is converted to an Integer, which rounds away the decimals. For example,
        ' "3.00" becomes 3.
        PRM.Value = CType(txtGodine.Text, Integer)
        CMD.Parameters.Add(PRM)

        'Execute Query
        CMD.ExecuteNonQuery()

        ' For a new user the ID is taken from the output parameter, so it must be read before the
        ' command is disposed.
        If lblCode.Text = "-1" Then
            INT = CType(CMD.Parameters("@UserID").Value, Integer)
        Else
            INT = CType(lblCode.Text, Integer)
        End If

        CMD.Dispose()

        Log("Save User:" & lblCode.Text & "-" & txtUserName.Text)
        DYNAMIC_USERS()

        ' If the saved user is the one logged in, the session's user data is reloaded so that
        ' changes such as rights or language apply to it.
        If INT = gUserID Then
            UserStuff.RefreshCurrentUser(INT)
        End If

        PopulateLV()

        ' The list has just been rebuilt, so the saved user is found again by comparing its
        ' numeric ID. For example, if INT is 7, the row whose column 0 reads "7" is selected and
        ' scrolled into view.
        For I = 0 To LV.Items.Count - 1
            If CDbl(LV.Items.Item(I).Text) = INT Then
                LV.Items.Item(I).Selected = True
                LV.Items.Item(I).Focused = True
                LV.Items.Item(I).EnsureVisible()
                Exit For
            End If
        Next

        Text = JeziciStuff.LoadRes(23, -1)

        Sviraj("STAVKA")

        Lock(False)

    End Sub
    ''' <summary>
    ''' Deletes the selected user after several checks. Read-only mode blocks it, references in the
    ''' two payroll tables block it, the system account is refused, and the user must confirm.
    ''' </summary>
    Private Sub Delete()
        Dim CMD As SqlClient.SqlCommand
        Dim STR As String
        Dim MSG As String

        If LV.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        If MyReadOnly = False Then

            MSG = ""

            ' A False result puts that table on the blocking list. If either table is listed, the
            ' warning is shown and nothing is deleted.
            If ProvjeraBrisanja("dbo.tblPlaSta_FBIH", "ZaposleniID", LV.SelectedItems.Item(0).Text) = False Then
                MSG = MSG & " - tblPlaSta_FBIH" & vbCrLf
            End If

            If ProvjeraBrisanja("dbo.tblNewPlaSta_FBIH", "ZaposleniID", LV.SelectedItems.Item(0).Text) = False Then
                MSG = MSG & " - tblNewPlaSta_FBIH" & vbCrLf
            End If

            If MSG <> "" Then

                MSG = JeziciStuff.LoadRes(263, -1) & ":" & vbCrLf & MSG & vbCrLf & JeziciStuff.LoadRes(264, -1)

                WarningMessage(MSG)

            Else

                If LV.SelectedItems.Item(0).SubItems.Item(1).Text = "FMS.Sys Administrator" Then
                    MsgBox("System Account can not be deleted")
                    Exit Sub
                End If

                ShowYesNo(JeziciStuff.LoadRes(58, -1), LV.SelectedItems.Item(0).SubItems.Item(1).Text, JeziciStuff.LoadRes(17, -1))

                ' ShowYesNo records the user's answer in gYesNo. Only a Yes answer deletes.
                If gYesNo Then

                    STR = "DELETE FROM dbo.tblUsers WHERE UserID=@UserID"
                    CMD = New SqlClient.SqlCommand(STR, AppGetDB)
                    CMD.CommandType = CommandType.Text
                    CMD.Parameters.Add("@UserID", SqlDbType.Int).Value = LV.SelectedItems.Item(0).Text
                    CMD.ExecuteNonQuery()
                    CMD.Dispose()

                    ' The list is not refreshed until PopulateLV runs below, so the selection
                    ' still points to the same user for this second delete and for the log entry.
                    STR = "DELETE FROM dbo.tblUsersProjects WHERE UserID=@UserID"
                    CMD = New SqlClient.SqlCommand(STR, AppGetDB)
                    CMD.CommandType = CommandType.Text
                    CMD.Parameters.Add("@UserID", SqlDbType.Int).Value = LV.SelectedItems.Item(0).Text
                    CMD.ExecuteNonQuery()
                    CMD.Dispose()

                    Log("Delete User:" & LV.SelectedItems.Item(0).Text & "-" & LV.SelectedItems.Item(0).SubItems.Item(1).Text)
                    DYNAMIC_USERS()
                    PopulateLV()

                End If

            End If

        End If

    End Sub
    ''' <summary>
    ''' Opens the selected user in the edit panel on its first tab. It does nothing without a
    ''' selection or in read-only mode.
    ''' </summary>
    Private Sub Modify()

        If LV.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        If MyReadOnly = True Then
            Exit Sub
        End If

        PN.SelectedIndex = 0
        ' Lock(True) runs before LoadFields, while lblCode may still hold an earlier value. Lock's
        ' system-account check reads the list selection, which exists at this point.
        Lock(True)
        cmdPorezDetalji.Visible = True
        LoadFields()
        Text = txtUserName.Text
        txtUserName.Focus()

    End Sub
    ''' <summary>
    ''' Fills a DataSet from the UsersPrint procedure and hands it to the UsersReport report.
    ''' </summary>
    Private Sub Print()
        Dim DS As New DataSet
        Dim STR As String
        Dim CMD As SqlClient.SqlCommand

        STR = "UsersPrint"

        CMD = New SqlClient.SqlCommand(STR, AppGetDB)
        CMD.CommandType = CommandType.StoredProcedure

        Dim SDA As New SqlClient.SqlDataAdapter(CMD)
        SDA.Fill(DS)
        SDA.Dispose()

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        OpenReport("UsersReport", DS)
        DS.Dispose()

    End Sub

End Class
