' Handles form events: loading runs the form's setup calls in the order listed, ending with the
' header and list-view fill, and pressing F1 calls CallHelp for this form.
Partial Public Class NewPlaceFBIH
    Inherits System.Windows.Forms.Form

    Private Sub PlaceFBIH_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Resursi()
        UserRights()
        PopulateCBOGodine()
        PopulateCBOMjesec()
        PopulateCBODio()
        PopulateLB()
        LoadZag()
        PopulateLV()
    End Sub

    Private Sub OvaForma_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Form-level KeyDown sees keys pressed in child controls only when KeyPreview is True.
        If e.KeyCode = Keys.F1 Then
            CallHelp(0, Me)
        End If
    End Sub

End Class
