' Drives the program's windows inside the test process, as a user would: shows forms, clicks, and answers the
' message boxes and dialogs that the program shows modally (their texts are kept in Messages); reads what the windows
' show. Its last part drives whole CalnoVex processes on the display with xdotool.
Public Class Ui
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly Answers As New Dictionary(Of String, Action(Of Form))
    Private ReadOnly Seen As New Dictionary(Of Form, DateTime)
    Private WithEvents Watch As New Timer With {.Interval = 100}

    ' Each test starts with the program's connection opened anew, as at a start.
    Public Sub New()
        If gSQLServer <> "" Then AppOpenNewDB(gSQLServer)
        Watch.Start()
    End Sub

    ' When a modal window of this type or caption opens, the action answers it.
    Public Sub OnDialog(name As String, answer As Action(Of Form))
        Answers(name) = answer
    End Sub

    Private Sub Watch_Tick(sender As Object, e As EventArgs) Handles Watch.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Modal Then Continue For
            Dim answer As Action(Of Form) = Nothing
            If Answers.TryGetValue(f.GetType().Name, answer) OrElse Answers.TryGetValue(f.Text, answer) Then
                Answers.Remove(f.GetType().Name)
                Answers.Remove(f.Text)
                f.BeginInvoke(answer, f)
            ElseIf f.GetType().Name <> "MessageBoxForm" Then
                ' A modal window no test answers is closed after a while, so that the test fails instead of hanging.
                If Not Seen.ContainsKey(f) Then Seen(f) = DateTime.Now
                If DateTime.Now - Seen(f) > TimeSpan.FromSeconds(20) Then
                    Messages.Add("unanswered " & f.GetType().Name & ": " & f.Text)
                    f.DialogResult = DialogResult.Cancel
                    f.Close()
                End If
            Else
                Dim field = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                Messages.Add(f.Text & ": " & If(field Is Nothing, "", CStr(field.GetValue(f))))
                f.DialogResult = DialogResult.OK
                f.Close()
            End If
        Next
    End Sub

    ' The main window as the start leaves it: the default instance the menu handlers open their forms into.
    Public Shared Function MainWindow() As MainForm
        Dim m = CalnoVex.My.MyProject.Forms.MainForm
        If Not m.Visible Then m.Show()
        Pump()
        Return m
    End Function

    ' Clicks a menu item of the main window as the user does and lets the form it opens load.
    Public Shared Sub Click(item As ToolStripMenuItem)
        item.PerformClick()
        Pump()
    End Sub

    ' Lets the program's events run for a while.
    Public Shared Sub Pump(Optional ms As Integer = 300)
        Dim limit = DateTime.Now.AddMilliseconds(ms)
        Do While DateTime.Now < limit
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ' The last window of this type that the program opened, or Nothing.
    Public Shared Function Opened(typeName As String) As Form
        Return Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.GetType().Name = typeName)
    End Function

    ' The text the Crystal stand-in's viewer shows in the last ReportForm the program opened.
    Public Shared Function ReportText() As String
        Pump()
        Return Opened("ReportForm").Controls.Find("cw", True)(0).Controls(0).Text
    End Function

    ' The text of the DevExpress stand-in's preview window.
    Public Shared Function PreviewText() As String
        Pump()
        Return Opened("PreviewWindow").Controls(0).Text
    End Function

    ' The texts the windows of this type that the program opened show (the report stand-ins' viewers).
    Public Shared Function Shown(typeName As String) As String
        Pump()
        Dim texts As New List(Of String)
        Dim collect As Action(Of Control) = Sub(c)
                                                If TypeOf c Is TextBoxBase Then texts.Add(c.Text)
                                                For Each k As Control In c.Controls
                                                    collect(k)
                                                Next
                                            End Sub
        For Each w As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = typeName).ToList()
            collect(w)
        Next
        Assert.True(texts.Count > 0, "no " & typeName & " is open")
        Return String.Join(vbCrLf, texts)
    End Function

    ' Chooses an item of a combo of the program by its text.
    Public Shared Sub Choose(cbo As ComboBox, text As String)
        cbo.SelectedIndex = cbo.Items.Cast(Of Object)().ToList().FindIndex(Function(o) o.ToString() = text)
    End Sub

    ' Selects the first row of a list with a cell of this text, as a click on it does.
    Public Shared Sub SelectRow(lv As ListView, text As String)
        lv.SelectedItems.Clear()
        lv.Items.Cast(Of ListViewItem)().First(Function(i) i.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Any(Function(s) s.Text = text)).Selected = True
        Pump(50)
    End Sub

    ' The texts of one column of a list.
    Public Shared Function Texts(lv As ListView, column As Integer) As List(Of String)
        Return lv.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(column).Text).ToList()
    End Function

    ' The rows of a list as the user reads them, the texts of each row joined by "|".
    Public Shared Function Rows(lv As ListView) As List(Of String)
        Return lv.Items.Cast(Of ListViewItem)().Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text))).ToList()
    End Function

    ' The texts of all cells of a list, row after row.
    Public Shared Function Cells(lv As ListView) As List(Of String)
        Return lv.Items.Cast(Of ListViewItem)().SelectMany(Function(i) i.SubItems.Cast(Of ListViewItem.ListViewSubItem)()).Select(Function(s) s.Text).ToList()
    End Function

    ' A date as the user types it (short date of the regional settings).
    Public Shared Function D(value As Date) As String
        Return FormatDateTime(value, DateFormat.ShortDate)
    End Function

    ' Runs a job under the localisation that My Company sets (1 FBiH, 3 RS); the company's setting comes back afterwards.
    Public Shared Sub WithLocalisation(lokalizacija As Integer, job As Action)
        Dim before = SinglesStuff.MojaFirma.Lokalizacija
        SinglesStuff.MojaFirma.Lokalizacija = lokalizacija
        Try
            job()
        Finally
            SinglesStuff.MojaFirma.Lokalizacija = before
        End Try
    End Sub

    ' ---- whole CalnoVex processes on the test display, driven with xdotool ----

    ' Starts the program. Now and then the virtual display refuses a new client ("Could not open display") and the
    ' program ends at once: it is then started again.
    Public Shared Function Start(psi As ProcessStartInfo) As Process
        Dim app As Process = Nothing
        For i = 1 To 3
            app = Process.Start(psi)
            If Not app.WaitForExit(3000) Then Exit For
        Next
        Return app
    End Function

    Public Shared Function XDoTool(args As String) As String
        Dim psi As New ProcessStartInfo("xdotool", args)
        psi.UseShellExecute = False
        psi.RedirectStandardOutput = True
        Using x = Process.Start(psi)
            Dim output = x.StandardOutput.ReadToEnd()
            x.WaitForExit()
            Return output.Trim()
        End Using
    End Function

    ' The first window (or control) of the program whose name matches, waiting for it.
    Public Shared Function Window(app As Process, name As String, Optional seconds As Integer = 60) As String
        Dim limit = DateTime.Now.AddSeconds(seconds)
        Do
            Dim found = XDoTool("search --onlyvisible --pid " & app.Id & " --name """ & name & """")
            If found <> "" Then Return found.Split(ControlChars.Lf)(0)
            Threading.Thread.Sleep(300)
        Loop Until DateTime.Now > limit OrElse app.HasExited
        Return ""
    End Function

    Public Shared Sub Type(win As String, text As String)
        XDoTool("windowfocus --sync " & win)
        XDoTool("type --delay 20 """ & text & """")
    End Sub

    Public Shared Sub Click(win As String)
        XDoTool("mousemove --window " & win & " 4 4 click 1")
    End Sub

    ' Logs the administrator in with the password at the program's login.
    Public Shared Sub LogIn(app As Process, password As String)
        Dim login = Window(app, "^FMS.Sys - Log In$")
        Assert.NotEqual("", login)
        Type(login, "admin")
        XDoTool("key Tab")
        Type(login, password)
        XDoTool("key Return")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Watch.Stop()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
            f.Dispose()
        Next
        Pump(100)
        ' The closed windows' fonts and brushes are let go here, on this thread, not later on the finalizer's while
        ' the next test draws (Mono's GDI+ can fail on that).
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub
End Class
