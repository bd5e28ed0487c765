' Holds an ID, three name fields and a double; ToString returns Naziv, so list controls display
' that field.
Option Explicit On 
Option Strict Off
Public Class clsComboHolder
    Public ID As String
    Public Naziv As String
    Public Naziv2 As String
    Public Naziv3 As String
    Public RealniBroj As Double

    Public Overrides Function ToString() As String
        Return Naziv
    End Function
End Class
