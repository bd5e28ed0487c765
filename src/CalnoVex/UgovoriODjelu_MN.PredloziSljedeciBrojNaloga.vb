' Suggests the next order number for a document type by taking the highest NALOG in
' dbo.tblGKMaster for that VNID and adding one.
Imports System.Data.SqlClient
Imports CalnoVex.modPomocneFunkcije

Partial Public Class UgovoriODjelu_MN
    Inherits System.Windows.Forms.Form

    Private Function PredloziSljedeciBrojNaloga(VN As String) As Integer
        Dim STR As String = ""
        Dim BrojNaloga As Integer = 0
        Dim rData As SqlDataReader
        STR = "SELECT MAX(NALOG) AS MMAX FROM dbo.tblGKMaster WHERE VNID=@VN"
        Dim SQLcommand As New SqlCommand(STR, AppGetDB)
        SQLcommand.CommandType = CommandType.Text
        ' A Nothing type is sent as an empty string, not as a null parameter.
        SQLcommand.Parameters.AddWithValue("@VN", If(VN, ""))
        rData = SQLcommand.ExecuteReader
        SQLcommand.Dispose()
        While rData.Read
            BrojNaloga = NullToNula(rData(0))
        End While
        rData.Close()
        ' For example, a stored maximum of 41 yields 42.
        BrojNaloga = BrojNaloga + 1
        Return BrojNaloga
    End Function

End Class
