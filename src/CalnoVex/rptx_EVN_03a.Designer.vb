Partial Class rptx_EVN_03a
    Inherits DevExpress.XtraReports.UI.XtraReport


    Public Sub New(ByVal EvIDs As String, Evaluator As Integer)
        MyBase.New()

        'This call is required by the Designer.
        InitializeComponent()

        Dim sSQL As String
        Dim cmd As SqlClient.SqlCommand
        Dim tblEvaluacija As New DataTable
        Dim row As Integer = 0

        Cursor.Current = Cursors.WaitCursor

        Dim evIdList As String() = If(EvIDs, "").Split(","c)
        Dim evIdParams As New List(Of String)
        For i As Integer = 0 To evIdList.Length - 1
            evIdParams.Add("@EvID" & i)
        Next

        sSQL = "SELECT dbo.tblEvaluacija.*, dbo.tblPartners.PartnerName AS Partner, dbo.tblProjects.ProjectShortName, "
        sSQL += " dbo.tblEvaluacija.NAZIV AS Projekat, dbo.tblGradovi.GradNaziv AS Lokacija " & vbNewLine
        sSQL += " FROM dbo.tblPartners INNER JOIN " & vbNewLine
        sSQL += " dbo.tblEvaluacija ON dbo.tblPartners.PartnerID = dbo.tblEvaluacija.PartnerID INNER JOIN " & vbNewLine
        sSQL += " dbo.tblProjects ON dbo.tblEvaluacija.ProjectID = dbo.tblProjects.ProjectID INNER JOIN " & vbNewLine
        sSQL += " dbo.tblGradovi ON dbo.tblEvaluacija.LokacijaID = dbo.tblGradovi.GradID " & vbNewLine
        sSQL += " WHERE dbo.tblEvaluacija.EvID IN (" & String.Join(", ", evIdParams) & ") " & vbNewLine


        cmd = New SqlClient.SqlCommand(sSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        For i As Integer = 0 To evIdList.Length - 1
            cmd.Parameters.AddWithValue(evIdParams(i), evIdList(i).Trim())
        Next

        Dim dataAdapter As New SqlClient.SqlDataAdapter(cmd)
        dataAdapter.Fill(tblEvaluacija)
        dataAdapter.Dispose()

        row = tblEvaluacija.Rows.Count - 1

        Do Until row < 0
            Select Case Evaluator
                Case 2 'Narativni Prikaz Aktivnosti - 1. Evaluator
                    tblEvaluacija.Rows(row)("N_EV1_01MAX") = NullToNula(tblEvaluacija.Rows(row)("N_EV2_01MAX"))
                    tblEvaluacija.Rows(row)("N_EV1_01PROS") = NullToNula(tblEvaluacija.Rows(row)("N_EV2_01PROS"))
                    tblEvaluacija.Rows(row)("N_EV1_01BODOVI") = NullToNula(tblEvaluacija.Rows(row)("N_EV2_01BODOVI"))
                    tblEvaluacija.Rows(row)("N_EV1_01A") = NullToNula(tblEvaluacija.Rows(row)("N_EV2_01A"))
                    tblEvaluacija.Rows(row)("N_EV1_01B") = NullToNula(tblEvaluacija.Rows(row)("N_EV2_01B"))
                    tblEvaluacija.Rows(row)("N_EV1_01C") = NullToNula(tblEvaluacija.Rows(row)("N_EV2_01C"))
                    tblEvaluacija.Rows(row)("N_EV1_01D") = NullToNula(tblEvaluacija.Rows(row)("N_EV2_01D"))

                    tblEvaluacija.Rows(row)("N_EV1_02MAX") = NullToNula(tblEvaluacija.Rows(row)("N_EV2_02MAX"))
                    tblEvaluacija.Rows(row)("N_EV1_02PROS") = NullToNula(tblEvaluacija.Rows(row)("N_EV2_02PROS"))
                    tblEvaluacija.Rows(row)("N_EV1_02BODOVI") = NullToNula(tblEvaluacija.Rows(row)("N_EV2_02BODOVI"))
                    tblEvaluacija.Rows(row)("N_EV1_02A") = NullToNula(tblEvaluacija.Rows(row)("N_EV2_02A"))
                    tblEvaluacija.Rows(row)("N_EV1_02B") = NullToNula(tblEvaluacija.Rows(row)("N_EV2_02B"))

                    tblEvaluacija.Rows(row)("N_EV1_03MAX") = NullToNula(tblEvaluacija.Rows(row)("N_EV2_03MAX"))
                    tblEvaluacija.Rows(row)("N_EV1_03PROS") = NullToNula(tblEvaluacija.Rows(row)("N_EV2_03PROS"))
                    tblEvaluacija.Rows(row)("N_EV1_03BODOVI") = NullToNula(tblEvaluacija.Rows(row)("N_EV2_03BODOVI"))
                    tblEvaluacija.Rows(row)("N_EV1_03A") = NullToNula(tblEvaluacija.Rows(row)("N_EV2_03A"))
                    tblEvaluacija.Rows(row)("N_EV1_03B") = NullToNula(tblEvaluacija.Rows(row)("N_EV2_03B"))
                    tblEvaluacija.Rows(row)("N_EV1_03C") = NullToNula(tblEvaluacija.Rows(row)("N_EV2_03C"))
                    tblEvaluacija.Rows(row)("N_EV1_03D") = NullToNula(tblEvaluacija.Rows(row)("N_EV2_03D"))
                    tblEvaluacija.Rows(row)("N_EV1_03E") = NullToNula(tblEvaluacija.Rows(row)("N_EV2_03E"))

                    tblEvaluacija.Rows(row)("N_EV1_04MAX") = NullToNula(tblEvaluacija.Rows(row)("N_EV2_04MAX"))
                    tblEvaluacija.Rows(row)("N_EV1_04PROS") = NullToNula(tblEvaluacija.Rows(row)("N_EV2_04PROS"))
                    tblEvaluacija.Rows(row)("N_EV1_04BODOVI") = NullToNula(tblEvaluacija.Rows(row)("N_EV2_04BODOVI"))
                    tblEvaluacija.Rows(row)("N_EV1_04A") = NullToNula(tblEvaluacija.Rows(row)("N_EV2_04A"))
                    tblEvaluacija.Rows(row)("N_EV1_04B") = NullToNula(tblEvaluacija.Rows(row)("N_EV2_04B"))

                    tblEvaluacija.Rows(row)("N_EV1_05MAX") = NullToNula(tblEvaluacija.Rows(row)("N_EV2_05MAX"))
                    tblEvaluacija.Rows(row)("N_EV1_05PROS") = NullToNula(tblEvaluacija.Rows(row)("N_EV2_05PROS"))
                    tblEvaluacija.Rows(row)("N_EV1_05BODOVI") = NullToNula(tblEvaluacija.Rows(row)("N_EV2_05BODOVI"))
                    tblEvaluacija.Rows(row)("N_EV1_05A") = NullToNula(tblEvaluacija.Rows(row)("N_EV2_05A"))
                    tblEvaluacija.Rows(row)("N_EV1_05B") = NullToNula(tblEvaluacija.Rows(row)("N_EV2_05B"))
                    tblEvaluacija.Rows(row)("N_EV1_05C") = NullToNula(tblEvaluacija.Rows(row)("N_EV2_05C"))

                    tblEvaluacija.Rows(row)("N_EV1_BODOVI") = NullToNula(tblEvaluacija.Rows(row)("N_EV2_BODOVI"))
                    tblEvaluacija.Rows(row)("N_EV1_NAPOMENA") = NullToPrazno(tblEvaluacija.Rows(row)("N_EV2_NAPOMENA"))
                    tblEvaluacija.Rows(row)("N_EV1_IME") = NullToPrazno(tblEvaluacija.Rows(row)("N_EV2_IME"))
                Case 3 'Narativni Prikaz Aktivnosti - 1. Evaluator
                    tblEvaluacija.Rows(row)("N_EV1_01MAX") = NullToNula(tblEvaluacija.Rows(row)("N_EV3_01MAX"))
                    tblEvaluacija.Rows(row)("N_EV1_01PROS") = NullToNula(tblEvaluacija.Rows(row)("N_EV3_01PROS"))
                    tblEvaluacija.Rows(row)("N_EV1_01BODOVI") = NullToNula(tblEvaluacija.Rows(row)("N_EV3_01BODOVI"))
                    tblEvaluacija.Rows(row)("N_EV1_01A") = NullToNula(tblEvaluacija.Rows(row)("N_EV3_01A"))
                    tblEvaluacija.Rows(row)("N_EV1_01B") = NullToNula(tblEvaluacija.Rows(row)("N_EV3_01B"))
                    tblEvaluacija.Rows(row)("N_EV1_01C") = NullToNula(tblEvaluacija.Rows(row)("N_EV3_01C"))
                    tblEvaluacija.Rows(row)("N_EV1_01D") = NullToNula(tblEvaluacija.Rows(row)("N_EV3_01D"))

                    tblEvaluacija.Rows(row)("N_EV1_02MAX") = NullToNula(tblEvaluacija.Rows(row)("N_EV3_02MAX"))
                    tblEvaluacija.Rows(row)("N_EV1_02PROS") = NullToNula(tblEvaluacija.Rows(row)("N_EV3_02PROS"))
                    tblEvaluacija.Rows(row)("N_EV1_02BODOVI") = NullToNula(tblEvaluacija.Rows(row)("N_EV3_02BODOVI"))
                    tblEvaluacija.Rows(row)("N_EV1_02A") = NullToNula(tblEvaluacija.Rows(row)("N_EV3_02A"))
                    tblEvaluacija.Rows(row)("N_EV1_02B") = NullToNula(tblEvaluacija.Rows(row)("N_EV3_02B"))

                    tblEvaluacija.Rows(row)("N_EV1_03MAX") = NullToNula(tblEvaluacija.Rows(row)("N_EV3_03MAX"))
                    tblEvaluacija.Rows(row)("N_EV1_03PROS") = NullToNula(tblEvaluacija.Rows(row)("N_EV3_03PROS"))
                    tblEvaluacija.Rows(row)("N_EV1_03BODOVI") = NullToNula(tblEvaluacija.Rows(row)("N_EV3_03BODOVI"))
                    tblEvaluacija.Rows(row)("N_EV1_03A") = NullToNula(tblEvaluacija.Rows(row)("N_EV3_03A"))
                    tblEvaluacija.Rows(row)("N_EV1_03B") = NullToNula(tblEvaluacija.Rows(row)("N_EV3_03B"))
                    tblEvaluacija.Rows(row)("N_EV1_03C") = NullToNula(tblEvaluacija.Rows(row)("N_EV3_03C"))
                    tblEvaluacija.Rows(row)("N_EV1_03D") = NullToNula(tblEvaluacija.Rows(row)("N_EV3_03D"))
                    tblEvaluacija.Rows(row)("N_EV1_03E") = NullToNula(tblEvaluacija.Rows(row)("N_EV3_03E"))

                    tblEvaluacija.Rows(row)("N_EV1_04MAX") = NullToNula(tblEvaluacija.Rows(row)("N_EV3_04MAX"))
                    tblEvaluacija.Rows(row)("N_EV1_04PROS") = NullToNula(tblEvaluacija.Rows(row)("N_EV3_04PROS"))
                    tblEvaluacija.Rows(row)("N_EV1_04BODOVI") = NullToNula(tblEvaluacija.Rows(row)("N_EV3_04BODOVI"))
                    tblEvaluacija.Rows(row)("N_EV1_04A") = NullToNula(tblEvaluacija.Rows(row)("N_EV3_04A"))
                    tblEvaluacija.Rows(row)("N_EV1_04B") = NullToNula(tblEvaluacija.Rows(row)("N_EV3_04B"))

                    tblEvaluacija.Rows(row)("N_EV1_05MAX") = NullToNula(tblEvaluacija.Rows(row)("N_EV3_05MAX"))
                    tblEvaluacija.Rows(row)("N_EV1_05PROS") = NullToNula(tblEvaluacija.Rows(row)("N_EV3_05PROS"))
                    tblEvaluacija.Rows(row)("N_EV1_05BODOVI") = NullToNula(tblEvaluacija.Rows(row)("N_EV3_05BODOVI"))
                    tblEvaluacija.Rows(row)("N_EV1_05A") = NullToNula(tblEvaluacija.Rows(row)("N_EV3_05A"))
                    tblEvaluacija.Rows(row)("N_EV1_05B") = NullToNula(tblEvaluacija.Rows(row)("N_EV3_05B"))
                    tblEvaluacija.Rows(row)("N_EV1_05C") = NullToNula(tblEvaluacija.Rows(row)("N_EV3_05C"))

                    tblEvaluacija.Rows(row)("N_EV1_BODOVI") = NullToNula(tblEvaluacija.Rows(row)("N_EV3_BODOVI"))

                    tblEvaluacija.Rows(row)("N_EV1_NAPOMENA") = NullToPrazno(tblEvaluacija.Rows(row)("N_EV3_NAPOMENA"))
                    tblEvaluacija.Rows(row)("N_EV1_IME") = NullToPrazno(tblEvaluacija.Rows(row)("N_EV3_IME"))
                Case 4 'Narativni Prikaz Aktivnosti - 1. Evaluator
                    tblEvaluacija.Rows(row)("N_EV1_01MAX") = NullToNula(tblEvaluacija.Rows(row)("N_EV4_01MAX"))
                    tblEvaluacija.Rows(row)("N_EV1_01PROS") = NullToNula(tblEvaluacija.Rows(row)("N_EV4_01PROS"))
                    tblEvaluacija.Rows(row)("N_EV1_01BODOVI") = NullToNula(tblEvaluacija.Rows(row)("N_EV4_01BODOVI"))
                    tblEvaluacija.Rows(row)("N_EV1_01A") = NullToNula(tblEvaluacija.Rows(row)("N_EV4_01A"))
                    tblEvaluacija.Rows(row)("N_EV1_01B") = NullToNula(tblEvaluacija.Rows(row)("N_EV4_01B"))
                    tblEvaluacija.Rows(row)("N_EV1_01C") = NullToNula(tblEvaluacija.Rows(row)("N_EV4_01C"))
                    tblEvaluacija.Rows(row)("N_EV1_01D") = NullToNula(tblEvaluacija.Rows(row)("N_EV4_01D"))

                    tblEvaluacija.Rows(row)("N_EV1_02MAX") = NullToNula(tblEvaluacija.Rows(row)("N_EV4_02MAX"))
                    tblEvaluacija.Rows(row)("N_EV1_02PROS") = NullToNula(tblEvaluacija.Rows(row)("N_EV4_02PROS"))
                    tblEvaluacija.Rows(row)("N_EV1_02BODOVI") = NullToNula(tblEvaluacija.Rows(row)("N_EV4_02BODOVI"))
                    tblEvaluacija.Rows(row)("N_EV1_02A") = NullToNula(tblEvaluacija.Rows(row)("N_EV4_02A"))
                    tblEvaluacija.Rows(row)("N_EV1_02B") = NullToNula(tblEvaluacija.Rows(row)("N_EV4_02B"))

                    tblEvaluacija.Rows(row)("N_EV1_03MAX") = NullToNula(tblEvaluacija.Rows(row)("N_EV4_03MAX"))
                    tblEvaluacija.Rows(row)("N_EV1_03PROS") = NullToNula(tblEvaluacija.Rows(row)("N_EV4_03PROS"))
                    tblEvaluacija.Rows(row)("N_EV1_03BODOVI") = NullToNula(tblEvaluacija.Rows(row)("N_EV4_03BODOVI"))
                    tblEvaluacija.Rows(row)("N_EV1_03A") = NullToNula(tblEvaluacija.Rows(row)("N_EV4_03A"))
                    tblEvaluacija.Rows(row)("N_EV1_03B") = NullToNula(tblEvaluacija.Rows(row)("N_EV4_03B"))
                    tblEvaluacija.Rows(row)("N_EV1_03C") = NullToNula(tblEvaluacija.Rows(row)("N_EV4_03C"))
                    tblEvaluacija.Rows(row)("N_EV1_03D") = NullToNula(tblEvaluacija.Rows(row)("N_EV4_03D"))
                    tblEvaluacija.Rows(row)("N_EV1_03E") = NullToNula(tblEvaluacija.Rows(row)("N_EV4_03E"))

                    tblEvaluacija.Rows(row)("N_EV1_04MAX") = NullToNula(tblEvaluacija.Rows(row)("N_EV4_04MAX"))
                    tblEvaluacija.Rows(row)("N_EV1_04PROS") = NullToNula(tblEvaluacija.Rows(row)("N_EV4_04PROS"))
                    tblEvaluacija.Rows(row)("N_EV1_04BODOVI") = NullToNula(tblEvaluacija.Rows(row)("N_EV4_04BODOVI"))
                    tblEvaluacija.Rows(row)("N_EV1_04A") = NullToNula(tblEvaluacija.Rows(row)("N_EV4_04A"))
                    tblEvaluacija.Rows(row)("N_EV1_04B") = NullToNula(tblEvaluacija.Rows(row)("N_EV4_04B"))

                    tblEvaluacija.Rows(row)("N_EV1_05MAX") = NullToNula(tblEvaluacija.Rows(row)("N_EV4_05MAX"))
                    tblEvaluacija.Rows(row)("N_EV1_05PROS") = NullToNula(tblEvaluacija.Rows(row)("N_EV4_05PROS"))
                    tblEvaluacija.Rows(row)("N_EV1_05BODOVI") = NullToNula(tblEvaluacija.Rows(row)("N_EV4_05BODOVI"))
                    tblEvaluacija.Rows(row)("N_EV1_05A") = NullToNula(tblEvaluacija.Rows(row)("N_EV4_05A"))
                    tblEvaluacija.Rows(row)("N_EV1_05B") = NullToNula(tblEvaluacija.Rows(row)("N_EV4_05B"))
                    tblEvaluacija.Rows(row)("N_EV1_05C") = NullToNula(tblEvaluacija.Rows(row)("N_EV4_05C"))

                    tblEvaluacija.Rows(row)("N_EV1_BODOVI") = NullToNula(tblEvaluacija.Rows(row)("N_EV4_BODOVI"))

                    tblEvaluacija.Rows(row)("N_EV1_NAPOMENA") = NullToPrazno(tblEvaluacija.Rows(row)("N_EV4_NAPOMENA"))
                    tblEvaluacija.Rows(row)("N_EV1_IME") = NullToPrazno(tblEvaluacija.Rows(row)("N_EV4_IME"))
                Case 5 'Narativni Prikaz Aktivnosti - 1. Evaluator
                    tblEvaluacija.Rows(row)("N_EV1_01MAX") = NullToNula(tblEvaluacija.Rows(row)("N_EV5_01MAX"))
                    tblEvaluacija.Rows(row)("N_EV1_01PROS") = NullToNula(tblEvaluacija.Rows(row)("N_EV5_01PROS"))
                    tblEvaluacija.Rows(row)("N_EV1_01BODOVI") = NullToNula(tblEvaluacija.Rows(row)("N_EV5_01BODOVI"))
                    tblEvaluacija.Rows(row)("N_EV1_01A") = NullToNula(tblEvaluacija.Rows(row)("N_EV5_01A"))
                    tblEvaluacija.Rows(row)("N_EV1_01B") = NullToNula(tblEvaluacija.Rows(row)("N_EV5_01B"))
                    tblEvaluacija.Rows(row)("N_EV1_01C") = NullToNula(tblEvaluacija.Rows(row)("N_EV5_01C"))
                    tblEvaluacija.Rows(row)("N_EV1_01D") = NullToNula(tblEvaluacija.Rows(row)("N_EV5_01D"))

                    tblEvaluacija.Rows(row)("N_EV1_02MAX") = NullToNula(tblEvaluacija.Rows(row)("N_EV5_02MAX"))
                    tblEvaluacija.Rows(row)("N_EV1_02PROS") = NullToNula(tblEvaluacija.Rows(row)("N_EV5_02PROS"))
                    tblEvaluacija.Rows(row)("N_EV1_02BODOVI") = NullToNula(tblEvaluacija.Rows(row)("N_EV5_02BODOVI"))
                    tblEvaluacija.Rows(row)("N_EV1_02A") = NullToNula(tblEvaluacija.Rows(row)("N_EV5_02A"))
                    tblEvaluacija.Rows(row)("N_EV1_02B") = NullToNula(tblEvaluacija.Rows(row)("N_EV5_02B"))

                    tblEvaluacija.Rows(row)("N_EV1_03MAX") = NullToNula(tblEvaluacija.Rows(row)("N_EV5_03MAX"))
                    tblEvaluacija.Rows(row)("N_EV1_03PROS") = NullToNula(tblEvaluacija.Rows(row)("N_EV5_03PROS"))
                    tblEvaluacija.Rows(row)("N_EV1_03BODOVI") = NullToNula(tblEvaluacija.Rows(row)("N_EV5_03BODOVI"))
                    tblEvaluacija.Rows(row)("N_EV1_03A") = NullToNula(tblEvaluacija.Rows(row)("N_EV5_03A"))
                    tblEvaluacija.Rows(row)("N_EV1_03B") = NullToNula(tblEvaluacija.Rows(row)("N_EV5_03B"))
                    tblEvaluacija.Rows(row)("N_EV1_03C") = NullToNula(tblEvaluacija.Rows(row)("N_EV5_03C"))
                    tblEvaluacija.Rows(row)("N_EV1_03D") = NullToNula(tblEvaluacija.Rows(row)("N_EV5_03D"))
                    tblEvaluacija.Rows(row)("N_EV1_03E") = NullToNula(tblEvaluacija.Rows(row)("N_EV5_03E"))

                    tblEvaluacija.Rows(row)("N_EV1_04MAX") = NullToNula(tblEvaluacija.Rows(row)("N_EV5_04MAX"))
                    tblEvaluacija.Rows(row)("N_EV1_04PROS") = NullToNula(tblEvaluacija.Rows(row)("N_EV5_04PROS"))
                    tblEvaluacija.Rows(row)("N_EV1_04BODOVI") = NullToNula(tblEvaluacija.Rows(row)("N_EV5_04BODOVI"))
                    tblEvaluacija.Rows(row)("N_EV1_04A") = NullToNula(tblEvaluacija.Rows(row)("N_EV5_04A"))
                    tblEvaluacija.Rows(row)("N_EV1_04B") = NullToNula(tblEvaluacija.Rows(row)("N_EV5_04B"))

                    tblEvaluacija.Rows(row)("N_EV1_05MAX") = NullToNula(tblEvaluacija.Rows(row)("N_EV5_05MAX"))
                    tblEvaluacija.Rows(row)("N_EV1_05PROS") = NullToNula(tblEvaluacija.Rows(row)("N_EV5_05PROS"))
                    tblEvaluacija.Rows(row)("N_EV1_05BODOVI") = NullToNula(tblEvaluacija.Rows(row)("N_EV5_05BODOVI"))
                    tblEvaluacija.Rows(row)("N_EV1_05A") = NullToNula(tblEvaluacija.Rows(row)("N_EV5_05A"))
                    tblEvaluacija.Rows(row)("N_EV1_05B") = NullToNula(tblEvaluacija.Rows(row)("N_EV5_05B"))
                    tblEvaluacija.Rows(row)("N_EV1_05C") = NullToNula(tblEvaluacija.Rows(row)("N_EV5_05C"))

                    tblEvaluacija.Rows(row)("N_EV1_BODOVI") = NullToNula(tblEvaluacija.Rows(row)("N_EV5_BODOVI"))

                    tblEvaluacija.Rows(row)("N_EV1_NAPOMENA") = NullToPrazno(tblEvaluacija.Rows(row)("N_EV5_NAPOMENA"))
                    tblEvaluacija.Rows(row)("N_EV1_IME") = NullToPrazno(tblEvaluacija.Rows(row)("N_EV5_IME"))
                Case 6 'Narativni Prikaz Aktivnosti - 1. Evaluator
                    tblEvaluacija.Rows(row)("N_EV1_01MAX") = NullToNula(tblEvaluacija.Rows(row)("N_EV6_01MAX"))
                    tblEvaluacija.Rows(row)("N_EV1_01PROS") = NullToNula(tblEvaluacija.Rows(row)("N_EV6_01PROS"))
                    tblEvaluacija.Rows(row)("N_EV1_01BODOVI") = NullToNula(tblEvaluacija.Rows(row)("N_EV6_01BODOVI"))
                    tblEvaluacija.Rows(row)("N_EV1_01A") = NullToNula(tblEvaluacija.Rows(row)("N_EV6_01A"))
                    tblEvaluacija.Rows(row)("N_EV1_01B") = NullToNula(tblEvaluacija.Rows(row)("N_EV6_01B"))
                    tblEvaluacija.Rows(row)("N_EV1_01C") = NullToNula(tblEvaluacija.Rows(row)("N_EV6_01C"))
                    tblEvaluacija.Rows(row)("N_EV1_01D") = NullToNula(tblEvaluacija.Rows(row)("N_EV6_01D"))

                    tblEvaluacija.Rows(row)("N_EV1_02MAX") = NullToNula(tblEvaluacija.Rows(row)("N_EV6_02MAX"))
                    tblEvaluacija.Rows(row)("N_EV1_02PROS") = NullToNula(tblEvaluacija.Rows(row)("N_EV6_02PROS"))
                    tblEvaluacija.Rows(row)("N_EV1_02BODOVI") = NullToNula(tblEvaluacija.Rows(row)("N_EV6_02BODOVI"))
                    tblEvaluacija.Rows(row)("N_EV1_02A") = NullToNula(tblEvaluacija.Rows(row)("N_EV6_02A"))
                    tblEvaluacija.Rows(row)("N_EV1_02B") = NullToNula(tblEvaluacija.Rows(row)("N_EV6_02B"))

                    tblEvaluacija.Rows(row)("N_EV1_03MAX") = NullToNula(tblEvaluacija.Rows(row)("N_EV6_03MAX"))
                    tblEvaluacija.Rows(row)("N_EV1_03PROS") = NullToNula(tblEvaluacija.Rows(row)("N_EV6_03PROS"))
                    tblEvaluacija.Rows(row)("N_EV1_03BODOVI") = NullToNula(tblEvaluacija.Rows(row)("N_EV6_03BODOVI"))
                    tblEvaluacija.Rows(row)("N_EV1_03A") = NullToNula(tblEvaluacija.Rows(row)("N_EV6_03A"))
                    tblEvaluacija.Rows(row)("N_EV1_03B") = NullToNula(tblEvaluacija.Rows(row)("N_EV6_03B"))
                    tblEvaluacija.Rows(row)("N_EV1_03C") = NullToNula(tblEvaluacija.Rows(row)("N_EV6_03C"))
                    tblEvaluacija.Rows(row)("N_EV1_03D") = NullToNula(tblEvaluacija.Rows(row)("N_EV6_03D"))
                    tblEvaluacija.Rows(row)("N_EV1_03E") = NullToNula(tblEvaluacija.Rows(row)("N_EV6_03E"))

                    tblEvaluacija.Rows(row)("N_EV1_04MAX") = NullToNula(tblEvaluacija.Rows(row)("N_EV6_04MAX"))
                    tblEvaluacija.Rows(row)("N_EV1_04PROS") = NullToNula(tblEvaluacija.Rows(row)("N_EV6_04PROS"))
                    tblEvaluacija.Rows(row)("N_EV1_04BODOVI") = NullToNula(tblEvaluacija.Rows(row)("N_EV6_04BODOVI"))
                    tblEvaluacija.Rows(row)("N_EV1_04A") = NullToNula(tblEvaluacija.Rows(row)("N_EV6_04A"))
                    tblEvaluacija.Rows(row)("N_EV1_04B") = NullToNula(tblEvaluacija.Rows(row)("N_EV6_04B"))

                    tblEvaluacija.Rows(row)("N_EV1_05MAX") = NullToNula(tblEvaluacija.Rows(row)("N_EV6_05MAX"))
                    tblEvaluacija.Rows(row)("N_EV1_05PROS") = NullToNula(tblEvaluacija.Rows(row)("N_EV6_05PROS"))
                    tblEvaluacija.Rows(row)("N_EV1_05BODOVI") = NullToNula(tblEvaluacija.Rows(row)("N_EV6_05BODOVI"))
                    tblEvaluacija.Rows(row)("N_EV1_05A") = NullToNula(tblEvaluacija.Rows(row)("N_EV6_05A"))
                    tblEvaluacija.Rows(row)("N_EV1_05B") = NullToNula(tblEvaluacija.Rows(row)("N_EV6_05B"))
                    tblEvaluacija.Rows(row)("N_EV1_05C") = NullToNula(tblEvaluacija.Rows(row)("N_EV6_05C"))

                    tblEvaluacija.Rows(row)("N_EV1_BODOVI") = NullToNula(tblEvaluacija.Rows(row)("N_EV6_BODOVI"))

                    tblEvaluacija.Rows(row)("N_EV1_NAPOMENA") = NullToPrazno(tblEvaluacija.Rows(row)("N_EV6_NAPOMENA"))
                    tblEvaluacija.Rows(row)("N_EV1_IME") = NullToPrazno(tblEvaluacija.Rows(row)("N_EV6_IME"))
                Case 7 'Narativni Prikaz Aktivnosti - 1. Evaluator
                    tblEvaluacija.Rows(row)("N_EV1_01MAX") = NullToNula(tblEvaluacija.Rows(row)("N_EV7_01MAX"))
                    tblEvaluacija.Rows(row)("N_EV1_01PROS") = NullToNula(tblEvaluacija.Rows(row)("N_EV7_01PROS"))
                    tblEvaluacija.Rows(row)("N_EV1_01BODOVI") = NullToNula(tblEvaluacija.Rows(row)("N_EV7_01BODOVI"))
                    tblEvaluacija.Rows(row)("N_EV1_01A") = NullToNula(tblEvaluacija.Rows(row)("N_EV7_01A"))
                    tblEvaluacija.Rows(row)("N_EV1_01B") = NullToNula(tblEvaluacija.Rows(row)("N_EV7_01B"))
                    tblEvaluacija.Rows(row)("N_EV1_01C") = NullToNula(tblEvaluacija.Rows(row)("N_EV7_01C"))
                    tblEvaluacija.Rows(row)("N_EV1_01D") = NullToNula(tblEvaluacija.Rows(row)("N_EV7_01D"))

                    tblEvaluacija.Rows(row)("N_EV1_02MAX") = NullToNula(tblEvaluacija.Rows(row)("N_EV7_02MAX"))
                    tblEvaluacija.Rows(row)("N_EV1_02PROS") = NullToNula(tblEvaluacija.Rows(row)("N_EV7_02PROS"))
                    tblEvaluacija.Rows(row)("N_EV1_02BODOVI") = NullToNula(tblEvaluacija.Rows(row)("N_EV7_02BODOVI"))
                    tblEvaluacija.Rows(row)("N_EV1_02A") = NullToNula(tblEvaluacija.Rows(row)("N_EV7_02A"))
                    tblEvaluacija.Rows(row)("N_EV1_02B") = NullToNula(tblEvaluacija.Rows(row)("N_EV7_02B"))

                    tblEvaluacija.Rows(row)("N_EV1_03MAX") = NullToNula(tblEvaluacija.Rows(row)("N_EV7_03MAX"))
                    tblEvaluacija.Rows(row)("N_EV1_03PROS") = NullToNula(tblEvaluacija.Rows(row)("N_EV7_03PROS"))
                    tblEvaluacija.Rows(row)("N_EV1_03BODOVI") = NullToNula(tblEvaluacija.Rows(row)("N_EV7_03BODOVI"))
                    tblEvaluacija.Rows(row)("N_EV1_03A") = NullToNula(tblEvaluacija.Rows(row)("N_EV7_03A"))
                    tblEvaluacija.Rows(row)("N_EV1_03B") = NullToNula(tblEvaluacija.Rows(row)("N_EV7_03B"))
                    tblEvaluacija.Rows(row)("N_EV1_03C") = NullToNula(tblEvaluacija.Rows(row)("N_EV7_03C"))
                    tblEvaluacija.Rows(row)("N_EV1_03D") = NullToNula(tblEvaluacija.Rows(row)("N_EV7_03D"))
                    tblEvaluacija.Rows(row)("N_EV1_03E") = NullToNula(tblEvaluacija.Rows(row)("N_EV7_03E"))

                    tblEvaluacija.Rows(row)("N_EV1_04MAX") = NullToNula(tblEvaluacija.Rows(row)("N_EV7_04MAX"))
                    tblEvaluacija.Rows(row)("N_EV1_04PROS") = NullToNula(tblEvaluacija.Rows(row)("N_EV7_04PROS"))
                    tblEvaluacija.Rows(row)("N_EV1_04BODOVI") = NullToNula(tblEvaluacija.Rows(row)("N_EV7_04BODOVI"))
                    tblEvaluacija.Rows(row)("N_EV1_04A") = NullToNula(tblEvaluacija.Rows(row)("N_EV7_04A"))
                    tblEvaluacija.Rows(row)("N_EV1_04B") = NullToNula(tblEvaluacija.Rows(row)("N_EV7_04B"))

                    tblEvaluacija.Rows(row)("N_EV1_05MAX") = NullToNula(tblEvaluacija.Rows(row)("N_EV7_05MAX"))
                    tblEvaluacija.Rows(row)("N_EV1_05PROS") = NullToNula(tblEvaluacija.Rows(row)("N_EV7_05PROS"))
                    tblEvaluacija.Rows(row)("N_EV1_05BODOVI") = NullToNula(tblEvaluacija.Rows(row)("N_EV7_05BODOVI"))
                    tblEvaluacija.Rows(row)("N_EV1_05A") = NullToNula(tblEvaluacija.Rows(row)("N_EV7_05A"))
                    tblEvaluacija.Rows(row)("N_EV1_05B") = NullToNula(tblEvaluacija.Rows(row)("N_EV7_05B"))
                    tblEvaluacija.Rows(row)("N_EV1_05C") = NullToNula(tblEvaluacija.Rows(row)("N_EV7_05C"))

                    tblEvaluacija.Rows(row)("N_EV1_BODOVI") = NullToNula(tblEvaluacija.Rows(row)("N_EV7_BODOVI"))
                    tblEvaluacija.Rows(row)("N_EV1_NAPOMENA") = NullToPrazno(tblEvaluacija.Rows(row)("N_EV7_NAPOMENA"))
                    tblEvaluacija.Rows(row)("N_EV1_IME") = NullToPrazno(tblEvaluacija.Rows(row)("N_EV7_IME"))


                Case Else 'Kastomizovani Izvjestaj
            End Select

            row -= 1
        Loop

        tblEvaluacija.AcceptChanges()

        DS_IZVJESTAJIX1.Tables.Clear()
        DS_IZVJESTAJIX1.Tables.Add(tblEvaluacija.Copy)

        tblEvaluacija.Dispose()

        Footer()

    End Sub
End Class
