' Runs the form's setup routines one after another when it loads, and opens help when F1 is
' pressed.
Option Explicit On

Partial Public Class PlaceFBIH
    Inherits System.Windows.Forms.Form

    Private Sub PlaceFBIH_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
        ' Only F1 is handled; keys pressed in child controls reach this handler only when the
        ' form's KeyPreview is enabled.
        If e.KeyCode = Windows.Forms.Keys.F1 Then
            CallHelp(0, Me)
        End If
    End Sub

End Class
