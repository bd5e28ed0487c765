''' <summary>
''' The application's own class that My.MyApplication imports (Imports CalnoVex.clsFMS). The start
''' uses no member of it.
''' </summary>
Public Class clsFMS

End Class
