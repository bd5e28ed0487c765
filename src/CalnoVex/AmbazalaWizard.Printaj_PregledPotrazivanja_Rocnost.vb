' Sums the POTRAZUJE amounts posted to one contract on accounts whose KontoTypeID is 1, and opens
' a ribbon print preview of an rptx_Rocnost report built from the form's date boxes and combo box
' text.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports CalnoVex.modPomocneFunkcije
Imports CalnoVex.clsNet
Imports CalnoVex.modDatabase
Imports DevExpress.XtraPrinting

Partial Public Class AmbazalaWizard
    Inherits System.Windows.Forms.Form

    Private Function GetUplaceno(ByVal UgovorID As Integer) As Decimal
        Dim Upit As String = ""
        Upit = "SELECT SUM(dbo.tblGkMaster.POTRAZUJE) AS Placanje "
        Upit &= " FROM dbo.tblGkMaster INNER JOIN "
        Upit &= " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
        ' The contract ID goes in as the typed @UgovorID parameter rather than being concatenated
        ' into the SQL text.
        Upit &= " WHERE(dbo.tblKonta.KontoTypeID = 1) AND (dbo.tblGkMaster.UgovorID = @UgovorID) "
        Dim cmd As SqlCommand = New SqlClient.SqlCommand(Upit, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim UgovorIDParam As SqlParameter = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
        UgovorIDParam.Value = UgovorID
        cmd.Parameters.Add(UgovorIDParam)
        ' SUM returns NULL when no rows match, so the scalar passes through NullToNula before
        ' CDec.
        Dim P As Decimal = CDec(NullToNula(cmd.ExecuteScalar))
        cmd.Dispose() : cmd = Nothing
        Return P
    End Function

    Private Sub Printaj_PregledPotrazivanja_Rocnost(isAna As Boolean)
        Dim rpt As DevExpress.XtraReports.UI.XtraReport
        Try
            ' CDate throws on text that is not a date, which sends control to the Catch so no
            ' preview opens.
            rpt = New rptx_Rocnost(CDate(txtOdDat.Text), CDate(txtDoDat.Text), 1, cboVrstaOtpada.Text, isAna, Nothing, "")
            Dim prt As New DevExpress.XtraReports.UI.ReportPrintTool(rpt, False)
            prt.ShowRibbonPreview()
        Catch ex As Exception
            ' ex.ToString shows the stack trace as well as the message.
            MsgBox("Print:" & ex.ToString)
            Exit Sub
        End Try
    End Sub

End Class
