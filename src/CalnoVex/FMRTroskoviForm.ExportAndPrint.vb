' Exports the transaction list to an Excel workbook, prints it through a report, opens the
' multi-pick filter window and reverses posting of a journal. Printaj loads the form's query into
' a DataSet and adds display columns built in the user's language. It can convert amounts to the
' chosen currency, then drops the source columns and passes the set to OpenReport or hands its
' table to ExportToExcel. ExportToExcel writes the table into a temporary workbook through Jet OLE
' DB, using ExcelType and OleType, which must map each .NET type the same way, and then offers to
' copy the file. Vrati reverses posting for the selected journal and refreshes the list chosen by
' MyPosiljalac.
Imports System.IO
Imports System.Data.SqlClient
Imports ICSharpCode.SharpZipLib
Partial Public Class FMRTroskoviForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes every row of DT into a sheet named ExportedData of a temporary workbook, then lets
    ''' the user copy that file elsewhere; if the dialog is cancelled, only the temporary file
    ''' remains.
    ''' </summary>
    Private Sub ExportToExcel(ByVal DT As DataTable)
        Dim ExcelFileName As String
        ExcelFileName = Path.GetTempPath & "\Export.xls"
        Dim ConStr As String
        ConStr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ExcelFileName & ";Extended Properties=""Excel 8.0;"""
        Dim SQLS As String = ""
        Dim Command As OleDb.OleDbCommand
        Dim i As Integer
        ' The guard checks the form's list, not DT, so an empty list view exits before any file
        ' work even if DT has rows.
        If LV.Items.Count = 0 Then Exit Sub
        Cursor.Current = Cursors.WaitCursor
        ' Jet creates the workbook on Open when the file is missing, so deleting the old file
        ' gives CREATE TABLE a fresh workbook; a failed delete is raised to the caller.
        If File.Exists(ExcelFileName) = True Then
            Try
                File.Delete(ExcelFileName)
            Catch ex As Exception
                Throw
            End Try
        End If
        ' Everything from opening to the last insert runs inside Try/Finally, so the connection is
        ' closed and disposed even when a statement fails; the error still reaches the caller.
        Dim conObj As OleDb.OleDbConnection = New OleDb.OleDbConnection(
 ConStr)
        Try
        conObj.Open()
        'Create the new table
        SQLS = "CREATE TABLE ExportedData ( "
        ' Builds one column definition per DataTable column, e.g. Name (String) and Amount
        ' (Decimal) give "CREATE TABLE ExportedData (  [Name] VARCHAR, [Amount] Double," before
        ' the trailing comma is cut.
        For i = 0 To DT.Columns.Count - 1
            SQLS = SQLS & " [" & DT.Columns(i).ColumnName & "] " & ExcelType(DT.Columns(i).DataType.ToString) & ","
        Next
        ' Drops the comma left by the last column; with zero columns this would cut the opening
        ' parenthesis instead.
        SQLS = SQLS.Substring(0, SQLS.Length - 1)
        SQLS = SQLS & ")"
        Command = New OleDb.OleDbCommand(SQLS, conObj)
        Command.ExecuteNonQuery()
        Command.Dispose()

        'Insert data
        Dim Parameter As OleDb.OleDbParameter
        SQLS = ""
        ' The INSERT text is built once and reused for every row, e.g. "INSERT INTO ExportedData (
        ' [Name], [Amount]) VALUES (?,?)".
        SQLS = "INSERT INTO ExportedData ( "
        For i = 0 To DT.Columns.Count - 1
            SQLS = SQLS & " [" & DT.Columns(i).ColumnName & "],"
        Next
        SQLS = SQLS.Substring(0, SQLS.Length - 1)
        SQLS = SQLS & ") VALUES ("
        For i = 0 To DT.Columns.Count - 1
            SQLS = SQLS & "?,"
        Next
        SQLS = SQLS.Substring(0, SQLS.Length - 1)
        SQLS = SQLS & ")"
        Dim Row As Integer
        For Row = 0 To DT.Rows.Count - 1
            ' A new command per row carries that row's parameters; OLE DB binds "?" markers by
            ' position, so parameters must be added in column order, and their "@" names play no
            ' part in binding.
            Command = New OleDb.OleDbCommand(SQLS, conObj)
            For i = 0 To DT.Columns.Count - 1
                ' OleType must give the same kind of type that ExcelType gave this column in
                ' CREATE TABLE, or the insert can fail to convert the value.
                Parameter = New OleDb.OleDbParameter("@" & DT.Columns(i).ColumnName, OleType(DT.Columns(i).DataType.ToString))
                ' Each cell goes through NullToPrazno before it is bound.
                Parameter.Value = NullToPrazno(DT.Rows(Row).Item(i))
                Command.Parameters.Add(Parameter)
            Next
            Command.ExecuteNonQuery()
            Command.Dispose()
        Next Row
        Finally
        conObj.Close()
        conObj.Dispose()
        End Try

        ' The dialog offers the temporary file's own name, Export.xls, and asks before overwriting
        ' an existing target.
        Dim FileName As String = ""
        With sfd
            .DefaultExt = "XLS"
            .Filter = "XLS Files (*.XLS)|*.XLS"
            .Title = "Save Excel File"
            .AddExtension = True
            .OverwritePrompt = True
            .FileName = Path.GetFileName(ExcelFileName)
        End With
        Cursor.Current = Cursors.Default
        If sfd.ShowDialog = DialogResult.OK Then
            FileName = sfd.FileName
            ' FileCopy copies the finished workbook; the temporary file is left in place and is
            ' deleted at the start of the next export.
            FileCopy(ExcelFileName, FileName)
        End If
    End Sub
    ''' <summary>
    ''' Maps a .NET type name to the column type used in CREATE TABLE; wide integers and all
    ''' floating and decimal types become Double, and any unlisted type, such as System.Guid,
    ''' becomes VARCHAR(100).
    ''' </summary>
    Private Function ExcelType(ByVal Tip As String) As String
        Dim Rez As String = ""
        Select Case Tip
            Case "System.String"
                Rez = "VARCHAR"
            Case "System.Decimal", "System.Double", "System.Single", "System.Int64", "System.UInt32", "System.UInt64"
                Rez = "Double"
            Case "System.DateTime"
                Rez = "Date"
            Case "System.Int16", "System.Int32", "System.Integer", "System.UInt16", "System.UInteger"
                Rez = "Integer"
            Case "System.Boolean"
                Rez = "YesNo"
            Case Else
                Rez = "VARCHAR(100)"
        End Select
        Return Rez
    End Function
    ''' <summary>
    ''' Parameter-type counterpart of ExcelType with the same case groups; any change to one mapping
    ''' needs the same change in the other.
    ''' </summary>
    Private Function OleType(ByVal Tip As String) As OleDb.OleDbType
        Dim Rez As OleDb.OleDbType = OleDb.OleDbType.VarChar
        Select Case Tip
            Case "System.String"
                Rez = OleDb.OleDbType.VarChar
            Case "System.Decimal", "System.Double", "System.Single", "System.Int64", "System.UInt32", "System.UInt64"
                Rez = OleDb.OleDbType.Double
            Case "System.DateTime"
                Rez = OleDb.OleDbType.Date
            Case "System.Int16", "System.Int32", "System.Integer", "System.UInt16", "System.UInteger"
                Rez = OleDb.OleDbType.Integer
            Case "System.Boolean"
                Rez = OleDb.OleDbType.Boolean
            Case Else
                Rez = OleDb.OleDbType.VarChar
        End Select
        Return Rez
    End Function

    '////////Bira partnerov, konta, troskovnike
    Private Sub lbfPartner_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbfPartner.LinkClicked
        ' Every filter link follows this pattern: an open pick window is closed first, with any
        ' error ignored, then it is reopened non-modally with this form as owner and a key that
        ' tells it which filter it serves.
        Try
            MultiPickForm.Close()
        Catch ex As Exception
        End Try
        MultiPickForm.Owner = Me
        MultiPickForm.SetPosiljalac("PartnerFilter")
        MultiPickForm.Show()
        MultiPickForm.BringToFront()
    End Sub
    Private Sub lbfKonto_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbfKonto.LinkClicked
        Try
            MultiPickForm.Close()
        Catch ex As Exception
        End Try
        MultiPickForm.Owner = Me
        MultiPickForm.SetPosiljalac("KontoFilter")
        MultiPickForm.Show()
        MultiPickForm.BringToFront()
    End Sub
    Private Sub lbfTrosak_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbfTrosak.LinkClicked
        Try
            MultiPickForm.Close()
        Catch ex As Exception
        End Try
        MultiPickForm.Owner = Me
        MultiPickForm.SetPosiljalac("TrosakFilter")
        MultiPickForm.Show()
        MultiPickForm.BringToFront()
    End Sub
    Private Sub lbfAktivnost_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbfAktivnost.LinkClicked
        Try
            MultiPickForm.Close()
        Catch ex As Exception
        End Try
        MultiPickForm.Owner = Me
        MultiPickForm.SetPosiljalac("AktivnostFilter")
        MultiPickForm.Show()
        MultiPickForm.BringToFront()
    End Sub
    Private Sub lbfUgovor_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbfUgovor.LinkClicked
        Try
            MultiPickForm.Close()
        Catch ex As Exception
        End Try
        MultiPickForm.Owner = Me
        MultiPickForm.SetPosiljalac("UgovorFilter")
        MultiPickForm.Show()
        MultiPickForm.BringToFront()
    End Sub
    Private Sub lbfObrJed_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbfObrJed.LinkClicked
        Try
            MultiPickForm.Close()
        Catch ex As Exception
        End Try
        MultiPickForm.Owner = Me
        MultiPickForm.SetPosiljalac("ObrJedFilter")
        MultiPickForm.Show()
        MultiPickForm.BringToFront()
    End Sub
    Private Sub lbfIzvor_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbfIzvor.LinkClicked
        Try
            MultiPickForm.Close()
        Catch ex As Exception
        End Try
        MultiPickForm.Owner = Me
        MultiPickForm.SetPosiljalac("IzvorFilter")
        MultiPickForm.Show()
        MultiPickForm.BringToFront()
    End Sub
    ''' <summary>
    ''' Same pattern as the other filter links, with the key ProjekatFilter.
    ''' </summary>
    Private Sub lbfProjekat_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lbfProjekat.LinkClicked
        Try
            MultiPickForm.Close()
        Catch ex As Exception
        End Try
        MultiPickForm.Owner = Me
        MultiPickForm.SetPosiljalac("ProjekatFilter")
        MultiPickForm.Show()
        MultiPickForm.BringToFront()
    End Sub
    ''' <summary>
    ''' Sends only the first selected row to GKMasterKnjizi with KNJIZENO set to 0, after the user
    ''' confirms through ShowYesNo, whose answer arrives in gYesNo.
    ''' </summary>
    Private Sub Vrati()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        ShowYesNo(LoadRes(754, -1), LoadRes(572, -1), "FMS.Sys")
        If gYesNo = 0 Then Exit Sub
        Dim SQLS As String = "GKMasterKnjizi"
        Dim CO As New SqlCommand(SQLS, AppGetDB)
        CO.CommandType = CommandType.StoredProcedure
        Dim Parameter As New SqlParameter("@VNID", SqlDbType.NVarChar, 4)
        ' Sub-item 1 holds the journal type and sub-item 2 the journal number; the number is
        ' passed as text and converted by SqlClient on execute, so non-numeric text fails there.
        Parameter.Value = LV.SelectedItems(0).SubItems(1).Text
        CO.Parameters.Add(Parameter)
        Parameter = New SqlParameter("@NALOG", SqlDbType.Int)
        Parameter.Value = LV.SelectedItems(0).SubItems(2).Text
        CO.Parameters.Add(Parameter)
        Parameter = New SqlParameter("@KNJIZENO", SqlDbType.Bit)
        Parameter.Value = 0 'Vrati
        CO.Parameters.Add(Parameter)
        CO.ExecuteNonQuery()
        CO.Dispose()
        Log("Return General Ledger Journal:" + LV.SelectedItems(0).SubItems(1).Text & "-" & LV.SelectedItems(0).SubItems(2).Text)
        ' Only the Troskovi and Fakture senders reload the list; for any other value the list
        ' keeps showing the state it had before the call.
        Select Case MyPosiljalac
            Case "Troskovi"
                PopulateLVTroskovi()
            Case "Fakture"
                PopulateLVFakture()
        End Select
        Sviraj("KNJIZI")
    End Sub
    ''' <summary>
    ''' Fills a DataSet from the command held in CO, which is disposed here once loaded, and
    ''' reshapes its first table for the report or the Excel export.
    ''' </summary>
    Private Sub Printaj()
        Dim DA As SqlDataAdapter
        If LV.Items.Count = 0 Then Exit Sub
        Cursor.Current = Cursors.WaitCursor
        Dim DS As New DataSet
        DA = New SqlDataAdapter(CO)
        DA.Fill(DS)
        CO.Dispose()
        ' Added columns have no type given, so they hold strings; in the Excel export they become
        ' VARCHAR columns.
        DS.Tables(0).Columns.Add("Jezik")
        DS.Tables(0).Columns.Add("KontoOpis")
        DS.Tables(0).Columns.Add("OpisKnjizenja")
        DS.Tables(0).Columns.Add("TransNaziv")
        DS.Tables(0).Columns.Add("Izvor")
        DS.Tables(0).Columns.Add("Ugovor")
        DS.Tables(0).Columns.Add("Trosak")
        DS.Tables(0).Columns.Add("Aktivnost")
        DS.Tables(0).Columns.Add("ProjectShortName")
        DS.Tables(0).Columns.Add("VrstaNalogaOpis")
        For i As Integer = 0 To DS.Tables(0).Rows.Count - 1
            ' Built before NALOG is cleared further down, e.g. VNID "GK" and NALOG 15 give "GK -
            ' 15"; moving the clear earlier would lose the number.
            DS.Tables(0).Rows(i).Item("KontoOpis") = DS.Tables(0).Rows(i).Item("VNID") & " - " & DS.Tables(0).Rows(i).Item("NALOG")
            DS.Tables(0).Rows(i).Item("TransNaziv") = DS.Tables(0).Rows(i).Item("TRANS")
            DS.Tables(0).Rows(i).Item("ProjectShortName") = DS.Tables(0).Rows(i).Item("ProjectID")
            DS.Tables(0).Rows(i).Item("Jezik") = ""
            ' English users get the Eng name and description fields, everyone else the Loc ones,
            ' each joined to its code as "code-name".
            If UserStuff.CurrentUser.Language = "English" Then
                DS.Tables(0).Rows(i).Item("OpisKnjizenja") = DS.Tables(0).Rows(i).Item("OpisEng")
                DS.Tables(0).Rows(i).Item("Izvor") = DS.Tables(0).Rows(i).Item("IzvorID") & "-" & DS.Tables(0).Rows(i).Item("IzvorNazivEng")
                DS.Tables(0).Rows(i).Item("Ugovor") = DS.Tables(0).Rows(i).Item("WBCODE") & "-" & DS.Tables(0).Rows(i).Item("NazivEng")
                DS.Tables(0).Rows(i).Item("Trosak") = DS.Tables(0).Rows(i).Item("TrosakID") & "-" & DS.Tables(0).Rows(i).Item("TrosakNazivEng")
                DS.Tables(0).Rows(i).Item("Aktivnost") = DS.Tables(0).Rows(i).Item("AktivnostID") & "-" & DS.Tables(0).Rows(i).Item("SubAktivnostNazivEng")
            Else
                DS.Tables(0).Rows(i).Item("OpisKnjizenja") = DS.Tables(0).Rows(i).Item("OpisLoc")
                DS.Tables(0).Rows(i).Item("Izvor") = DS.Tables(0).Rows(i).Item("IzvorID") & "-" & DS.Tables(0).Rows(i).Item("IzvorNazivLoc")
                DS.Tables(0).Rows(i).Item("Ugovor") = DS.Tables(0).Rows(i).Item("WBCODE") & "-" & DS.Tables(0).Rows(i).Item("NazivLoc")
                DS.Tables(0).Rows(i).Item("Trosak") = DS.Tables(0).Rows(i).Item("TrosakID") & "-" & DS.Tables(0).Rows(i).Item("TrosakNazivLoc")
                DS.Tables(0).Rows(i).Item("Aktivnost") = DS.Tables(0).Rows(i).Item("AktivnostID") & "-" & DS.Tables(0).Rows(i).Item("SubAktivnostNazivLoc")
            End If
            DS.Tables(0).Rows(i).Item("NALOG") = ""
            ' Index 0 of the currency list leaves amounts as fetched; any other choice replaces
            ' debit and credit with GetKurs results for the selected currency at each row's
            ' document date.
            If cboValuta.SelectedIndex <> 0 Then
                DS.Tables(0).Rows(i).Item("DUGUJE") = GetKurs(cboValuta.SelectedItem.ID, CDate(DS.Tables(0).Rows(i).Item("DATDOK")), CDbl(DS.Tables(0).Rows(i).Item("DUGUJE")))
                DS.Tables(0).Rows(i).Item("POTRAZUJE") = GetKurs(cboValuta.SelectedItem.ID, CDate(DS.Tables(0).Rows(i).Item("DATDOK")), CDbl(DS.Tables(0).Rows(i).Item("POTRAZUJE")))
            End If
        Next
        ' Source columns are dropped only after the loop has copied them into the combined
        ' columns; Remove throws if the query did not return any of them.
        DS.Tables(0).Columns.Remove("KontoEng")
        DS.Tables(0).Columns.Remove("KontoLoc")
        DS.Tables(0).Columns.Remove("PartnerID")
        DS.Tables(0).Columns.Remove("OpisLoc")
        DS.Tables(0).Columns.Remove("OpisEng")
        DS.Tables(0).Columns.Remove("TRANS")
        DS.Tables(0).Columns.Remove("IzvorID")
        DS.Tables(0).Columns.Remove("IzvorNazivEng")
        DS.Tables(0).Columns.Remove("IzvorNazivLoc")
        DS.Tables(0).Columns.Remove("UgovorID")
        DS.Tables(0).Columns.Remove("WBCODE")
        DS.Tables(0).Columns.Remove("NazivEng")
        DS.Tables(0).Columns.Remove("NazivLoc")
        DS.Tables(0).Columns.Remove("TrosakID")
        DS.Tables(0).Columns.Remove("TrosakNazivEng")
        DS.Tables(0).Columns.Remove("TrosakNazivLoc")
        DS.Tables(0).Columns.Remove("AktivnostID")
        DS.Tables(0).Columns.Remove("ProjectID")

        ' With the Excel box unchecked the reshaped set goes to FINTransakcijeReport with the
        ' currency text; otherwise only its first table is exported, and the set is disposed in
        ' either case.
        If cbExcel.Checked = False Then
            OpenReport("FINTransakcijeReport", DS, cboValuta.Text, "", "", "", "", "", "", "", "", "", "")
        Else
            ExportToExcel(DS.Tables(0))
        End If
        DS.Dispose()
    End Sub
End Class
