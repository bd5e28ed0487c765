Imports System
Imports System.Net
Imports System.IO
Imports System.Data.SqlClient
Imports ICSharpCode.SharpZipLib.Zip
Imports Microsoft.Win32
Imports DevExpress.XtraReports
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraReports.UI


''' <summary>
''' Checks a remote server for a newer program version and, when the user asks, downloads and
''' applies it. On load the form reads the running assembly version and fetches an XML info file
''' from the configured server. It compares the two versions to decide whether the update button is
''' enabled. The update button runs a chain of steps: fetch helper files into the program folder,
''' download the main zip into the temp folder, extract its entries there, then start switch.exe and
''' exit; each step runs only if the one before returned True. Every download goes through
''' DownLoadUpdate, which streams to disk, drives PG1 and returns an error text that is empty on
''' success.
''' </summary>
Public Class LiveUpdateForm
    ''' <summary>
    ''' Read by cmdExit_Click: the value "PocetakAplikacije" makes Exit end the whole application,
    ''' and any other value only closes this form.
    ''' </summary>
    Friend MyPosiljalac As String = ""
    ''' <summary>
    ''' Placeholder until CheckFirst overwrites it with the server's version; it stays unchanged if
    ''' the info file has no rows.
    ''' </summary>
    Dim InternetVerzija As String = "1.00.0000"
    Dim TrenutnaVerzija As String = ""
    Dim ApplicationPath As String = ""
    ''' <summary>
    ''' File names are appended to this setting with no separator, so the setting must already end
    ''' with one.
    ''' </summary>
    Dim sWebCheck As String = My.Settings.LiveUpdateServer
    Dim sWebCheckCommon As String = My.Settings.LiveUpdateServer
    Dim MainRegistry As String = "Software\lorneTra\FMS.Sys"
    Dim DefaultApplicationPath As String = "c:\Program files\lorneTra\FMS.Sys"
    Dim NazivInfoFile As String = "fmssinfo.xml"
    Dim NazivLiveFile As String = "liveinfo.txt"
    Dim NazivZipFile As String = "CalnoVex.zip"
    Dim NazivExeFile As String = "CalnoVex.exe"
    ''' <summary>
    ''' GetTempPath ends with a backslash, so file names are appended directly, as with
    ''' ApplicationPath.
    ''' </summary>
    Dim TempPath As String = System.IO.Path.GetTempPath()
    Dim Novosti As String = ""


  ''' <summary>
  ''' ProcitajRegistry must run before CheckFirst, because CheckFirst compares against
  ''' TrenutnaVerzija.
  ''' </summary>
  Private Sub LiveUpdateForm_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
    Windows.Forms.Cursor.Current = Cursors.WaitCursor
    Call Resursi()
    Call ProcitajRegistry()
    If CheckFirst() = True Then
      cmdUpdate.Enabled = True
      lblTip.Text = "Postoji nova verzija programa na Internetu. Kliknite na Pokreni."
      lblNovosti.Visible = True
      lblNovosti.Text = Novosti
    Else
      cmdUpdate.Enabled = False
    End If
    Windows.Forms.Cursor.Current = Cursors.Default
  End Sub


  Private Sub Resursi()
    Me.Text = "FMS.Sys Live Update"
    cmdExit.Text = "Izlaz"
    cmdUpdate.Text = "Pokreni"

    lblTip.Text = "Provjeravam verziju na Internetu..."

    lblProgress.Visible = False
    PG1.Visible = False
  End Sub

  Private Sub ProcitajRegistry()
    TrenutnaVerzija = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build

    ApplicationPath = My.Application.Info.DirectoryPath & "\"
  End Sub

  Private Function CheckFirst() As Boolean
    Dim ret As Boolean = False

    ' Refresh forces a repaint now, because the blocking network read below runs on the UI thread.
    lblTip.Text = "Provjeramam Internet konekciju i verziju programa..."
    lblTip.Refresh()

    Dim ds As DataSet = New DataSet
    Dim BR As Int32 = 0

    Try
      ' If the file has several rows the last row wins; no rows leaves ret False; a missing column
      ' throws and is reported the same way as a connection failure.
      ds.ReadXml(sWebCheck & NazivInfoFile, XmlReadMode.Auto)
      For BR = 0 To ds.Tables(0).Rows.Count - 1
        InternetVerzija = ds.Tables(0).Rows(BR).Item("Verzija")
        Novosti = ds.Tables(0).Rows(BR).Item("Novosti")
        ret = True
      Next
    Catch xex As Exception
      ret = False
      lblTip.Text = "Greška kod konektiranja na Live Server. Provjerite vašu Internet konekciju."
    Finally
      ds.Dispose()
    End Try

    If ret = True Then
      ' The force checkbox overrides the version test only after the info file was read
      ' successfully.
      If TrebaUpdate(TrenutnaVerzija, InternetVerzija) Or chkForceMain.Checked = True Then
        ret = True
      Else
        lblTip.Text = "Vaša verzija programa je već najnovija verzija."
        ret = False
      End If
    End If

    Return ret
  End Function

  ''' <summary>
  ''' A step runs only when the one before returned True; an exception from any of them, including a
  ''' failed HTTP request inside DownLoadUpdate, ends up in the message box below.
  ''' </summary>
  Private Sub cmdUpdate_Click(sender As System.Object, e As System.EventArgs) Handles cmdUpdate.Click
    Try
      If DownloadCommon() = True Then
        If DownloadMainZip() = True Then
          If OdPakirajZipFile() = True Then
            ZatvoriPokreniSwitch()
          End If
        End If
      End If
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try

  End Sub

  Private Function DownloadCommon() As Boolean
    Dim ret As Boolean = True
    Dim PosGreske As String = ""
    Dim NazivFile As String = ""

    lblProgress.Visible = True
    lblProgress.Text = ""
    lblProgress.Refresh()
    Me.Text = "Provjeravam Zip Library..."
    lblTip.Text = "Ažuriranje u toku..."
    lblTip.Refresh()

    'ICSharpCode.SharpZipLib.dll
    NazivFile = "ICSharpCode.SharpZipLib.dll"
    ' The zip library is fetched when it is missing or when forced; switch.exe below is fetched
    ' only when missing, so forcing does not download it again.
    If File.Exists(My.Application.Info.DirectoryPath & "\" & NazivFile) = False Or chkForceMain.Checked = True Then
      Me.Text = "Download " & NazivFile & "..."
      PosGreske = DownLoadUpdate(sWebCheckCommon & NazivFile, NazivFile, ApplicationPath)
      If PosGreske <> "" Then
        ret = False
        Me.Text = "FMS.Sys Live Update"
        lblTip.Text = PosGreske
        lblTip.Refresh()
      Else
        ret = True
      End If
    Else
      ret = True
    End If

    ' Returns early so that a library failure leaves its message in lblTip and switch.exe is not
    ' tried.
    If ret = False Then
      Return ret
    End If

    'switch.exe
    NazivFile = "switch.exe"
    If File.Exists(My.Application.Info.DirectoryPath & "\" & NazivFile) = False Then
      Me.Text = "Download " & NazivFile & "..."
      PosGreske = DownLoadUpdate(sWebCheckCommon & NazivFile, NazivFile, ApplicationPath)
      If PosGreske <> "" Then
        ret = False
        Me.Text = "FMS.Sys Live Update"
        lblTip.Text = PosGreske
        lblTip.Refresh()
      Else
        ret = True
      End If
    Else
      ret = True
    End If

    Return ret
  End Function

  Private Function DownloadMainZip() As Boolean
    Dim ret As Boolean = False
    Dim PosGreske As String = ""

    lblProgress.Text = "Prebacujem Zip..."
    lblProgress.Refresh()
    ' The main zip goes to the temp folder, not the program folder, and OdPakirajZipFile reads it
    ' from there.
    PosGreske = DownLoadUpdate(sWebCheck & NazivZipFile, NazivZipFile, TempPath)
    If PosGreske <> "" Then
      ret = False
      lblProgress.Text = ""
      lblProgress.Refresh()
      lblTip.Text = PosGreske
      lblTip.Refresh()
    Else
      ret = True
    End If

    Return ret
  End Function


  Private Function OdPakirajZipFile() As Boolean
    Dim ret As Boolean = False
    lblProgress.Text = "Obrađujem Zip..."
    lblProgress.Refresh()
    Dim FS As FileStream = Nothing
    Dim FClass As System.IO.FileStream = Nothing
    Try
      FS = New FileStream(TempPath & NazivZipFile, FileMode.Open)
      Dim ZS As New ZipInputStream(FS)
      Dim ZE As ZipEntry
      ZE = ZS.GetNextEntry()
      Do Until ZE Is Nothing

        ' GetFileName drops any folder part of the entry, so every entry lands flat in the temp
        ' folder and entries that share a name overwrite each other.
        Dim FileName As String = Path.GetFileName(ZE.Name) ' Name part
        Dim FileDiskName As String

        Dim FileExtension As String = Path.GetExtension(FileName).Replace(".", "")
        FileDiskName = System.IO.Path.GetTempPath & FileName

        ' Clears a read-only attribute before deleting. A failure here is ignored, so any real
        ' problem shows up at File.Create and goes to the outer Catch.
        Try
          If File.Exists(FileDiskName) Then
            File.SetAttributes(FileDiskName, FileAttributes.Normal)
            File.Delete(FileDiskName)
          End If
        Catch ex As Exception
        End Try

        Dim BufferSize As Integer = 2048
        ' VB array bounds are inclusive, so this buffer holds 2049 bytes. BufferSize is then
        ' reused as the count of bytes read, and copying stops when Read returns 0.
        Dim Buffer(BufferSize) As Byte
        FClass = File.Create(FileDiskName)
        BufferSize = ZS.Read(Buffer, 0, Buffer.Length)
        Do While (BufferSize > 0)
          FClass.Write(Buffer, 0, BufferSize)
          BufferSize = ZS.Read(Buffer, 0, Buffer.Length)
        Loop
        FClass.Flush()
        FClass.Close()
        ZE = ZS.GetNextEntry()
      Loop
      ZS.Close()
      ZS.Dispose()
      ret = True
    Catch ex As Exception
      ret = False
      ' Closes any open handles so the zip and the partial output are not left locked, then shows
      ' the full exception text.
      If FClass IsNot Nothing Then
        FClass.Close()
      End If
      If FS IsNot Nothing Then
        FS.Close()
      End If
      lblProgress.Text = ""
      lblProgress.Refresh()
      lblTip.Text = "Greška kod obrade Zip datoteke: " & ex.ToString
      lblTip.Refresh()
    End Try

    Return ret
  End Function

  Private Sub ZatvoriPokreniSwitch()
    lblProgress.Text = "Pokrećem switch file..."
    lblProgress.Refresh()
    Try
      ' If the start fails the form stays open with the message. On success, End stops the process
      ' at once instead of waiting for the message loop to wind down.
      Process.Start(ApplicationPath & "switch.exe")
    Catch ex As Exception
      lblTip.Text = ex.Message
      lblTip.Refresh()
      Exit Sub

    End Try

    Application.Exit()
    End
  End Sub


  ''' <summary>
  ''' Downloads URLFajl to AppPath &amp; SnimljenoIme and returns "" on success or an error text.
  ''' The request and response calls come before any Try, so HTTP failures are thrown to the caller
  ''' instead of returned.
  ''' </summary>
  Private Function DownLoadUpdate(URLFajl As String, SnimljenoIme As String, AppPath As String) As String
    Dim ret As String
    Dim Myrequest As HttpWebRequest = WebRequest.Create(URLFajl)
    Dim myproxy As New System.Net.WebProxy
    myproxy = WebProxy.GetDefaultProxy()
    Myrequest.Proxy = myproxy
    Dim Myresponse As HttpWebResponse = Myrequest.GetResponse()
    Dim br As System.IO.Stream, fs As System.IO.FileStream
    br = Myrequest.GetResponse().GetResponseStream()
    Dim bBuffer As Byte() = New Byte(999) {}
    Dim iBytesRead As Integer
    Dim iTotalBytesRead As Long = 0
    Dim Szinenjo As String
    Dim Greska As String = ""
    Szinenjo = AppPath
    ' ContentLength is -1 when the server sends no length; Maximum then keeps its default and the
    ' clamp below holds Value there.
    Dim kolicinaDownBytes As Long = Myresponse.ContentLength
    PG1.Visible = True
    PG1.Value = 0
    If kolicinaDownBytes > 0 Then PG1.Maximum = kolicinaDownBytes
    Try
      ' An existing file is deleted first. If that fails, a fixed message is returned before
      ' anything is written.
      If File.Exists(Szinenjo & SnimljenoIme) Then
        File.Delete(Szinenjo & SnimljenoIme)
      End If
    Catch ex As Exception
      Greska = "Nemate pravo pisanja po disku"
      ret = Greska
      Myresponse.Close()
      Return ret
    End Try
    Try
      Dim PathLocal As String = Szinenjo & SnimljenoIme
      fs = New System.IO.FileStream(PathLocal, System.IO.FileMode.Create)
      Dim info As FileInfo = New FileInfo(PathLocal)
      ' The Temporary attribute is set on the file as soon as it is created.
      info.Attributes = FileAttributes.Temporary
      Dim BrojUcitanih As Int32
      Do
        ' For a 2,500-byte file, reads return 1000, 1000, 500 and then 0. The last pass writes
        ' nothing and ends the loop.
        BrojUcitanih = br.Read(bBuffer, 0, 1000)
        iBytesRead = BrojUcitanih
        fs.Write(bBuffer, 0, BrojUcitanih)
        ' Clamps Value to Maximum, because a ProgressBar throws when Value goes past its Maximum.
        If PG1.Value + BrojUcitanih <= PG1.Maximum Then
          PG1.Value += BrojUcitanih
        Else
          PG1.Value = PG1.Maximum
        End If
        ' CInt rounds, so 1,500 bytes shows as 1kb (1.46 rounds to 1).
        lblProgress.Text = "Download u toku: " & CInt(PG1.Value / 1024) & "kb" & " od " & CInt(Myresponse.ContentLength / 1024) & "kb"
        iTotalBytesRead += iBytesRead
        lblProgress.Refresh()
        PG1.Update()
        ' DoEvents keeps the window painting during the download, so clicks can also be handled
        ' before this call returns.
        Application.DoEvents()
      Loop While iBytesRead <> 0
    Catch ex As Exception
      Greska = ex.Message
    End Try
    If fs IsNot Nothing Then
      ' Close the OutStream
      fs.Close()
    End If
    If Not Myresponse Is Nothing Then
      Myresponse.GetResponseStream.Close()
    End If
    If br IsNot Nothing Then
      br.Close()
    End If
    ' Greska is still empty unless the write loop threw.
    ret = Greska

    Return ret
  End Function


  ''' <summary>
  ''' Returns a reader over the response body, or Nothing if the request or the reader fails; the
  ''' caller must close the reader.
  ''' </summary>
  Private Function CheckUpdateFajl(URL As String) As StreamReader
    Dim ret As StreamReader
    Dim Myrequest As HttpWebRequest = WebRequest.Create(URL)
    Dim myproxy As New System.Net.WebProxy
    WebProxy.GetDefaultProxy()
    Myrequest.Proxy = myproxy

    Dim stream As IO.Stream
    Dim streamReader As IO.StreamReader

    Try
      ' Use the response object to stream down the requested page
      stream = Myrequest.GetResponse().GetResponseStream()
    Catch ex As Exception
      ' Exit
      ret = Nothing
      Return ret
    End Try

    Try
      ' Provide a check on the stream before we fetch (Try-Catch overkill)
      streamReader = New IO.StreamReader(stream)
    Catch ex As Exception
      ' Exit
      ret = Nothing
      Return ret
    End Try

    ret = streamReader

    Return ret
  End Function

  ''' <summary>
  ''' Returns True only when ver2 is strictly newer than ver1, comparing major, then minor, then
  ''' build as numbers. For local "2.5.17" and remote "2.10.3" the majors match and minor 10 &gt; 5
  ''' gives True, which a plain string comparison would get wrong. A string without two dots makes
  ''' Substring throw, and a part above 32767 overflows Int16.
  ''' </summary>
  Private Function TrebaUpdate(ver1 As String, ver2 As String) As Boolean
    Dim ret As Boolean = False
    Dim Ind As Int16
    Dim Ind2 As Int16
    Dim MajorVerzija1 As Int16
    Dim MinorVerzija1 As Int16
    Dim BuildVerzija1 As Int16
    Dim MajorVerzija2 As Int16
    Dim MinorVerzija2 As Int16
    Dim BuildVerzija2 As Int16

    Ind = ver1.IndexOf(".")
    ' Equivalent to Substring(0, Ind); for "1.00.0000", Ind is 1 and the major part is "1".
    MajorVerzija1 = ver1.Substring(0, ver1.Length - (ver1.Length - Ind))
    ' Turns the second dot's position inside the remainder into an absolute index: for
    ' "1.00.0000", 2 + 1 + 1 = 4, so minor is "00" and build is "0000".
    Ind2 = CInt(ver1.Substring(Ind + 1).IndexOf(".")) + 1 + Ind
    MinorVerzija1 = ver1.Substring(Ind + 1, Ind2 - Ind - 1)
    BuildVerzija1 = ver1.Substring(Ind2 + 1)

    Ind = ver2.IndexOf(".")
    MajorVerzija2 = ver2.Substring(0, ver2.Length - (ver2.Length - Ind))
    Ind2 = CInt(ver2.Substring(Ind + 1).IndexOf(".")) + 1 + Ind
    MinorVerzija2 = ver2.Substring(Ind + 1, Ind2 - Ind - 1)
    BuildVerzija2 = ver2.Substring(Ind2 + 1)

    If MajorVerzija2 > MajorVerzija1 Then
      ret = True
    ElseIf MajorVerzija2 = MajorVerzija1 Then
      If MinorVerzija2 > MinorVerzija1 Then
        ret = True
      ElseIf MinorVerzija2 = MinorVerzija1 Then
        If BuildVerzija2 > BuildVerzija1 Then
          ret = True
        End If

      End If
    End If

    Return ret
  End Function

  Private Sub chkForceMain_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkForceMain.CheckedChanged
    ' Checking the box enables Update; unchecking it does not disable the button again.
    If chkForceMain.Checked = True Then
      cmdUpdate.Enabled = True
    End If
  End Sub

  Private Sub cmdExit_Click(sender As System.Object, e As System.EventArgs) Handles cmdExit.Click
    If MyPosiljalac = "PocetakAplikacije" Then
      Windows.Forms.Application.Exit()
      End
    Else
      Me.Close()
    End If
  End Sub

  ''' <summary>
  ''' Reinstalls the shared components through the picture click. MsgBox returns 6 for Yes (full
  ''' set), 7 for No (stop) and 2 for Cancel (common files only).
  ''' </summary>
  Private Sub PictureBox1_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox1.Click
    Dim Aj As Int32 = 0
    Dim NazivFajla As String = ""
    Dim PosGreske As String = ""
    Dim ForceFull As Boolean = False

    Aj = MsgBox("Update Components? Yes:Full  Cancel: Only Common  No: No Install", MsgBoxStyle.YesNoCancel, "CONFIRM")
    If Aj = 7 Then
      Exit Sub
    End If
    If Aj = 6 Then
      ForceFull = True
    End If

    Try
      ' The common files are downloaded whether or not they already exist. The first failure shows
      ' its message and stops, and files fetched before it stay in place.
      NazivFajla = "AxShockwaveFlashObjects.dll"
      Me.Text = "Download " & NazivFajla & "..."
      PosGreske = DownLoadUpdate(sWebCheckCommon & NazivFajla, NazivFajla, ApplicationPath)
      If PosGreske <> "" Then
        MsgBox(PosGreske)
        Me.Text = "FMS.Sys Live Update"
        Exit Sub
      End If

      NazivFajla = "ICSharpCode.SharpZipLib.dll"
      Me.Text = "Download " & NazivFajla & "..."
      PosGreske = DownLoadUpdate(sWebCheckCommon & NazivFajla, NazivFajla, ApplicationPath)
      If PosGreske <> "" Then
        MsgBox(PosGreske)
        Me.Text = "FMS.Sys Live Update"
        Exit Sub
      End If

      NazivFajla = "stdole.dll"
      Me.Text = "Download " & NazivFajla & "..."
      PosGreske = DownLoadUpdate(sWebCheckCommon & NazivFajla, NazivFajla, ApplicationPath)
      If PosGreske <> "" Then
        MsgBox(PosGreske)
        Me.Text = "FMS.Sys Live Update"
        Exit Sub
      End If

      NazivFajla = "switch.exe"
      Me.Text = "Download " & NazivFajla & "..."
      PosGreske = DownLoadUpdate(sWebCheckCommon & NazivFajla, NazivFajla, ApplicationPath)
      If PosGreske <> "" Then
        MsgBox(PosGreske)
        Me.Text = "FMS.Sys Live Update"
        Exit Sub
      End If

      'AKo je potrbno
      If ForceFull = True Then
        NazivFajla = "DevExpress.Charts.v20.2.Core.dll"
        Me.Text = "Download " & NazivFajla & "..."
        PosGreske = DownLoadUpdate(sWebCheckCommon & NazivFajla, NazivFajla, ApplicationPath)
        If PosGreske <> "" Then
          MsgBox(PosGreske)
          Me.Text = "FMS.Sys Live Update"
          Exit Sub
        End If

        NazivFajla = "DevExpress.CodeParser.v20.2.dll"
        Me.Text = "Download " & NazivFajla & "..."
        PosGreske = DownLoadUpdate(sWebCheckCommon & NazivFajla, NazivFajla, ApplicationPath)
        If PosGreske <> "" Then
          MsgBox(PosGreske)
          Me.Text = "FMS.Sys Live Update"
          Exit Sub
        End If

        NazivFajla = "DevExpress.Data.Desktop.v20.2.dll"
        Me.Text = "Download " & NazivFajla & "..."
        PosGreske = DownLoadUpdate(sWebCheckCommon & NazivFajla, NazivFajla, ApplicationPath)
        If PosGreske <> "" Then
          MsgBox(PosGreske)
          Me.Text = "FMS.Sys Live Update"
          Exit Sub
        End If

        NazivFajla = "DevExpress.Data.v20.2.dll"
        Me.Text = "Download " & NazivFajla & "..."
        PosGreske = DownLoadUpdate(sWebCheckCommon & NazivFajla, NazivFajla, ApplicationPath)
        If PosGreske <> "" Then
          MsgBox(PosGreske)
          Me.Text = "FMS.Sys Live Update"
          Exit Sub
        End If
      End If

      ' Hides the progress bar and restores the title only after every requested file downloaded.
      PG1.Visible = False
      Me.Text = "FMS.Sys Live Update"
      MsgBox("Components Completed")
    Catch ex As Exception
      Me.Text = "FMS.Sys Live Update"
      MsgBox(ex.Message)
    End Try

  End Sub
End Class
