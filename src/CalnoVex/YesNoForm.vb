''' <summary>
''' Two-button dialog whose captions come from resources 56 and 57; each button only closes the
''' form.
''' </summary>
Public Class YesNoForm

    Private Sub frmYesNo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            cmdDa.Text = LoadRes(56, -1) '* HR DA
            cmdNe.Text = LoadRes(57, -1) 'HR NE

        Catch ex As Exception
            ' If either lookup throws, both captions fall back to English, even one that had
            ' already loaded.
            cmdDa.Text = "Yes"
            cmdNe.Text = "No"
        End Try
    End Sub

    Private Sub cmdDa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDa.Click
        Me.Close()
    End Sub

    Private Sub cmdNe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNe.Click
        Me.Close()
    End Sub
End Class
