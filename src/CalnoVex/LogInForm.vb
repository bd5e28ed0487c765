Option Strict Off
Option Explicit On

''' <summary>
''' The login dialog F_AppInit shows before the main form. The user is looked up in tblUsers by
''' LogIn, and the typed password must match Password as UsersForm stores it: "" for no password,
''' else EncryptString of the trimmed password. A match sets gUserID, fills CurrentUser and closes
''' with OK; Cancel or closing the window answers Cancel. The texts stay English because the
''' language file is loaded only after the login.
''' </summary>
Public Class LogInForm

    Private Sub LogInForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Reg As Microsoft.Win32.RegistryKey

        ' AutoLogIn is the option MojaFirmaForm stores; with it the last login is filled in.
        Reg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(gRegistryName)
        If Reg IsNot Nothing Then
            gAutoLogIn = CInt(Reg.GetValue("AutoLogIn", 0))
            If gAutoLogIn = 1 Then txtLogIn.Text = CStr(Reg.GetValue("LogIn", ""))
            Reg.Close()
        End If
    End Sub

    Private Sub LogInForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        If txtLogIn.Text = "" Then
            txtLogIn.Focus()
        ElseIf ProvjeriKorisnika(txtLogIn.Text, "") Then
            ' AutoLogIn of a user without a password needs no typing at all.
            Prijavi()
        Else
            txtPassword.Focus()
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If ProvjeriKorisnika(txtLogIn.Text, txtPassword.Text) Then
            Prijavi()
        Else
            WarningMessage("Wrong login or password.")
            txtPassword.Text = ""
            txtPassword.Focus()
        End If
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' True when a tblUsers row has this LogIn and the password matches its Password; gUserID is
    ''' then that row's UserID.
    ''' </summary>
    Friend Function ProvjeriKorisnika(ByVal LogIn As String, ByVal Password As String) As Boolean
        Dim CMD As SqlClient.SqlCommand
        Dim RDR As SqlClient.SqlDataReader
        Dim sUnos As String = ""
        Dim bRet As Boolean = False

        If LogIn.Trim = "" Then Return False
        If Password.Trim <> "" Then sUnos = EncryptString(Password.Trim)

        CMD = New SqlClient.SqlCommand("SELECT UserID, Password FROM dbo.tblUsers WHERE LogIn=@LogIn", AppGetDB)
        CMD.CommandType = CommandType.Text
        CMD.Parameters.Add("@LogIn", SqlDbType.NVarChar, 64).Value = LogIn.Trim
        RDR = CMD.ExecuteReader
        CMD.Dispose()

        Do While RDR.Read
            If NullToPrazno(RDR("Password")) = sUnos Then
                gUserID = CInt(RDR("UserID"))
                bRet = True
                Exit Do
            End If
        Loop
        RDR.Close()

        Return bRet
    End Function

    Private Sub Prijavi()
        Dim Reg As Microsoft.Win32.RegistryKey

        UserStuff.RefreshCurrentUser(gUserID)

        If gAutoLogIn = 1 Then
            Reg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(gRegistryName, True)
            If Reg IsNot Nothing Then
                Reg.SetValue("LogIn", txtLogIn.Text.Trim)
                Reg.Close()
            End If
        End If

        Sviraj("ULAZ")
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
