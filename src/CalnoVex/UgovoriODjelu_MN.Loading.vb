' Builds the contract form by filling its lists from SQL Server: users in LB, the selected user's
' contracts in LV, and lookup combos for year, month, project, preparer, contract and source.
' Control moves from LB selection to PopulateLV, and from the list view to an edit panel PN
' through Lock. The panel reuses cmdPrint as save and cmdExit as cancel while it is visible.
' ClearFields and the New handler prepare PN before it is shown. Each loader opens a reader on the
' connection from AppGetDB, copies rows into the controls and closes the reader.
Imports System.Data.SqlClient
Imports System.Math
Partial Public Class UgovoriODjelu_MN
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The order matters: Resursi sets captions first, and PopulateLB must run before PopulateLV
    ''' because LV is filled from LB's selected user.
    ''' </summary>
    Private Sub UgovoriODjelu_MN_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Resursi()

        PopulateLB()
        PopulateLV()

        PopulateCBOGodine()
        PopulateCBOMjesec()
        PopulateCBOProject()

        PopulateCBOPripremio()

        PopulateCBOUgovori()

        PopulateCBOIzvor()

    End Sub

    Private Sub Resursi()

        ' Captions come from LoadRes by numeric key. The second argument is -1 or 0 as each call
        ' site passes it.
        Text = LoadRes(663, -1)
        Me.CancelButton = Me.cmdExit

        '  Command buttons
        Me.cmdNew.Text = LoadRes(41, 0)
        Me.cmdModify.Text = LoadRes(42, 0)
        Me.cmdDelete.Text = LoadRes(43, 0)
        Me.cmdPrint.Text = LoadRes(44, 0)
        Me.cmdExit.Text = LoadRes(22, 0)
        Me.cmdPost.Text = LoadRes(129, 0)

        ' The first column holds the UserID as item text, so it gets an empty header.
        Me.ColumnHeader1.Text = ""  ' UserID
        Me.ColumnHeader2.Text = LoadRes(205, -1)
        Me.ColumnHeader3.Text = "ID"
        Me.ColumnHeader4.Text = LoadRes(177, -1)
        Me.ColumnHeader5.Text = LoadRes(409, -1)
        Me.ColumnHeader6.Text = LoadRes(53, -1)
        Me.ColumnHeader7.Text = LoadRes(425, -1)
        Me.ColumnHeader8.Text = LoadRes(411, -1)
        Me.ColumnHeader9.Text = LoadRes(108, -1)

        Me.lblBroj.Text = LoadRes(113, -1) & ":"
        Me.lblDatum.Text = LoadRes(115, -1) & ":"
        Me.lblGodina.Text = LoadRes(177, -1) & ":"
        Me.lblMjesec.Text = LoadRes(409, -1) & ":"
        Me.lblProject.Text = LoadRes(53, -1) & ":"
        Me.lblBruto.Text = LoadRes(425, -1) & ":"

        Me.lblStOdbiciPosto.Text = LoadRes(666, -1) & "% :"
        Me.lblStOdbici.Text = LoadRes(666, -1) & ":"
        Me.lblOporezivo_Posto.Text = LoadRes(667, -1) & "% :"
        Me.lblOporezivo.Text = LoadRes(667, -1) & ":"
        Me.lblPIO_Posto.Text = LoadRes(416, -1) & "% :"
        Me.lblPIO_Iznos.Text = LoadRes(416, -1) & ":"
        Me.lblPorez_Posto.Text = LoadRes(418, -1) & "% :"
        Me.lblPorez_Iznos.Text = LoadRes(418, -1) & ":"
        Me.lblPrirez_Posto.Text = LoadRes(668, -1) & "% :"
        Me.lblPrirez_Iznos.Text = LoadRes(668, -1) & ":"
        Me.lblNeto.Text = LoadRes(411, -1) & ":"

        Me.lblPripremio.Text = LoadRes(643, -1) & ":"
        Me.lblUgovor.Text = LoadRes(98, -1) & ":"
        Me.lblIme.Text = ""

        ' The "(1/2)" suffix matches the two source combos, cboIzvor and cboIzvor2, that
        ' PopulateCBOIzvor fills with the same items.
        Me.lblIzvor.Text = LoadRes(93, -1) & " (1/2):"
        Me.lblKontoNaloga.Text = LoadRes(672, -1) & ":"
        Me.lbnKontoNaloga.Text = ""
        Me.lblKontoNaloga.TabStop = False

    End Sub

    Private Sub UserRights()

        ' A PL value of 1 sets MyReadOnly and hides the buttons that create, modify or post
        ' records.
        If CurrentUser.PL = 1 Then
            MyReadOnly = True
            Me.cmdNew.Visible = False
            Me.cmdModify.Visible = False
            Me.cmdPost.Visible = False
        End If

    End Sub

    Private Sub PopulateLB()

        Dim MySQL As String
        Dim n As ListViewItem
        Dim MyConn As SqlConnection
        Dim MyCommand As SqlCommand
        Dim MyReader As SqlDataReader

        MySQL = "SELECT * " &
                "FROM dbo.tblUsers " &
                "ORDER BY UserName"

        MyConn = AppGetDB()
        MyCommand = New SqlCommand(MySQL, MyConn)
        MyCommand.CommandType = CommandType.Text
        ' The command is disposed right after ExecuteReader, but the reader is still read below
        ' and is closed explicitly once the loop ends.
        MyReader = MyCommand.ExecuteReader
        MyCommand.Dispose()

        LB.Items.Clear()
        Cursor.Current = Cursors.WaitCursor

        Do While MyReader.Read
            n = New ListViewItem
            ' Item text is the UserID. PopulateLV sends it back as @UserID, and cmdNew reads
            ' column 1 for the user's name.
            n.Text = MyReader("UserID")
            n.SubItems.Add(NullToPrazno(MyReader("UserName")))
            LB.Items.Add(n)
        Loop

        MyReader.Close()

        If LB.Items.Count > 0 Then
            ' Selecting an item raises LB.SelectedIndexChanged, which calls PopulateLV, so LV can
            ' be filled here as well as by the explicit call in Load.
            LB.Items(0).Selected = True
        End If

        Cursor.Current = Cursors.Default

    End Sub

    Private Sub PopulateLV()

        Dim n As ListViewItem
        Dim MyConn As SqlClient.SqlConnection
        Dim MyCommand As SqlClient.SqlCommand
        Dim MyReader As SqlClient.SqlDataReader
        Dim prm1 As SqlClient.SqlParameter

        ' With no user selected, LV is emptied and no query runs.
        If LB.SelectedItems.Count = 0 Then
            LV.Items.Clear()
            Exit Sub
        End If

        MyConn = AppGetDB()
        MyCommand = New SqlCommand("UgovoriODjeluLV_MN", MyConn)
        MyCommand.CommandType = CommandType.StoredProcedure

        prm1 = New SqlParameter("@UserID", SqlDbType.Int)
        ' The string text of the selected LB item is assigned to an Int parameter, so it must hold
        ' a numeric UserID.
        prm1.Value = LB.SelectedItems(0).Text
        MyCommand.Parameters.Add(prm1)

        MyReader = MyCommand.ExecuteReader
        MyCommand.Dispose()

        LV.Items.Clear()
        Cursor.Current = Cursors.WaitCursor

        Do While MyReader.Read
            n = New ListViewItem
            n.Text = MyReader("ID")
            n.SubItems.Add(NullToPrazno(MyReader("Godina")))
            ' The month is shown as number plus name. For example, Mjesec 3 gives "3 (" &
            ' Mjesec(3) & ")".
            n.SubItems.Add(NullToPrazno(MyReader("Mjesec")) + " (" + Mjesec(CInt(NullToNula(MyReader("Mjesec")))) + ")")
            n.SubItems.Add(NullToPrazno(MyReader("ProjectShortName")))
            ' Bruto and Neto are shown with two decimals through FormatNumber.
            n.SubItems.Add(FormatNumber(NullToNula(MyReader("Bruto")), 2))
            n.SubItems.Add(FormatNumber(NullToNula(MyReader("Neto")), 2))
            ' A knjizeno value of 0 shows resource 57. Any other value shows resource 56.
            If NullToNula(MyReader("knjizeno")) = 0 Then n.SubItems.Add(LoadRes("57", -1)) Else n.SubItems.Add(LoadRes("56", -1))
            LV.Items.Add(n)
        Loop

        MyReader.Close()

        If LV.Items.Count > 0 Then
            LV.Items(0).Selected = True
        End If

        Cursor.Current = Cursors.Default

    End Sub

    Private Sub PopulateCBOGodine()

        Dim n As clsComboHolder
        Dim Index As Integer
        Dim Godina As Integer

        cboGodina.Items.Clear()

        ' Years 2003 through 2025 are listed, so index 0 is 2003.
        For Godina = 2003 To 2025
            n = New clsComboHolder
            n.ID = Godina
            n.Naziv = Godina
            cboGodina.Items.Add(n)
        Next

        Godina = Now.Year

        ' A current year outside the listed range falls back to 2025. For example, 2030 selects
        ' 2025, while 2024 selects itself.
        If Not ((Godina >= 2003) And (Godina <= 2025)) Then
            Godina = 2025
        End If

        For Index = 0 To cboGodina.Items.Count - 1
            ' The "%" check skips a wildcard ID. No item added above has that ID, so every item
            ' reaches the year comparison.
            If (cboGodina.Items(Index).id <> "%") Then
                If cboGodina.Items(Index).id = Godina Then
                    cboGodina.SelectedIndex = Index
                    Exit For
                End If
            End If
        Next

    End Sub

    Private Sub PopulateCBOMjesec()

        Dim n As clsComboHolder
        Dim Mjesec As Integer

        cboMjesec.Items.Clear()

        For Mjesec = 1 To 12
            n = New clsComboHolder
            n.ID = Mjesec
            ' The local Integer Mjesec shadows the module function of the same name, so the
            ' function has to be qualified with modPomocneFunkcije here.
            n.Naziv = Mjesec & " (" & modPomocneFunkcije.Mjesec(Mjesec) & ")"
            cboMjesec.Items.Add(n)
        Next

        ' January is preselected, but ClearFields and cmdNew later reset this combo to -1.
        cboMjesec.SelectedIndex = 0

    End Sub

    Private Sub PopulateCBOProject()

        Dim MySQL As String
        Dim n As clsComboHolder
        Dim MyConn As SqlConnection
        Dim MyCommand As SqlCommand
        Dim MyReader As SqlDataReader

        MySQL = "SELECT * FROM tblProjects ORDER BY ProjectShortName"
        MyConn = AppGetDB()
        MyCommand = New SqlCommand(MySQL, MyConn)
        MyCommand.CommandType = CommandType.Text
        MyReader = MyCommand.ExecuteReader
        MyCommand.Dispose()

        cboProject.Items.Clear()

        Do While MyReader.Read
            n = New clsComboHolder
            n.ID = MyReader("ProjectID")
            n.Naziv = NullToPrazno(MyReader("ProjectShortName"))
            cboProject.Items.Add(n)
        Loop

        MyReader.Close()

    End Sub

    Private Sub PopulateCBOPripremio()

        Dim n As clsComboHolder
        Dim ix As Integer
        Dim MySQL As String
        Dim MyConn As SqlConnection
        Dim MyCommand As SqlCommand
        Dim MyReader As SqlDataReader

        MySQL = "SELECT * " &
                "FROM dbo.tblUsers " &
                "ORDER BY UserName"

        MyConn = AppGetDB()
        MyCommand = New SqlCommand(MySQL, MyConn)
        MyCommand.CommandType = CommandType.Text
        MyReader = MyCommand.ExecuteReader
        MyCommand.Dispose()

        cboPripremio.Items.Clear()

        Do While MyReader.Read
            n = New clsComboHolder
            n.ID = MyReader("UserID")
            n.Naziv = NullToPrazno(MyReader("USerName"))
            cboPripremio.Items.Add(n)
        Loop

        MyReader.Close()

        If cboPripremio.Items.Count > 0 Then
            For ix = 0 To cboPripremio.Items.Count - 1
                ' The logged-in user's entry, gUserID, is preselected. If no row matches, the
                ' combo stays unselected after Clear.
                If cboPripremio.Items(ix).ID = gUserID Then
                    cboPripremio.SelectedIndex = ix
                    Exit For
                End If
            Next
        End If


    End Sub

    Private Sub PopulateCBOUgovori()

        Dim MySQL As String
        Dim n As clsComboHolder
        Dim MyConn As SqlConnection
        Dim MyCommand As SqlCommand
        Dim MyReader As SqlDataReader

        MySQL = "SELECT * FROM dbo.tblTenderi ORDER BY TenderID"
        MyConn = AppGetDB()
        MyCommand = New SqlCommand(MySQL, MyConn)
        MyCommand.CommandType = CommandType.Text
        MyReader = MyCommand.ExecuteReader
        MyCommand.Dispose()

        cboUgovor.Items.Clear()

        Do While MyReader.Read
            n = New clsComboHolder
            n.ID = MyReader("TenderID")
            ' Each entry reads "TenderID (WBCODE) NazivLoc", and its ID is the TenderID.
            n.Naziv = NullToPrazno(MyReader("TenderID")) + " (" + NullToPrazno(MyReader("WBCODE")) + ") " + NullToPrazno(MyReader("NazivLoc"))
            cboUgovor.Items.Add(n)
        Loop

        MyReader.Close()

    End Sub

    Private Sub PopulateCBOIzvor()

        Dim n As clsComboHolder
        Dim MySQL As String
        Dim MyConn As SqlConnection
        Dim MyCommand As SqlCommand
        Dim MyReader As SqlDataReader

        ' The query has no ORDER BY, so sources appear in the order the server returns the joined
        ' rows.
        MySQL = "SELECT dbo.tblIzvori.IzvorID, dbo.tblProjects.ProjectShortName, dbo.tblIzvori.IzvorNazivEng, dbo.tblIzvori.IzvorNazivLoc "
        MySQL = MySQL & "FROM dbo.tblIzvori INNER JOIN "
        MySQL = MySQL & "dbo.tblProjects ON dbo.tblIzvori.ProjectID = dbo.tblProjects.ProjectID "

        MyConn = AppGetDB()
        MyCommand = New SqlCommand(MySQL, MyConn)
        MyCommand.CommandType = CommandType.Text
        MyReader = MyCommand.ExecuteReader
        MyCommand.Dispose()

        cboIzvor.Items.Clear()
        cboIzvor2.Items.Clear()

        Do While MyReader.Read
            n = New clsComboHolder
            n.ID = MyReader("IzvorID")
            ' The English name is used only when the user's Language is exactly "English". Every
            ' other value uses the local name.
            If CurrentUser.Language = "English" Then
                n.Naziv = NullToPrazno(MyReader("IzvorNazivEng")) + " (" + NullToPrazno(MyReader("ProjectShortName")) + ")"
            Else
                n.Naziv = NullToPrazno(MyReader("IzvorNazivLoc")) + " (" + NullToPrazno(MyReader("ProjectShortName")) + ")"
            End If
            cboIzvor.Items.Add(n)
            ' The same clsComboHolder instance is added to both combos, so both lists hold
            ' identical entries.
            cboIzvor2.Items.Add(n)
        Loop

        MyReader.Close()

    End Sub

    Private Sub LB_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LB.SelectedIndexChanged
        PopulateLV()
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click

        Dim ix As Integer
        Dim MaxCode As Integer

        ' Nothing happens unless a user is selected in LB.
        If LB.SelectedItems.Count <> 0 Then

            If LV.Items.Count > 0 Then
                ' This finds the highest contract ID in LV by integer comparison. For example,
                ' with IDs 12, 7 and 30, MaxCode starts at 12 and ends at 30. That record is then
                ' loaded into the fields as a template.
                MaxCode = LV.Items(0).Text
                For ix = 0 To LV.Items.Count - 1
                    If (CInt(LV.Items(ix).Text) > MaxCode) Then MaxCode = LV.Items(ix).Text
                Next

                ClearFields()
                LoadFields(MaxCode)

                Me.lblIme.Text = LB.SelectedItems(0).SubItems(1).Text

                ' After copying the latest record's values, the code label is set to -1 and the
                ' posted flag to 0, so the form is not tied to the loaded record's ID or posting
                ' state.
                lblCode.Text = "-1"
                MyKnjizeno = 0
                Me.txtBroj.Text = ""

                ' Month, number and date are reset so that a new period and date must be given,
                ' even though other fields came from the template.
                Me.cboMjesec.SelectedIndex = -1
                txtDatum.Text = FormatDateTime(Now, DateFormat.ShortDate)

                Call Lock(True)
                cboGodina.Focus()

            Else
                ' Without existing contracts, the fields keep the ClearFields defaults and no
                ' template is loaded.
                ClearFields()
                Me.lblIme.Text = LB.SelectedItems(0).SubItems(1).Text

                Call Lock(True)

                lblCode.Text = "-1"
                MyKnjizeno = 0
                Me.txtBroj.Text = ""

                cboGodina.Focus()
            End If

        End If

    End Sub

    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Call Modify()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Call Delete()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click

        ' cmdPrint doubles as Save whenever the edit panel PN is visible, matching the caption
        ' Lock gives it.
        If PN.Visible = False Then
            Call Print()
        Else
            Call Save()
        End If

    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click

        ' While editing, Exit cancels by returning to the list view through Lock(False). Otherwise
        ' it closes the form.
        If PN.Visible = True Then

            Call Lock(False)

        Else

            Sviraj("IZLAZ")
            Me.Close()

        End If

    End Sub

    Private Sub cmdPost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPost.Click
        Knjizi()
    End Sub

    Private Sub Lock(ByVal Ulaz As Boolean)

        ' False restores the list view, showing LV, LB and the four action buttons and putting
        ' back the normal captions. True hides them, places PN at (191, 3) and relabels Print and
        ' Exit for save and cancel.
        If Ulaz = False Then

            Me.PN.Visible = False
            LV.Visible = True
            LB.Visible = True

            Me.cmdNew.Visible = True
            Me.cmdModify.Visible = True
            Me.cmdDelete.Visible = True
            Me.cmdPost.Visible = True

            Me.cmdPrint.Text = LoadRes(44, 0)
            Me.cmdExit.Text = LoadRes(22, 0)

        Else

            Me.LV.Visible = False
            LB.Visible = False

            Me.PN.Location = New System.Drawing.Point(191, 3)
            Me.PN.Visible = True

            Me.cmdNew.Visible = False
            Me.cmdModify.Visible = False
            Me.cmdDelete.Visible = False
            Me.cmdPost.Visible = False

            Me.cmdPrint.Text = LoadRes(55, 0)
            Me.cmdExit.Text = LoadRes(45, 0)

        End If

    End Sub

    Private Sub ClearFields()

        ' Both selections are reset to -1, so no month or project stays chosen until the user
        ' picks one.
        cboMjesec.SelectedIndex = -1
        cboProject.SelectedIndex = -1

        txtBruto.Text = FormatNumber(0, 2)
        ' The percentage boxes get fixed default rates of 40, 60, 21.6, 15 and 15, while every
        ' amount box starts at 0.00.
        txtStOdbiciPosto.Text = FormatNumber(40, 2)
        txtStOdbici.Text = FormatNumber(0, 2)

        txtOporezivo_Posto.Text = FormatNumber(60, 2)
        txtOporezivo.Text = FormatNumber(0, 2)

        txtPIO_Posto.Text = FormatNumber(21.6, 2)
        txtPIO_Iznos.Text = FormatNumber(0, 2)

        txtPorez_Posto.Text = FormatNumber(15, 2)
        txtPorez_Iznos.Text = FormatNumber(0, 2)

        txtPrirez_Posto.Text = FormatNumber(15, 2)
        txtPrirez_Iznos.Text = FormatNumber(0, 2)

        txtNeto.Text = FormatNumber(0, 2)

        Me.cboUgovor.SelectedIndex = -1
        Me.txtBroj.Text = ""
        ' The date defaults to today in short-date format, which cmdNew also sets after loading a
        ' template.
        Me.txtDatum.Text = FormatDateTime(Now, DateFormat.ShortDate)

        cboIzvor.SelectedIndex = -1
        cboIzvor2.SelectedIndex = -1
        txtKontoNaloga.Text = ""
        Me.lbnKontoNaloga.Text = ""

    End Sub

End Class
