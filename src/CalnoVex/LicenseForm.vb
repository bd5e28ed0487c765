''' <summary>
''' Shows the license dialog. On load it sets captions from resources, hides OK for users whose SY
''' is 0 or 1, and fills in the account, a control key from EncryptCode over the SQL server's
''' network name and disk, and the stored key. If the app is already registered, the key is locked
''' and only Cancel is offered. Saving writes the key to Z_PrevDest, reloads the company data and
''' reruns Registracija to report the result.
''' </summary>
Public Class LicenseForm

    Dim MyReadOnly As Boolean = False
    Dim sServiceURL As String = "http://webs.licensing.example/Licence/OnLineLicencing.asmx"

    Private Sub LicenseForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Resursi()
        UserRights()
        LoadFields()
    End Sub

    Private Sub Resursi()
        Me.Text = LoadRes(185, -1)
        Me.CancelButton = cmdCancel
        Me.lblTip.Text = LoadRes(186, -1) & " " & LoadRes(192, -1)

        Me.lblRegUSer.Text = "OnLine Account:"

        Me.lblControlKey.Text = LoadRes(188, -1) & ":"
        Me.lblLicenseKey.Text = LoadRes(185, -1) & ":"

        Me.cmdCancel.Text = LoadRes(22, 0)
        Me.cmdOK.Text = LoadRes(190, 0)
    End Sub

    Private Sub UserRights()
        ' SY values 0 and 1 set MyReadOnly, which Save checks before it writes anything.
        If CurrentUser.SY = 0 Or CurrentUser.SY = 1 Then
            Me.cmdOK.Visible = False
            MyReadOnly = True
        End If
    End Sub

    Private Sub LoadFields()
        txtRegUser.Text = MojaFirma.OnLineFirma
        ' The network name is lowercased before the disk value is appended, so a change in its
        ' case does not change the control key.
        txtControlKey.Text = EncryptCode(SQLNetNameOnly().ToLower & SQLServerHDD())
        txtLicenseKey.Text = MojaFirma.Z_PrevDest

        If Not gRegistrovanaApp Then
            lblTip.Text = LoadRes(186, -1) & " " & LoadRes(192, -1)
            txtLicenseKey.ReadOnly = False
            txtControlKey.Focus()
        Else
            lblTip.Text = LoadRes(191, -1)
            txtLicenseKey.ReadOnly = True
            Me.cmdOK.Visible = False
            Me.cmdCancel.Select()
            Me.cmdCancel.Focus()


        End If
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Save()
    End Sub

    Private Sub Save()
        If MyReadOnly = True Then Exit Sub

        If gRegistrovanaApp Then
            Sviraj("IZLAZ")
            Me.Close()
            Exit Sub
        End If

        ' There is no WHERE clause, so every row of tblSingles gets the new key.
        Dim lSQl As String = "UPDATE dbo.tblSingles SET Z_PrevDest=@Licenca"

        Dim cmdSave As SqlClient.SqlCommand = New SqlClient.SqlCommand(lSQl, AppGetDB)
        Dim parametar As SqlClient.SqlParameter

        parametar = New SqlClient.SqlParameter("@Licenca", SqlDbType.NVarChar, 256) : parametar.Value = txtLicenseKey.Text : cmdSave.Parameters.Add(parametar)

        cmdSave.ExecuteNonQuery()
        cmdSave.Dispose()

        ' The data is reloaded so that Registracija checks the key just saved.
        RefreshMojaFirma()

        Registracija()
        If Not gRegistrovanaApp Then
            MsgBox(LoadRes(194, -1))
        Else
            MsgBox(LoadRes(195, -1))
            ' Errors from updating the main form's title are swallowed, and Finally still closes
            ' this dialog.
            Try
                MainForm.TitleMainForme()
            Catch ex As Exception
            Finally
                Me.Close()
            End Try
        End If
    End Sub

End Class
