' The login that F_AppInit shows (LogInForm): a wrong password is refused and the dialog stays; the right one
' fills CurrentUser and answers OK.
<Collection("StandIn")>
Public Class LogInTests

    Public Sub New(db As StandIn)
    End Sub

    <Fact>
    Public Sub WrongPasswordIsRefusedAndTheRightOneFillsCurrentUser()
        Using ui As New Ui
            UserStuff.CurrentUser = New clsUSER
            Using f As New LogInForm
            ui.OnDialog("LogInForm", Sub(d)
                                         f.txtLogIn.Text = "admin"
                                         f.txtPassword.Text = "wrong"
                                         f.cmdOK.PerformClick()
                                         Assert.True(f.Visible)
                                         f.txtPassword.Text = "admin"
                                         f.cmdOK.PerformClick()
                                     End Sub)
            Assert.Equal(DialogResult.OK, f.ShowDialog())
            Assert.Contains(ui.Messages, Function(m) m.Contains("Wrong login or password"))
            Assert.Equal("admin", UserStuff.CurrentUser.Login)
            Assert.Equal(1, gUserID)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub CancelAnswersCancel()
        Using ui As New Ui
            Using f As New LogInForm
            ui.OnDialog("LogInForm", Sub(d) f.cmdCancel.PerformClick())
            Assert.Equal(DialogResult.Cancel, f.ShowDialog())
            End Using
        End Using
    End Sub
End Class
