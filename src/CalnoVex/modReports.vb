' Holds the shared ReportDocument for printing, builds user and time stamp text for output, and
' has a private helper that reads a whole file into a byte array.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.IO

Module modReports

    Friend gReport As ReportDocument
    ''' <summary>
    ''' Read from MojaFirma.Director once, when the module is initialized, so later changes to
    ''' Director are not seen here.
    ''' </summary>
    Dim myDirektor As Object = MojaFirma.Director

    ''' <summary>
    ''' SamoDate wins over SamoUser. With both false the result is the user name, a space and Now in
    ''' current culture format.
    ''' </summary>
    Friend Function ShowUser(Optional ByVal SamoDate As Boolean = False, Optional ByVal SamoUser As Boolean = False) As String
        If SamoDate Then Return CType(Now, String)
        If SamoUser Then Return CurrentUser.UserName
        Return CurrentUser.UserName & " " & CType(Now, String)
    End Function

#Region "Print Stuff"

    ''' <summary>
    ''' The array is sized by the file length; a missing file throws from OpenRead.
    ''' </summary>
    Private Function LoadImageFromFile(ByVal FileName As String) As Byte()
        Dim fs As FileInfo = New FileInfo(FileName)
        Dim strm As FileStream = fs.OpenRead
        Dim Temp() As Byte = New Byte(CInt(strm.Length) - 1) {}
        strm.Read(Temp, 0, CInt(fs.Length))
        strm.Close()
        Return Temp
    End Function
#End Region

End Module
