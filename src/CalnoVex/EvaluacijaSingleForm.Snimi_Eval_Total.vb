' Recomputes an evaluation's per-criterion averages from its evaluation sheets and writes them to
' the evaluation record, and opens a zoom window for editing two of the form's text boxes.
' Snimi_Eval_Total reads the sheets for MyID, averages five score columns over the sheets that
' have an evaluator, and updates T1 to T5 and TT in one statement. The two zoom handlers share
' mZoom: each closes the earlier window, then opens a new one whose delegate copies the edited
' text back into the box it came from.
Imports System.Data.SqlClient
Imports CalnoVex.modPomocneFunkcije
Imports CalnoVex.modDatabase
Partial Public Class EvaluacijaSingleForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Most recent zoom window opened by either handler, kept so the next click can close it before
    ''' a new one appears.
    ''' </summary>
    Private mZoom As ZoomForm

    Private Sub Snimi_Eval_Total()
        Dim str As String = ""
        Dim cmd As SqlCommand
        Dim paramVr As SqlParameter
        Dim da As SqlDataAdapter
        Dim dt As DataTable
        Dim mT1 As Double = 0.0
        Dim mT2 As Double = 0.0
        Dim mT3 As Double = 0.0
        Dim mT4 As Double = 0.0
        Dim mT5 As Double = 0.0
        Dim mTT As Double = 0.0
        Dim Broj As Integer = 0
        Dim i As Integer = 0

        ' Sheets for this evaluation, ordered by RBR, with MyID concatenated into the SQL text.
        str = "SELECT * FROM dbo.tblEvaluacijaListovi WHERE EVID=" & MyID & " ORDER BY RBR "

        cmd = New SqlCommand(str, AppGetDB())
        cmd.CommandType = CommandType.Text
        da = New SqlDataAdapter(cmd)
        dt = New DataTable()
        da.Fill(dt)
        da.Dispose()
        cmd.Dispose()

        ' Only sheets whose Evaluator value, after NullToPrazno, is non-empty are counted and
        ' summed; other sheets add nothing to the sums or the divisor.
        For i = 0 To dt.Rows.Count - 1 Step 1
            If NullToPrazno(dt.Rows(i)("Evaluator")) <> "" Then
                Broj = Broj + 1
                mT1 = mT1 + dt.Rows(i)("F1BOD")
                mT2 = mT2 + dt.Rows(i)("F2BOD")
                mT3 = mT3 + dt.Rows(i)("F3BOD")
                mT4 = mT4 + dt.Rows(i)("F4BOD")
                mT5 = mT5 + dt.Rows(i)("F5BOD")
            End If
        Next

        ' With no counted sheets the averages stay 0.0, so zeros are written. For example, two
        ' counted sheets with F1BOD 7 and 8 give mT1 = 15 / 2 = 7.5.
        If Broj > 0 Then
            ' FormatNumber rounds to two decimals as a string, which is implicitly converted back
            ' to Double.
            mT1 = FormatNumber(mT1 / Broj, 2)
            mT2 = FormatNumber(mT2 / Broj, 2)
            mT3 = FormatNumber(mT3 / Broj, 2)
            mT4 = FormatNumber(mT4 / Broj, 2)
            mT5 = FormatNumber(mT5 / Broj, 2)
            ' TT sums the already rounded averages, for example 7.5 + 8 + 6.25 + 9 + 7 = 37.75.
            mTT = mT1 + mT2 + mT3 + mT4 + mT5
        End If

        str = "UPDATE dbo.tblEvaluacija "
        str = str & " SET T1 = @T1, T2 = @T2, T3 = @T3, T4 = @T4, T5 = @T5, TT = @TT "
        str = str & " WHERE EvID=" & MyID

        cmd = New SqlCommand(str, AppGetDB())
        cmd.CommandType = CommandType.Text

        paramVr = New SqlParameter("@T1", SqlDbType.Float)
        paramVr.Value = mT1
        cmd.Parameters.Add(paramVr)

        paramVr = New SqlParameter("@T2", SqlDbType.Float)
        paramVr.Value = mT2
        cmd.Parameters.Add(paramVr)

        paramVr = New SqlParameter("@T3", SqlDbType.Float)
        paramVr.Value = mT3
        cmd.Parameters.Add(paramVr)

        paramVr = New SqlParameter("@T4", SqlDbType.Float)
        paramVr.Value = mT4
        cmd.Parameters.Add(paramVr)

        paramVr = New SqlParameter("@T5", SqlDbType.Float)
        paramVr.Value = mT5
        cmd.Parameters.Add(paramVr)

        paramVr = New SqlParameter("@Tt", SqlDbType.Float)
        paramVr.Value = mTT
        cmd.Parameters.Add(paramVr)

        cmd.ExecuteNonQuery()
        cmd.Dispose()

    End Sub

    Private Sub cmdZoomZajednicki_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdZoomZajednicki.Click
        Try
            ' Errors while closing are swallowed so the new window still opens.
            If mZoom IsNot Nothing Then mZoom.Close()
            ZoomForm.Close()
        Catch ex As Exception

        End Try

        Dim zf As New ZoomForm
        mZoom = zf
        zf.MyTekst = txtZajednickiStav.Text
        ' The delegate lets the zoom window push its edited text back into txtZajednickiStav.
        zf._prenesi = New CalnoVex.modPomocneFunkcije.PrenesiDelegat(AddressOf ZajednickiCallBack)
        zf.Show()
    End Sub

    Private Sub ZajednickiCallBack(ByVal Tekst As String)
        txtZajednickiStav.Text = Tekst
    End Sub

    Private Sub cmdZoomOpis_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdZoomOpis.Click
        Try
            ' Same close-then-open sequence as the handler above, but bound to the project
            ' description box.
            If mZoom IsNot Nothing Then mZoom.Close()
            ZoomForm.Close()
        Catch ex As Exception

        End Try

        Dim zf As New ZoomForm
        mZoom = zf
        zf.MyTekst = txtOpisProjekta.Text
        zf._prenesi = New CalnoVex.modPomocneFunkcije.PrenesiDelegat(AddressOf OpisCallBack)
        zf.Show()
    End Sub

    Private Sub OpisCallBack(ByVal Tekst As String)
        txtOpisProjekta.Text = Tekst
    End Sub
End Class
