' Builds a consistency report for general ledger postings and shows it in a text box, with a
' second button that hands the report to Notepad. Pressing Start runs Kreiraj, which loads ledger
' rows joined with their accounts and checks each row against lettered rules. When the company's
' invoice flag is 1, it also runs a numbered pass over credit postings on type 2 accounts. All
' flagged rows build up in one StringBuilder, which replaces the text box content at the end. The
' Notepad button passes that text to ErrorPoruka, which writes it to a temp file and launches
' Notepad on it.
Imports System.Data.SqlClient
Imports System.IO


Public Class MasterErrorForm

    Private Sub MasterErrorForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Resursi()
    End Sub

    ''' <summary>
    ''' Sizing runs after InitializeComponent so it overrides the designer's size, while captions
    ''' are set later in Load.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        PostaviVelicinuForme()
    End Sub

    ''' <summary>
    ''' Fills the primary screen's working area less a margin: a 1920x1040 working area gives a 1880
    ''' by 940 form. Setting StartPosition here works because the form has not been shown yet.
    ''' </summary>
    Private Sub PostaviVelicinuForme()
        Me.Width = Screen.PrimaryScreen.WorkingArea.Width - 40
        Me.Height = Screen.PrimaryScreen.WorkingArea.Height - 100

        Me.StartPosition = FormStartPosition.CenterScreen
    End Sub
    Private Sub Resursi()
        Me.Text = "Error Tracker"

        ' Assigning CancelButton makes Esc raise cmdExit's Click, so closing by keyboard goes
        ' through the same handler as the button.
        Me.CancelButton = Me.cmdExit

        Me.cmdKreiraj.Text = "Start"
        ' The caption names Notepad because the handler opens the report there instead of printing
        ' it.
        Me.cmdPrint.Text = "Notepad"
        Me.cmdExit.Text = JeziciStuff.LoadRes(22, 0)
    End Sub
    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Call Sviraj("IZLAZ")
        Me.Close()
    End Sub
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Call Printaj()
    End Sub
    Private Sub cmdKreiraj_Click(sender As Object, e As EventArgs) Handles cmdKreiraj.Click
        Kreiraj()
    End Sub

    Private Sub Printaj()
        ' An empty report box means nothing was run yet, so no temp file is written and Notepad is
        ' not started.
        If Me.txtError.Text = "" Then Exit Sub


        Call ErrorPoruka(Me.txtError.Text)


    End Sub

    ''' <summary>
    ''' Writes the text to a temp file and opens it in Notepad. Failures are shown in a message box
    ''' and end the method without raising.
    ''' </summary>
    Friend Sub ErrorPoruka(ByVal Poruka As String)
        Dim PorukaIzlaz As String = Poruka
        Dim fleNaziv As String = Path.GetTempPath() & "FMSError.txt"
        ' FreeFile returns a file number not currently in use, which the FileOpen, PrintLine and
        ' FileClose calls below share.
        Dim fleId As Integer = FreeFile()
        Dim processMigrator As Process

        
        ' Deleting the old file gives a fresh report each time; if the delete fails, the name gets
        ' a suffix from nNow so the locked file is left alone.
        If File.Exists(fleNaziv) Then
            Try
                File.Delete(fleNaziv)
            Catch ex As Exception
                'Ako smo došli dovde, file je verovatno zaključan... koristimo novo ime.
                fleNaziv = Path.GetTempPath() & "FMSError_" & nNow & ".txt"
            End Try
        End If

        'Kreiraj File:
        Try
            ' Output mode creates the file, or truncates it if it already exists.
            FileOpen(fleId, fleNaziv, OpenMode.Output)
        Catch ex As Exception
            'Dosli smo do kraja... file je verovatno negde otvoren
            MsgBox("Could not make Error file in Temp folder")
            Exit Sub
        End Try
        ' PrintLine writes the whole text plus a line break, and FileClose flushes it before
        ' Notepad reads the file.
        PrintLine(fleId, PorukaIzlaz)
        FileClose(fleId)

        'Sleep da slucajno ne zakace
        'Neka bude 0.1 sec cooldown... ne vredi frturati 100 zahteva (plus logik nam kaze mora dovoljno
        'vremena da notepad napravi startup)

        System.Threading.Thread.Sleep(100)
        processMigrator = New Process()

        Try
            processMigrator.StartInfo.FileName = "notepad"
            ' The file path is passed to Notepad as its command line argument.
            processMigrator.StartInfo.Arguments = fleNaziv

            processMigrator.Start()
        Catch ex As Exception
            MsgBox("Error file created in temp folder but Could not be opened.")
            Exit Sub
        Finally
            ' Close and Dispose release only this Process object's resources; the Notepad window
            ' that was started keeps running.
            processMigrator.Close()
            processMigrator.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Builds day_month_year_hour_minute_second from the current time without zero padding; it is
    ''' used only to make a distinct file name.
    ''' </summary>
    Friend Function nNow() As String
        Dim sRet As String

        sRet = CStr(DateAndTime.Day(Now())) & "_" & CStr(DateAndTime.Month(Now())) & "_" & CStr(DateAndTime.Year(Now())) & "_"
        sRet = sRet & CStr(DateAndTime.Hour(Now())) & "_" & CStr(DateAndTime.Minute(Now())) & "_" & CStr(DateAndTime.Second(Now()))
        nNow = sRet
    End Function

    ''' <summary>
    ''' Runs the checks on the UI thread and writes one report line per broken rule per row, so a
    ''' single row can produce several lines.
    ''' </summary>
    Private Sub Kreiraj()
        Dim dt As DataTable
        Dim cmd As SqlClient.SqlCommand
        Dim da As SqlClient.SqlDataAdapter

        Dim rb As New System.Text.StringBuilder
        Dim idx As Integer = 0
        Dim uID As String = ""
        Dim ipID As String = ""
        Dim rCount As Integer = 0

        Dim cUgProjID As String = ""
        Dim cUgTrName As String = ""
        Dim cUgActName As String = ""


        ' The wait cursor covers the blocking queries and loops below, since no work is moved off
        ' the UI thread.
        Cursor.Current = Cursors.WaitCursor

        Me.txtError.Text = ""


        'General... 
        dt = New DataTable
        ' The first pass covers accounts of type 3 or 4, and selecting every tblGkMaster column
        ' lets the rules read fields by name.
        uID = "SELECT dbo.tblGkMaster.* "
        uID = uID & "FROM dbo.tblGkMaster INNER JOIN "
        uID = uID & "dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
        uID = uID & "WHERE (dbo.tblKonta.KontoTypeID = 3 OR "
        uID = uID & "dbo.tblKonta.KontoTypeID = 4) "

        cmd = New SqlClient.SqlCommand(uID, AppGetDB())
        cmd.CommandType = CommandType.Text
        da = New SqlClient.SqlDataAdapter(cmd)

        ' Fill opens and closes the connection itself when it is closed. The edits made to rows
        ' below stay in this DataTable, because nothing calls Update.
        da.Fill(dt)
        cmd.Dispose()
        da.Dispose()

        ' rCount is used only in the progress text.
        rCount = dt.Rows.Count

        idx = dt.Rows.Count - 1
        For i As Integer = 0 To idx

            ' Wherever NullToNula yields 0, the cell is overwritten with 0, so the numeric tests
            ' below compare numbers.
            If NullToNula(dt.Rows(i).Item("TRANS")) = 0 Then dt.Rows(i).Item("TRANS") = 0
            If NullToNula(dt.Rows(i).Item("TrosakID")) = 0 Then dt.Rows(i).Item("TrosakID") = 0
            If NullToNula(dt.Rows(i).Item("AktivnostID")) = 0 Then dt.Rows(i).Item("AktivnostID") = 0
            If NullToNula(dt.Rows(i).Item("IzvorID")) = 0 Then dt.Rows(i).Item("IzvorID") = 0
            ' A missing ProjectID becomes -1 rather than 0, and rule G tests for exactly -1.
            If IsDBNull(dt.Rows(i).Item("ProjectID")) = True Then dt.Rows(i).Item("ProjectID") = -1
            If NullToNula(dt.Rows(i).Item("UgovorID")) = 0 Then dt.Rows(i).Item("UgovorID") = 0
            If NullToNula(dt.Rows(i).Item("Duguje")) = 0 Then dt.Rows(i).Item("Duguje") = 0
            If NullToNula(dt.Rows(i).Item("Potrazuje")) = 0 Then dt.Rows(i).Item("Potrazuje") = 0
            ' Prefix shared by every rule line for this row: voucher type and number, debit and
            ' credit to two decimals with captions from resources 88 and 89, and the description.
            ' For example, VNID 3 and NALOG 17 start with "Nalog 3-17 ".
            ipID = "Nalog " & dt.Rows(i).Item("VNID") & "-" & dt.Rows(i).Item("NALOG") & " " & JeziciStuff.LoadRes(88, -1) & ":" & FormatNumber(dt.Rows(i).Item("DUGUJE"), 2) & " " & JeziciStuff.LoadRes(89, -1) & ":" & FormatNumber(dt.Rows(i).Item("POTRAZUJE"), 2) & " (" & NullToPrazno(dt.Rows(i).Item("OPISLOC")) & "): "
            'Knjižene Duguje a Transakcija Potrazna
            If dt.Rows(i).Item("Duguje") <> 0 And (dt.Rows(i).Item("TRANS") = 5 Or dt.Rows(i).Item("TRANS") = 55 Or dt.Rows(i).Item("TRANS") = 7) Then rb.Append("A." & ipID & "Knjižene Duguje a Transakcija Potrazna" & vbCrLf)
            'Knjiženje Potrazuje a Transakcija Dugovna
            If dt.Rows(i).Item("Potrazuje") <> 0 And (dt.Rows(i).Item("TRANS") = 1 Or dt.Rows(i).Item("TRANS") = 11 Or dt.Rows(i).Item("TRANS") = 3) Then rb.Append("B." & ipID & "Knjiženje Potrazuje a Transakcija Dugovna" & vbCrLf)
            'Transakcija 0?!?
            If dt.Rows(i).Item("TRANS") = 0 Then rb.Append("C." & ipID & "Transakcija 0?!?" & vbCrLf)

            ' TRANS 5 and 55 are grouped for rules D, E, H and J, but rules L and M below test
            ' TRANS = 5 only.
            If dt.Rows(i).Item("TRANS") = 5 Or dt.Rows(i).Item("TRANS") = 55 Then
                'Transakcija 5 a nema Aktivnost
                If dt.Rows(i).Item("AktivnostID") = 0 Then rb.Append("D." & ipID & "Transakcija 5 a nema Aktivnost" & vbCrLf)
                'Transakcija 5 a nema Trosak
                If dt.Rows(i).Item("TrosakID") = 0 Then rb.Append("E." & ipID & "Transakcija 5 a nema Trosak" & vbCrLf)
            End If
            'Nedostaje Izvor
            If dt.Rows(i).Item("IzvorID") = 0 Then rb.Append("F." & ipID & "Nedostaje Izvor" & vbCrLf)
            'Nedostaje Projekat
            If dt.Rows(i).Item("ProjectID") = -1 Then rb.Append("G." & ipID & "Nedostaje Projekat" & vbCrLf)
            'Posto Finansiranja je 0%
            If (dt.Rows(i).Item("TRANS") = 5 Or dt.Rows(i).Item("TRANS") = 55) Then
                ' GetPosto is looked up with the row's cost and project, and a result of 0 flags
                ' rule H.
                If GetPosto(dt.Rows(i).Item("TrosakID"), dt.Rows(i).Item("ProjectID")) = 0 Then rb.Append("H." & ipID & "Posto Finansiranja je 0%" & vbCrLf)
            End If
            ' Runs for every row whatever its TRANS value; the row passes only if its ProjectID
            ' equals the value returned for its source.
            If dt.Rows(i).Item("ProjectID") <> CheckIzvor_Project(dt.Rows(i).Item("IzvorID")) Then rb.Append("I." & ipID & "Projekat i Projekat od knjiženog Izvora nisu isti." & vbCrLf)

            If (dt.Rows(i).Item("TRANS") = 5 Or dt.Rows(i).Item("TRANS") = 55) Then
                If dt.Rows(i).Item("ProjectID") <> CheckAktivnost_Project(dt.Rows(i).Item("AktivnostID")) Then rb.Append("J." & ipID & "Projekat i Projekat od knjižene Aktivnosti nisu isti" & vbCrLf)
            End If

            ' Only rows with a contract are checked. A contract whose project lookup returns the
            ' string "-1" is skipped rather than flagged.
            If dt.Rows(i).Item("UgovorID") <> 0 Then
                cUgProjID = CheckUgovor_Project(dt.Rows(i).Item("UgovorID"))
                If cUgProjID <> "-1" Then
                    If dt.Rows(i).Item("ProjectID") <> cUgProjID Then rb.Append("K." & ipID & "Projekat i Projekat od knjiženog Ugovora nisu isti (" & dt.Rows(i).Item("UgovorID") & ")" & vbCrLf)
                End If
            End If

            ' Rules L and M apply only to TRANS 5, so a TRANS 55 row with a contract is not
            ' compared against the contract's cost or activity.
            If dt.Rows(i).Item("UgovorID") <> 0 And dt.Rows(i).Item("TRANS") = 5 Then
                cUgTrName = CheckUgovor_Trosak(dt.Rows(i).Item("UgovorID"))
                If cUgTrName <> "-1" Then
                    'table mismatch
                    If dt.Rows(i).Item("TrosakID") <> cUgTrName Then rb.Append("L." & ipID & "Trosak:" & dt.Rows(i).Item("TrosakID") & " i Trosak od knjiženog Ugovora:" & cUgTrName & " nisu isti (Ugovor:" & dt.Rows(i).Item("UgovorID") & ")" & vbCrLf)
                End If
            End If

            If dt.Rows(i).Item("UgovorID") <> 0 And dt.Rows(i).Item("TRANS") = 5 Then
                cUgActName = CheckUgovor_Aktivnost(dt.Rows(i).Item("UgovorID"))
                If cUgActName <> "-1" Then
                    'table mismatch
                    If dt.Rows(i).Item("AktivnostID") <> cUgActName Then rb.Append("M." & ipID & "Aktivnost:" & dt.Rows(i).Item("AktivnostID") & " i Aktivnost od knjiženog Ugovora:" & cUgActName & " nisu isti (" & dt.Rows(i).Item("UgovorID") & ")" & vbCrLf)
                End If

            End If

           

            ' Progress shows at i = 0, 100, 200 and so on, so 850 rows end on
            ' "...800/850...(1/2)". Refresh repaints immediately because the loop keeps the
            ' message loop from running.
            If i Mod 100 = 0 Then
                Me.txtError.Text = "..." & CStr(i) & "/" & CStr(rCount) & "...(1/2)"
                Me.txtError.Refresh()
            End If

        Next i

        dt.Dispose()

        'Fakture (samo ako je FMR)
        If SinglesStuff.MojaFirma.FMRFakture = 1 Then
            Me.txtError.Text = ""
            rb.Append("  " & vbCrLf)
            rb.Append(JeziciStuff.LoadRes(683, -1) & " Fakture:" & vbCrLf & "------------------------" & vbCrLf & Me.txtError.Text)

            'Generalni upit
            dt = New DataTable
            uID = "SELECT dbo.tblGkMaster.* "
            uID = uID & "FROM dbo.tblGkMaster INNER JOIN "
            uID = uID & "dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
            ' The second pass covers type 2 accounts with a nonzero credit. TRANS and Potrazuje
            ' are not normalized here, because rules 1 to 4 do not test them.
            uID = uID & "WHERE (dbo.tblKonta.KontoTypeID = 2 AND dbo.tblGkMaster.POTRAZUJE<>0) "

            cmd = New SqlClient.SqlCommand(uID, AppGetDB())
            cmd.CommandType = CommandType.Text
            da = New SqlClient.SqlDataAdapter(cmd)

            da.Fill(dt)
            cmd.Dispose()
            da.Dispose()

            rCount = dt.Rows.Count

            idx = dt.Rows.Count - 1
            For i As Integer = 0 To idx
                If NullToNula(dt.Rows(i).Item("TrosakID")) = 0 Then dt.Rows(i).Item("TrosakID") = 0
                If NullToNula(dt.Rows(i).Item("AktivnostID")) = 0 Then dt.Rows(i).Item("AktivnostID") = 0
                If NullToNula(dt.Rows(i).Item("IzvorID")) = 0 Then dt.Rows(i).Item("IzvorID") = 0
                If IsDBNull(dt.Rows(i).Item("ProjectID")) = True Then dt.Rows(i).Item("ProjectID") = -1
                If NullToNula(dt.Rows(i).Item("UgovorID")) = 0 Then dt.Rows(i).Item("UgovorID") = 0
                If NullToNula(dt.Rows(i).Item("Duguje")) = 0 Then dt.Rows(i).Item("Duguje") = 0
                ipID = "Nalog " & dt.Rows(i).Item("VNID") & "-" & dt.Rows(i).Item("NALOG") & " " & JeziciStuff.LoadRes(88, -1) & ":" & FormatNumber(dt.Rows(i).Item("DUGUJE"), 2) & " " & JeziciStuff.LoadRes(89, -1) & ":" & FormatNumber(dt.Rows(i).Item("POTRAZUJE"), 2) & " (" & NullToPrazno(dt.Rows(i).Item("OPISLOC")) & "): "

                'Faktura a nema aktivnost
                If dt.Rows(i).Item("AktivnostID") = 0 Then rb.Append("1." & ipID & "Faktura a nema aktivnost" & vbCrLf)
                'Faktura a nema trosak
                If dt.Rows(i).Item("TrosakID") = 0 Then rb.Append("2." & ipID & "Faktura a nema trosak" & vbCrLf)
                ' Unlike rule J in the first pass, rule 4 applies to every row here, with no TRANS
                ' condition.
                If dt.Rows(i).Item("ProjectID") <> CheckIzvor_Project(dt.Rows(i).Item("IzvorID")) Then rb.Append("3." & ipID & "Projekat i Projekat od knjiženog Izvora nisu isti. " & vbCrLf)

                If dt.Rows(i).Item("ProjectID") <> CheckAktivnost_Project(dt.Rows(i).Item("AktivnostID")) Then rb.Append("4." & ipID & "Projekat i Projekat od knjižene Aktivnosti nisu isti." & vbCrLf)

                If i Mod 100 = 0 Then
                    Me.txtError.Text = "..." & CStr(i) & "/" & CStr(rCount) & "...(2/2)"
                    Me.txtError.Refresh()
                End If
            Next i

            dt.Dispose()
        End If

        'Foot
        Me.txtError.Text = ""
        ' The builder's content replaces whatever progress text was last shown.
        Me.txtError.Text = rb.ToString

        Cursor.Current = Cursors.Default


        ' With FMRFakture = 1 the builder already holds the invoice heading, so the success
        ' message appears only when that flag is not 1 and no first-pass row was flagged.
        If Me.txtError.Text = "" Then
            Me.txtError.Text = "Sve FMR transakcije izgledaju ispravno!"
        Else
            Me.txtError.Text = JeziciStuff.LoadRes(683, -1) & " FMR Transakcije:" & vbCrLf & "------------------------" & vbCrLf & Me.txtError.Text
        End If


    End Sub

End Class
