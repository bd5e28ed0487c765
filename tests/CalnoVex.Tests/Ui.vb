' Drives the program's windows inside the test process, as a user would: shows forms, clicks, and answers the
' message boxes and dialogs that the program shows modally (their texts are kept in Messages).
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
