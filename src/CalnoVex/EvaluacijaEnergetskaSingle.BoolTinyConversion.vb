' Converts this form's Boolean values to and from 0/1 Int16 flags.
Partial Class EvaluacijaEnergetskaSingle
    Inherits System.Windows.Forms.Form

    Private Function BoolToTiny(ByVal Ulaz As Boolean) As Int16
        BoolToTiny = If(Ulaz, 1, 0)
    End Function

    Private Function TinyToBool(ByVal Ulaz As Int16) As Boolean
        ' Only exactly 1 gives True; any other value, such as 2 or -1, gives False.
        TinyToBool = If(Ulaz = 1, True, False)
    End Function

End Class
