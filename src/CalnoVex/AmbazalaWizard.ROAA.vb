' Builds the dataset for the report "Ambalaza_ROAA" from tender rows where VRSTA is 1 and
' A_KAT_OTPAD is 'AA', optionally narrowed to the year picked in cboGodina. The SQL query returns
' placeholder '-' columns. A loop then overwrites them in memory with sequence numbers, short
' dates, fallback values and a payment date that GetDatumUplate looks up separately for each row.
' DatumTOMinus and GetDatumUplate both turn dates into the same day.month.two-digit-year text, or
' '-' when there is no date.
Imports System.Data.SqlClient
Partial Public Class AmbazalaWizard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Queries the rows, rewrites the computed columns of each row, then hands the whole dataset to
    ''' OpenReport and disposes it.
    ''' </summary>
    Private Sub ROAA()
        Dim sSQL As String
        Dim sqlComm As SqlCommand
        Dim MyDS As New DataSet  ''dataset
        Dim ilog As Integer = 0

        Cursor.Current = Cursors.WaitCursor

        ' RBR starts as the constant 1 and is renumbered later. The N'-' literals create string
        ' columns that the loop fills in, so the report's columns exist even when no row is
        ' returned.
        sSQL = "SELECT dbo.tblTenderiKupci.TenderID, 1 AS RBR, dbo.tblPartners.PartnerName AS NAZIV, dbo.tblGradovi.Regija AS KANTON, dbo.tblGradovi.GradNaziv AS GRAD,  " & vbCrLf
        sSQL &= " dbo.tblPartners.PartnerZip AS ZIP, dbo.tblPartners.PartnerAddress AS ADRESA, ISNULL(dbo.tblTenderiKupci.A_PREN_NAZIV,N'') AS A_PREN_NAZIV, N'-' AS SISTEM, dbo.tblTenderiKupci.Z_IZDATUM, N'-' AS PRVI,  " & vbCrLf
        sSQL &= " dbo.tblTenderiKupci.Z_STATUS AS KOMENTAR, dbo.tblTenderiKupci.Z_DOPUNA, N'-' AS VALIDNI, "
        sSQL &= " A_PAPIR_PL_NEP_FBIH AS PK, A_PLASTIKA_PL_NEP_FBIH AS PI, A_DRVO_PL_NEP_FBIH AS D, A_METAL_PL_NEP_FBIH AS MT, A_KOMPOZIT_PL_NEP_FBIH AS V,  " & vbCrLf
        sSQL &= " A_MJESANI_PL_NEP_FBIH AS MJ, A_STAKLO_PL_NEP_FBIH AS ST, A_OPASNI_PL_NEP_FBIH AS OA, "
        sSQL &= " A_PAPIR_PL_NEP_RS AS PK_RS, A_PLASTIKA_PL_NEP_RS AS PI_RS, A_DRVO_PL_NEP_RS AS D_RS, A_METAL_PL_NEP_RS AS MT_RS,  " & vbCrLf
        sSQL &= " A_KOMPOZIT_PL_NEP_RS AS V_RS, A_MJESANI_PL_NEP_RS AS MJ_RS, A_STAKLO_PL_NEP_RS AS ST_RS, A_OPASNI_PL_NEP_RS AS OA_RS,  " & vbCrLf
        sSQL &= " A_PAPIR_PL_NEP_BD AS PK_BD, A_PLASTIKA_PL_NEP_BD AS PI_BD, A_DRVO_PL_NEP_BD AS D_BD, A_METAL_PL_NEP_BD AS MT_BD,  " & vbCrLf
        sSQL &= " A_KOMPOZIT_PL_NEP_BD AS V_BD, A_MJESANI_PL_NEP_BD AS MJ_BD, A_STAKLO_PL_NEP_BD AS ST_BD,  " & vbCrLf
        sSQL &= " A_OPASNI_PL_NEP_BD AS OA_BD, " & vbCrLf
        ' Under SQL rules this sum is NULL if either A_KM or A_OPCA_KM is NULL.
        sSQL &= " dbo.tblTenderiKupci.A_KM + dbo.tblTenderiKupci.A_OPCA_KM AS NAKNADA,  " & vbCrLf
        sSQL &= " dbo.tblTenderiKupci.A_OPCA_KM AS NAKNADAOPC,  " & vbCrLf
        sSQL &= " dbo.tblTenderiKupci.A_KM AS NAKNADAPOS,  " & vbCrLf
        sSQL &= " dbo.tblTenderiKupci.Z_DATUM, N'-' AS RJESENJE, N'-' AS UPLATA, N'-' AS OPOMENA, dbo.tblTenderiKupci.Napomena AS NAPOMENA, " & vbCrLf
        sSQL &= " dbo.tblTenderiKupci.Z_BROJ, dbo.tblTenderiKupci.ID_BROJ, dbo.tblTenderiKupci.ID_DATUM "
        sSQL &= " FROM dbo.tblTenderiKupci INNER JOIN " & vbCrLf
        sSQL &= " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbCrLf
        sSQL &= " dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID " & vbCrLf
        sSQL &= " WHERE (dbo.tblTenderiKupci.VRSTA = 1) AND (dbo.tblTenderiKupci.A_KAT_OTPAD = N'AA') " & vbCrLf
        ' A comparison with <> is never true for NULL, so rows whose Z_STATUS is NULL are excluded
        ' as well.
        sSQL &= " AND Z_STATUS <> 'STORNO RJEŠENJA' "
        ' Index 0 means no year filter. This condition must match the one at the parameter step,
        ' so @WBCode is added exactly when the SQL refers to it.
        If cboGodina.SelectedIndex <> 0 Then
            sSQL &= " AND (dbo.tblTenderiKupci.WBCode = @WBCode) " & vbCrLf
        End If
        sSQL &= " ORDER BY dbo.tblPartners.PartnerName "

        sqlComm = New SqlCommand(sSQL, AppGetDB)
        sqlComm.CommandType = CommandType.Text
        If cboGodina.SelectedIndex <> 0 Then
            sqlComm.Parameters.AddWithValue("@WBCode", cboGodina.Text)
        End If
        Dim sqlDat As New SqlDataAdapter(sqlComm)
        ' Fill puts the result into Tables(0), which the loop below relies on.
        sqlDat.Fill(MyDS)
        sqlDat.Dispose()
        sqlComm.Dispose()

        ' Each pass makes one extra database query through GetDatumUplate, so the number of
        ' queries grows with the number of rows.
        For ilog = 0 To MyDS.Tables(0).Rows.Count - 1
            ' Gives a 1-based running number in the PartnerName order of the query.
            MyDS.Tables(0).Rows(ilog).Item("RBR") = ilog + 1
            MyDS.Tables(0).Rows(ilog).Item("UPLATA") = GetDatumUplate(CInt(MyDS.Tables(0).Rows(ilog).Item("TenderID")))
            ' RJESENJE takes Z_DATUM and falls back to ID_DATUM. OPOMENA below does the same with
            ' Z_BROJ and ID_BROJ.
            If NullToPrazno(MyDS.Tables(0).Rows(ilog).Item("Z_DATUM")) <> "" Then
                MyDS.Tables(0).Rows(ilog).Item("RJESENJE") = DatumTOMinus(NullToPrazno(MyDS.Tables(0).Rows(ilog).Item("Z_DATUM")))
            Else
                MyDS.Tables(0).Rows(ilog).Item("RJESENJE") = DatumTOMinus(NullToPrazno(MyDS.Tables(0).Rows(ilog).Item("ID_DATUM")))
            End If
            MyDS.Tables(0).Rows(ilog).Item("PRVI") = DatumTOMinus(NullToPrazno(MyDS.Tables(0).Rows(ilog).Item("Z_IZDATUM")))
            MyDS.Tables(0).Rows(ilog).Item("VALIDNI") = DatumTOMinus(NullToPrazno(MyDS.Tables(0).Rows(ilog).Item("Z_DOPUNA")))
            ' An empty A_PREN_NAZIV shows as "Fond". Otherwise the name itself is shown.
            If NullToPrazno(MyDS.Tables(0).Rows(ilog).Item("A_PREN_NAZIV")) = "" Then
                MyDS.Tables(0).Rows(ilog).Item("SISTEM") = "Fond"
            Else
                MyDS.Tables(0).Rows(ilog).Item("SISTEM") = NullToPrazno(MyDS.Tables(0).Rows(ilog).Item("A_PREN_NAZIV"))
            End If
            If NullToPrazno(MyDS.Tables(0).Rows(ilog).Item("Z_BROJ")) <> "" Then
                MyDS.Tables(0).Rows(ilog).Item("OPOMENA") = NullToPrazno(MyDS.Tables(0).Rows(ilog).Item("Z_BROJ"))
            Else
                MyDS.Tables(0).Rows(ilog).Item("OPOMENA") = NullToPrazno(MyDS.Tables(0).Rows(ilog).Item("ID_BROJ"))
            End If
            If NullToPrazno(MyDS.Tables(0).Rows(ilog).Item("NAPOMENA")) = "" Then
                MyDS.Tables(0).Rows(ilog).Item("NAPOMENA") = "-"
            End If
            ' Runs after OPOMENA has been set, so it applies only when both Z_BROJ and ID_BROJ are
            ' empty.
            If MyDS.Tables(0).Rows(ilog).Item("OPOMENA") = "" Then
                MyDS.Tables(0).Rows(ilog).Item("OPOMENA") = "-"
            End If
            If NullToPrazno(MyDS.Tables(0).Rows(ilog).Item("ZIP")) = "" Then
                MyDS.Tables(0).Rows(ilog).Item("ZIP") = "-"
            End If
        Next
        ' Clears the modified state of the edited rows before the dataset is passed on.
        MyDS.AcceptChanges()
        OpenReport("Ambalaza_ROAA", MyDS, cboGodina.Text, "", "", "", "", "", "", "", "", "", "")
        MyDS.Dispose()
    End Sub

    ''' <summary>
    ''' Returns the earliest date for this tender as d.M.yy text, or "-" when no entry matches.
    ''' </summary>
    Private Function GetDatumUplate(ByVal TenderID As Integer) As String
        Dim sSql As String, DatumUplate As String
        Dim sqlCom As SqlCommand

        DatumUplate = ""

        ' TOP 1 is ordered by DATDOK, so the date comes from the earliest matching credit entry on a type-1
        ' account for this tender.
        sSql = "SELECT TOP 1 dbo.tblGkMaster.DATDOK " & vbCrLf
        sSql &= " FROM dbo.tblGkMaster INNER JOIN " & vbCrLf
        sSql &= " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto " & vbCrLf
        sSql &= " WHERE (dbo.tblKonta.KontoTypeID = 1) AND (dbo.tblGkMaster.POTRAZUJE <> 0) AND (dbo.tblGkMaster.UgovorID = @TenderID) " & vbCrLf
        sSql &= " ORDER BY dbo.tblGkMaster.DATDOK " & vbCrLf

        sqlCom = New SqlCommand(sSql, AppGetDB)
        sqlCom.CommandType = CommandType.Text
        sqlCom.Parameters.AddWithValue("@TenderID", TenderID)
        DatumUplate = NullToPrazno(sqlCom.ExecuteScalar)
        sqlCom.Dispose()

        ' When no entry matches, the result ends up as an empty string here, which is shown as
        ' "-".
        If DatumUplate = "" Then
            DatumUplate = "-"
        Else
            ' The date is formatted as a short-date string and then parsed again. Substring(2, 2)
            ' of a four-digit year keeps its last two digits. Day and month have no leading zero.
            DatumUplate = FormatDateTime(CDate(DatumUplate), DateFormat.ShortDate)
            DatumUplate = DateAndTime.Day(CDate(DatumUplate)) & "." & Month(CDate(DatumUplate)) & "." & Year(CDate(DatumUplate)).ToString.Substring(2, 2)
        End If

        Return DatumUplate
    End Function

    ''' <summary>
    ''' Empty or unparseable input gives "-". Any other input gives the same d.M.yy text that
    ''' GetDatumUplate produces.
    ''' </summary>
    Private Function DatumTOMinus(ByVal Datum As String) As String
        Dim DDatum As String

        DDatum = ""

        If Datum = "" Then
            DDatum = "-"
        Else
            ' IsDate checks the text first so that CDate is never given text it cannot parse. Both
            ' follow the current culture's date rules.
            If IsDate(Datum) = True Then
                DDatum = DateAndTime.Day(CDate(Datum)) & "." & Month(CDate(Datum)) & "." & Year(CDate(Datum)).ToString.Substring(2, 2)
            Else
                DDatum = "-"
            End If
        End If

        Return DDatum

    End Function

End Class
