Partial Public Class EvaluacijaSingleForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' An evaluator's name becomes the title of that evaluator's tab, as LoadFields does for a saved
    ''' name. An empty name leaves the tab's title as it is.
    ''' </summary>
    Private Sub txtN_EV_IME_LostFocus(sender As Object, e As EventArgs) Handles txtN_EV1_IME.LostFocus, txtN_EV2_IME.LostFocus,
         txtN_EV3_IME.LostFocus, txtN_EV4_IME.LostFocus, txtN_EV5_IME.LostFocus, txtN_EV6_IME.LostFocus, txtN_EV7_IME.LostFocus
        Dim Ime As Control = CType(sender, Control)
        If Ime.Text.Trim <> "" Then Ime.Parent.Text = Ime.Text
    End Sub

End Class
