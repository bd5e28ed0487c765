' Computes, for one chosen ledger account and currency, the daily exchange rate of each of its
' postings and a FIFO-weighted average rate for the day after each TRANS 7 posting. It then shows
' both sets in two grids and sends them to the "FifoCalc" report. On load the form fills the
' currency combo and the account list and preselects the first entry of each; Racunaj relies on
' this, since it reads the selected account and cboValuta.SelectedItem.ID. Racunaj runs on Print
' and calls Get_Kurs once per posting and Get_Troskovi once per TRANS 7 posting, all through the
' connection from AppGetDB.
Option Explicit On 

Imports System.Data.SqlClient

Imports CalnoVex.modPomocneFunkcije
Imports CalnoVex.modDatabase
Imports CalnoVex.modReports


Public Class FifoCalcFrom
    Private Sub FifoCalcFrom_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Resursi()
        PopulateCBOValuta()
        PopulateLVKonta()
    End Sub

    ''' <summary>
    ''' Captions come from JeziciStuff.LoadRes by resource number, except the form title, which is
    ''' fixed text.
    ''' </summary>
    Private Sub Resursi()
        Me.Text = "Evaluacije"
        ' Pressing Esc closes the form through cmdExit.
        Me.CancelButton = Me.cmdExit
        Me.cmdExit.Text = JeziciStuff.LoadRes(22, 0) 'Exit
        Me.cmdPrint.Text = JeziciStuff.LoadRes(44, 0) 'Print

        Me.ColumnHeader1.Text = ""
        Me.ColumnHeader2.Text = JeziciStuff.LoadRes(118, -1) 'Konto
        Me.ColumnHeader5.Text = JeziciStuff.LoadRes(71, -1) 'Naziv

        Me.lblValuta.Text = JeziciStuff.LoadRes(240, -1) + ":" 'Valuta
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Racunaj()

    End Sub

    Private Sub PopulateLVKonta()
        Cursor.Current = Cursors.WaitCursor
        ' Only accounts with KontoTypeID above 2 are listed, in KONTO order.
        Dim DAImas As New SqlCommand("SELECT * FROM dbo.tblKonta WHERE KontoTypeID>2 ORDER BY KONTO", AppGetDB) With {.CommandType = CommandType.Text}
        Dim DAImasReader As SqlDataReader
        Dim DAImasList As ListViewItem
        DAImasReader = DAImas.ExecuteReader
        DAImas.Dispose()

        Me.LVKonta.Items.Clear()
        While DAImasReader.Read
            ' The column layout matters. Item text and the first subitem both hold KONTO.
            ' SubItems(2) holds the name in the user's language (KontoEng for English, KontoLoc
            ' otherwise), and SubItems(3) holds the other name. Racunaj passes SubItems(2) to the
            ' report as the account name.
            DAImasList = New ListViewItem
            DAImasList.Text = DAImasReader.Item("KONTO")
            DAImasList.SubItems.Add(NullToPrazno(DAImasReader.Item("KONTO")))
            If UserStuff.CurrentUser.Language = "English" Then
                DAImasList.SubItems.Add(NullToPrazno(DAImasReader.Item("KontoEng")))
            Else
                DAImasList.SubItems.Add(NullToPrazno(DAImasReader.Item("KontoLoc")))
            End If
            If UserStuff.CurrentUser.Language = "English" Then
                DAImasList.SubItems.Add(NullToPrazno(DAImasReader.Item("KontoLoc")))
            Else
                DAImasList.SubItems.Add(NullToPrazno(DAImasReader.Item("KontoEng")))
            End If
            DAImasList.Checked = False
            Me.LVKonta.Items.Add(DAImasList)
        End While
        DAImasReader.Close()
        ' Preselecting the first row lets Print work without a click; with an empty list, Racunaj
        ' stops at its selection check.
        If Me.LVKonta.Items.Count > 0 Then
            Me.LVKonta.Items(0).Selected = True
        End If
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub PopulateCBOValuta()
        Me.cboValuta.Items.Clear()

        Dim cBH As clsComboHolder
        Dim varTempDT As New DataTable
        ' Populate the contents of the result combo
        varTempDT = GetValute()
        ' Each currency row supplies ValutaID as both the stored ID and the shown text; that ID is
        ' later passed to Get_Kurs and OpenReport.
        For VoucherRBR As Int16 = 0 To varTempDT.Rows.Count - 1
            cBH = New clsComboHolder
            cBH.ID = varTempDT.Rows(VoucherRBR)("ValutaID")
            cBH.Naziv = varTempDT.Rows(VoucherRBR)("ValutaID")
            Me.cboValuta.Items.Add(cBH)
        Next
        varTempDT.Dispose()
        ' Selecting index 0 keeps SelectedItem non-null whenever at least one currency exists.
        If Me.cboValuta.Items.Count > 0 Then
            Me.cboValuta.SelectedIndex = 0
        End If
    End Sub

    Private Sub Racunaj()
        Dim varSQL As String
        Dim varDA As SqlCommand
        Dim varDT As DataTable
        Dim varDT_Source As DataTable
        Dim varSifraKonta As String = ""
        Dim varIzvorID As Integer = 0
        Dim varCount, VarCount2 As Integer
        Dim varDR As DataRow
        Dim varDate_Period_Taken As Date
        Dim varPeriodProlazIzboraBroj As Boolean = False
        Dim varUkupnoUvoz, varUkupnoKurs, varUkupnoPotrazuje As Double
        '------------------------------------------------------

        varUkupnoUvoz = 0
        varUkupnoKurs = 0
        varUkupnoPotrazuje = 0

        If LVKonta.SelectedItems.Count = 0 Then
            MsgBox("No Data - Nothing Selected")
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        varSifraKonta = Me.LVKonta.SelectedItems(0).Text
        ' Any TRANS 1 posting on the account supplies the source ID that Get_Troskovi filters on.
        varSQL = "SELECT TOP 1 IzvorID FROM tblGKMaster WHERE KONTO=@Konto "
        varSQL = varSQL & " AND TRANS=1 "
        varDA = New SqlCommand(varSQL, AppGetDB)
        varDA.CommandType = CommandType.Text
        varDA.Parameters.AddWithValue("@Konto", varSifraKonta)
        varIzvorID = NullToNula(varDA.ExecuteScalar)
        varDA.Dispose()
        ' NullToNula turns a missing row into 0, which ends the run here.
        If varIzvorID = 0 Then
            MsgBox("No Source Data")
            Exit Sub
        End If

        ' Loads all postings of the account in date order, with amounts rounded to two decimals;
        ' KURS starts as a 0.00 placeholder and is filled below.
        varSQL = "SELECT DATDOK AS DATUM, 0.00 AS KURS, TRANS, ROUND(DUGUJE,2) AS DUGUJE_BAM, ROUND(POTRAZUJE,2) AS POTRAZUJE_BAM "
        varSQL = varSQL & " FROM dbo.tblGKMaster WHERE KONTO=@Konto "
        varSQL = varSQL & " ORDER BY DATDOK "
        varDA = New SqlCommand(varSQL, AppGetDB)
        varDA.CommandType = CommandType.Text
        varDA.Parameters.AddWithValue("@Konto", varSifraKonta)
        Dim varAD As New SqlDataAdapter(varDA)
        varDT = New DataTable
        varAD.Fill(varDT)
        varAD.Dispose()
        varDA.Dispose()

        '----------------->> Ubacujem Srenji Kurs a potom i FIFO
        For varCount = 0 To varDT.Rows.Count - 1

            ' Each posting gets the rate of the selected currency on its exact date, kept to 8
            ' decimals, or 0 when tblValute has no row for that day.
            varDT.Rows(varCount).Item("KURS") = FormatNumber(Get_Kurs(Me.cboValuta.SelectedItem.ID, varDT.Rows(varCount)("DATUM")), 8)

        Next

        '----------------->> Kreiram DT za unos Razlike
        varDT_Source = New DataTable
        ' The clone keeps only DATUM, KURS and POTRAZUJE_BAM, the shape of the FIFO result rows.
        varDT_Source = varDT.Clone
        varDT_Source.Columns.Remove("TRANS")
        varDT_Source.Columns.Remove("DUGUJE_BAM")

        '----------------->> Kreiram kolonu sa periodima za koje trebam proracunavati FIFO
        For varCount = 0 To varDT.Rows.Count - 1
            ' Every TRANS 7 posting adds one FIFO row dated the next day. The inner loop tests
            ' that same posting's own date, which never equals itself plus one day, so the row is
            ' added on the first pass and the loop exits. The row's amount is the Get_Troskovi sum
            ' up to the posting's date.
            If varDT.Rows(varCount).Item("TRANS") = 7 Then
                varDate_Period_Taken = DateAdd(DateInterval.Day, 1, varDT.Rows(varCount).Item("DATUM"))
                varPeriodProlazIzboraBroj = False
                For VarCount2 = 0 To varDT.Rows.Count - 1
                    If varDT.Rows(varCount).Item("Datum") = varDate_Period_Taken Then
                        varPeriodProlazIzboraBroj = True
                    End If
                    If varPeriodProlazIzboraBroj = False Then
                        varDR = varDT_Source.NewRow
                        varDR("DATUM") = varDate_Period_Taken
                        varDR("KURS") = 0
                        varDR("POTRAZUJE_BAM") = Get_Troskovi(varIzvorID, CDate(varDT.Rows(varCount).Item("DATUM")), varSifraKonta)
                        varDT_Source.Rows.Add(varDR)
                        Exit For
                    End If
                Next
            End If
        Next

        For varCount = 0 To varDT_Source.Rows.Count - 1
            ' The FIFO row's amount is consumed against the earlier TRANS 7 postings in date
            ' order, while varUkupnoKurs and varUkupnoPotrazuje build an amount-weighted rate.
            varUkupnoUvoz = varDT_Source.Rows(varCount).Item("POTRAZUJE_BAM")
            varUkupnoKurs = 0
            varUkupnoPotrazuje = 0
            For VarCount2 = 0 To varDT.Rows.Count - 1
                If varDT.Rows(VarCount2).Item("TRANS") = 7 And varDT.Rows(VarCount2).Item("DATUM") < varDT_Source.Rows(varCount).Item("DATUM") Then
                    ' Example: an amount of 100 against earlier postings of 60 at 1.95 and 80 at
                    ' 1.96. The first falls in the greater-than branch (117 added, total 60, 40
                    ' left). The second lands here and adds (80-40)*1.96 = 78.4 and 40, giving
                    ' 195.4/100 = 1.954. Once the remainder reaches 0, every later posting also
                    ' takes this branch and counts in full.
                    If varUkupnoUvoz < varDT.Rows(VarCount2).Item("POTRAZUJE_BAM") Then
                        varUkupnoKurs = varUkupnoKurs + ((varDT.Rows(VarCount2).Item("POTRAZUJE_BAM") - varUkupnoUvoz) * varDT.Rows(VarCount2).Item("KURS"))
                        varUkupnoPotrazuje = varUkupnoPotrazuje + ((varDT.Rows(VarCount2).Item("POTRAZUJE_BAM") - varUkupnoUvoz))
                        varUkupnoUvoz = 0
                    ElseIf varUkupnoUvoz = varDT.Rows(VarCount2).Item("POTRAZUJE_BAM") Then
                        varUkupnoKurs = varUkupnoKurs + (varDT.Rows(VarCount2).Item("POTRAZUJE_BAM") * varDT.Rows(VarCount2).Item("KURS"))
                        varUkupnoPotrazuje = varUkupnoPotrazuje + varDT.Rows(VarCount2).Item("POTRAZUJE_BAM")
                        varUkupnoUvoz = 0
                    ElseIf varUkupnoUvoz > varDT.Rows(VarCount2).Item("POTRAZUJE_BAM") Then
                        varUkupnoKurs = varUkupnoKurs + (varDT.Rows(VarCount2).Item("POTRAZUJE_BAM") * varDT.Rows(VarCount2).Item("KURS"))
                        varUkupnoPotrazuje = varUkupnoPotrazuje + varDT.Rows(VarCount2).Item("POTRAZUJE_BAM")
                        varUkupnoUvoz = varUkupnoUvoz - varDT.Rows(VarCount2).Item("POTRAZUJE_BAM")
                    End If
                End If
            Next
            ' Ovo je kljuc za sazimanje FIFO u srednji kurs
            If varUkupnoPotrazuje <> 0 Then varDT_Source.Rows(varCount).Item("KURS") = varUkupnoKurs / varUkupnoPotrazuje
            ' If no earlier TRANS 7 posting contributed, the total is zero, the division above is
            ' skipped and KURS stays 0; this line only rounds the value to 8 decimals.
            varDT_Source.Rows(varCount).Item("KURS") = FormatNumber(varDT_Source.Rows(varCount).Item("KURS"), 8)
        Next

        '---------------->> Pravim DT za report
        Dim varDS As New DataSet
        ' The report table stacks the daily rates (group S/A) and then the FIFO rates in one set
        ' of columns, with GRUPA and OPIS telling them apart.
        Dim varGruping As New DataTable
        varGruping.Columns.Add("GRUPA", Type.GetType("System.String"))
        varGruping.Columns.Add("DATUM", Type.GetType("System.DateTime"))
        varGruping.Columns.Add("KURS", Type.GetType("System.Double"))
        varGruping.Columns.Add("OPIS", Type.GetType("System.String"))

        For varCount = 0 To varDT.Rows.Count - 1
            varDR = varGruping.NewRow
            varDR.Item("GRUPA") = "S/A"
            varDR.Item("DATUM") = varDT.Rows(varCount)("DATUM")
            varDR.Item("KURS") = varDT.Rows(varCount)("KURS")
            varDR.Item("OPIS") = "Dnevni Kurs"
            varGruping.Rows.Add(varDR)
        Next

        For varCount = 0 To varDT_Source.Rows.Count - 1
            varDR = varGruping.NewRow
            varDR.Item("GRUPA") = "FIFO ---------------->"
            varDR.Item("DATUM") = varDT_Source.Rows(varCount)("DATUM")
            varDR.Item("KURS") = varDT_Source.Rows(varCount)("KURS")
            varDR.Item("OPIS") = "FIFO Kurs"
            varGruping.Rows.Add(varDR)
        Next

        varDS.Tables.Add(varGruping)

        ' GV shows the FIFO rows, and GVPrihodi shows the postings with their daily rates.
        Me.GV.DataSource = varDT_Source
        varDT_Source.Dispose()
        Me.GVPrihodi.DataSource = varDT
        varDT.Dispose()

        ' The report receives the account code, the account name in the user's language, the
        ' currency ID and empty strings for the remaining arguments.
        Call OpenReport("FifoCalc", varDS, varSifraKonta, Me.LVKonta.SelectedItems(0).SubItems(2).Text, Me.cboValuta.SelectedItem.ID, "", "", "", "", "", "", "", "")
        varDS.Dispose()

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Returns the stored rate for one currency on one exact day, or 0 when no row matches. Datum
    ''' arrives as text and is sent as a SmallDateTime parameter.
    ''' </summary>
    Private Function Get_Kurs(ByVal Valuta As String, ByVal Datum As String) As Double
        Dim varDA As SqlCommand
        Dim varPA As SqlParameter
        Dim varSQL As String
        '------------------------------------------------------
        Get_Kurs = 0
        varSQL = "SELECT      Kurs "
        varSQL = varSQL & "FROM          dbo.tblValute "
        varSQL = varSQL & "WHERE      (Valuta = @Valuta) AND (Datum = @Datum) "
        varDA = New SqlCommand(varSQL, AppGetDB) With {.CommandType = CommandType.Text}

        varPA = New SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
        varPA.Value = Valuta
        varDA.Parameters.Add(varPA)
        varPA = New SqlParameter("@Datum", SqlDbType.SmallDateTime)
        varPA.Value = Datum
        varDA.Parameters.Add(varPA)

        Get_Kurs = NullToNula(varDA.ExecuteScalar)
        varDA.Dispose()
    End Function

    ''' <summary>
    ''' Sums POTRAZUJE of the TRANS 5 postings that share the source ID, are dated on or before
    ''' Datum and sit on KontoTypeID 3 accounts other than the given one. SUM over no rows yields
    ''' NULL, which NullToNula turns into 0.
    ''' </summary>
    Private Function Get_Troskovi(ByVal IzvorID As Integer, ByVal Datum As Date, ByVal Konto As String) As Double
        Dim varDA As SqlCommand
        Dim varPA As SqlParameter
        Dim varSQL As String
        '------------------------------------------------------
        Get_Troskovi = 0
        varSQL = "SELECT SUM(dbo.tblGkMaster.POTRAZUJE) AS Expr1 "
        varSQL = varSQL & " FROM dbo.tblGkMaster INNER JOIN "
        varSQL = varSQL & " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
        varSQL = varSQL & " WHERE (dbo.tblKonta.KontoTypeID = 3) AND (dbo.tblGkMaster.IzvorID = @IzvorID) AND (dbo.tblGkMaster.TRANS = 5) AND  "
        varSQL = varSQL & " (dbo.tblGkMaster.DATDOK <= @Datum) AND (dbo.tblGkMaster.KONTO <> @Konto) "
        varDA = New SqlCommand(varSQL, AppGetDB) With {.CommandType = CommandType.Text}

        varPA = New SqlParameter("@IzvorID", SqlDbType.Int)
        varPA.Value = IzvorID
        varDA.Parameters.Add(varPA)
        varPA = New SqlParameter("@Datum", SqlDbType.SmallDateTime)
        varPA.Value = Datum
        varDA.Parameters.Add(varPA)
        varPA = New SqlParameter("@Konto", SqlDbType.NVarChar, 16)
        varPA.Value = Konto
        varDA.Parameters.Add(varPA)

        Get_Troskovi = NullToNula(varDA.ExecuteScalar)
        varDA.Dispose()
    End Function
End Class
