''' <summary>
''' A dialog lets the user pick one report variant with radio buttons and opens it in a DevExpress
''' ribbon print preview. The caller sets myTenderID or MyPrijenos before printing: some reports are
''' built from the integer, and the others from the string. On load, the button captions are filled
''' through LoadRes. The Print button runs Printaj, which tests the radio buttons in a fixed order
''' and builds only the report for the first checked one.
''' </summary>
Public Class RevolvingOptions

    ''' <summary>
    ''' Passed to the 01a, 02a, 02b, 02c and 03a reports. It keeps 0 unless the caller assigns it.
    ''' </summary>
    Friend myTenderID As Integer = 0
    ''' <summary>
    ''' Passed to the 01b, 03b, 03c and 03d reports in place of the tender ID.
    ''' </summary>
    Friend MyPrijenos As String = ""

#Region "Forma load and resize"
    'On Load
    Private Sub RevolvingOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Resursi()
    End Sub

    Private Sub Resursi()

        ' Pressing Escape triggers cmdExit, which closes the form.
        Me.CancelButton = cmdExit
        cmdPrint.Text = LoadRes(44, 0)        '&Print
        cmdExit.Text = LoadRes(22, 0)         '&Exit

    End Sub
#End Region

#Region "Buttons"
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Printaj()
    End Sub
#End Region

#Region "Printanje"
    Private Sub Printaj()

        ' The wait cursor stays up while the report object is built. It is reset at the end, and
        ' also on the early exit after the evaluator prompt.
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' The branches are tested top to bottom, so only one report opens. If no button is
        ' checked, nothing is shown and only the cursor is reset.
        If rb01A.Checked = True Then
            'REV_01a
            Dim MyReport As DevExpress.XtraReports.UI.XtraReport = New rptx_REV_01a(myTenderID)
            Dim printTool As New DevExpress.XtraReports.UI.ReportPrintTool(MyReport)
            printTool.ShowRibbonPreview()

        ElseIf rb01B.Checked = True Then
            'REV_01b
            Dim MyReport As DevExpress.XtraReports.UI.XtraReport = New rptx_REV_01b(MyPrijenos)
            Dim printTool As New DevExpress.XtraReports.UI.ReportPrintTool(MyReport)
            printTool.ShowRibbonPreview()

        ElseIf rb02a.Checked = True Then

            Dim myEvaluator As Integer = 1
            ' The prompt offers 1 as the default text. Typing "3" produces evaluator 3 for the
            ' report.
            Dim myInput As String = InputBox("Evaluator (1-7):", "Evaluator", 1)
            If Not Integer.TryParse(myInput, myEvaluator) Then
                ' Cancel or non-numeric text fails the parse. The cursor is reset here because the
                ' final reset below is skipped.
                System.Windows.Forms.Cursor.Current = Cursors.Default
                Exit Sub
            End If

            'REV_02a
            Dim MyReport As DevExpress.XtraReports.UI.XtraReport = New rptx_REV_02a(myTenderID, myEvaluator)
            Dim printTool As New DevExpress.XtraReports.UI.ReportPrintTool(MyReport)
            printTool.ShowRibbonPreview()

        ElseIf rb02b.Checked = True Then

            'REV_02b
            Dim MyReport As DevExpress.XtraReports.UI.XtraReport = New rptx_REV_02b(myTenderID)
            Dim printTool As New DevExpress.XtraReports.UI.ReportPrintTool(MyReport)
            printTool.ShowRibbonPreview()

        ElseIf rb02c.Checked = True Then
            'REV_02c
            Dim MyReport As DevExpress.XtraReports.UI.XtraReport = New rptx_REV_02c(myTenderID)
            Dim printTool As New DevExpress.XtraReports.UI.ReportPrintTool(MyReport)
            printTool.ShowRibbonPreview()

        ElseIf rb03a.Checked = True Then
            'REV_03a
            Dim MyReport As DevExpress.XtraReports.UI.XtraReport = New rptx_REV_03a(myTenderID)
            Dim printTool As New DevExpress.XtraReports.UI.ReportPrintTool(MyReport)
            printTool.ShowRibbonPreview()

        ElseIf rb03b.Checked = True Then
            'REV_03b
            Dim MyReport As DevExpress.XtraReports.UI.XtraReport = New rptx_REV_03b(MyPrijenos)
            Dim printTool As New DevExpress.XtraReports.UI.ReportPrintTool(MyReport)
            printTool.ShowRibbonPreview()

        ElseIf rb03c.Checked = True Then
            'REV_03c
            Dim MyReport As DevExpress.XtraReports.UI.XtraReport = New rptx_REV_03c(MyPrijenos)
            Dim printTool As New DevExpress.XtraReports.UI.ReportPrintTool(MyReport)
            printTool.ShowRibbonPreview()

        ElseIf rb03d.Checked = True Then
            'REV_03d
            Dim MyReport As DevExpress.XtraReports.UI.XtraReport = New rptx_REV_03d(MyPrijenos, False)
            ' The same report class also serves rb03dST, which passes True instead of False.
            Dim printTool As New DevExpress.XtraReports.UI.ReportPrintTool(MyReport)
            printTool.ShowRibbonPreview()

        ElseIf rb03dST.Checked = True Then
            'REV_03d sa minimalnim uslovima

            Dim MyReport As DevExpress.XtraReports.UI.XtraReport = New rptx_REV_03d(MyPrijenos, True)
            Dim printTool As New DevExpress.XtraReports.UI.ReportPrintTool(MyReport)
            printTool.ShowRibbonPreview()

        End If

        System.Windows.Forms.Cursor.Current = Cursors.Default

    End Sub

#End Region

End Class
