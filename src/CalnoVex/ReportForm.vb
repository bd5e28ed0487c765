''' <summary>
''' Shows the shared gReport in cw when the form loads, prints it on request, and on closing
''' disposes both and returns to the main form with its menu strip shown.
''' </summary>
Public Class ReportForm
    Friend MyDummyReport As Boolean = False
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub FrmReport_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Both objects are disposed on every close, so gReport has to be assigned again before
        ' this form is loaded another time.
        cw.Dispose()
        gReport.Dispose()
        Button1.Focus()
        My.Forms.MainForm.MenuStrip.Visible = True
        My.Forms.MainForm.BringToFront()
    End Sub

    Private Sub FrmReport_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' A dummy report hides and minimizes the form but still binds and shows cw, skipping the
        ' caption setup.
        If MyDummyReport Then
            Me.Hide()
            Me.WindowState = FormWindowState.Minimized
            cw.ReportSource = gReport
            cw.Show()
        Else
            Me.Text = "FMS.Sys - " & LoadRes(60, -1)
            Button1.Text = LoadRes(22, -1)
            cw.ReportSource = gReport
            cw.Show()
        End If
    End Sub

    Private Sub cmdDirectPrint_Click(sender As Object, e As System.EventArgs) Handles cmdDirectPrint.Click
        Cursor.Current = Cursors.WaitCursor
        ' The wait cursor covers the whole print call.
        gReport.PrintToPrinter(gDirectPrint, False, 0, 0)
        Cursor.Current = Cursors.Default
    End Sub

End Class
