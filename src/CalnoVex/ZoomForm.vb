''' <summary>
''' A larger window for editing the text of one box. The caller sets MyTekst and _prenesi; Save
''' hands the edited text back through _prenesi and closes, Exit closes without handing it back.
''' </summary>
Public Class ZoomForm

    Friend MyTekst As String = ""
    Friend _prenesi As PrenesiDelegat = Nothing

    Private Sub ZoomForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cmdSave.Text = LoadRes(55, -1)
        cmdExit.Text = LoadRes(22, -1)
        txtTekst.Text = MyTekst
        txtTekst.SelectionStart = 0
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        If _prenesi IsNot Nothing Then
            _prenesi(txtTekst.Text)
        End If
        Me.Close()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

End Class
