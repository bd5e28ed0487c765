' Manages a list of SQL Server connections that is kept in ServerManager.xml in the executable's
' folder, and hands the chosen one to the rest of the program through the current user's registry
' key. On load, PopulateLV fills the ListView from the file. PredloziKonekciju then preselects the
' row whose server matches the stored SQLServer value. New and Modify open the PN edit panel, and
' Save writes the row back into LV before SnimiXML rewrites the whole file from LV. The list is
' the working copy throughout. Continue writes the selected row's server, login, password and type
' to the registry and closes with DialogResult OK.
Imports Microsoft.Win32
Imports System.IO

Public Class ServerManagerForm
    Private Const XMLFile = "ServerManager.xml"

    ''' <summary>
    ''' The order matters: PredloziKonekciju searches LV, so it must run after PopulateLV has filled
    ''' it.
    ''' </summary>
    Private Sub ServerManagerForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Resursi()
        PopulateLV()
        PredloziKonekciju()
    End Sub

    Private Sub ServerManagerForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' F5 sets UseManager to 0 under the program's registry key, then closes the form.
        If e.KeyCode = Keys.F5 Then
            Dim MyRegKey As RegistryKey
            MyRegKey = Registry.CurrentUser.OpenSubKey(gRegistryName, True)
            MyRegKey.SetValue("UseManager", 0)
            If Not (MyRegKey Is Nothing) Then MyRegKey.Close()
            MsgBox("Server Manager Disabled")
            Me.Close()
        End If

    End Sub

    Private Sub Resursi()

        Me.Text = "FMS.Sys Server Manager "
        Me.CancelButton = cmdExit
        ColumnHeader1.Text = "Name"
        ColumnHeader2.Text = "Internet"
        ColumnHeader3.Text = "SQL Server"
        ColumnHeader4.Text = "User Name"
        ColumnHeader5.Text = "Password"
        ColumnHeader6.Text = "Port"

        lblOpis.Text = "Connection Name:"
        cbVrsta.Text = "Internet Optimized"
        lblSQLServer.Text = "SQL Server:"
        lblUser.Text = "User Name:"
        lblPassword.Text = "Password:"

        cmdNew.Text = "New"
        cmdModify.Text = "Modify"
        cmdDelete.Text = "Delete"
        cmdContinue.Text = "Continue >"
        cmdExit.Text = "Exit"

    End Sub

    ''' <summary>
    ''' If the file is missing or unreadable, ReadXml throws, ok stays False, and the list is left
    ''' empty. Focus then goes to the New button instead of the list.
    ''' </summary>
    Private Sub PopulateLV()

        Dim path As String
        path = ExtractPathName(Application.ExecutablePath)

        Dim ok As Boolean = True
        Dim ds As New DataSet
        Try
            ds.ReadXml(path & "\ServerManager.xml", XmlReadMode.Auto)
        Catch ex As Exception
            ok = False
        End Try

        'Ucitavanje podataka iz datoteke
        LV.Items.Clear()

        Dim lvitem As ListViewItem
        Dim opi As Int16 = 0
        Dim opiStr As String = ""
        ' The Port column always shows this value, whatever KonekcijaPort holds in the file.
        Dim Port As String = "1433"

        If ok Then
            For i As Int16 = 0 To ds.Tables(0).Rows.Count - 1
                lvitem = New ListViewItem
                lvitem.Text = ds.Tables(0).Rows(i).Item("KonekcijaOpis")
                ' Only 0 and 1 are mapped. Any other value keeps opiStr from the previous row, or
                ' leaves it empty for the first row.
                opi = ds.Tables(0).Rows(i).Item("KonekcijaVrsta")
                Select Case opi
                    Case 0
                        opiStr = "No"
                    Case 1
                        opiStr = "Yes"
                End Select
                lvitem.SubItems.Add(opiStr)
                lvitem.SubItems.Add(ds.Tables(0).Rows(i).Item("KonekcijaServer"))
                lvitem.SubItems.Add(ds.Tables(0).Rows(i).Item("KonekcijaKorisnik"))
                lvitem.SubItems.Add(ds.Tables(0).Rows(i).Item("KonekcijaLozinka"))
                lvitem.SubItems.Add(Port)
                LV.Items.Add(lvitem)
            Next
        End If

        ' Selects the first row by default; PredloziKonekciju may then select the row matching the
        ' registry.
        If LV.Items.Count > 0 Then
            LV.Items(0).Selected = True
            LV.Select()
        Else
            cmdNew.Select()
        End If

    End Sub

    Private Sub ClearFields()

        txtOpis.Text = ""
        cbVrsta.Checked = False
        txtSQLServer.Text = ""
        txtUser.Text = ""
        txtPassword.Text = ""

    End Sub

    ''' <summary>
    ''' True turns the form into an edit dialog: it shows the PN panel, hides the list buttons, and
    ''' relabels Continue as Save and Exit as Cancel. Setting Cancel's DialogResult to None keeps
    ''' the form open when it is clicked. False restores the browsing layout and Exit's Cancel
    ''' result.
    ''' </summary>
    Private Sub LockBasicWindow(ulaz As Boolean)

        If ulaz Then
            PN.Visible = True
            PN.Location = New Point(12, 12)
            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False
            cmdContinue.Text = "Save"
            cmdExit.Text = "Cancel"
            cmdExit.DialogResult = Windows.Forms.DialogResult.None
        Else
            PN.Visible = False
            cmdNew.Visible = True
            cmdModify.Visible = True
            cmdDelete.Visible = True
            cmdContinue.Text = "Continue"
            cmdExit.Text = "Exit"
            cmdExit.DialogResult = Windows.Forms.DialogResult.Cancel
        End If

    End Sub

    Private Sub cmdNew_Click(sender As Object, e As EventArgs) Handles cmdNew.Click

        ClearFields()
        ' "-1" in lblCode tells the Save branch of cmdContinue_Click to add a new row rather than
        ' update the selected one.
        lblCode.Text = "-1"
        cmdExit.Enabled = True
        LockBasicWindow(True)
        txtOpis.Enabled = True
        txtOpis.Select()
        txtOpis.Focus()

    End Sub

    Private Sub cmdModify_Click(sender As Object, e As EventArgs) Handles cmdModify.Click

        Modify()

    End Sub

    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click

        Delete()

    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        ' Outside edit mode, Exit ends the whole application. In edit mode it only closes the
        ' panel, and the list and file stay unchanged.
        If PN.Visible = False Then
            Me.Close()
            Application.Exit()
            End
        Else
            LockBasicWindow(False)
        End If
    End Sub

    ''' <summary>
    ''' One button with two roles, chosen by PN.Visible: in edit mode it saves, otherwise it
    ''' confirms the selected connection.
    ''' </summary>
    Private Sub cmdContinue_Click(sender As Object, e As EventArgs) Handles cmdContinue.Click

        If PN.Visible Then
            'Continue => Save klik
            Dim err As String = ""
            ' The SQL server field is not required. For example, leaving the user and password
            ' empty makes err the MM results for "User Name:" and "Password:" joined together.
            If (txtOpis.Text = "") Then
                err &= MM(lblOpis.Text)
            End If
            If (txtUser.Text = "") Then
                err &= MM(lblUser.Text)
            End If
            If (txtPassword.Text = "") Then
                err &= MM(lblPassword.Text)
            End If
            If (err <> "") Then
                WarningMessage("You did not enter the following:" & vbCr & vbLf &
                         err & vbCr & vbLf &
                         "Please enter these values.")
                Return
            End If

            If (lblCode.Text = "-1") Then
                'Nova Konekcija
                Dim sliVrsta As New ListViewItem
                sliVrsta.Text = txtOpis.Text
                If cbVrsta.Checked = True Then
                    sliVrsta.SubItems.Add("Yes")
                Else
                    sliVrsta.SubItems.Add("No")
                End If
                sliVrsta.SubItems.Add(txtSQLServer.Text)
                sliVrsta.SubItems.Add(txtUser.Text)
                ' The password column holds the EncryptString result. Modify passes it through
                ' DecryptString before editing, and the registry receives this stored form.
                sliVrsta.SubItems.Add(EncryptString(txtPassword.Text))
                sliVrsta.SubItems.Add("1433")
                LV.Items.Add(sliVrsta)
            Else
                'Modifikacija postojece konekcije
                Dim i As Integer = LV.SelectedItems(0).Index

                If cbVrsta.Checked = True Then
                    LV.Items(i).SubItems(1).Text = "Yes"
                Else
                    LV.Items(i).SubItems(1).Text = "No"
                End If
                LV.Items(i).SubItems(2).Text = txtSQLServer.Text
                LV.Items(i).SubItems(3).Text = txtUser.Text
                LV.Items(i).SubItems(4).Text = EncryptString(txtPassword.Text)
                LV.Items(i).SubItems(5).Text = "1433"
            End If
            ' Every save rewrites the file from the full list, so the file always mirrors LV after
            ' an add or an edit.
            SnimiXML()
            LockBasicWindow(False)

        Else
            'Continue is EXIT

            If LV.Items.Count = 0 Then
                Me.cmdContinue.DialogResult = Windows.Forms.DialogResult.None
                Exit Sub
            End If

            If LV.SelectedItems.Count = 0 Then
                Me.cmdContinue.DialogResult = Windows.Forms.DialogResult.None
                WarningMessage("You did not select any connections")
                Exit Sub
            End If

            Dim MyRegKey As RegistryKey

            Dim gSQLServerName As String
            gSQLServerName = LV.SelectedItems(0).SubItems(2).Text

            MyRegKey = Registry.CurrentUser.OpenSubKey(gRegistryName, True)
            MyRegKey.SetValue("SQLServer", gSQLServerName)
            MyRegKey.SetValue("SQLLogIn", LV.SelectedItems(0).SubItems(3).Text)
            MyRegKey.SetValue("SQLPassword", LV.SelectedItems(0).SubItems(4).Text)

            ' The Yes/No text from the list becomes 1/0 for SQLConnType, the same mapping SnimiXML
            ' uses for KonekcijaVrsta.
            If LV.SelectedItems(0).SubItems(1).Text = "Yes" Then
                MyRegKey.SetValue("SQLConnType", 1)
            Else
                MyRegKey.SetValue("SQLConnType", 0)
            End If

            If Not (MyRegKey Is Nothing) Then MyRegKey.Close()
            ' Setting DialogResult closes the modal form and reports OK to the caller.
            DialogResult = Windows.Forms.DialogResult.OK

        End If

    End Sub

    Private Sub Modify()

        If LV.Items.Count = 0 Then Exit Sub

        If LV.SelectedItems.Count = 0 Then
            WarningMessage("You did not select any connections")
            Exit Sub
        End If

        ' Putting the connection name into lblCode makes it differ from "-1", so Save takes the
        ' update path.
        lblCode.Text = LV.SelectedItems(0).Text
        ClearFields()
        txtOpis.Text = LV.SelectedItems(0).Text

        If LV.SelectedItems(0).SubItems(1).Text = "Yes" Then
            cbVrsta.Checked = True
        Else
            cbVrsta.Checked = False
        End If

        txtSQLServer.Text = LV.SelectedItems(0).SubItems(2).Text
        txtUser.Text = LV.SelectedItems(0).SubItems(3).Text
        ' The edit panel shows the decrypted password. Save encrypts it again, so the stored form
        ' stays consistent.
        txtPassword.Text = DecryptString(LV.SelectedItems(0).SubItems(4).Text)

        LockBasicWindow(True)
        txtOpis.Enabled = False
        txtSQLServer.Select()
        txtSQLServer.Focus()

    End Sub

    Private Sub Delete()

        If LV.SelectedItems.Count = 0 Then
            MsgBox("You did not select any connections")
            Exit Sub
        End If

        ' Removes the first selected row without asking for confirmation, then saves the file at
        ' once.
        LV.Items(LV.SelectedItems(0).Index).Remove()
        SnimiXML()

    End Sub

    ''' <summary>
    ''' Builds a new DataSet from LV with the same column names PopulateLV reads, then overwrites
    ''' the XML file. WriteSchema embeds the column types, so ReadXml with XmlReadMode.Auto restores
    ''' KonekcijaVrsta as Int16. An empty list still writes the schema with no rows.
    ''' </summary>
    Private Sub SnimiXML()

        Dim i As Int16


        Dim dsXMLTemp = New DataSet("EntManager")
        Dim drXMLTemp As DataRow
        Dim dtXMLTemp1 As DataTable
        Dim dtXMLTemp As DataTable

        'Kreair tabela
        dtXMLTemp1 = dsXMLTemp.Tables.Add("ManagerRec")
        dtXMLTemp1.Columns.Clear()
        dtXMLTemp1.Rows.Clear()

        'Kreiranje kolona
        dtXMLTemp = dtXMLTemp1

        dtXMLTemp.Columns.Add("KonekcijaOpis", System.Type.GetType("System.String"))
        dtXMLTemp.Columns.Add("KonekcijaVrsta", System.Type.GetType("System.Int16"))
        dtXMLTemp.Columns.Add("KonekcijaServer", System.Type.GetType("System.String"))
        dtXMLTemp.Columns.Add("KonekcijaKorisnik", System.Type.GetType("System.String"))
        dtXMLTemp.Columns.Add("KonekcijaLozinka", System.Type.GetType("System.String"))
        dtXMLTemp.Columns.Add("KonekcijaPort", System.Type.GetType("System.Int32"))

        For i = 0 To LV.Items.Count - 1
            drXMLTemp = dtXMLTemp.NewRow()
            drXMLTemp.Item("KonekcijaOpis") = LV.Items(i).Text
            If LV.Items(i).SubItems(1).Text = "Yes" Then
                drXMLTemp.Item("KonekcijaVrsta") = 1
            Else
                drXMLTemp.Item("KonekcijaVrsta") = 0
            End If
            drXMLTemp.Item("KonekcijaServer") = LV.Items(i).SubItems(2).Text
            drXMLTemp.Item("KonekcijaKorisnik") = LV.Items(i).SubItems(3).Text
            drXMLTemp.Item("KonekcijaLozinka") = LV.Items(i).SubItems(4).Text
            ' The "1433" text is converted to the table's Int32 column type when it is assigned.
            drXMLTemp.Item("KonekcijaPort") = LV.Items(i).SubItems(5).Text
            dtXMLTemp.Rows.Add(drXMLTemp)
        Next
        Dim path As String
        path = ExtractPathName(Application.ExecutablePath)
        dsXMLTemp.WriteXml(path & "\ServerManager.xml", XmlWriteMode.WriteSchema)
        ' Disposing here releases the in-memory copy only; the data already lives in the file.
        dtXMLTemp.Dispose()
        dsXMLTemp.Dispose()

    End Sub

    ''' <summary>
    ''' Preselects the connection that was last chosen, identified by the SQLServer value in the
    ''' registry.
    ''' </summary>
    Private Sub PredloziKonekciju()

        Dim MyRegKey As RegistryKey

        Dim gSQLServerName As String
        MyRegKey = Registry.CurrentUser.OpenSubKey(gRegistryName)
        Try
            ' If the key or the value does not exist, the call throws. The catch falls back to
            ' "0", which means "no previous choice".
            gSQLServerName = MyRegKey.GetValue("SQLServer").ToString
        Catch ex As Exception
            gSQLServerName = "0"
        End Try

        If gSQLServerName = "0" Then
            If LV.Items.Count > 0 Then
                LV.Items(0).Selected = True
                LV.Focus()
                LV.Items(0).EnsureVisible()
                LV.Items(0).Focused = True
            End If
        Else
            If LV.Items.Count > 0 Then
                For j As Int16 = 0 To LV.Items.Count - 1
                    ' The comparison is case-insensitive and stops at the first match. For
                    ' example, a stored "SRV1\SQL" selects a row whose server is "srv1\sql". If
                    ' nothing matches, the selection from PopulateLV stays.
                    If gSQLServerName.ToLower = LV.Items(j).SubItems(2).Text.ToLower Then
                        LV.Items(j).Selected = True
                        LV.Focus()
                        LV.Items(j).EnsureVisible()
                        LV.Items(j).Focused = True
                        Exit For
                    End If
                Next
            End If
        End If

    End Sub

    ''' <summary>
    ''' A double-click on a selected row acts as Continue, confirming that connection.
    ''' </summary>
    Private Sub LV_DoubleClick(sender As Object, e As EventArgs) Handles LV.DoubleClick
        If LV.SelectedItems.Count <> 0 Then
            cmdContinue_Click(sender, e)
        End If
    End Sub

    Private Sub LV_KeyDown(sender As Object, e As KeyEventArgs) Handles LV.KeyDown

        If LV.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        ' Enter on a selected row also runs Continue. If the edit panel is open, it acts as Save
        ' instead.
        If e.KeyCode = Keys.Enter Then
            cmdContinue_Click(sender, e)
        End If

    End Sub

End Class
