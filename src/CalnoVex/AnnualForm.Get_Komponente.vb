' Computes project report totals from ledger and budget tables, with each function returning one
' summed amount as a Double. The three ledger functions share one pattern. They read the report
' date from txtDoDat, the project from cboProject and the currency from cboValuta. They then build
' a SUM that divides each POTRAZUJE by the rate for its own document date, append a date clause
' chosen by Vrsta, and run the query with ExecuteScalar. Vrsta 2 covers 1 January of the report
' year through the report date, Vrsta 3 everything up to the report date, and Vrsta 4 everything
' up to the same date one year earlier.
Imports System.Data.SqlClient

Partial Public Class AnnualForm
    Inherits System.Windows.Forms.Form

    '******************************* Aktivnosti dani - stavke budgeta ***************************
    Private Function Get_Komponente(ByVal Vrsta As Integer, ByVal KomID As Integer, Optional ByVal NizIzvora As String = "") As Double

        ' Actual amounts for one activity: joining tblAktivnostiSub counts every sub-activity
        ' whose AktivnostID equals KomID, and NizIzvora can limit the rows to a comma-separated
        ' list of IzvorID values.
        Dim sqlKom As String = ""
        Dim cmdKom As SqlCommand
        Dim parKom As SqlParameter
        Dim TotComp As Double
        Dim DatOd As Date
        Dim DatDo As Date
        Dim ValutaID As String

        ' The text "01-01-" plus the year reads as 1 January in either day/month order, so a 2024
        ' report date gives DatOd = 1 January 2024, used only as the lower bound for Vrsta 2.
        DatOd = "01-01-" & Year(txtDoDat.Text)
        DatDo = txtDoDat.Text
        ' The first combo entry maps to the literal XXX, and any other entry passes its ID to
        ' VratiKursStvarno_fn.
        If cboValuta.SelectedIndex = 0 Then ValutaID = "XXX" Else ValutaID = cboValuta.SelectedItem.ID

        sqlKom = "SELECT SUM(dbo.tblGkMaster.POTRAZUJE / dbo.VratiKursStvarno_fn(@ValutaID, dbo.tblGkMaster.DATDOK)) AS IZNOS "
        sqlKom = sqlKom & " FROM dbo.tblGkMaster INNER JOIN "
        sqlKom = sqlKom & " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto INNER JOIN "
        sqlKom = sqlKom & " dbo.tblAktivnostiSub ON dbo.tblGkMaster.AktivnostID = dbo.tblAktivnostiSub.SubActivnostID "
        ' The WHERE clause ends with AND so that the date condition appended next completes it;
        ' KomID is an Integer, so concatenating it inserts only digits.
        sqlKom = sqlKom & " WHERE (dbo.tblKonta.KontoTypeID = 3) AND (dbo.tblGkMaster.TRANS = 5 or dbo.tblGkMaster.TRANS = 55) AND (dbo.tblGkMaster.ProjectID = @ProjectID) AND (dbo.tblAktivnostiSub.AktivnostID = " & KomID & " )  AND "

        If Vrsta = 2 Then 'vrsta 2 - pregled za tekuci mjesec
            sqlKom = sqlKom & " (dbo.tblGkMaster.DATDOK BETWEEN @OdDat AND @DoDat) "

        ElseIf (Vrsta = 3) Or (Vrsta = 4) Then  'vrsta 3 - zakljucno sa mjesecom i Vrsta 4 - sa mjesec kasni
            sqlKom = sqlKom & " (dbo.tblGkMaster.DATDOK <= @DoDat) "

        End If

        'IzvorID
        Dim Izvori() As String = {}
        ' Each source gets its own numbered parameter, so "3, 7" gives IN (@Izvor0, @Izvor1) bound
        ' to "3" and "7" after trimming. An empty string adds no source filter and leaves Izvori
        ' empty, so the binding loop adds nothing.
        If NizIzvora <> "" Then
            Izvori = Split(NizIzvora, ",")
            Dim IzvorParams(Izvori.Length - 1) As String
            For k As Integer = 0 To Izvori.Length - 1
                IzvorParams(k) = "@Izvor" & k
            Next
            sqlKom = sqlKom & " AND dbo.tblGkMaster.IzvorID IN (" & Join(IzvorParams, ", ") & ") "
        End If

        cmdKom = New SqlCommand(sqlKom, AppGetDB())
        cmdKom.CommandType = CommandType.Text

        cmdKom.Parameters.AddWithValue("@ValutaID", ValutaID)
        cmdKom.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)
        For k As Integer = 0 To Izvori.Length - 1
            cmdKom.Parameters.AddWithValue("@Izvor" & k, Trim(Izvori(k)))
        Next

        ' @OdDat appears in the SQL only for Vrsta 2, so it is bound only then.
        If Vrsta = 2 Then
            parKom = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
            parKom.Value = DatOd
            cmdKom.Parameters.Add(parKom)
        End If

        'ako je sa mjesecom kasni Vrsta = 4 prebaciti datum roka za jednu godinu unazad
        If Vrsta = 4 Then DatDo = DateAdd(DateInterval.Year, -1, DatDo)

        ' For Vrsta 4, DatDo has just been moved back one year, so 31 March 2024 becomes 31 March
        ' 2023 and 29 February 2024 becomes 28 February 2023.
        parKom = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        parKom.Value = DatDo
        cmdKom.Parameters.Add(parKom)

        ' SUM returns NULL when no rows match, so the scalar passes through NullToNula before it
        ' becomes the result.
        TotComp = NullToNula(cmdKom.ExecuteScalar)
        cmdKom.Dispose()

        Return TotComp
    End Function

    Private Function Get_KomponenteBudget(ByVal KomID As Integer) As Double

        ' Planned amounts for activity KomID up to the report date, with no project or source
        ' filter; every row is converted at the report date's rate, not at its own Datum.
        Dim TotComp As Double = 0
        Dim sqlKom As String = ""
        Dim cmdKom As SqlCommand
        Dim parKom As SqlParameter
        Dim ValutaID As String

        If cboValuta.SelectedIndex = 0 Then ValutaID = "XXX" Else ValutaID = cboValuta.SelectedItem.ID

        sqlKom = "SELECT SUM(PAD/dbo.VratiKursStvarno_fn(@ValutaID, @Datum)) AS IZNOS "
        sqlKom = sqlKom & "FROM dbo.tblAktivnostiBudget "
        sqlKom = sqlKom & "WHERE (AktivnostID = " & KomID & ") AND (Datum <= @Datum) "

        cmdKom = New SqlCommand(sqlKom, AppGetDB())
        cmdKom.CommandType = CommandType.Text

        cmdKom.Parameters.AddWithValue("@ValutaID", ValutaID)

        ' One @Datum parameter serves both the rate lookup and the date filter; the textbox text
        ' is converted to SmallDateTime when the command runs.
        parKom = New SqlParameter("@Datum", SqlDbType.SmallDateTime)
        parKom.Value = txtDoDat.Text
        cmdKom.Parameters.Add(parKom)

        TotComp = NullToNula(cmdKom.ExecuteScalar)
        cmdKom.Dispose()


        Return TotComp
    End Function

    '******************************* Kategorije direktni i indirektni troskovi ***************************
    Private Function Get_Kategorije_DC(ByVal Vrsta As Integer, ByVal IzvorID As Integer) As Double

        ' Same steps as Get_Komponente, but the rows are filtered by a single IzvorID instead of
        ' an activity, with KontoTypeID 4 and only TRANS 5.
        Dim sqlKom As String = ""
        Dim cmdKom As SqlCommand
        Dim parKom As SqlParameter
        Dim TotComp As Double
        Dim DatOd As Date
        Dim DatDo As Date
        Dim ValutaID As String

        DatOd = "01-01-" & Year(txtDoDat.Text)
        DatDo = txtDoDat.Text
        If cboValuta.SelectedIndex = 0 Then ValutaID = "XXX" Else ValutaID = cboValuta.SelectedItem.ID

        sqlKom = "SELECT SUM(dbo.tblGkMaster.POTRAZUJE / dbo.VratiKursStvarno_fn(@ValutaID, dbo.tblGkMaster.DATDOK)) AS IZNOS "
        sqlKom = sqlKom & " FROM dbo.tblGkMaster INNER JOIN "
        sqlKom = sqlKom & " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto  "

        sqlKom = sqlKom & " WHERE (dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblGkMaster.TRANS = 5) AND (dbo.tblGkMaster.ProjectID = @ProjectID) AND (dbo.tblGkMaster.IzvorID = " & IzvorID & ") AND "

        If Vrsta = 2 Then 'vrsta 2 - pregled za tekuci mjesec
            sqlKom = sqlKom & " (dbo.tblGkMaster.DATDOK BETWEEN @OdDat AND @DoDat) "

        ElseIf (Vrsta = 3) Or (Vrsta = 4) Then  'vrsta 3 - zakljucno sa mjesecom i Vrsta 4 - sa mjesec kasni
            sqlKom = sqlKom & " (dbo.tblGkMaster.DATDOK <= @DoDat) "

        End If

        cmdKom = New SqlCommand(sqlKom, AppGetDB())
        cmdKom.CommandType = CommandType.Text

        cmdKom.Parameters.AddWithValue("@ValutaID", ValutaID)
        cmdKom.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)

        If Vrsta = 2 Then
            parKom = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
            parKom.Value = DatOd
            cmdKom.Parameters.Add(parKom)
        End If

        'ako je sa mjesecom kasni Vrsta = 4 prebaciti datum roka za jednu godinu unazad
        If Vrsta = 4 Then DatDo = DateAdd(DateInterval.Year, -1, DatDo)

        parKom = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        parKom.Value = DatDo
        cmdKom.Parameters.Add(parKom)

        TotComp = NullToNula(cmdKom.ExecuteScalar)
        cmdKom.Dispose()
        Return TotComp
    End Function

    '******************************* Kategorije SOE ***************************
    Private Function Get_Kategorije_SOE(ByVal Vrsta As Integer, ByVal IzvorID As Integer) As Double

        ' Differs from Get_Kategorije_DC only in KontoTypeID 3 and TRANS 5 or 55, the same account
        ' and transaction filter that Get_Komponente uses.
        Dim sqlKom As String = ""
        Dim cmdKom As SqlCommand
        Dim parKom As SqlParameter
        Dim TotComp As Double
        Dim DatOd As Date
        Dim DatDo As Date
        Dim ValutaID As String

        DatOd = "01-01-" & Year(txtDoDat.Text)
        DatDo = txtDoDat.Text
        If cboValuta.SelectedIndex = 0 Then ValutaID = "XXX" Else ValutaID = cboValuta.SelectedItem.ID

        sqlKom = "SELECT SUM(dbo.tblGkMaster.POTRAZUJE / dbo.VratiKursStvarno_fn(@ValutaID, dbo.tblGkMaster.DATDOK)) AS IZNOS "
        sqlKom = sqlKom & " FROM dbo.tblGkMaster INNER JOIN "
        sqlKom = sqlKom & " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto  "
        sqlKom = sqlKom & " WHERE (dbo.tblKonta.KontoTypeID = 3) AND (dbo.tblGkMaster.TRANS = 5 or dbo.tblGkMaster.TRANS = 55) AND (dbo.tblGkMaster.ProjectID = @ProjectID) AND (dbo.tblGkMaster.IzvorID = " & IzvorID & ") AND "

        If Vrsta = 2 Then 'vrsta 2 - pregled za tekuci mjesec
            sqlKom = sqlKom & " (dbo.tblGkMaster.DATDOK BETWEEN @OdDat AND @DoDat) "

        ElseIf (Vrsta = 3) Or (Vrsta = 4) Then  'vrsta 3 - zakljucno sa mjesecom i Vrsta 4 - sa mjesec kasni
            sqlKom = sqlKom & " (dbo.tblGkMaster.DATDOK <= @DoDat) "

        End If

        cmdKom = New SqlCommand(sqlKom, AppGetDB())
        cmdKom.CommandType = CommandType.Text

        cmdKom.Parameters.AddWithValue("@ValutaID", ValutaID)

        If Vrsta = 2 Then
            parKom = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
            parKom.Value = DatOd
            cmdKom.Parameters.Add(parKom)
        End If

        'ako je sa mjesecom kasni Vrsta = 4 prebaciti datum roka za jednu godinu unazad
        If Vrsta = 4 Then DatDo = DateAdd(DateInterval.Year, -1, DatDo)

        ' Parameters are matched by name, so binding @ProjectID after the date shift leaves the
        ' query unchanged.
        cmdKom.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)

        parKom = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        parKom.Value = DatDo
        cmdKom.Parameters.Add(parKom)

        TotComp = NullToNula(cmdKom.ExecuteScalar)
        cmdKom.Dispose()
        Return TotComp
    End Function

End Class
