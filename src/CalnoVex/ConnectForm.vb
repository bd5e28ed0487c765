''' <summary>
''' The small window F_AppVerzija shows while the database updates; Label1 tells the step.
''' </summary>
Public Class ConnectForm

End Class
