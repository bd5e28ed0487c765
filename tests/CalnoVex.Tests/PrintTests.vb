' Printing a report from its window as the user does; with no printer here, the printer stand-in writes the job to a
' file in the folder "printer" under the temp folder.
<Collection("StandIn")>
Public Class PrintTests

    Private ReadOnly Db As StandIn

    Public Sub New(db As StandIn)
        Me.Db = db
    End Sub

    <Fact>
    Public Sub DirectPrintOfAReportLeavesAPrintFileWithItsRows()
        Db.Scalar("INSERT INTO dbo.tblTipUgovora (TipUgovoraNazivLoc, TipUgovoraNazivEng) VALUES ('Stampa jedan', 'Print one')")
        Db.Scalar("INSERT INTO dbo.tblTipUgovora (TipUgovoraNazivLoc, TipUgovoraNazivEng) VALUES ('Stampa dva', 'Print two')")
        Dim folder = Path.Combine(Path.GetTempPath(), "printer")
        Dim before = If(Directory.Exists(folder), Directory.GetFiles(folder), New String() {})
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().TipoviugovoraToolStripMenuItem)
            CalnoVex.My.MyProject.Forms.TipUgovoraForm.cmdPrint.PerformClick()
            Ui.Pump()
            Application.OpenForms.OfType(Of ReportForm)().Single().cmdDirectPrint.PerformClick()
            Dim job = Assert.Single(Directory.GetFiles(folder).Except(before))
            Dim text = File.ReadAllText(job)
            File.Delete(job)
            Assert.Contains("Print one" & vbTab & "Stampa jedan", text)
            Assert.Contains("Print two" & vbTab & "Stampa dva", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

End Class
