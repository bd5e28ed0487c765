' Turns one selected payroll calculation into journal posting lines in a single new order of type
' "PLAC", with one routine for the FBIH payroll list and one for the RS list. Each routine reads
' the PLZID and period texts from the selected list row and takes the next order number. It loads
' one row of totals from a stored procedure and one row of account codes from dbo.tblSingles, then
' posts each total twice under the same order number. The period text is kept in MyPeriod, and
' SnimiStavkuRSAnaliticki builds its descriptions from it, so MyPeriod must be set before that
' method runs.
Partial Public Class PlaceFBIHServisi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Inserts one posting line through GKMasterNew for the given order, account and employee, with
    ''' debit in DUGUJE and credit in POTRAZUJE. Every field except these and the descriptions is
    ''' set to a fixed value.
    ''' </summary>
    Private Sub SnimiStavkuRSAnaliticki(ByVal NALOG As Integer, _
                             ByVal KONTO As String, _
                             ByVal DUGUJE As Double, _
                             ByVal POTRAZUJE As Double, _
                             ByVal ZaposleniID As Integer, _
                             ByVal userName As String)


        ' A line with both sides zero is never written, so totals that come out as zero leave no
        ' empty rows in the order.
        If DUGUJE = 0 And POTRAZUJE = 0 Then Exit Sub

        Dim MyStr As String = ""

        Dim MyCMD As SqlClient.SqlCommand
        Dim MyPar As SqlClient.SqlParameter

        ' FormatDateTime returns short-date text, and assigning it back to a Date drops the time
        ' part. The order date and the document date are therefore today's date at midnight.
        Dim NalogDatum As Date = FormatDateTime(Now, DateFormat.ShortDate)

        MyStr = "GKMasterNew"
        MyCMD = New SqlClient.SqlCommand(MyStr, AppGetDB())
        MyCMD.CommandType = CommandType.StoredProcedure

        MyPar = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
        MyPar.Direction = ParameterDirection.Output
        MyCMD.Parameters.Add(MyPar)

        ' "PLAC" is the same order type the callers pass to PredloziSljedeciBrojNaloga, so these
        ' lines fall under the number that was reserved for that type.
        MyPar = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
        MyPar.Value = "PLAC"
        MyCMD.Parameters.Add(MyPar)

        MyPar = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
        MyPar.Value = NALOG
        MyCMD.Parameters.Add(MyPar)

        MyPar = New SqlClient.SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
        MyPar.Value = NalogDatum
        MyCMD.Parameters.Add(MyPar)

        MyPar = New SqlClient.SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
        MyPar.Value = KONTO
        MyCMD.Parameters.Add(MyPar)

        MyPar = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
        MyPar.Value = 1
        MyCMD.Parameters.Add(MyPar)

        ' The employee ID is sent as the partner, which ties the line to that employee rather than
        ' to an outside partner.
        MyPar = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
        MyPar.Value = ZaposleniID
        MyCMD.Parameters.Add(MyPar)

        ' The order number is also used as the document number, sent as text in a 32-character
        ' field.
        MyPar = New SqlClient.SqlParameter("@DOK", SqlDbType.NVarChar, 32)
        MyPar.Value = NALOG
        MyCMD.Parameters.Add(MyPar)

        MyPar = New SqlClient.SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
        MyPar.Value = NalogDatum
        MyCMD.Parameters.Add(MyPar)

        ' FormatNumber rounds to two decimals and returns text, so 1234.567 is sent as the text
        ' for 1234.57, and that text is converted to float when the command runs.
        MyPar = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
        MyPar.Value = FormatNumber(DUGUJE, 2)
        MyCMD.Parameters.Add(MyPar)

        MyPar = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
        MyPar.Value = FormatNumber(POTRAZUJE, 2)
        MyCMD.Parameters.Add(MyPar)

        MyPar = New SqlClient.SqlParameter("@PDVDa", SqlDbType.Float)
        MyPar.Value = 0
        MyCMD.Parameters.Add(MyPar)

        MyPar = New SqlClient.SqlParameter("@PDVNe", SqlDbType.Float)
        MyPar.Value = 0
        MyCMD.Parameters.Add(MyPar)

        ' The local description joins the user name, resource text 372 and MyPeriod. If no caller
        ' has set MyPeriod yet, this part of the text is empty.
        MyPar = New SqlClient.SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
        MyPar.Value = userName & " " & LoadRes(372, -1) & " " & MyPeriod
        MyCMD.Parameters.Add(MyPar)

        MyPar = New SqlClient.SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
        MyPar.Value = ""
        MyCMD.Parameters.Add(MyPar)

        MyPar = New SqlClient.SqlParameter("@TRANS", SqlDbType.Int)
        MyPar.Value = 0
        MyCMD.Parameters.Add(MyPar)

        MyPar = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
        MyPar.Value = 0
        MyCMD.Parameters.Add(MyPar)

        MyPar = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
        MyPar.Value = 0
        MyCMD.Parameters.Add(MyPar)

        MyPar = New SqlClient.SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
        MyPar.Value = "Salaries " & MyPeriod
        MyCMD.Parameters.Add(MyPar)

        MyPar = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)
        MyPar.Value = 0
        MyCMD.Parameters.Add(MyPar)

        MyPar = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
        MyPar.Value = 0
        MyCMD.Parameters.Add(MyPar)

        MyPar = New SqlClient.SqlParameter("@Knjizeno", SqlDbType.Bit)
        MyPar.Value = 0
        MyCMD.Parameters.Add(MyPar)

        MyPar = New SqlClient.SqlParameter("@SOE", SqlDbType.Bit)
        MyPar.Value = 0
        MyCMD.Parameters.Add(MyPar)

        MyPar = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Int)
        MyPar.Value = 2
        MyCMD.Parameters.Add(MyPar)

        MyPar = New SqlClient.SqlParameter("@PDVPovrat", SqlDbType.Bit)
        MyPar.Value = 0
        MyCMD.Parameters.Add(MyPar)


        ' Each call runs the procedure once, so each call adds at most one line.
        MyCMD.ExecuteNonQuery()
        MyCMD.Dispose()

    End Sub

    ''' <summary>
    ''' Posts the FBIH payroll selected in NewPlaceFBIH as a balanced set of lines under one new
    ''' order number, then closes this form.
    ''' </summary>
    Private Sub FinNalogFBIHNew()


        ' At least one item must be selected, or SelectedItems(0) throws. The item text must also
        ' convert to an Integer.
        Dim PLZID As Integer = NewPlaceFBIH.LB.SelectedItems(0).Text

        ' The number is taken once, before any line is written, so every line below shares it.
        Dim Nalog As Integer = PredloziSljedeciBrojNaloga("PLAC")

        ' Subitems 1, 3 and 4 become "A B (C)". For example, "X", "Y" and "Z" give "X Y (Z)".
        MyPeriod = NewPlaceFBIH.LB.SelectedItems(0).SubItems(1).Text
        MyPeriod = MyPeriod & " " & NewPlaceFBIH.LB.SelectedItems(0).SubItems(3).Text
        MyPeriod = MyPeriod & " (" & NewPlaceFBIH.LB.SelectedItems(0).SubItems(4).Text & ")"

        Dim MyCMD As SqlClient.SqlCommand
        Dim MyPar As SqlClient.SqlParameter
        Dim MyStr As String = ""

        Dim MyDT As New DataTable
        Dim MyDT_Singles As New DataTable
        Dim ZID As Integer = 0

        ' The procedure returns the payroll totals for this PLZID. Only row 0 is read, so the
        ' result must hold at least one row.
        MyStr = "NewPlaceFBIHFinNalog"
        MyCMD = New SqlClient.SqlCommand(MyStr, AppGetDB())
        MyCMD.CommandType = CommandType.StoredProcedure

        MyPar = New SqlClient.SqlParameter("@PLZID", SqlDbType.Int)
        MyPar.Value = PLZID
        MyCMD.Parameters.Add(MyPar)

        Dim MyDA As New SqlClient.SqlDataAdapter(MyCMD)
        MyDA.Fill(MyDT)
        MyCMD.Dispose()
        MyDA.Dispose()


        ' Row 0 of dbo.tblSingles supplies the account codes. NullToPrazno guards against null
        ' codes, but CDbl needs every amount column to be non-null.
        MyStr = "SELECT * FROM dbo.tblSingles"
        MyCMD = New SqlClient.SqlCommand(MyStr, AppGetDB())
        MyCMD.CommandType = CommandType.Text

        MyDA = New SqlClient.SqlDataAdapter(MyCMD)
        MyDA.Fill(MyDT_Singles)
        MyCMD.Dispose()
        MyDA.Dispose()

        ' Each total goes into the fourth argument on one account and into the third argument on
        ' another. With NETO = 500, NetoOB gets (0, 500) and NetoTR gets (500, 0), so each pair
        ' stays balanced.
        SnimiStavku(Nalog, NullToPrazno(MyDT_Singles.Rows(ZID)("NetoOB")), 0, CDbl(MyDT.Rows(ZID)("NETO")))
        SnimiStavku(Nalog, NullToPrazno(MyDT_Singles.Rows(ZID)("NetoTR")), CDbl(MyDT.Rows(ZID)("NETO")), 0)
        ' OBUSTAVE moves from the NetoOB account to the ObustaveOB account, not to a TR account as
        ' the other totals do.
        SnimiStavku(Nalog, NullToPrazno(MyDT_Singles.Rows(ZID)("NetoOB")), CDbl(MyDT.Rows(ZID)("OBUSTAVE")), 0)
        SnimiStavku(Nalog, NullToPrazno(MyDT_Singles.Rows(ZID)("ObustaveOB")), 0, CDbl(MyDT.Rows(ZID)("OBUSTAVE")))
        SnimiStavku(Nalog, NullToPrazno(MyDT_Singles.Rows(ZID)("PioOB")), 0, CDbl(MyDT.Rows(ZID)("PIO")))
        SnimiStavku(Nalog, NullToPrazno(MyDT_Singles.Rows(ZID)("PioTR")), CDbl(MyDT.Rows(ZID)("PIO")), 0)
        SnimiStavku(Nalog, NullToPrazno(MyDT_Singles.Rows(ZID)("ZdrOB")), 0, CDbl(MyDT.Rows(ZID)("ZDR")))
        SnimiStavku(Nalog, NullToPrazno(MyDT_Singles.Rows(ZID)("ZdrTR")), CDbl(MyDT.Rows(ZID)("ZDR")), 0)
        SnimiStavku(Nalog, NullToPrazno(MyDT_Singles.Rows(ZID)("NezOB")), 0, CDbl(MyDT.Rows(ZID)("NEZ")))
        SnimiStavku(Nalog, NullToPrazno(MyDT_Singles.Rows(ZID)("NezTR")), CDbl(MyDT.Rows(ZID)("NEZ")), 0)
        SnimiStavku(Nalog, NullToPrazno(MyDT_Singles.Rows(ZID)("PorOB")), 0, CDbl(MyDT.Rows(ZID)("POR")))
        SnimiStavku(Nalog, NullToPrazno(MyDT_Singles.Rows(ZID)("PorTR")), CDbl(MyDT.Rows(ZID)("POR")), 0)
        SnimiStavku(Nalog, NullToPrazno(MyDT_Singles.Rows(ZID)("PorNOB")), 0, CDbl(MyDT.Rows(ZID)("PORN")))
        SnimiStavku(Nalog, NullToPrazno(MyDT_Singles.Rows(ZID)("PorNTR")), CDbl(MyDT.Rows(ZID)("PORN")), 0)
        SnimiStavku(Nalog, NullToPrazno(MyDT_Singles.Rows(ZID)("PorVOB")), 0, CDbl(MyDT.Rows(ZID)("PORV")))
        SnimiStavku(Nalog, NullToPrazno(MyDT_Singles.Rows(ZID)("PorVTR")), CDbl(MyDT.Rows(ZID)("PORV")), 0)
        ' The totals whose names end in 2 use their own account pairs, which follow the same
        ' pattern.
        SnimiStavku(Nalog, NullToPrazno(MyDT_Singles.Rows(ZID)("Pio2OB")), 0, CDbl(MyDT.Rows(ZID)("PIO2")))
        SnimiStavku(Nalog, NullToPrazno(MyDT_Singles.Rows(ZID)("Pio2TR")), CDbl(MyDT.Rows(ZID)("PIO2")), 0)
        SnimiStavku(Nalog, NullToPrazno(MyDT_Singles.Rows(ZID)("Zdr2OB")), 0, CDbl(MyDT.Rows(ZID)("ZDR2")))
        SnimiStavku(Nalog, NullToPrazno(MyDT_Singles.Rows(ZID)("Zdr2TR")), CDbl(MyDT.Rows(ZID)("ZDR2")), 0)
        SnimiStavku(Nalog, NullToPrazno(MyDT_Singles.Rows(ZID)("Nez2OB")), 0, CDbl(MyDT.Rows(ZID)("NEZ2")))
        SnimiStavku(Nalog, NullToPrazno(MyDT_Singles.Rows(ZID)("Nez2TR")), CDbl(MyDT.Rows(ZID)("NEZ2")), 0)

        MyDT.Dispose()
        MyDT_Singles.Dispose()

        ' The form closes before the confirmation message, which is resource text 457.
        Me.Close()

        MsgBox(LoadRes(457, -1))

    End Sub

    ''' <summary>
    ''' Same flow as FinNalogFBIHNew, but it reads NewPlaceRS, calls PlaceRSFinNalog and posts
    ''' through SnimiStavkuRS with a smaller set of totals.
    ''' </summary>
    Private Sub FinNalogRSNew()

        Dim PLZID As Integer = NewPlaceRS.LB.SelectedItems(0).Text

        Dim Nalog As Integer = PredloziSljedeciBrojNaloga("PLAC")

        MyPeriod = NewPlaceRS.LB.SelectedItems(0).SubItems(1).Text
        MyPeriod = MyPeriod & " " & NewPlaceRS.LB.SelectedItems(0).SubItems(3).Text
        MyPeriod = MyPeriod & " (" & NewPlaceRS.LB.SelectedItems(0).SubItems(4).Text & ")"

        Dim MyCMD As SqlClient.SqlCommand
        Dim MyPar As SqlClient.SqlParameter
        Dim MyStr As String = ""

        Dim MyDT As New DataTable
        Dim MyDT_Singles As New DataTable
        Dim ZID As Integer = 0

        MyStr = "PlaceRSFinNalog"
        MyCMD = New SqlClient.SqlCommand(MyStr, AppGetDB())
        MyCMD.CommandType = CommandType.StoredProcedure

        MyPar = New SqlClient.SqlParameter("@PLZID", SqlDbType.Int)
        MyPar.Value = PLZID
        MyCMD.Parameters.Add(MyPar)

        Dim MyDA As New SqlClient.SqlDataAdapter(MyCMD)
        MyDA.Fill(MyDT)
        MyCMD.Dispose()
        MyDA.Dispose()

        MyStr = "SELECT * FROM dbo.tblSingles"
        MyCMD = New SqlClient.SqlCommand(MyStr, AppGetDB())
        MyCMD.CommandType = CommandType.Text

        MyDA = New SqlClient.SqlDataAdapter(MyCMD)
        MyDA.Fill(MyDT_Singles)
        MyCMD.Dispose()
        MyDA.Dispose()

        ' Here there are no OBUSTAVE, PORN or "2" pairs. Only NETO, PIO, ZDR, NEZ, DJE and POR are
        ' posted.
        SnimiStavkuRS(Nalog, NullToPrazno(MyDT_Singles.Rows(ZID)("NetoOB")), 0, CDbl(MyDT.Rows(ZID)("NETO")))
        SnimiStavkuRS(Nalog, NullToPrazno(MyDT_Singles.Rows(ZID)("NetoTR")), CDbl(MyDT.Rows(ZID)("NETO")), 0)
        SnimiStavkuRS(Nalog, NullToPrazno(MyDT_Singles.Rows(ZID)("PioOB")), 0, CDbl(MyDT.Rows(ZID)("PIO")))
        SnimiStavkuRS(Nalog, NullToPrazno(MyDT_Singles.Rows(ZID)("PioTR")), CDbl(MyDT.Rows(ZID)("PIO")), 0)
        SnimiStavkuRS(Nalog, NullToPrazno(MyDT_Singles.Rows(ZID)("ZdrOB")), 0, CDbl(MyDT.Rows(ZID)("ZDR")))
        SnimiStavkuRS(Nalog, NullToPrazno(MyDT_Singles.Rows(ZID)("ZdrTR")), CDbl(MyDT.Rows(ZID)("ZDR")), 0)
        SnimiStavkuRS(Nalog, NullToPrazno(MyDT_Singles.Rows(ZID)("NezOB")), 0, CDbl(MyDT.Rows(ZID)("NEZ")))
        SnimiStavkuRS(Nalog, NullToPrazno(MyDT_Singles.Rows(ZID)("NezTR")), CDbl(MyDT.Rows(ZID)("NEZ")), 0)
        ' DJE is posted to the PorVOB/PorVTR account pair, the same codes the FBIH routine uses
        ' for PORV.
        SnimiStavkuRS(Nalog, NullToPrazno(MyDT_Singles.Rows(ZID)("PorVOB")), 0, CDbl(MyDT.Rows(ZID)("DJE")))
        SnimiStavkuRS(Nalog, NullToPrazno(MyDT_Singles.Rows(ZID)("PorVTR")), CDbl(MyDT.Rows(ZID)("DJE")), 0)
        SnimiStavkuRS(Nalog, NullToPrazno(MyDT_Singles.Rows(ZID)("PorOB")), 0, CDbl(MyDT.Rows(ZID)("POR")))
        SnimiStavkuRS(Nalog, NullToPrazno(MyDT_Singles.Rows(ZID)("PorTR")), CDbl(MyDT.Rows(ZID)("POR")), 0)

        MyDT.Dispose()
        MyDT_Singles.Dispose()

        ' As in the FBIH routine, the form closes before the message is shown.
        Me.Close()

        MsgBox(LoadRes(457, -1))

    End Sub


End Class
