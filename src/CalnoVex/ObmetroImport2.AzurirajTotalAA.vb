' Recalculates the per-material amounts for one tender and year, using the tonnages stored on the
' tender's tblTenderiKupci row, and writes the results back to that row. AzurirajTotalAA reads the
' row and zeroes each material tonnage that is under (or, for most materials, at) its cut-off. It
' then multiplies the remaining tonnages by fixed material coefficients, a year-dependent rate and
' 1000. It adds a general charge of total tonnage times a second year-dependent coefficient. When
' A_PREN_NAZIV is not empty, the material amounts are dropped and only the general charge makes up
' the total, which one parameterised UPDATE then stores.
Imports System.Math

Partial Public Class ObmetroImport2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Godina is matched as text for the year rate and also converted with CInt for the general
    ''' coefficient, so it must hold a whole number; otherwise CInt throws before anything is
    ''' written. Only the first row returned for TenderID is used, and an empty result makes
    ''' dt.Rows(0) throw, also before the update.
    ''' </summary>
    Private Sub AzurirajTotalAA(ByVal TenderID As Integer, ByVal Godina As String)
        'azurira sve godišnje bez prenesenog nacina ukoliko nema uişescu, a ima prenos
        '******************************************************************
        Dim strSQL As String = ""
        ' Reads all columns because the *_PL_NEP_FBIH tonnages and A_PREN_NAZIV all come from this
        ' row.
        strSQL = "SELECT * FROM tblTenderiKupci WHERE TenderID=@TenderID"

        Dim Command As New SqlClient.SqlCommand(strSQL, modDatabase.AppGetDB)
        Command.CommandType = CommandType.Text
        Command.Parameters.Add("@TenderID", SqlDbType.Int).Value = TenderID
        Dim da As New SqlClient.SqlDataAdapter(Command)
        Dim dt As New DataTable
        ' Adapter and command are disposed right after filling; the DataTable holds every value
        ' used afterwards, and the Command variable is reused for the UPDATE.
        da.Fill(dt)
        da.Dispose()
        Command.Dispose()

        Dim param As SqlClient.SqlParameter

        '*****************************************************************

        Dim A_TONE_PAPIR, A_TONE_PLASTIKA, A_TONE_DRVO As Decimal
        A_TONE_PAPIR = 0
        A_TONE_PLASTIKA = 0
        A_TONE_DRVO = 0

        Dim A_TONE_METAL, A_TONE_KOMPOZIT, A_TONE_MJESANI As Decimal
        A_TONE_METAL = 0
        A_TONE_KOMPOZIT = 0
        A_TONE_MJESANI = 0

        Dim A_TONE_STAKLO, A_TONE_OPASNI As Decimal
        A_TONE_STAKLO = 0
        A_TONE_OPASNI = 0

        ' A tonnage at or below its own cut-off counts as zero, otherwise the stored value is
        ' kept: paper and wood use 0.1, plastic 0.08, metal 0.03, composite and mixed 0.05. For
        ' example paper at 0.1 becomes 0 while 0.11 stays 0.11. CDec throws if a column holds
        ' DBNull.
        If (CDec(dt.Rows(0)("A_PAPIR_PL_NEP_FBIH")) <= 0.1) Then
            A_TONE_PAPIR = FormatNumber(0, 3)
        Else
            A_TONE_PAPIR = dt.Rows(0)("A_PAPIR_PL_NEP_FBIH")
        End If
        If (CDec(dt.Rows(0)("A_PLASTIKA_PL_NEP_FBIH")) <= 0.08) Then
            A_TONE_PLASTIKA = FormatNumber(0, 3)
        Else
            A_TONE_PLASTIKA = dt.Rows(0)("A_PLASTIKA_PL_NEP_FBIH")
        End If
        If (CDec(dt.Rows(0)("A_DRVO_PL_NEP_FBIH")) <= 0.1) Then
            A_TONE_DRVO = FormatNumber(0, 3)
        Else
            A_TONE_DRVO = dt.Rows(0)("A_DRVO_PL_NEP_FBIH")
        End If
        If (CDec(dt.Rows(0)("A_METAL_PL_NEP_FBIH")) <= 0.03) Then
            A_TONE_METAL = FormatNumber(0, 3)
        Else
            A_TONE_METAL = dt.Rows(0)("A_METAL_PL_NEP_FBIH")
        End If
        If (CDec(dt.Rows(0)("A_KOMPOZIT_PL_NEP_FBIH")) <= 0.05) Then
            A_TONE_KOMPOZIT = FormatNumber(0, 3)
        Else
            A_TONE_KOMPOZIT = dt.Rows(0)("A_KOMPOZIT_PL_NEP_FBIH")
        End If
        If (CDec(dt.Rows(0)("A_MJESANI_PL_NEP_FBIH")) <= 0.05) Then
            A_TONE_MJESANI = FormatNumber(0, 3)
        Else
            A_TONE_MJESANI = dt.Rows(0)("A_MJESANI_PL_NEP_FBIH")
        End If
        ' Glass uses a strict less-than, so exactly 0.3 is kept and only values under 0.3 are
        ' zeroed, unlike the other materials where the cut-off value itself is zeroed.
        If (CDec(dt.Rows(0)("A_STAKLO_PL_NEP_FBIH")) < 0.3) Then
            A_TONE_STAKLO = FormatNumber(0, 3)
        Else
            A_TONE_STAKLO = dt.Rows(0)("A_STAKLO_PL_NEP_FBIH")
        End If
        ' Hazardous tonnage has no cut-off and is copied straight from the row, so any amount
        ' above zero is charged.
        A_TONE_OPASNI = dt.Rows(0)("A_OPASNI_PL_NEP_FBIH")

        ' Fixed per-material coefficients, the same for every year; they are written back to the
        ' row along with the results. The hazardous coefficient of 5 is far above the others.
        Dim A_KOEF_PAPIR As Decimal = FormatNumber(0.4, 2)
        Dim A_KOEF_PLASTIKA As Decimal = FormatNumber(0.6, 2)
        Dim A_KOEF_DRVO As Decimal = FormatNumber(0.25, 2)
        Dim A_KOEF_METAL As Decimal = FormatNumber(0.3, 2)
        Dim A_KOEF_KOMPOZIT As Decimal = FormatNumber(0.6, 2)
        Dim A_KOEF_MJESANI As Decimal = FormatNumber(0.6, 2)
        Dim A_KOEF_STAKLO As Decimal = FormatNumber(0.4, 2)
        Dim A_KOEF_OPASNI As Decimal = FormatNumber(5, 2)
        Dim A_KOEF_NAC As Decimal = FormatNumber(0, 2)
        ' The year rate is chosen by exact text match: 2012 gives 0.08, 2013 0.13, 2014 0.2, 2015
        ' 0.25, and every other string, including years before 2012, gets 0.35.
        Select Case Godina
            Case "2012"
                A_KOEF_NAC = FormatNumber(0.08D, 2)
            Case "2013"
                A_KOEF_NAC = FormatNumber(0.13D, 2)
            Case "2014"
                A_KOEF_NAC = FormatNumber(0.2D, 2)
            Case "2015"
                A_KOEF_NAC = FormatNumber(0.25D, 2)
            Case "2016"
                A_KOEF_NAC = FormatNumber(0.35D, 2)
            Case "2017"
                A_KOEF_NAC = FormatNumber(0.35D, 2)
            Case "2018"
                A_KOEF_NAC = FormatNumber(0.35D, 2)
            Case "2019"
                A_KOEF_NAC = FormatNumber(0.35D, 2)
            Case Else
                A_KOEF_NAC = FormatNumber(0.35D, 2)
        End Select

        Dim A_KM_PAPIR As Decimal = 0
        Dim A_KM_PLASTIKA As Decimal = 0
        Dim A_KM_DRVO As Decimal = 0
        Dim A_KM_METAL As Decimal = 0
        Dim A_KM_KOMPOZIT As Decimal = 0
        Dim A_KM_MJESANI As Decimal = 0
        Dim A_KM_STAKLO As Decimal = 0
        Dim A_KM_OPASNI As Decimal = 0
        Dim A_KM_UKUPNO As Decimal = 0
        Dim A_KM As Decimal = 0
        Dim A_TONE As Decimal = 0
        Dim A_OPCA_KOEF As Decimal = 0
        Dim A_OPCA_KM As Decimal = 0
        Dim A_OPCA_KOLONA As Decimal = 0
        ' The general coefficient is chosen by numeric year: up to 2012 it is 0, so no general
        ' charge is added; 2013 through 2020 give 2; 2021 onward give 1.6.
        Select Case CInt(Godina)
            Case Is <= 2012
                A_OPCA_KOEF = FormatNumber(0D, 2)
            Case 2013, 2014, 2015, 2016, 2017, 2018, 2019, 2020
                A_OPCA_KOEF = FormatNumber(2D, 2)
            Case Is >= 2021
                A_OPCA_KOEF = FormatNumber(1.6D, 2)
            Case Else
                A_OPCA_KOEF = FormatNumber(0D, 2)
        End Select

        ' Each material amount is tonnes × material coefficient × 1000 × year rate, rounded to two
        ' decimals by FormatNumber. For example, 1.5 t of paper in 2014 gives 1.5 × 0.4 × 1000 ×
        ' 0.2 = 120.00, and the same tonnage of plastic gives 1.5 × 0.6 × 1000 × 0.2 = 180.00.
        A_KM_PAPIR = FormatNumber(A_TONE_PAPIR * A_KOEF_PAPIR * 1000 * A_KOEF_NAC, 2)
        A_KM_PLASTIKA = FormatNumber(A_TONE_PLASTIKA * A_KOEF_PLASTIKA * 1000 * A_KOEF_NAC, 2)
        A_KM_DRVO = FormatNumber(A_TONE_DRVO * A_KOEF_DRVO * 1000 * A_KOEF_NAC, 2)
        A_KM_METAL = FormatNumber(A_TONE_METAL * A_KOEF_METAL * 1000 * A_KOEF_NAC, 2)
        A_KM_KOMPOZIT = FormatNumber(A_TONE_KOMPOZIT * A_KOEF_KOMPOZIT * 1000 * A_KOEF_NAC, 2)
        A_KM_MJESANI = FormatNumber(A_TONE_MJESANI * A_KOEF_MJESANI * 1000 * A_KOEF_NAC, 2)
        A_KM_STAKLO = FormatNumber(A_TONE_STAKLO * A_KOEF_STAKLO * 1000 * A_KOEF_NAC, 2)
        ' Hazardous example: 0.2 t in 2018 gives 0.2 × 5 × 1000 × 0.35 = 350.00.
        A_KM_OPASNI = FormatNumber(A_TONE_OPASNI * A_KOEF_OPASNI * 1000 * A_KOEF_NAC, 2)

        ' Total tonnage is summed after the cut-offs, so zeroed materials add nothing; it keeps
        ' three decimals and includes hazardous tonnage.
        A_TONE = FormatNumber(A_TONE_PAPIR + A_TONE_PLASTIKA + A_TONE_DRVO + A_TONE_METAL + A_TONE_KOMPOZIT + A_TONE_MJESANI + A_TONE_STAKLO + A_TONE_OPASNI, 3)
        A_KM = FormatNumber(A_KM_PAPIR + A_KM_PLASTIKA + A_KM_DRVO + A_KM_METAL + A_KM_KOMPOZIT + A_KM_MJESANI + A_KM_STAKLO + A_KM_OPASNI, 2)
        ' The general charge depends only on total tonnage and year: 2.5 t in 2018 gives 2.5 × 2 =
        ' 5.00, and in 2021 gives 2.5 × 1.6 = 4.00.
        A_OPCA_KM = FormatNumber(A_TONE * A_OPCA_KOEF, 2)
        ' Total before the A_PREN_NAZIV check: material amounts plus the general charge, e.g.
        ' 120.00 + 180.00 + 5.00 = 305.00.
        A_KM_UKUPNO = FormatNumber(A_KM + A_OPCA_KM, 2)

        ' A non-empty A_PREN_NAZIV clears every material amount and A_KM. Tonnages, coefficients
        ' and A_OPCA_KM are left as computed, so the row still records them.
        If NullToPrazno(dt.Rows(0)("A_PREN_NAZIV")) <> "" Then
            A_KM_PAPIR = FormatNumber(0, 2)
            A_KM_PLASTIKA = FormatNumber(0, 2)
            A_KM_DRVO = FormatNumber(0, 2)
            A_KM_METAL = FormatNumber(0, 2)
            A_KM_KOMPOZIT = FormatNumber(0, 2)
            A_KM_MJESANI = FormatNumber(0, 2)
            A_KM_STAKLO = FormatNumber(0, 2)
            A_KM_OPASNI = FormatNumber(0, 2)

            A_KM = FormatNumber(0, 2)
            ' A_OPCA_KM was computed from A_TONE before this block and is unaffected by the
            ' zeroing; with 2.5 t in 2018 the total becomes 5.00 whatever the material amounts
            ' were.
            A_KM_UKUPNO = FormatNumber(A_OPCA_KM, 2)
        End If

        '****************************************************************************************************************************************
        'UPDATE
        '****************************************************************************************************************************************
        strSQL = "UPDATE tblTenderiKupci SET "
        ' A single statement overwrites tonnages, coefficients, amounts and the total; every
        ' placeholder needs a matching parameter below or execution fails.
        strSQL += " A_TONE_PAPIR = @txtA_TONE_PAPIR, A_TONE_PLASTIKA = @txtA_TONE_PLASTIKA,  " & vbCrLf
        strSQL += " A_TONE_DRVO = @txtA_TONE_DRVO, A_TONE_METAL = @txtA_TONE_METAL,  " & vbCrLf
        strSQL += " A_TONE_KOMPOZIT = @txtA_TONE_KOMPOZIT, A_TONE_MJESANI = @txtA_TONE_MJESANI,  " & vbCrLf
        strSQL += " A_TONE_STAKLO = @txtA_TONE_STAKLO, A_TONE_OPASNI = @txtA_TONE_OPASNI,  " & vbCrLf
        strSQL += " A_KOEF_PAPIR = @txtA_KOEF_PAPIR, A_KOEF_PLASTIKA  = @txtA_KOEF_PLASTIKA,  " & vbCrLf
        strSQL += " A_KOEF_DRVO  = @txtA_KOEF_DRVO , A_KOEF_METAL   = @txtA_KOEF_METAL,  " & vbCrLf
        strSQL += " A_KOEF_KOMPOZIT = @txtA_KOEF_KOMPOZIT, A_KOEF_MJESANI  = @txtA_KOEF_MJESANI,  " & vbCrLf
        strSQL += " A_KOEF_STAKLO  = @txtA_KOEF_STAKLO , A_KOEF_OPASNI   = @txtA_KOEF_OPASNI ,  " & vbCrLf
        ' Only the year rate is stored here; A_OPCA_KOEF is set further down with the general
        ' charge.
        strSQL += " A_KOEF_NAC = @txtA_KOEF_NAC , " & vbCrLf
        strSQL += " A_KM_PAPIR = @txtA_KM_PAPIR, A_KM_PLASTIKA = @txtA_KM_PLASTIKA, " & vbCrLf
        strSQL += " A_KM_DRVO  = @txtA_KM_DRVO , A_KM_METAL  = @txtA_KM_METAL , " & vbCrLf
        strSQL += " A_KM_KOMPOZIT = @txtA_KM_KOMPOZIT, A_KM_MJESANI = @txtA_KM_MJESANI , " & vbCrLf
        strSQL += " A_KM_STAKLO = @txtA_KM_STAKLO , A_KM_OPASNI = @txtA_KM_OPASNI , " & vbCrLf
        strSQL += " A_TONE = @txtA_TONE , A_KM = @txtA_KM , " & vbCrLf
        strSQL += " A_OPCA_KM = @txtA_OPCA_KM , A_OPCA_KOEF = @txtA_OPCA_KOEF , " & vbCrLf
        strSQL += " Z_KM_UKUPNO = @txtUkupno " & vbCrLf
        strSQL += " WHERE TenderID=@TenderID"

        ' Fresh command on the connection from modDatabase.AppGetDB. ExecuteNonQuery needs that
        ' connection to be open, whereas the earlier Fill opens and closes a closed connection by
        ' itself.
        Command = New SqlClient.SqlCommand(strSQL, modDatabase.AppGetDB)
        Command.CommandType = CommandType.Text

        ' SqlClient binds parameters by name, so the order they are added in need not follow the
        ' SQL text.
        param = New SqlClient.SqlParameter("@txtA_TONE_PAPIR", SqlDbType.Decimal)
        param.Value = A_TONE_PAPIR
        Command.Parameters.Add(param)

        param = New SqlClient.SqlParameter("@txtA_TONE_PLASTIKA", SqlDbType.Decimal)
        param.Value = A_TONE_PLASTIKA
        Command.Parameters.Add(param)

        param = New SqlClient.SqlParameter("@txtA_TONE_DRVO", SqlDbType.Decimal)
        param.Value = A_TONE_DRVO
        Command.Parameters.Add(param)

        param = New SqlClient.SqlParameter("@txtA_TONE_METAL", SqlDbType.Decimal)
        param.Value = A_TONE_METAL
        Command.Parameters.Add(param)

        param = New SqlClient.SqlParameter("@txtA_TONE_KOMPOZIT", SqlDbType.Decimal)
        param.Value = A_TONE_KOMPOZIT
        Command.Parameters.Add(param)

        param = New SqlClient.SqlParameter("@txtA_TONE_MJESANI", SqlDbType.Decimal)
        param.Value = A_TONE_MJESANI
        Command.Parameters.Add(param)

        param = New SqlClient.SqlParameter("@txtA_TONE_STAKLO", SqlDbType.Decimal)
        param.Value = A_TONE_STAKLO
        Command.Parameters.Add(param)

        param = New SqlClient.SqlParameter("@txtA_TONE_OPASNI", SqlDbType.Decimal)
        param.Value = A_TONE_OPASNI
        Command.Parameters.Add(param)

        '------------
        param = New SqlClient.SqlParameter("@txtA_KOEF_PAPIR", SqlDbType.Decimal)
        ' Coefficients are written as they stand, so the row shows the factors that produced its
        ' amounts.
        param.Value = A_KOEF_PAPIR
        Command.Parameters.Add(param)

        param = New SqlClient.SqlParameter("@txtA_KOEF_PLASTIKA", SqlDbType.Decimal)
        param.Value = A_KOEF_PLASTIKA
        Command.Parameters.Add(param)

        param = New SqlClient.SqlParameter("@txtA_KOEF_DRVO", SqlDbType.Decimal)
        param.Value = A_KOEF_DRVO
        Command.Parameters.Add(param)

        param = New SqlClient.SqlParameter("@txtA_KOEF_METAL", SqlDbType.Decimal)
        param.Value = A_KOEF_METAL
        Command.Parameters.Add(param)

        param = New SqlClient.SqlParameter("@txtA_KOEF_KOMPOZIT", SqlDbType.Decimal)
        param.Value = A_KOEF_KOMPOZIT
        Command.Parameters.Add(param)

        param = New SqlClient.SqlParameter("@txtA_KOEF_MJESANI", SqlDbType.Decimal)
        param.Value = A_KOEF_MJESANI
        Command.Parameters.Add(param)

        param = New SqlClient.SqlParameter("@txtA_KOEF_STAKLO", SqlDbType.Decimal)
        param.Value = A_KOEF_STAKLO
        Command.Parameters.Add(param)

        param = New SqlClient.SqlParameter("@txtA_KOEF_OPASNI", SqlDbType.Decimal)
        param.Value = A_KOEF_OPASNI
        Command.Parameters.Add(param)

        param = New SqlClient.SqlParameter("@txtA_KOEF_NAC", SqlDbType.Decimal)
        param.Value = A_KOEF_NAC
        Command.Parameters.Add(param)

        '----------------

        param = New SqlClient.SqlParameter("@txtA_KM_PAPIR", SqlDbType.Decimal)
        ' After a non-empty A_PREN_NAZIV these amounts and A_KM are all 0.00.
        param.Value = A_KM_PAPIR
        Command.Parameters.Add(param)

        param = New SqlClient.SqlParameter("@txtA_KM_PLASTIKA", SqlDbType.Decimal)
        param.Value = A_KM_PLASTIKA
        Command.Parameters.Add(param)

        param = New SqlClient.SqlParameter("@txtA_KM_DRVO", SqlDbType.Decimal)
        param.Value = A_KM_DRVO
        Command.Parameters.Add(param)

        param = New SqlClient.SqlParameter("@txtA_KM_METAL", SqlDbType.Decimal)
        param.Value = A_KM_METAL
        Command.Parameters.Add(param)

        param = New SqlClient.SqlParameter("@txtA_KM_KOMPOZIT", SqlDbType.Decimal)
        param.Value = A_KM_KOMPOZIT
        Command.Parameters.Add(param)

        param = New SqlClient.SqlParameter("@txtA_KM_MJESANI", SqlDbType.Decimal)
        param.Value = A_KM_MJESANI
        Command.Parameters.Add(param)

        param = New SqlClient.SqlParameter("@txtA_KM_STAKLO", SqlDbType.Decimal)
        param.Value = A_KM_STAKLO
        Command.Parameters.Add(param)

        param = New SqlClient.SqlParameter("@txtA_KM_OPASNI", SqlDbType.Decimal)
        param.Value = A_KM_OPASNI
        Command.Parameters.Add(param)

        param = New SqlClient.SqlParameter("@txtA_KM", SqlDbType.Decimal)
        param.Value = A_KM
        Command.Parameters.Add(param)

        param = New SqlClient.SqlParameter("@txtA_TONE", SqlDbType.Decimal)
        param.Value = A_TONE
        Command.Parameters.Add(param)

        param = New SqlClient.SqlParameter("@txtA_OPCA_KM", SqlDbType.Decimal)
        param.Value = A_OPCA_KM
        Command.Parameters.Add(param)

        param = New SqlClient.SqlParameter("@txtA_OPCA_KOEF", SqlDbType.Decimal)
        param.Value = A_OPCA_KOEF
        Command.Parameters.Add(param)

        ' The total is sent as Float, while every other value uses Decimal, before it reaches
        ' Z_KM_UKUPNO.
        param = New SqlClient.SqlParameter("@txtUkupno", SqlDbType.Float)
        param.Value = A_KM_UKUPNO
        Command.Parameters.Add(param)

        ' The WHERE clause matches the same TenderID the SELECT used, so if several rows share it,
        ' all receive figures computed from the first one.
        Command.Parameters.Add("@TenderID", SqlDbType.Int).Value = TenderID

        '----------------

        Command.ExecuteNonQuery()
        ' Only the command is disposed here; the connection returned by AppGetDB is not closed by
        ' this method.
        Command.Dispose()

    End Sub

End Class
