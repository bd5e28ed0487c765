' Sets up a single-instance Windows Forms application and runs checks before the main form opens.
' Startup reads a per-user registry flag that can require the server manager dialog to succeed. It
' then shows the splash form, runs application initialisation and checks the SQL Server result
' code. Failures end the process, and unhandled exceptions are shown in a message box.
Imports CalnoVex.clsFMS

Namespace My

    Partial Friend Class MyApplication

        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.ApplicationDefined)
            Me.IsSingleInstance = True
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = My.Forms.MainForm
        End Sub

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            My.Application.MinimumSplashScreenDisplayTime = 7000 'minimum display time in ms

            gRegName = My.Application.Info.ProductName
            gRegistryName = "Software\lorneTra\" & gRegName

            Dim UseManager As String = ""
            ' OpenSubKey returns Nothing when the key is absent, which makes GetValue throw. A
            ' missing value returns Nothing, which makes ToString throw. Either way the Catch
            ' falls back to "0".
            Dim regs As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(gRegistryName)
            Try
                UseManager = regs.GetValue("UseManager").ToString
            Catch ex As Exception
                UseManager = "0"
            End Try

            If regs IsNot Nothing Then regs.Close()
            If UseManager = "1" Then
                gUseManager = 1
                Dim fSrvMng As New ServerManagerForm
                fSrvMng.ShowDialog()
                ' End stops the process at once, so cancelling this dialog skips the splash form
                ' and initialisation.
                If fSrvMng.DialogResult <> DialogResult.OK Then End
            End If

            fSplash = New frmSplash
            fSplash.Show()

            If Not F_AppInit(False) Then End

            ' Only 8 and 9 change gSQLVersion. Codes 1, 2 and 3 end the application after the
            ' matching message, and any other value continues with gSQLVersion unchanged.
            Dim SQLsrvnum As Integer = SQLServerVersionMajor(gSQLServer, gSQLLogIn, gSQLPassword, gSQLConnType)
            If SQLsrvnum = 8 Then gSQLVersion = 8
            If SQLsrvnum = 9 Then gSQLVersion = 9
            If SQLsrvnum = 1 Then
                ErrorMessage("No SQL Server")
                End
            End If
            If SQLsrvnum = 2 Then
                WarningMessage("SQL Server not running")
                End
            End If
            If SQLsrvnum = 3 Then
                WarningMessage("Login failed for specified user.")
                End
            End If

            Return
        End Sub

        Private Sub MyApplication_UnhandledException(sender As Object, e As ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            ' e.ExitApplication keeps its default of True, so the application still exits after
            ' this message.
            MsgBox(e.Exception.ToString)
            Return
        End Sub
    End Class
End Namespace
