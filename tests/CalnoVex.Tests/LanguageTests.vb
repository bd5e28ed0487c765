' LoadRes gives a key that no language file holds as its marker (the texts of the files themselves show in the start
' tests, in the main window's title).
Public Class LanguageTests

    <Fact>
    Public Sub KeyNoLanguageFileHoldsShowsAsItsMarker()
        Assert.Equal("??-99999-??", JeziciStuff.LoadRes("99999"))
    End Sub
End Class
