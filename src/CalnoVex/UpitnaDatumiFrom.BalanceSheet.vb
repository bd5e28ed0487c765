' Builds three reports for this form: KUF, a balance sheet and a contracts listing. Each one reads
' its filters from the same controls (the date text boxes, the project, currency and source
' combos, and the check boxes), queries SQL Server through AppGetDB, reshapes the returned rows in
' memory and hands the data to OpenReport. The balance sheet runs in two parts. BalanceSheet
' recreates the form-level table xDT and then calls NewRecordBalance once for each returned row.
' NewRecordBalance writes through the shared field xDR, so it works only after BalanceSheet has
' created the A to E columns.
Imports System.Data.SqlClient

Partial Public Class UpitnaDatumiFrom
    Inherits System.Windows.Forms.Form


#Region "Reports"

    ''' <summary>
    ''' Chooses the stored procedure from two controls. Currency index 0 with chkZbirno unchecked
    ''' runs KUFReport, and index 0 with it checked runs KUFReport_Zbirno. Any other currency runs
    ''' KUFReport_Povrat and ignores chkZbirno. The report template at the end is chosen by the same
    ''' index test.
    ''' </summary>
    Private Sub KUF()
        Dim KufCmdStr As String
        Dim cmd As SqlCommand
        Dim Adapter As SqlDataAdapter
        Dim Param As SqlParameter
        Dim DS As New System.Data.DataSet
        Dim i As Integer

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        If cboValuta.SelectedIndex = 0 Then
            If chkZbirno.Checked = False Then
                KufCmdStr = "KUFReport"
            Else
                KufCmdStr = "KUFReport_Zbirno"
            End If
        Else
            KufCmdStr = "KUFReport_Povrat"
        End If


        cmd = New SqlCommand(KufCmdStr, AppGetDB)
        cmd.CommandType = CommandType.StoredProcedure

        ' The date text is passed as a string and converted to SmallDateTime only when the command
        ' executes. Unparsable text raises an error during Fill, and with no Try here the error
        ' propagates to the caller.
        Param = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        Param.Value = txtOdDat.Text
        cmd.Parameters.Add(Param)

        Param = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        Param.Value = txtDoDat.Text
        cmd.Parameters.Add(Param)

        ' SelectedItem.ID is resolved late-bound, so a combo with nothing selected raises
        ' NullReferenceException before any query runs.
        Param = New SqlParameter("@ProjectID", SqlDbType.NVarChar, 16)
        Param.Value = cboProject.SelectedItem.ID
        cmd.Parameters.Add(Param)

        Adapter = New SqlDataAdapter(cmd)
        ' Fill creates Tables(0) from the first result set. The loop and OpenReport below both
        ' rely on that table existing.
        Adapter.Fill(DS)
        Adapter.Dispose()

        ' Replaces P5 with " - " in each row where NullToPrazno returns an empty string, so the
        ' report shows a dash rather than a blank cell.
        For i = 0 To DS.Tables(0).Rows.Count - 1
            If NullToPrazno(DS.Tables(0).Rows(i).Item("P5")) = "" Then
                DS.Tables(0).Rows(i).Item("P5") = " - "
            End If
        Next

        If cboValuta.SelectedIndex = 0 Then
            OpenReport("KUFReport", DS, txtOdDat.Text, txtDoDat.Text, cboProject.Text, "", "", "", "", "", "", "", "")
        Else
            OpenReport("KUFReport_PovratPDV", DS, txtOdDat.Text, txtDoDat.Text, cboProject.Text, "", "", "", "", "", "", "", "")
        End If

        DS.Dispose()

        Exit Sub

    End Sub

    ''' <summary>
    ''' Fills xDT from four stored procedures in a fixed order, and that order sets the row order
    ''' the report receives. Balance1 and Balance2 go under heading LoadRes(308); Balance3 and
    ''' Balance4_Izvori go under LoadRes(309). Every call gets the same five parameters from the
    ''' same controls.
    ''' </summary>
    Private Sub BalanceSheet()

        Try


            Dim KufCmdStr As String = ""
            Dim cmd As SqlCommand
            Dim Param As SqlParameter
            Dim Adapter As SqlDataAdapter
            Dim DT As System.Data.DataTable
            Dim i As Integer
            Dim NazivAOP As String
            Dim NazivPodgrupe As String
            Dim valuta As String = ""
            Dim AnaSint As Integer = 0

            ' Currency index 0 sends the literal "XXX" as @Valuta. Any other selection sends the
            ' item's ID, and every procedure and report below uses this same value.
            If cboValuta.SelectedIndex = 0 Then
                valuta = "XXX"
            Else
                valuta = cboValuta.SelectedItem.ID
            End If

            ' AnaSint is not used by any query. It only reaches OpenReport: 0 when rbAna is
            ' checked, 1 otherwise.
            If rbAna.Checked = True Then
                AnaSint = 0
            Else
                AnaSint = 1
            End If


            ' Clearing both the columns and the rows means each run starts from an empty table
            ' with a freshly built schema, so rows from an earlier run never carry over.
            xDT.Columns.Clear()
            xDT.Rows.Clear()

            ' A holds the section heading, B the subgroup label and C the line label. D and E are
            ' the two amount columns that NewRecordBalance fills as Doubles.
            xDT.Columns.Add("A", Type.GetType("System.String"))
            xDT.Columns.Add("B", Type.GetType("System.String"))
            xDT.Columns.Add("C", Type.GetType("System.String"))
            xDT.Columns.Add("D", Type.GetType("System.Double"))
            xDT.Columns.Add("E", Type.GetType("System.Double"))

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            ' This block of five parameters is repeated for all four procedures. A change to one
            ' filter must be made in all four blocks, or the sections will disagree.
            KufCmdStr = "Balance1"
            cmd = New SqlCommand(KufCmdStr, AppGetDB)
            cmd.CommandType = CommandType.StoredProcedure

            Param = New SqlParameter("@NaDan", SqlDbType.SmallDateTime)
            Param.Value = txtDoDat.Text
            cmd.Parameters.Add(Param)

            Param = New SqlParameter("@ProjectID", SqlDbType.NVarChar, 16)
            Param.Value = cboProject.SelectedItem.ID
            cmd.Parameters.Add(Param)

            Param = New SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
            Param.Value = valuta
            cmd.Parameters.Add(Param)

            Param = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
            Param.Value = txtOdDat.Text
            cmd.Parameters.Add(Param)

            Param = New SqlParameter("@Izvor", SqlDbType.NVarChar, 16)
            Param.Value = cboIzvor.SelectedItem.ID
            cmd.Parameters.Add(Param)

            Adapter = New SqlDataAdapter(cmd)
            DT = New DataTable()
            Adapter.Fill(DT)


            cmd.Dispose()
            Adapter.Dispose()

            ' The language test picks the Eng or Loc name column. A DBNull name makes CStr throw,
            ' which ends the whole report through the Catch below.
            For i = 0 To DT.Rows.Count - 1
                If CurrentUser.Language = "English" Then
                    NazivAOP = CStr(DT.Rows(i)("TrosakNazivEng"))
                Else
                    NazivAOP = CStr(DT.Rows(i)("TrosakNazivLoc"))
                End If

                'aktiva od prodaje 
                NewRecordBalance(LoadRes(308).ToUpper, "1. " & LoadRes(68), NazivAOP, DT.Rows(i)("IZNOS"), DT.Rows(i)("TEK"))
            Next


            '**************************************************************************************
            DT.Clear()

            ' The Balance2 line label is the account code and name joined with "-". For example,
            ' Konto 4100 with name Cash gives "4100-Cash".
            KufCmdStr = "Balance2"
            cmd = New SqlCommand(KufCmdStr, AppGetDB)
            cmd.CommandType = CommandType.StoredProcedure

            Param = New SqlParameter("@NaDan", SqlDbType.SmallDateTime)
            Param.Value = txtDoDat.Text
            cmd.Parameters.Add(Param)

            Param = New SqlParameter("@ProjectID", SqlDbType.NVarChar, 16)
            Param.Value = cboProject.SelectedItem.ID
            cmd.Parameters.Add(Param)

            Param = New SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
            Param.Value = valuta
            cmd.Parameters.Add(Param)

            Param = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
            Param.Value = txtOdDat.Text
            cmd.Parameters.Add(Param)

            Param = New SqlParameter("@Izvor", SqlDbType.NVarChar, 16)
            Param.Value = cboIzvor.SelectedItem.ID
            cmd.Parameters.Add(Param)

            Adapter = New SqlDataAdapter(cmd)
            DT = New DataTable()
            Adapter.Fill(DT)

            cmd.Dispose()
            Adapter.Dispose()

            For i = 0 To DT.Rows.Count - 1
                If CurrentUser.Language = "English" Then
                    NazivAOP = CStr(DT.Rows(i)("Konto") & "-" & DT.Rows(i)("KontoEng"))
                Else
                    NazivAOP = CStr(DT.Rows(i)("Konto") & "-" & DT.Rows(i)("KontoLoc"))
                End If

                ' The same IZNOS value is written to both D and E. For example, an IZNOS of 250
                ' puts 250 in both amount columns.
                NewRecordBalance(LoadRes(308).ToUpper, "2. " & LoadRes(310), NazivAOP, DT.Rows(i)("IZNOS"), DT.Rows(i)("IZNOS"))
            Next


            '**************************************************************************************

            DT.Clear()

            ' In Balance3 the subgroup comes from each row's source name, prefixed "A. ". Rows
            ' from different sources therefore form separate subgroups under heading 309.
            KufCmdStr = "Balance3"
            cmd = New SqlCommand(KufCmdStr, AppGetDB)
            cmd.CommandType = CommandType.StoredProcedure

            Param = New SqlParameter("@NaDan", SqlDbType.SmallDateTime)
            Param.Value = txtDoDat.Text
            cmd.Parameters.Add(Param)

            Param = New SqlParameter("@ProjectID", SqlDbType.NVarChar, 16)
            Param.Value = cboProject.SelectedItem.ID
            cmd.Parameters.Add(Param)

            Param = New SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
            Param.Value = valuta
            cmd.Parameters.Add(Param)

            Param = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
            Param.Value = txtOdDat.Text
            cmd.Parameters.Add(Param)

            Param = New SqlParameter("@Izvor", SqlDbType.NVarChar, 16)
            Param.Value = cboIzvor.SelectedItem.ID
            cmd.Parameters.Add(Param)

            Adapter = New SqlDataAdapter(cmd)
            DT = New DataTable()
            Adapter.Fill(DT)

            cmd.Dispose()
            Adapter.Dispose()

            For i = 0 To DT.Rows.Count - 1
                If CurrentUser.Language = "English" Then
                    NazivPodgrupe = CStr(DT.Rows(i)("IzvorNazivEng"))
                    NazivAOP = CStr(DT.Rows(i)("TransakcijaNazivEng"))
                Else
                    NazivPodgrupe = CStr(DT.Rows(i)("IzvorNazivLoc"))
                    NazivAOP = CStr(DT.Rows(i)("TransakcijaNazivLoc"))
                End If

                NewRecordBalance(LoadRes(309).ToUpper, "A. " & NazivPodgrupe, NazivAOP, DT.Rows(i)("IZNOS"), DT.Rows(i)("TEK"))
            Next

            '**************************************************************************************
            DT.Clear()

            ' Each Balance4_Izvori row becomes a line labelled IzvorID-name under the fixed
            ' subgroup "B. LoadRes(285) - LoadRes(28)".
            KufCmdStr = "Balance4_Izvori"
            cmd = New SqlCommand(KufCmdStr, AppGetDB)
            cmd.CommandType = CommandType.StoredProcedure

            Param = New SqlParameter("@NaDan", SqlDbType.SmallDateTime)
            Param.Value = txtDoDat.Text
            cmd.Parameters.Add(Param)

            Param = New SqlParameter("@ProjectID", SqlDbType.NVarChar, 16)
            Param.Value = cboProject.SelectedItem.ID
            cmd.Parameters.Add(Param)

            Param = New SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
            Param.Value = valuta
            cmd.Parameters.Add(Param)

            Param = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
            Param.Value = txtOdDat.Text
            cmd.Parameters.Add(Param)

            Param = New SqlParameter("@Izvor", SqlDbType.NVarChar, 16)
            Param.Value = cboIzvor.SelectedItem.ID
            cmd.Parameters.Add(Param)

            Adapter = New SqlDataAdapter(cmd)
            DT = New DataTable()
            Adapter.Fill(DT)


            cmd.Dispose()
            Adapter.Dispose()

            For i = 0 To DT.Rows.Count - 1
                If CurrentUser.Language = "English" Then
                    NazivAOP = CStr(DT.Rows(i)("IzvorID") & "-" & DT.Rows(i)("IzvorNazivEng"))
                Else
                    NazivAOP = CStr(DT.Rows(i)("IzvorID") & "-" & DT.Rows(i)("IzvorNazivLoc"))
                End If

                ' D is always 0 here and E takes IZNOS. For example, an IZNOS of 1200 gives D=0
                ' and E=1200, so these lines add only to the E total.
                NewRecordBalance(LoadRes(309).ToUpper, "B. " & LoadRes(285) & " - " & LoadRes(28), NazivAOP, 0, DT.Rows(i)("IZNOS"))
            Next

            ' After the four sections are appended, the report receives xDS together with the
            ' project text, end date, currency text, AnaSint and source text.
            DT.Clear()
            '***************************
            '********************************************************************************


            OpenReport("BalanceSheet", xDS, cboProject.Text, txtDoDat.Text, cboValuta.Text, AnaSint, cboIzvor.Text, "", "", "", "", "", "")
            xDS.Dispose()

        Catch ex As Exception
            ' The Try covers every query and conversion, so a failure anywhere stops the remaining
            ' sections and no report opens. The full ex.ToString appears in the message box.
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Bankce Seeet")
        End Try

    End Sub

    ''' <summary>
    ''' Appends one row to xDT through the form-level xDR. The columns must already exist, which
    ''' BalanceSheet ensures, or setting an Item by name throws. D and E arrive as Doubles, so a
    ''' DBNull amount fails at the call site during conversion.
    ''' </summary>
    Private Sub NewRecordBalance(ByVal A As String, ByVal B As String, ByVal C As String, ByVal D As Double, ByVal E As Double)

        xDR = xDT.NewRow

        xDR.Item("A") = A
        xDR.Item("B") = B
        xDR.Item("C") = C
        xDR.Item("D") = D
        xDR.Item("E") = E

        xDT.Rows.Add(xDR)

    End Sub

    Private Sub Contracts()

        Dim FMRCmdStr As String
        Dim cmd As SqlCommand
        Dim Adapter As System.Data.SqlClient.SqlDataAdapter
        Dim DS As New System.Data.DataSet
        Dim Param As System.Data.SqlClient.SqlParameter
        Dim valuta As String = ""
        Dim i As Integer = 0
        Dim UgovorID As Integer = -1
        Dim Rbr As Integer = 1

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' Currency index 0 sends "XXX" as @Valuta; any other selection sends the selected item's
        ' ID, as in BalanceSheet.
        If cboValuta.SelectedIndex = 0 Then
            valuta = "XXX"
        Else
            valuta = cboValuta.SelectedItem.ID
        End If

        ' When rbAna is checked, postings are limited to the date column named by GetDDDN()
        ' between OdDat and DoDat. Otherwise the else branch takes all postings up to DoDat and
        ' keeps only contracts signed in the period.
        If rbAna.Checked = True Then
            FMRCmdStr = " SELECT dbo.tblGkMaster.UgovorID, dbo.tblTenderi.WBCode, dbo.tblPartners.PartnerName, dbo.tblTenderi.SignedOn, dbo.VratiKurs_fn(@Valuta,  " & vbCrLf
            FMRCmdStr = FMRCmdStr & " dbo.tblTenderi.SignedOn, dbo.tblTenderi.Ugovoreno + dbo.tblTenderi.Aneks) AS Ugovoreno, dbo.tblTenderi.NODate, SUM(dbo.VratiKurs_fn(@Valuta,  " & vbCrLf
            FMRCmdStr = FMRCmdStr & " dbo.tblGkMaster.DATDOK, dbo.tblGkMaster.POTRAZUJE)) AS POTRAZUJE, SUM(dbo.VratiIznosKursPosto_fn(dbo.tblGkMaster.TrosakID,  " & vbCrLf
            FMRCmdStr = FMRCmdStr & " dbo.tblGkMaster.ProjectID, @Valuta, dbo.tblGkMaster.DATDOK, dbo.tblGkMaster.POTRAZUJE)) AS BankShare,  " & vbCrLf
            FMRCmdStr = FMRCmdStr & " dbo.VratiPosto_fn(dbo.tblGkMaster.TrosakID, dbo.tblGkMaster.ProjectID, dbo.tblGkMaster.DATDOK) AS Posto " & vbCrLf
            FMRCmdStr = FMRCmdStr & " FROM dbo.tblGkMaster INNER JOIN " & vbCrLf
            FMRCmdStr = FMRCmdStr & " dbo.tblTenderi ON dbo.tblGkMaster.UgovorID = dbo.tblTenderi.TenderID INNER JOIN " & vbCrLf
            FMRCmdStr = FMRCmdStr & " dbo.tblPartners ON dbo.tblTenderi.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbCrLf
            FMRCmdStr = FMRCmdStr & " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto " & vbCrLf
            ' Only accounts with KontoTypeID 3 or 4 and postings with TRANS 5 or 55 are included.
            ' Both branches must keep these literals identical.
            FMRCmdStr = FMRCmdStr & " WHERE (dbo.tblKonta.KontoTypeID = 3 OR " & vbCrLf
            FMRCmdStr = FMRCmdStr & " dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblGkMaster.TRANS = 5 OR " & vbCrLf
            ' GetDDDN() is concatenated into the text rather than passed as a parameter, so it
            ' must return a valid column name of tblGkMaster.
            FMRCmdStr = FMRCmdStr & " dbo.tblGkMaster.TRANS = 55) AND (CAST(dbo.tblGkMaster.ProjectID AS nvarchar) LIKE @ProjectID) AND (dbo.tblGkMaster." & GetDDDN() & " BETWEEN  " & vbCrLf
            FMRCmdStr = FMRCmdStr & " @OdDat AND @DoDat) AND (CAST(dbo.tblGkMaster.IzvorID AS nvarchar) LIKE @IzvorID) " & vbCrLf

            ' SOE 20200724 -- dodano da moze da se trazi samo << stecene obaveze>> ili <<steceni izvor DA-NE>>

            If chkSOE.Checked And Not chkSS.Checked Then
                ' A DefaultSOE filter is added only when exactly one of chkSOE and chkSS is
                ' checked. chkSOE alone keeps DefaultSOE=0, and chkSS alone keeps DefaultSOE=1.
                ' With both or neither checked, no filter is applied.
                FMRCmdStr += " AND DefaultSOE=0 "
            ElseIf Not chkSOE.Checked And chkSS.Checked Then
                FMRCmdStr += " AND DefaultSOE=1 "
            End If

            ' The GROUP BY includes the Posto value and the converted contract amount. One
            ' contract can therefore yield several rows, for example when Posto differs between
            ' postings, and each such row repeats Ugovoreno.
            FMRCmdStr = FMRCmdStr & " GROUP BY dbo.tblTenderi.WBCode, dbo.tblPartners.PartnerName, dbo.tblTenderi.SignedOn, dbo.VratiKurs_fn(@Valuta, dbo.tblTenderi.SignedOn,  " & vbCrLf
            FMRCmdStr = FMRCmdStr & " dbo.tblTenderi.Ugovoreno + dbo.tblTenderi.Aneks), dbo.tblTenderi.NODate, dbo.VratiPosto_fn(dbo.tblGkMaster.TrosakID, dbo.tblGkMaster.ProjectID,  " & vbCrLf
            FMRCmdStr = FMRCmdStr & " dbo.tblGkMaster.DATDOK), dbo.tblGkMaster.UgovorID " & vbCrLf
            ' Ordering by UgovorID places all rows of a contract next to each other. The loop
            ' below detects repeats only by comparing each row with the one before it.
            FMRCmdStr = FMRCmdStr & " ORDER BY dbo.tblGkMaster.UgovorID " & vbCrLf

        Else
            FMRCmdStr = " SELECT dbo.tblGkMaster.UgovorID, dbo.tblTenderi.WBCode, dbo.tblPartners.PartnerName, dbo.tblTenderi.SignedOn, dbo.VratiKurs_fn(@Valuta,  " & vbCrLf
            FMRCmdStr = FMRCmdStr & " dbo.tblTenderi.SignedOn, dbo.tblTenderi.Ugovoreno + dbo.tblTenderi.Aneks) AS Ugovoreno, dbo.tblTenderi.NODate, SUM(dbo.VratiKurs_fn(@Valuta,  " & vbCrLf
            FMRCmdStr = FMRCmdStr & " dbo.tblGkMaster.DATDOK, dbo.tblGkMaster.POTRAZUJE)) AS POTRAZUJE, SUM(dbo.VratiIznosKursPosto_fn(dbo.tblGkMaster.TrosakID,  " & vbCrLf
            FMRCmdStr = FMRCmdStr & " dbo.tblGkMaster.ProjectID, @Valuta, dbo.tblGkMaster.DATDOK, dbo.tblGkMaster.POTRAZUJE)) AS BankShare,  " & vbCrLf
            FMRCmdStr = FMRCmdStr & " dbo.VratiPosto_fn(dbo.tblGkMaster.TrosakID, dbo.tblGkMaster.ProjectID, dbo.tblGkMaster.DATDOK) AS Posto " & vbCrLf
            FMRCmdStr = FMRCmdStr & " FROM dbo.tblGkMaster INNER JOIN " & vbCrLf
            FMRCmdStr = FMRCmdStr & " dbo.tblTenderi ON dbo.tblGkMaster.UgovorID = dbo.tblTenderi.TenderID INNER JOIN " & vbCrLf
            FMRCmdStr = FMRCmdStr & " dbo.tblPartners ON dbo.tblTenderi.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbCrLf
            FMRCmdStr = FMRCmdStr & " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto " & vbCrLf
            FMRCmdStr = FMRCmdStr & " WHERE (dbo.tblKonta.KontoTypeID = 3 OR " & vbCrLf
            FMRCmdStr = FMRCmdStr & " dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblGkMaster.TRANS = 5 OR " & vbCrLf
            ' The else branch uses "<= @DoDat" with no lower bound, so the sums are cumulative up
            ' to the end date. The HAVING clause then keeps only groups whose SignedOn falls
            ' between OdDat and DoDat.
            FMRCmdStr = FMRCmdStr & " dbo.tblGkMaster.TRANS = 55) AND (CAST(dbo.tblGkMaster.ProjectID AS nvarchar) LIKE @ProjectID) AND (dbo.tblGkMaster." & GetDDDN() & " <= @DoDat) AND  " & vbCrLf
            FMRCmdStr = FMRCmdStr & " (CAST(dbo.tblGkMaster.IzvorID AS nvarchar) LIKE @IzvorID) " & vbCrLf

            ' SOE 20200724 -- uvedena modifikacija za trazenje do i sa periodom
            ' od 20200424 -- dodano da moze da se trazi samo << stecene obaveze>> ili <<steceni izvor DA-NE>>

            If chkSOE.Checked And Not chkSS.Checked Then
                FMRCmdStr += " AND DefaultSOE=0 "
            ElseIf Not chkSOE.Checked And chkSS.Checked Then
                FMRCmdStr += " AND DefaultSOE=1 "
            End If


            FMRCmdStr = FMRCmdStr & " GROUP BY dbo.tblTenderi.WBCode, dbo.tblPartners.PartnerName, dbo.tblTenderi.SignedOn, dbo.VratiKurs_fn(@Valuta, dbo.tblTenderi.SignedOn,  " & vbCrLf
            FMRCmdStr = FMRCmdStr & " dbo.tblTenderi.Ugovoreno + dbo.tblTenderi.Aneks), dbo.tblTenderi.NODate, dbo.VratiPosto_fn(dbo.tblGkMaster.TrosakID, dbo.tblGkMaster.ProjectID,  " & vbCrLf
            FMRCmdStr = FMRCmdStr & " dbo.tblGkMaster.DATDOK), dbo.tblGkMaster.UgovorID " & vbCrLf

            ' dodato da traži samo ugovore koje su obraðeni u periodu
            FMRCmdStr = FMRCmdStr & " HAVING (dbo.tblTenderi.SignedOn BETWEEN @OdDat AND @DoDat) " & vbCrLf
            FMRCmdStr = FMRCmdStr & " ORDER BY dbo.tblGkMaster.UgovorID " & vbCrLf

        End If

        ' Apart from GetDDDN() and the fixed literals, all filter values travel as parameters.
        ' Both branches use the same five names, so one parameter block serves either text.
        cmd = New SqlCommand(FMRCmdStr, AppGetDB)
        cmd.CommandType = CommandType.Text

        Param = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        Param.Value = txtOdDat.Text
        cmd.Parameters.Add(Param)

        Param = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        Param.Value = txtDoDat.Text
        cmd.Parameters.Add(Param)

        ' @ProjectID and @IzvorID are compared with LIKE against the IDs cast to nvarchar.
        ' Whatever wildcard or exact text the selected ID holds decides which projects and sources
        ' match.
        Param = New SqlParameter("@ProjectID", SqlDbType.NVarChar, 16)
        Param.Value = cboProject.SelectedItem.ID
        cmd.Parameters.Add(Param)

        Param = New SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
        Param.Value = valuta
        cmd.Parameters.Add(Param)

        Param = New SqlParameter("@IzvorID", SqlDbType.NVarChar, 16)
        Param.Value = cboIzvor.SelectedItem.ID
        cmd.Parameters.Add(Param)

        Adapter = New SqlDataAdapter(cmd)
        Adapter.Fill(DS)
        Adapter.Dispose()

        ' UgovorID starts at -1, so the first row always resets Rbr to 1. For rows with UgovorID
        ' 7, 7, 9, Rbr becomes 1, 2, 1. Only the second row has its Ugovoreno set to 0, so the
        ' contract amount is counted once in report totals while the sums on each row stay intact.
        For i = 0 To DS.Tables(0).Rows.Count - 1
            If UgovorID = DS.Tables(0).Rows(i).Item("UgovorID") Then
                Rbr += 1
            Else
                Rbr = 1
            End If

            If UgovorID = DS.Tables(0).Rows(i).Item("UgovorID") And Rbr > 1 Then
                DS.Tables(0).Rows(i).Item("Ugovoreno") = 0
            End If
            UgovorID = DS.Tables(0).Rows(i).Item("UgovorID")

        Next


        ' The report receives the full SQL text and chkZbirno as a "True" or "False" string,
        ' alongside the dates and the project, currency and source texts.
        OpenReport("FMR_Contracts", DS, txtOdDat.Text, txtDoDat.Text, cboProject.Text, cboValuta.Text, FMRCmdStr, chkZbirno.Checked.ToString, cboIzvor.Text, "", "", "", "")
        DS.Dispose()

    End Sub


#End Region
End Class
