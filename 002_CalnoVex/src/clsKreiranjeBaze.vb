Partial Public Class clsKreiranjeBaze
  Public Delegate Sub ERRORREventHandler(ByVal lngError As String, ByVal OpisGreske As String)
  ''' <summary>
  ''' bAfterBefore is ByRef, so a handler's change reaches the raiser.
  ''' </summary>
  Public Delegate Sub ProgressEventHandler(ByVal Status As String, ByRef bAfterBefore As Boolean, ByVal sAdditionalText As String)
End Class
