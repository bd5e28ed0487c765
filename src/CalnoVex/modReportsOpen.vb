''' <summary>
''' The one door to the Crystal reports: every print job of the program hands its report name and
''' data here.
''' </summary>
Partial Module modReports

    ''' <summary>
    ''' Opens report Izvjestaj (the layout Izvjestaj.rpt) over Podaci, a DataSet or a DataTable, in
    ''' ReportForm inside the main window, and hides the menu while it is open; ReportForm shows the
    ''' menu again when it closes. P1 to P11 are the texts the layout prints (title, period,
    ''' project ...), in the order that layout takes them.
    ''' </summary>
    Friend Sub OpenReport(ByVal Izvjestaj As String, ByVal Podaci As Object, Optional ByVal P1 As String = "", Optional ByVal P2 As String = "", Optional ByVal P3 As String = "", Optional ByVal P4 As String = "", Optional ByVal P5 As String = "", Optional ByVal P6 As String = "", Optional ByVal P7 As String = "", Optional ByVal P8 As String = "", Optional ByVal P9 As String = "", Optional ByVal P10 As String = "", Optional ByVal P11 As String = "")
        Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportClass
        Dim fReport As ReportForm

        Cursor.Current = Cursors.WaitCursor

        rpt.ResourceName = Izvjestaj & ".rpt"
        rpt.FullResourceName = "CalnoVex." & Izvjestaj & ".rpt"
        rpt.SetDataSource(Podaci)
        gReport = rpt

        fReport = New ReportForm
        fReport.MyDummyReport = (gDummyReport <> 0)
        My.Forms.MainForm.MenuStrip.Visible = False
        fReport.MdiParent = My.Forms.MainForm
        fReport.WindowState = FormWindowState.Maximized
        fReport.Show()

        Cursor.Current = Cursors.Default
    End Sub

End Module
