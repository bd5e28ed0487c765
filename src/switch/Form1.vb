''' <summary>
''' Updates one installed application in place. On load it scans its own folder for a file from a
''' fixed list of executable names and keeps that name in GdjeSam. PokreniUpdate then asks a running
''' process of that name to close and copies the same-named file from the user's temp folder over
''' the copy next to this program. It then starts that file and exits. GdjeSam must be set by
''' VratiGdjeSam before PokreniUpdate runs, and an empty name skips the update. Button1 reruns the
''' same sequence with the stored name.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' An empty string means no listed executable was found. The value is shared by Load,
    ''' PokreniUpdate and Button1.
    ''' </summary>
    Dim GdjeSam As String = ""
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblTip.Text = "Provjeravam sistem..."
        ' Refresh repaints the label immediately, because Load runs before the form's message loop
        ' has drawn anything.
        lblTip.Refresh()
        GdjeSam = VratiGdjeSam()
        lblTip.Text = GdjeSam
        lblTip.Refresh()
        PokreniUpdate()
    End Sub

    Private Sub PokreniUpdate()
        If GdjeSam <> "" Then
            RadiLiProces(GdjeSam)
            'cekaj 3 sekunde - da app ima vremena da se ugasi
            Dim end_time As Date
            ' This loop keeps repainting the form for three seconds after the close request,
            ' giving the target time to release its file before it is overwritten.
            end_time = DateAdd("s", 3, Now)
            Do While (Now <= end_time)
                Refresh()
            Loop
            lblTip.Text = "Kopiram..."
            lblTip.Refresh()
            ' If the copy throws, for example while the target file is still locked, the message
            ' is shown and End stops the program before anything is launched.
            Try
                'kopiraj setup.exe u directory aplikacije
                FileCopy(System.IO.Path.GetTempPath & GdjeSam, My.Application.Info.DirectoryPath & "\" & GdjeSam)
            Catch ex As Exception
                MsgBox("Azuriranje nije uspjelo. Molimo Pokusajte ponovo")
                End
            End Try
            'cekaj 2 sekunde - da ne moze pokrenuti app prebrzo prije nego sto kopiranje fajla prestane.
            end_time = DateAdd("s", 2, Now)
            Do While (Now <= end_time)
                Refresh()
            Loop
            lblTip.Text = "Izvršavam..."
            lblTip.Refresh()
            ' A failure to start the copied file is swallowed, so control still reaches
            ' Application.Exit.
            Try
                'izvrši update
                Process.Start(System.IO.Path.Combine(My.Application.Info.DirectoryPath, GdjeSam))
            Catch ex As Exception

            End Try
        Else
            MsgBox("Nisam nigdje")
        End If
        Application.Exit()
    End Sub
    Private Function VratiGdjeSam() As String
        Dim gdjesam As String = ""
        'path aplikacije
        Dim apppath As System.IO.DirectoryInfo
        apppath = New System.IO.DirectoryInfo(My.Application.Info.DirectoryPath)

        'loop kroz sva exe koja se podudaraju
        Dim fsi As System.IO.FileSystemInfo
        ' Entries are checked in the order GetFileSystemInfos returns them, and most matches end
        ' the loop at once. A WebLink.exe match does not exit, so a later listed name can replace
        ' it.
        For Each fsi In apppath.GetFileSystemInfos
            Select Case fsi.Name
                Case "RealEstateSys.exe"
                    gdjesam = fsi.Name
                    Exit For

                Case "CalnoVex.exe"
                    gdjesam = fsi.Name
                    Exit For

                Case "HSLPrenos.exe"
                    gdjesam = fsi.Name
                    Exit For

                Case "ServisiSys.exe"
                    gdjesam = fsi.Name
                    Exit For

                Case "ELPOS.exe"
                    gdjesam = fsi.Name
                    Exit For

                Case "WebLink.exe"
                    gdjesam = fsi.Name
            End Select

        Next
        'vrati gdje ga nasao. ako ga nije nasao vraca ""
        Return gdjesam
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        PokreniUpdate()
    End Sub
    Private Sub RadiLiProces(ByVal ImeProcesaNormalnoNapisano As String)
        Try
            'loop kroz sve procese
            Dim pc As Process
            For Each pc In Process.GetProcesses
                'Ako se podudaraju - ugasi proces i izadi
                If pc.ProcessName.ToLower = System.IO.Path.GetFileNameWithoutExtension(ImeProcesaNormalnoNapisano).ToLower Then
                    ' Only the first matching process is asked to close its main window. The
                    ' method then waits two seconds and returns without checking that the process
                    ' ended.
                    pc.CloseMainWindow()
                    System.Threading.Thread.Sleep(2000)
                    Exit Sub
                End If
            Next
        Catch ex As Exception
            ' This runs when enumerating or reading processes throws. The user is asked to close
            ' the application by hand, and the update still continues afterwards.
            MessageBox.Show("Nemoguće je provjeriti da li " & ImeProcesaNormalnoNapisano & " aplikacija trenutno radi." & vbCrLf & "Molimo Vas da ugasite " & ImeProcesaNormalnoNapisano & " aplikaciju prije pokretanja ovog update programa." & vbCrLf & ex.Message, "GRESKA", MessageBoxButtons.OK)
        End Try
    End Sub

End Class
