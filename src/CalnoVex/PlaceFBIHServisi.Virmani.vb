' Generates payment orders and journal postings for a payroll run the user has selected on another
' form. Virmani, VirmaniNew and VirmaniNewRS each read that row, can first delete the earlier
' orders, and then call DodajVirman or DodajVirmanRS once per order kind. Each of those calls runs
' one stored procedure. MyPLZID must be set before those calls, because they read it together with
' this form's place and date boxes. FinNalogRSNewAnaliticki loads per-employee amounts and the
' first tblSingles row, then writes a debit and credit pair for each amount. LVPlace selection
' fills the from and to dates that the order procedures receive.
Partial Public Class PlaceFBIHServisi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Needs at least one selected item in NewPlaceRS.LB, because SelectedItems(0) throws when the
    ''' selection is empty.
    ''' </summary>
    Private Sub FinNalogRSNewAnaliticki()

        Dim MyPLZID As Integer = CInt(NewPlaceRS.LB.SelectedItems(0).Text)
        ' The order number is fetched once, before the loop, so every posting line written below
        ' shares the same MyNZID.
        Dim MyNZID As Integer = PredloziSljedeciBrojNaloga("PLAC")
        ' MyPeriod joins subitems 1, 3 and 4, so texts A, B and C become "A B (C)".
        Me.MyPeriod = NewPlaceRS.LB.SelectedItems(0).SubItems(1).Text
        Me.MyPeriod = Me.MyPeriod & " " & NewPlaceRS.LB.SelectedItems(0).SubItems(3).Text
        Me.MyPeriod = Me.MyPeriod & " (" & NewPlaceRS.LB.SelectedItems(0).SubItems(4).Text & ")"
        Dim SQLQuery As String = ""
        Dim MyCommand As SqlClient.SqlCommand
        Dim MyParameter As SqlClient.SqlParameter
        Dim MyDataTable As New DataTable
        Dim MySinglesTable As New DataTable
        Dim Stevac As Integer = 0
        ' Returns one row per employee line of run @PLZID, joined to tblUsers for UserName.
        ' OBUSTAVE is the sum of the three deduction amounts.
        SQLQuery = "SELECT dbo.tblNewPlaZag_RS.PLZID, dbo.tblNewPlaSta_RS.NETO AS NETO,   " & vbCrLf
        SQLQuery = SQLQuery & " dbo.tblNewPlaSta_RS.OB1_IZNOS + dbo.tblNewPlaSta_RS.OB2_IZNOS + dbo.tblNewPlaSta_RS.OB3_IZNOS AS OBUSTAVE,   " & vbCrLf
        SQLQuery = SQLQuery & " dbo.tblNewPlaSta_RS.PIO_IZNOS AS PIO,   " & vbCrLf
        SQLQuery = SQLQuery & " dbo.tblNewPlaSta_RS.ZDR_IZNOS AS ZDR,   " & vbCrLf
        SQLQuery = SQLQuery & " dbo.tblNewPlaSta_RS.NEZ_IZNOS AS NEZ,  " & vbCrLf
        SQLQuery = SQLQuery & " dbo.tblNewPlaSta_RS.POR_IZNOS AS POR,   " & vbCrLf
        ' This piece and the ZaposleniID piece add no vbCrLf; their trailing spaces are what keep
        ' the column lists separate in the final SQL.
        SQLQuery = SQLQuery & " dbo.tblNewPlaSta_RS.DJE_IZNOS AS DJE, "
        SQLQuery = SQLQuery & " dbo.tblUsers.ProjectID,  " & vbCrLf
        SQLQuery = SQLQuery & " dbo.tblNewPlaSta_RS.ZaposleniID AS ZaposleniID, "
        SQLQuery = SQLQuery & " dbo.tblUsers.UserName  " & vbCrLf
        SQLQuery = SQLQuery & " FROM dbo.tblNewPlaZag_RS INNER JOIN  " & vbCrLf
        SQLQuery = SQLQuery & " dbo.tblNewPlaSta_RS ON dbo.tblNewPlaZag_RS.PLZID = dbo.tblNewPlaSta_RS.PLZID INNER JOIN  " & vbCrLf
        SQLQuery = SQLQuery & " dbo.tblUsers ON dbo.tblNewPlaSta_RS.ZaposleniID = dbo.tblUsers.UserID  " & vbCrLf
        SQLQuery = SQLQuery & " WHERE (dbo.tblNewPlaZag_RS.PLZID = @PLZID) " & vbCrLf
        ' PLZID is passed as an Int parameter rather than concatenated into the SQL text.
        MyCommand = New SqlClient.SqlCommand(SQLQuery, AppGetDB)
        MyCommand.CommandType = CommandType.Text
        MyParameter = New SqlClient.SqlParameter("@PLZID", SqlDbType.Int)
        MyParameter.Value = MyPLZID
        MyCommand.Parameters.Add(MyParameter)
        Dim MyDataAdapter As New SqlClient.SqlDataAdapter(MyCommand)
        MyDataAdapter.Fill(MyDataTable)
        MyCommand.Dispose()
        MyDataAdapter.Dispose()
        ' Only Rows(0) of tblSingles is read below, as the source of the account codes, so the
        ' table needs at least one row or the loop throws. NullToPrazno turns each code value into
        ' text.
        SQLQuery = "SELECT * FROM dbo.tblSingles"
        MyCommand = New SqlClient.SqlCommand(SQLQuery, AppGetDB)
        MyCommand.CommandType = CommandType.Text
        Dim MyDataAdapter2 As New SqlClient.SqlDataAdapter(MyCommand)
        MyDataAdapter2.Fill(MySinglesTable)
        MyCommand.Dispose()
        MyDataAdapter2.Dispose()
        ' For each employee six amounts are posted in pairs. The OB account gets 0 in the first
        ' amount argument and the value in the second; the TR account gets them the other way
        ' round. For example, NETO 800 writes (NetoOB, 0, 800) and (NetoTR, 800, 0). DJE goes to
        ' the PorV accounts and POR to the Por accounts. A NULL amount makes CDbl throw. An empty
        ' result writes nothing but still closes the form and shows the message.
        For Stevac = 0 To MyDataTable.Rows.Count - 1
            SnimiStavkuRSAnaliticki(MyNZID, NullToPrazno(MySinglesTable.Rows(0).Item("NetoOB")), 0, CDbl(MyDataTable.Rows(Stevac).Item("NETO")), CInt(MyDataTable.Rows(Stevac).Item("ZaposleniID")), CStr(MyDataTable.Rows(Stevac).Item("UserName")))
            SnimiStavkuRSAnaliticki(MyNZID, NullToPrazno(MySinglesTable.Rows(0).Item("NetoTR")), CDbl(MyDataTable.Rows(Stevac).Item("NETO")), 0, CInt(MyDataTable.Rows(Stevac).Item("ZaposleniID")), CStr(MyDataTable.Rows(Stevac).Item("UserName")))
            SnimiStavkuRSAnaliticki(MyNZID, NullToPrazno(MySinglesTable.Rows(0).Item("PioOB")), 0, CDbl(MyDataTable.Rows(Stevac).Item("PIO")), CInt(MyDataTable.Rows(Stevac).Item("ZaposleniID")), CStr(MyDataTable.Rows(Stevac).Item("UserName")))
            SnimiStavkuRSAnaliticki(MyNZID, NullToPrazno(MySinglesTable.Rows(0).Item("PioTR")), CDbl(MyDataTable.Rows(Stevac).Item("PIO")), 0, CInt(MyDataTable.Rows(Stevac).Item("ZaposleniID")), CStr(MyDataTable.Rows(Stevac).Item("UserName")))
            SnimiStavkuRSAnaliticki(MyNZID, NullToPrazno(MySinglesTable.Rows(0).Item("ZdrOB")), 0, CDbl(MyDataTable.Rows(Stevac).Item("ZDR")), CInt(MyDataTable.Rows(Stevac).Item("ZaposleniID")), CStr(MyDataTable.Rows(Stevac).Item("UserName")))
            SnimiStavkuRSAnaliticki(MyNZID, NullToPrazno(MySinglesTable.Rows(0).Item("ZdrTR")), CDbl(MyDataTable.Rows(Stevac).Item("ZDR")), 0, CInt(MyDataTable.Rows(Stevac).Item("ZaposleniID")), CStr(MyDataTable.Rows(Stevac).Item("UserName")))
            SnimiStavkuRSAnaliticki(MyNZID, NullToPrazno(MySinglesTable.Rows(0).Item("NezOB")), 0, CDbl(MyDataTable.Rows(Stevac).Item("NEZ")), CInt(MyDataTable.Rows(Stevac).Item("ZaposleniID")), CStr(MyDataTable.Rows(Stevac).Item("UserName")))
            SnimiStavkuRSAnaliticki(MyNZID, NullToPrazno(MySinglesTable.Rows(0).Item("NezTR")), CDbl(MyDataTable.Rows(Stevac).Item("NEZ")), 0, CInt(MyDataTable.Rows(Stevac).Item("ZaposleniID")), CStr(MyDataTable.Rows(Stevac).Item("UserName")))
            SnimiStavkuRSAnaliticki(MyNZID, NullToPrazno(MySinglesTable.Rows(0).Item("PorVOB")), 0, CDbl(MyDataTable.Rows(Stevac).Item("DJE")), CInt(MyDataTable.Rows(Stevac).Item("ZaposleniID")), CStr(MyDataTable.Rows(Stevac).Item("UserName")))
            SnimiStavkuRSAnaliticki(MyNZID, NullToPrazno(MySinglesTable.Rows(0).Item("PorVTR")), CDbl(MyDataTable.Rows(Stevac).Item("DJE")), 0, CInt(MyDataTable.Rows(Stevac).Item("ZaposleniID")), CStr(MyDataTable.Rows(Stevac).Item("UserName")))
            SnimiStavkuRSAnaliticki(MyNZID, NullToPrazno(MySinglesTable.Rows(0).Item("PorOB")), 0, CDbl(MyDataTable.Rows(Stevac).Item("POR")), CInt(MyDataTable.Rows(Stevac).Item("ZaposleniID")), CStr(MyDataTable.Rows(Stevac).Item("UserName")))
            SnimiStavkuRSAnaliticki(MyNZID, NullToPrazno(MySinglesTable.Rows(0).Item("PorTR")), CDbl(MyDataTable.Rows(Stevac).Item("POR")), 0, CInt(MyDataTable.Rows(Stevac).Item("ZaposleniID")), CStr(MyDataTable.Rows(Stevac).Item("UserName")))
        Next
        MyDataTable.Dispose()
        MySinglesTable.Dispose()
        ' The form closes before the confirmation message, so the message appears with this form
        ' already gone.
        Me.Close()
        MsgBox(LoadRes(457, -1), MsgBoxStyle.OkOnly)
    End Sub

    ''' <summary>
    ''' Builds orders for a run selected in PlaceFBIH, through the VirmaniPla_ procedures.
    ''' </summary>
    Private Sub Virmani()
        Dim MyQuery As String
        Dim MyCommand As SqlClient.SqlCommand
        ' The delete removes every tblVirmani row with Vrsta=1, not only rows of this run. Vrsta 1
        ' is the same value DodajVirman passes.
        If Me.cbObrisiPrethodno.Checked = True Then
            MyQuery = "DELETE FROM dbo.tblVirmani WHERE Vrsta=1"
            MyCommand = New SqlClient.SqlCommand(MyQuery, AppGetDB)
            MyCommand.CommandType = CommandType.Text
            MyCommand.ExecuteNonQuery()
            MyCommand.Dispose()
        End If

        ' In this list, subitem 1 is the month, 2 the year and 4 the order number. LVPlace uses a
        ' different column order.
        Dim MjesecID As Integer = CInt(PlaceFBIH.LB.SelectedItems(0).SubItems(1).Text)
        Dim Godina As Integer = CInt(PlaceFBIH.LB.SelectedItems(0).SubItems(2).Text)
        Dim BrojNaloga As Integer = CInt(PlaceFBIH.LB.SelectedItems(0).SubItems(4).Text)

        ' Month 7, order 12 and the selected year give "year/7 (12)", which is used in the purpose
        ' text of the Cek order.
        Dim Broj As String = CStr(Godina) & "/" & CStr(MjesecID) & " (" & CStr(BrojNaloga) & ")"
        ' MyPLZID must be assigned here, before any DodajVirman call, because each call reads it
        ' as @PLZID.
        MyPLZID = CInt(PlaceFBIH.LB.SelectedItems(0).Text)

        ' Each key is appended to "VirmaniPla_" to name the procedure, and the procedures run in
        ' this order. The Obustave keys send empty purpose and recipient. PorN and PorV add the
        ' company city to the recipient.
        DodajVirman("Porez", LoadRes(477, -1), LoadRes(652, -1))
        DodajVirman("Zdr92", LoadRes(479, -1), LoadRes(480, -1))
        DodajVirman("Zdr8", LoadRes(481, -1), LoadRes(482, -1))
        DodajVirman("PIO", LoadRes(483, -1), LoadRes(484, -1))
        DodajVirman("Nez70", LoadRes(485, -1), LoadRes(486, -1))
        DodajVirman("Nez30", LoadRes(487, -1), LoadRes(488, -1))
        DodajVirman("PorN", LoadRes(489, -1), LoadRes(652, -1) & " - " & MojaFirma.City)
        DodajVirman("PorV", LoadRes(630, -1), LoadRes(652, -1) & " - " & MojaFirma.City)
        DodajVirman("Obustave1", "", "")
        DodajVirman("Obustave2", "", "")
        DodajVirman("Obustave3", "", "")
        DodajVirman("Cek", LoadRes(372, -1) & " " & Broj, "")
        ' Here the Dodatak orders get "Po spisku" as purpose; VirmaniNew sends empty text for the
        ' same keys.
        DodajVirman("Dodatak1", "Po spisku", "")
        DodajVirman("Dodatak2", "Po spisku", "")
        ' This form closes before the prompt, and the order list opens only when gYesNo is
        ' non-zero afterwards.
        Me.Close()
        ShowYesNo(LoadRes(491, -1), LoadRes(640, -1), LoadRes(198, -1))
        If gYesNo <> 0 Then
            ' Closing first, with any exception ignored, lets the form be shown again whether or
            ' not it was already open.
            Try
                VirmaniForm.Close()
            Catch ex As Exception

            End Try

            ' Opens the form on its second tab as an MDI child of MainForm.
            VirmaniForm.TabControl1.SelectedIndex = 1
            VirmaniForm.MdiParent = MainForm
            VirmaniForm.Show()
            VirmaniForm.BringToFront()
        End If

    End Sub

    ''' <summary>
    ''' Runs stored procedure "VirmaniPla_" &amp; Ulaz on AppGetDB with the run id, purpose,
    ''' recipient, place and three dates, and no transaction. Each call commits on its own, so a
    ''' failure partway through a series leaves the earlier orders in place.
    ''' </summary>
    Private Sub DodajVirman(ByVal Ulaz As String, ByVal Svrha As String, ByVal Primalac As String)
        Dim MyQuery As String = "VirmaniPla_" & Ulaz
        Dim MyCommand As SqlClient.SqlCommand
        Dim MyParameter As SqlClient.SqlParameter
        MyCommand = New SqlClient.SqlCommand(MyQuery, AppGetDB)
        MyCommand.CommandType = CommandType.StoredProcedure
        MyParameter = New SqlClient.SqlParameter("@PLZID", SqlDbType.Int)
        MyParameter.Value = MyPLZID
        MyCommand.Parameters.Add(MyParameter)
        MyParameter = New SqlClient.SqlParameter("@Svrha", SqlDbType.NVarChar, 128)
        MyParameter.Value = Svrha
        MyCommand.Parameters.Add(MyParameter)
        MyParameter = New SqlClient.SqlParameter("@Primalac", SqlDbType.NVarChar, 128)
        MyParameter.Value = Primalac
        MyCommand.Parameters.Add(MyParameter)
        MyParameter = New SqlClient.SqlParameter("@Mjesto", SqlDbType.NVarChar, 64)
        ' Place is taken from txtMjesto and declared with a size of 64 characters. Purpose and
        ' recipient are declared with 128.
        MyParameter.Value = Me.txtMjesto.Text
        MyCommand.Parameters.Add(MyParameter)
        MyParameter = New SqlClient.SqlParameter("@Datum", SqlDbType.SmallDateTime)
        ' An empty box sets Value to Nothing, not DBNull.Value, so ADO.NET sends no value and the
        ' procedure's default for that parameter applies. Non-empty text is converted to
        ' SmallDateTime when the command runs, and text that cannot be read as a date throws
        ' there.
        If Me.txtDatum.Text = "" Then
            MyParameter.Value = Nothing
        Else
            MyParameter.Value = Me.txtDatum.Text
        End If
        MyCommand.Parameters.Add(MyParameter)
        MyParameter = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        If Me.txtOdDat.Text = "" Then
            MyParameter.Value = Nothing
        Else
            MyParameter.Value = Me.txtOdDat.Text
        End If
        MyCommand.Parameters.Add(MyParameter)
        MyParameter = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        If Me.txtDoDat.Text = "" Then
            MyParameter.Value = Nothing
        Else
            MyParameter.Value = Me.txtDoDat.Text
        End If
        MyCommand.Parameters.Add(MyParameter)
        MyParameter = New SqlClient.SqlParameter("@Vrsta", SqlDbType.Int)
        ' Vrsta is always 1, which is the value the optional delete in the callers targets.
        MyParameter.Value = 1
        MyCommand.Parameters.Add(MyParameter)
        MyCommand.ExecuteNonQuery()
        MyCommand.Dispose()
    End Sub

    ''' <summary>
    ''' Same flow as Virmani, but it reads NewPlaceFBIH and calls the VirmaniPla_New_ procedures.
    ''' The Dodatak orders get empty purpose here.
    ''' </summary>
    Private Sub VirmaniNew()
        Dim MyQuery As String
        Dim MyCommand As SqlClient.SqlCommand
        ' Deletes all Vrsta=1 orders, whichever run or calculation type created them.
        If Me.cbObrisiPrethodno.Checked = True Then
            MyQuery = "DELETE FROM dbo.tblVirmani WHERE Vrsta=1"
            MyCommand = New SqlClient.SqlCommand(MyQuery, AppGetDB)
            MyCommand.CommandType = CommandType.Text
            MyCommand.ExecuteNonQuery()
            MyCommand.Dispose()
        End If

        Dim MjesecID As Integer = CInt(NewPlaceFBIH.LB.SelectedItems(0).SubItems(1).Text)
        Dim Godina As Integer = CInt(NewPlaceFBIH.LB.SelectedItems(0).SubItems(2).Text)
        Dim BrojNaloga As Integer = CInt(NewPlaceFBIH.LB.SelectedItems(0).SubItems(4).Text)

        Dim Broj As String = CStr(Godina) & "/" & CStr(MjesecID) & " (" & CStr(BrojNaloga) & ")"
        ' Set before the DodajVirman calls below, which read it.
        MyPLZID = CInt(NewPlaceFBIH.LB.SelectedItems(0).Text)

        DodajVirman("New_Porez", LoadRes(477, -1), LoadRes(652, -1))
        DodajVirman("New_Zdr92", LoadRes(479, -1), LoadRes(480, -1))
        DodajVirman("New_Zdr8", LoadRes(481, -1), LoadRes(482, -1))
        DodajVirman("New_PIO", LoadRes(483, -1), LoadRes(484, -1))
        DodajVirman("New_Nez70", LoadRes(485, -1), LoadRes(486, -1))
        DodajVirman("New_Nez30", LoadRes(487, -1), LoadRes(488, -1))
        DodajVirman("New_PorN", LoadRes(489, -1), LoadRes(652, -1) & " - " & MojaFirma.City)
        DodajVirman("New_PorV", LoadRes(630, -1), LoadRes(652, -1) & " - " & MojaFirma.City)
        DodajVirman("New_Obustave1", "", "")
        DodajVirman("New_Obustave2", "", "")
        DodajVirman("New_Obustave3", "", "")
        DodajVirman("New_Cek", LoadRes(372, -1) & " " & Broj, "")
        DodajVirman("New_Dodatak1", "", "")
        DodajVirman("New_Dodatak2", "", "")

        Me.Close()
        ShowYesNo(LoadRes(491, -1), LoadRes(640, -1), LoadRes(198, -1))
        If gYesNo <> 0 Then
            Try
                VirmaniForm.Close()
            Catch ex As Exception

            End Try

            VirmaniForm.TabControl1.SelectedIndex = 1
            VirmaniForm.MdiParent = MainForm
            VirmaniForm.Show()
            VirmaniForm.BringToFront()
        End If

    End Sub

    ''' <summary>
    ''' Same flow for a run selected in NewPlaceRS, but it writes only eight orders through
    ''' DodajVirmanRS. Its purposes and recipients are literal texts, except the Cek purpose, which
    ''' comes from the resource string and Broj.
    ''' </summary>
    Private Sub VirmaniNewRS()
        Dim MyQuery As String
        Dim MyCommand As SqlClient.SqlCommand
        If Me.cbObrisiPrethodno.Checked = True Then
            MyQuery = "DELETE FROM dbo.tblVirmani WHERE Vrsta=1"
            MyCommand = New SqlClient.SqlCommand(MyQuery, AppGetDB)
            MyCommand.CommandType = CommandType.Text
            MyCommand.ExecuteNonQuery()
            MyCommand.Dispose()
        End If
        ' Reads the same column positions as the FBiH variants: subitem 1 month, 2 year, 4 order
        ' number.
        Dim MjesecID As Integer = CInt(NewPlaceRS.LB.SelectedItems(0).SubItems(1).Text)
        Dim Godina As Integer = CInt(NewPlaceRS.LB.SelectedItems(0).SubItems(2).Text)
        Dim BrojNaloga As Integer = CInt(NewPlaceRS.LB.SelectedItems(0).SubItems(4).Text)

        Dim Broj As String = CStr(Godina) & "/" & CStr(MjesecID) & " (" & CStr(BrojNaloga) & ")"
        MyPLZID = CInt(NewPlaceRS.LB.SelectedItems(0).Text)

        ' Doprinosi and Porez each send a fixed purpose text and the recipient "Budžet RS" to
        ' their VirmaniPlaRS_ procedure.
        DodajVirmanRS("Doprinosi", "Doprinosi na plate", "Budžet RS")
        DodajVirmanRS("Porez", "Porez na plate", "Budžet RS")
        DodajVirmanRS("Obustave1", "", "")
        DodajVirmanRS("Obustave2", "", "")
        DodajVirmanRS("Obustave3", "", "")
        DodajVirmanRS("Cek", LoadRes(372, -1) & " " & Broj, "")
        DodajVirmanRS("Dodatak1", "", "")
        DodajVirmanRS("Dodatak2", "", "")

        Me.Close()
        ShowYesNo(LoadRes(491, -1), LoadRes(640, -1), LoadRes(198, -1))
        If gYesNo <> 0 Then
            Try
                VirmaniForm.Close()
            Catch ex As Exception

            End Try

            VirmaniForm.TabControl1.SelectedIndex = 1
            VirmaniForm.MdiParent = MainForm
            VirmaniForm.Show()
            VirmaniForm.BringToFront()
        End If

    End Sub

    ''' <summary>
    ''' Identical parameters and date handling to DodajVirman. Only the procedure prefix differs:
    ''' "VirmaniPlaRS_".
    ''' </summary>
    Private Sub DodajVirmanRS(ByVal Ulaz As String, ByVal Svrha As String, ByVal Primalac As String)
        Dim MyQuery As String = "VirmaniPlaRS_" & Ulaz
        Dim MyCommand As SqlClient.SqlCommand
        Dim MyParameter As SqlClient.SqlParameter
        MyCommand = New SqlClient.SqlCommand(MyQuery, AppGetDB)
        MyCommand.CommandType = CommandType.StoredProcedure
        MyParameter = New SqlClient.SqlParameter("@PLZID", SqlDbType.Int)
        MyParameter.Value = MyPLZID
        MyCommand.Parameters.Add(MyParameter)
        MyParameter = New SqlClient.SqlParameter("@Svrha", SqlDbType.NVarChar, 128)
        MyParameter.Value = Svrha
        MyCommand.Parameters.Add(MyParameter)
        MyParameter = New SqlClient.SqlParameter("@Primalac", SqlDbType.NVarChar, 128)
        MyParameter.Value = Primalac
        MyCommand.Parameters.Add(MyParameter)
        MyParameter = New SqlClient.SqlParameter("@Mjesto", SqlDbType.NVarChar, 64)
        MyParameter.Value = Me.txtMjesto.Text
        MyCommand.Parameters.Add(MyParameter)
        MyParameter = New SqlClient.SqlParameter("@Datum", SqlDbType.SmallDateTime)
        If Me.txtDatum.Text = "" Then
            MyParameter.Value = Nothing
        Else
            MyParameter.Value = Me.txtDatum.Text
        End If
        MyCommand.Parameters.Add(MyParameter)
        MyParameter = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        If Me.txtOdDat.Text = "" Then
            MyParameter.Value = Nothing
        Else
            MyParameter.Value = Me.txtOdDat.Text
        End If
        MyCommand.Parameters.Add(MyParameter)
        MyParameter = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        If Me.txtDoDat.Text = "" Then
            MyParameter.Value = Nothing
        Else
            MyParameter.Value = Me.txtDoDat.Text
        End If
        MyCommand.Parameters.Add(MyParameter)
        MyParameter = New SqlClient.SqlParameter("@Vrsta", SqlDbType.Int)
        MyParameter.Value = 1
        MyCommand.Parameters.Add(MyParameter)
        MyCommand.ExecuteNonQuery()
        MyCommand.Dispose()
    End Sub

    ''' <summary>
    ''' Fills the from and to dates from the selected row. It does nothing while bUcitavamSe is true
    ''' or when the list is empty or has no selection.
    ''' </summary>
    Private Sub LVPlace_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles LVPlace.SelectedIndexChanged
        If bUcitavamSe Then
            Return
        End If
        If LVPlace.Items.Count <= 0 OrElse LVPlace.SelectedItems.Count <= 0 Then
            Return
        End If

        Dim MjesecID As Integer
        Dim Godina As Integer
        ' In LVPlace, subitem 2 is the month and subitem 1 the year, the reverse of the lists the
        ' order methods read.
        MjesecID = CInt(LVPlace.SelectedItems(0).SubItems(2).Text)
        Godina = CInt(LVPlace.SelectedItems(0).SubItems(1).Text)
        ' The day-first text "1/M/Y" is parsed by CDate under the current culture and then
        ' rewritten in that culture's short date format.
        txtOdDat.Text = "1/" & CStr(MjesecID) & "/" & CStr(Godina)
        txtOdDat.Text = FormatDateTime(CDate(txtOdDat.Text), DateFormat.ShortDate)
        ' The last day comes from DaysInMonth, so month 2 of a leap year gives 29 and month 4
        ' gives 30. The text is then parsed and reformatted the same way as the from date.
        txtDoDat.Text = CStr(DateTime.DaysInMonth(Godina, MjesecID)) & "/" & CStr(MjesecID) & "/" & CStr(Godina)
        txtDoDat.Text = FormatDateTime(CDate(txtDoDat.Text), DateFormat.ShortDate)

    End Sub

End Class
