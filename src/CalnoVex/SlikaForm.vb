Imports System.Data.SqlClient
Imports System.IO
Public Class SlikaForm

    'koristi se pri prikazu slika na formu za detalje tendera

    Friend MyTenderID As Integer = 0
    Friend MySlikaBroj As Integer = 1  '1=prva slika, 2=druga slika

    Private Sub SlikaForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Photo"
        PrikaziSliku()
    End Sub

    Private Sub PrikaziSliku()
        Dim mySQL As String = ""
        ' Any value other than 1 reads Slika2.
        If MySlikaBroj = 1 Then
            mySQL = "SELECT Slika FROM dbo.tblTenderi WHERE TenderID=@TenderID"
        Else
            mySQL = "SELECT Slika2 FROM dbo.tblTenderi WHERE TenderID=@TenderID"
        End If
        Dim Pr As New SqlCommand(mySQL, modDatabase.AppGetDB())
        Dim memStream As MemoryStream = Nothing
        Try
            Pr.CommandType = CommandType.Text
            Pr.Parameters.AddWithValue("@TenderID", MyTenderID)
            Dim b() As Byte = Pr.ExecuteScalar()
            memStream = New System.IO.MemoryStream(b)
            Using srcImg As Image = Image.FromStream(memStream)
                Dim Img As Image = New Bitmap(srcImg)
                PB.Image = Img
            End Using
        Finally
            Pr.Dispose()
            If memStream IsNot Nothing Then memStream.Dispose()
        End Try
        ' PB is AutoSize, so after the image is set its size equals the photo's pixel size, and
        ' the window's client area takes that size.
        Me.ClientSize = New Size(PB.Size.Width, PB.Size.Height)
        ' Placed over TenderSingleForm's top-left corner, so CenterScreen from the designer has no
        ' lasting effect.
        Me.Location = New Point(TenderSingleForm.Location.X, TenderSingleForm.Location.Y)
    End Sub

End Class
