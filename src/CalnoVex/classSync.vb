''' <summary>
''' Checks whether a newer release is published on a server. ProvjeriVerziju reads an XML file from
''' the configured server into a DataSet and takes Verzija and Novosti from its first table. It
''' compares that version with the running assembly's major.minor.build using TrebaUpdate. It then
''' passes the result to the form through CallClient and Invoke. An empty version string reaches the
''' form both when there is no newer version and when any step fails.
''' </summary>
Public Class classSync

    Private sWebCheck As String = My.Settings.VerzijaServer
    Private NazivInfoFile As String = "fmssinfo.xml"
    Private _clientApp As Form

    Private Delegate Sub CallClientSync(ByVal Message As String, ByVal Message2 As String)
    Private _callClientVerzija As CallClientSync

    'Kostruktor
    Public Sub New(ByVal clientApp As InfoForm)
        MyBase.New()
        _clientApp = clientApp
        ' The delegate is bound to the form's VerzijaThreadEnd, so Invoke in CallClient runs that
        ' method on the form's UI thread.
        _callClientVerzija = New CallClientSync(AddressOf clientApp.VerzijaThreadEnd)
    End Sub

    Public Sub ProvjeriVerziju()
        'Current thread name
        If Threading.Thread.CurrentThread.Name = Nothing Then
            ' The name must be "Verzija" for CallClient to forward the result; a thread already
            ' carrying another name gets no callback.
            Threading.Thread.CurrentThread.Name = "Verzija"
        End If
        'Provjera verzije
        Dim sVerzija As String = ""
        Dim sVerzijaServer As String = "1.00.0000"
        Dim sNovosti As String = ""
        Dim sVerSifra As String = ""
        'Verzija
        sVerSifra = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build
        Dim ds As New DataSet
        Dim i As Integer = 0
        Try
            ds.ReadXml(sWebCheck & NazivInfoFile, XmlReadMode.Auto)
            ' Each row overwrites the previous values, so the last row wins. With no tables, or a
            ' missing column, an exception leaves sVerzija empty. With zero rows it also stays
            ' empty, and the "1.00.0000" default is never compared.
            For i = 0 To ds.Tables(0).Rows.Count - 1
                sVerzijaServer = ds.Tables(0).Rows(i)("Verzija")
                sNovosti = ds.Tables(0).Rows(i)("Novosti")
                sVerzija = "Nasao"
            Next
        Catch ex As Exception
            sVerzija = ""
        Finally
            ds.Dispose()
        End Try
        ' A parse failure inside TrebaUpdate is caught below and treated as no update.
        If sVerzija = "Nasao" Then
            Try
                If TrebaUpdate(sVerSifra, sVerzijaServer) Then
                    sVerzija = sVerzijaServer
                Else : sVerzija = ""
                End If
            Catch ex As Exception
                sVerzija = ""
            End Try
        End If
        'Javi formu sta se desava
        CallClient(Threading.Thread.CurrentThread.Name, sVerzija, sNovosti)
    End Sub
    '-----------------------------------------------------------------
    Private Sub CallClient(ByVal ThreadName As String, ByVal Message As String, ByVal Message2 As String)
        Try
            Select Case ThreadName
                Case "Verzija"
                    Try
                        ' Invoke blocks until the form's method returns. Errors there are
                        ' swallowed so reporting cannot fail the worker.
                        _clientApp.Invoke(_callClientVerzija, New Object() {Message, Message2})
                    Catch ex As Exception
                    End Try
            End Select
        Catch ex As Exception
        End Try
        ' Sleep(0) gives up the rest of this thread's time slice.
        Threading.Thread.Sleep(0)
    End Sub
    ''' <summary>
    ''' Both strings need at least two dots with numeric parts, otherwise Substring or CShort throws
    ''' and the caller treats it as no new version.
    ''' </summary>
    Private Function TrebaUpdate(ByVal ver1 As String, ByVal ver2 As String) As Boolean
        TrebaUpdate = False
        Dim sindex As Short
        Dim sindex2 As Short
        Dim sVer1Major, sVer1Minor, sVer1Bugfix As Short
        Dim sVer2Major, sVer2Minor, sVer2Bugfix As Short
        sindex = ver1.IndexOf(".")
        ' ver1.Length - (ver1.Length - sindex) equals sindex, so this is the text before the first
        ' dot. For "2.10.5": sindex=1 and major is "2". Then sindex2=2+1+1=4, minor is
        ' Substring(2, 2)="10" and bugfix is Substring(5)="5".
        sVer1Major = CShort(ver1.Substring(0, ver1.Length - (ver1.Length - sindex)))
        sindex2 = ver1.Substring(sindex + 1).IndexOf(".") + 1 + sindex
        sVer1Minor = CShort(ver1.Substring(sindex + 1, sindex2 - sindex - 1))
        sVer1Bugfix = CShort(ver1.Substring(sindex2 + 1))
        sindex = ver2.IndexOf(".")
        sVer2Major = CShort(ver2.Substring(0, ver2.Length - (ver2.Length - sindex)))
        sindex2 = ver2.Substring(sindex + 1).IndexOf(".") + 1 + sindex
        sVer2Minor = CShort(ver2.Substring(sindex + 1, sindex2 - sindex - 1))
        sVer2Bugfix = CShort(ver2.Substring(sindex2 + 1))
        ' Parts are compared numerically from major down to bugfix, and equal versions give False.
        ' With server 2.10.0 and local 2.9.9, major ties and minor 10>9 gives True, where a string
        ' comparison would not.
        If sVer2Major <> sVer1Major Then
            TrebaUpdate = sVer2Major > sVer1Major
        ElseIf sVer2Minor <> sVer1Minor Then
            TrebaUpdate = sVer2Minor > sVer1Minor
        Else
            TrebaUpdate = sVer2Bugfix > sVer1Bugfix
        End If
    End Function

End Class
