' Runs the SQL text typed into the form against the application database, post-processes the
' result for a few named presets chosen in cboSQL, and assigns it to DG.DataSource. It can also
' write that table to an Excel file. cmdRun_Click stores free-form queries in tblSQLExplorer,
' fills a DataTable and rewrites preset columns in place. For the WMS preset it calls
' WMS_GetVrstaOtpadaN once per row. cmdExport_Click hands DG.DataSource to ExportToExcel, which
' builds a temporary .xls through OLE DB, inserts every row with positional parameters and then
' offers a save dialog, so it expects DG.DataSource to be a DataTable, as a prior run leaves it.
Partial Public Class SqlExplorer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The preset name in cboSQL only switches on column rewriting. The typed query itself is
    ''' always what runs, so for a preset it must return every column that preset names, or
    ''' Item(name) throws before anything is assigned to DG.
    ''' </summary>
    Private Sub cmdRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRun.Click
        Dim DT As DataTable
        Dim Da As SqlClient.SqlDataAdapter
        Dim SQL As String
        Dim Komanda As SqlClient.SqlCommand
        Dim Input As SqlClient.SqlParameter

        If txtCommand.Text = "" Then Exit Sub
        SQL = ""

        Dim brojac As Integer = 0

        ' Only runs without a preset are stored, as one new tblSQLExplorer row per click with the
        ' text in a 4000-character NVarChar parameter. The insert happens before the query runs,
        ' so text that later fails to execute is still stored.
        If Me.cboSQL.Text = "" Then
            SQL = "INSERT INTO dbo.tblSQLExplorer "

            SQL &= " (Tekst) "
            SQL &= "VALUES (@Tekst) "

            Komanda = New SqlClient.SqlCommand(SQL, AppGetDB)
            Komanda.CommandType = CommandType.Text
            Input = New SqlClient.SqlParameter("@Tekst", SqlDbType.NVarChar, 4000)
            Input.Value = txtCommand.Text
            Komanda.Parameters.Add(Input)
            Komanda.ExecuteNonQuery()
            Komanda.Dispose()
        End If

        ' The same text goes through a data adapter, so whatever result set it returns fills DT. A
        ' statement that returns no rows leaves DT empty but still assigned to DG.
        SQL = txtCommand.Text
        Komanda = New SqlClient.SqlCommand(SQL, AppGetDB)
        Komanda.CommandType = CommandType.Text
        Da = New SqlClient.SqlDataAdapter(Komanda)
        DT = New DataTable
        Da.Fill(DT)
        Komanda.Dispose()
        Da.Dispose()

        If Me.cboSQL.Text = "Ispusti Export" Then

            ' Each listed date column is given its short-date text in the current culture. An
            ' empty cell is skipped. If CDate or the assignment fails, the empty Catch leaves the
            ' cell as it was, so one bad value never stops the loop.
            For brojac = 0 To DT.Rows.Count - 1
                If modPomocneFunkcije.NullToPrazno(DT.Rows(brojac).Item("Datum_Dozvole")) <> "" Then
                    Try
                        DT.Rows(brojac).Item("Datum_Dozvole") = FormatDateTime(CDate(DT.Rows(brojac).Item("Datum_Dozvole")), DateFormat.ShortDate)
                    Catch
                    End Try
                End If
                If modPomocneFunkcije.NullToPrazno(DT.Rows(brojac).Item("Datum_Prijema_Izvjestaja")) <> "" Then
                    Try
                        DT.Rows(brojac).Item("Datum_Prijema_Izvjestaja") = FormatDateTime(CDate(DT.Rows(brojac).Item("Datum_Prijema_Izvjestaja")), DateFormat.ShortDate)
                    Catch
                    End Try
                End If

                If modPomocneFunkcije.NullToPrazno(DT.Rows(brojac).Item("Datum_Izlaznog_Dokumenta")) <> "" Then
                    Try
                        DT.Rows(brojac).Item("Datum_Izlaznog_Dokumenta") = FormatDateTime(CDate(DT.Rows(brojac).Item("Datum_Izlaznog_Dokumenta")), DateFormat.ShortDate)
                    Catch
                    End Try
                End If

                If modPomocneFunkcije.NullToPrazno(DT.Rows(brojac).Item("Datum_Dopune_Izvjestaja")) <> "" Then
                    Try
                        DT.Rows(brojac).Item("Datum_Dopune_Izvjestaja") = FormatDateTime(CDate(DT.Rows(brojac).Item("Datum_Dopune_Izvjestaja")), DateFormat.ShortDate)
                    Catch
                    End Try
                End If

                If modPomocneFunkcije.NullToPrazno(DT.Rows(brojac).Item("Datum_Rjesenja")) <> "" Then
                    Try
                        DT.Rows(brojac).Item("Datum_Rjesenja") = FormatDateTime(CDate(DT.Rows(brojac).Item("Datum_Rjesenja")), DateFormat.ShortDate)
                    Catch
                    End Try
                End If
            Next
            ' Accepting changes marks the rewritten rows as unchanged, so the display formatting
            ' is not held as pending edits on the table.
            DT.AcceptChanges()
        End If


        'PLAN
        If Me.cboSQL.Text = "Export Tenderi Marko" Then
            ' Tender preset: the four date columns get the same short-date treatment as above,
            ' then Status codes become text and the money columns become formatted text, all row
            ' by row.
            For brojac = 0 To DT.Rows.Count - 1

                If modPomocneFunkcije.NullToPrazno(DT.Rows(brojac).Item("ReceivedPlan")) <> "" Then
                    Try
                        DT.Rows(brojac).Item("ReceivedPlan") = FormatDateTime(CDate(DT.Rows(brojac).Item("ReceivedPlan")), DateFormat.ShortDate)
                    Catch
                    End Try
                End If
                If modPomocneFunkcije.NullToPrazno(DT.Rows(brojac).Item("SignedOn")) <> "" Then
                    Try
                        DT.Rows(brojac).Item("SignedOn") = FormatDateTime(CDate(DT.Rows(brojac).Item("SignedOn")), DateFormat.ShortDate)
                    Catch
                    End Try
                End If

                If modPomocneFunkcije.NullToPrazno(DT.Rows(brojac).Item("CompletedPlan")) <> "" Then
                    Try
                        DT.Rows(brojac).Item("CompletedPlan") = FormatDateTime(CDate(DT.Rows(brojac).Item("CompletedPlan")), DateFormat.ShortDate)
                    Catch
                    End Try
                End If

                If modPomocneFunkcije.NullToPrazno(DT.Rows(brojac).Item("Completed")) <> "" Then
                    Try
                        DT.Rows(brojac).Item("Completed") = FormatDateTime(CDate(DT.Rows(brojac).Item("Completed")), DateFormat.ShortDate)
                    Catch
                    End Try
                End If

                ' Known codes are swapped for labels, e.g. "164" becomes "Potpisan". Any other
                ' value gets a prefix, e.g. "900" becomes "Status 900". This block has no Try, so
                ' a Status column that rejects text throws out of the click handler.
                Select Case modPomocneFunkcije.NullToPrazno(DT.Rows(brojac).Item("Status"))
                    Case "162"
                        DT.Rows(brojac).Item("Status") = "Primljen"
                    Case "163"
                        DT.Rows(brojac).Item("Status") = "Nisu ispunjeni uslovi za potpis"
                    Case "164"
                        DT.Rows(brojac).Item("Status") = "Potpisan"
                    Case "165"
                        DT.Rows(brojac).Item("Status") = "Arhiviran"
                    Case "610"
                        DT.Rows(brojac).Item("Status") = "Otkazan"
                    Case "750"
                        DT.Rows(brojac).Item("Status") = "Završen"
                    Case Else
                        DT.Rows(brojac).Item("Status") = ("Status ") & DT.Rows(brojac).Item("Status")
                End Select

                ' FormatNumber with two decimals uses the current culture, e.g. 1234.5 becomes
                ' "1,234.50" under en-US. A failure keeps the original value.
                If NullToPrazno(DT.Rows(brojac).Item("Fond")) <> "" Then
                    Try
                        DT.Rows(brojac).Item("Fond") = FormatNumber(DT.Rows(brojac).Item("Fond"), 2)
                    Catch
                    End Try
                End If

                If NullToPrazno(DT.Rows(brojac).Item("Fakturisano")) <> "" Then
                    Try
                        DT.Rows(brojac).Item("Fakturisano") = FormatNumber(DT.Rows(brojac).Item("Fakturisano"), 2)
                    Catch
                    End Try
                End If
                If NullToPrazno(DT.Rows(brojac).Item("Placeno")) <> "" Then
                    Try
                        DT.Rows(brojac).Item("Placeno") = FormatNumber(DT.Rows(brojac).Item("Placeno"), 2)
                    Catch
                    End Try
                End If


            Next
            DT.AcceptChanges()
        End If


        'WMS

        If Me.cboSQL.Text = "WMS - Obrazac I" Then
            ' WMS preset: each row costs one extra query, and the looked-up name replaces
            ' VRSTA_OTPADA_N. The result therefore scales with the row count.
            For brojac = 0 To DT.Rows.Count - 1
                'ovo je vrsta otpada
                DT.Rows(brojac).Item("VRSTA_OTPADA_N") = WMS_GetVrstaOtpadaN(NullToPrazno(DT.Rows(brojac).Item("VRSTA_OTPADA")))
            Next
            DT.AcceptChanges()
        End If

        ' Me.Text receives the row count through implicit conversion, so a 25-row result shows
        ' "25" as the window caption.
        DG.DataSource = DT
        Me.Text = DT.Rows.Count
    End Sub
    ''' <summary>
    ''' Looks up VO_NAZIV for a VO_ID through a 20-character NVarChar parameter. A blank code is
    ''' replaced by "XXX" so the query still runs with a non-empty key. The single value from
    ''' ExecuteScalar passes through NullToPrazno before it is returned.
    ''' </summary>
    Private Function WMS_GetVrstaOtpadaN(ByVal VO As String) As String
        Dim Rezultat As String = ""

        Dim SQL As String
        Dim Komanda As SqlClient.SqlCommand
        Dim Input As SqlClient.SqlParameter
        Dim s As String

        s = NullToPrazno(VO)
        If s = "" Then s = "XXX"

        SQL = "SELECT VO_NAZIV FROM wmsVrsteOtpada WHERE VO_ID=@VO "
        Komanda = New SqlClient.SqlCommand(SQL, AppGetDB)
        Komanda.CommandType = CommandType.Text
        Input = New SqlClient.SqlParameter("@VO", SqlDbType.NVarChar, 20)
        Input.Value = s
        Komanda.Parameters.Add(Input)
        Rezultat = NullToPrazno(Komanda.ExecuteScalar)
        Komanda.Dispose()

        Return Rezultat

    End Function
    ''' <summary>
    ''' Sviraj is called with "IZLAZ" before the form closes.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    Private Sub cmdExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExport.Click
        ' A zero row count ends here, so no temporary workbook is built for an empty result.
        If Me.DG.RowCount = 0 Then Exit Sub

        ExportToExcel(DG.DataSource)
    End Sub

    Private Sub cmdExportCSV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExportCSV.Click
        ExportToCSV(DG.DataSource)
    End Sub
    ''' <summary>
    ''' Works in three stages on one OLE DB connection: create a sheet table from the column types,
    ''' insert the rows one by one, then close and copy the file. The copy happens only if every
    ''' insert succeeds and the user confirms the save dialog.
    ''' </summary>
    Private Sub ExportToExcel(ByVal DT As DataTable)
        Dim DatotekaTemp As String
        Dim SQLCon As String, SQLCon2 As String, SQLCon3 As String
        Dim SQL As String
        Dim OleKomanda As OleDb.OleDbCommand
        Dim j As Integer, Kol As Integer
        Dim OleInput As OleDb.OleDbParameter
        Dim ValType As String = ""
        Dim ValName As String = ""
        Dim ValTekst As String = ""
        Dim ValTip As String = ""
        Dim ValString As String = ""

        Cursor.Current = Cursors.WaitCursor
        ' The temp file has a fixed name, so each export first deletes the previous one. If
        ' deletion fails, for example while the file is open, the user sees the message and
        ' nothing is exported.
        DatotekaTemp = System.IO.Path.GetTempPath & "\Export.xls"
        'Delete File Temp
        If System.IO.File.Exists(DatotekaTemp) = True Then
            Try
                System.IO.File.Delete(DatotekaTemp)
            Catch ex As Exception
                Cursor.Current = Cursors.Default
                MsgBox("ExportToExcel: " & ex.Message)
                Exit Sub
            End Try
        End If

        ' Three provider strings are tried in order: Jet 4.0, then ACE 12.0, then ACE 14.0. The
        ' first that opens is used, and a failure of the third propagates to the caller.
        SQLCon = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DatotekaTemp & ";Extended Properties=""Excel 8.0;"""
        SQLCon2 = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & DatotekaTemp & ";Extended Properties='Excel 12.0 Xml;HDR=No;'"
        SQLCon3 = "Provider=Microsoft.ACE.OLEDB.14.0;Data Source=" & DatotekaTemp & ";Extended Properties=""Excel 12.0;HDR=YES;"""

        Dim AdoCon As OleDb.OleDbConnection
        Try
            AdoCon = New OleDb.OleDbConnection(SQLCon)
            AdoCon.Open()
        Catch
            Try
                AdoCon = New OleDb.OleDbConnection(SQLCon2)
                AdoCon.Open()
            Catch
                AdoCon = New OleDb.OleDbConnection(SQLCon3)
                AdoCon.Open()
            End Try
        End Try

        'Create table 
        SQL = "CREATE TABLE ExportedData ( "
        ' Each column contributes its bracketed name and the type from ExcelType. The trailing
        ' comma is cut afterwards, e.g. "CREATE TABLE ExportedData (  [Id] t1, [Naziv] t2)".
        For j = 0 To DT.Columns.Count - 1
            SQL = SQL & " [" & DT.Columns(j).ColumnName & "] " & ExcelType(DT.Columns(j).DataType.ToString()) & ","

        Next
        SQL = SQL.Substring(0, SQL.Length - 1)
        SQL = SQL + ")"
        OleKomanda = New OleDb.OleDbCommand(SQL, AdoCon)
        ' If the table cannot be created, the command and connection are released and the
        ' exception is rethrown to the click handler.
        Try
            OleKomanda.ExecuteNonQuery()
        Catch
            OleKomanda.Dispose()
            AdoCon.Close()
            AdoCon.Dispose()
            Throw
        End Try
        OleKomanda.Dispose()


        'insert INTO Table
        SQL = ""
        ' OLE DB binds "?" placeholders by position, not by name, so the order of Parameters.Add
        ' below must match this column order. Three columns give "( [A], [B], [C]) VALUES
        ' (?,?,?)".
        SQL = "INSERT INTO ExportedData ( "
        For j = 0 To DT.Columns.Count - 1
            SQL = SQL & " [" & DT.Columns(j).ColumnName & "],"
        Next
        SQL = SQL.Substring(0, SQL.Length - 1)
        SQL = SQL + ") VALUES ("
        For j = 0 To DT.Columns.Count - 1
            SQL = SQL & "?,"
        Next
        SQL = SQL.Substring(0, SQL.Length - 1)
        SQL = SQL + ")"

        For j = 0 To DT.Rows.Count - 1
            ' A new command with fresh parameters is built for every row and disposed after its
            ' insert.
            OleKomanda = New OleDb.OleDbCommand(SQL, AdoCon)
            For Kol = 0 To DT.Columns.Count - 1
                ValName = DT.Columns(Kol).ColumnName

                OleInput = New OleDb.OleDbParameter("@" & DT.Columns(Kol).ColumnName, OleType(DT.Columns(Kol).DataType.ToString()))
                ValType = DT.Columns(Kol).DataType.ToString()
                ValTekst = NullToPrazno(DT.Rows(j).Item(Kol))
                ' The branch follows the column's .NET type name. Numeric and Boolean values pass
                ' through NullToNula. Dates are sent as text, or DBNull when empty. Everything
                ' else is sent as text cut to 255 characters, so a 300-character value keeps its
                ' first 255.
                Select Case ValType
                    Case "System.Decimal", "System.Double", "System.Single", "Double"
                        ValTip = 0
                        OleInput.Value = NullToNula(DT.Rows(j).Item(Kol))
                    Case "System.Int16", "System.Int32", "System.Int64", "System.Integer", "System.UInt16", "System.UInt32", "System.UInt64", "System.UInteger"
                        ValTip = 0
                        OleInput.Value = NullToNula(DT.Rows(j).Item(Kol))
                    Case "System.DateTime"
                        ValTip = 1
                        If NullToPrazno(DT.Rows(j).Item(Kol)) <> "" Then
                            OleInput.Value = NullToPrazno(DT.Rows(j).Item(Kol))
                        Else
                            OleInput.Value = DBNull.Value
                        End If
                    Case "System.Boolean"
                        ValTip = 2
                        OleInput.Value = NullToNula(DT.Rows(j).Item(Kol))
                    Case Else
                        ValTip = 3
                        ValString = NullToPrazno(DT.Rows(j).Item(Kol))
                        If ValString.Length > 255 Then
                            ValString = ValString.Substring(0, 255)
                        End If
                        Try
                            OleInput.Value = ValString
                        Catch
                            OleInput.Value = ""
                        End Try
                        OleInput.Size = 500
                End Select


                OleKomanda.Parameters.Add(OleInput)

            Next
            ' The first failing row stops the whole export with no save dialog, and rows already
            ' inserted stay in the temp file. ValName, ValType, ValTip and ValTekst still hold the
            ' last column's values from the loop above.
            Try
                OleKomanda.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox("ExportToExcel: i:" & j & "  Kolona:" & ValName & "   Tip:" & ValType & "  Petlja:" & ValTip & "   Vrijednost:" & ValTekst & vbCrLf & ex.ToString)
                OleKomanda.Dispose()
                AdoCon.Close()
                AdoCon.Dispose()
                Cursor.Current = Cursors.Default
                Exit Sub
            End Try
            OleKomanda.Dispose()
        Next
        AdoCon.Close()
        AdoCon.Dispose()

        Dim DatotekaTekst As String
        DatotekaTekst = ""

        ' The dialog proposes the temp file's name, "Export.xls", and asks before overwriting. On
        ' OK the temp file is copied to the chosen path. On Cancel it simply stays in the temp
        ' folder until the next export deletes it.
        sfd.DefaultExt = "XLS"
        sfd.Filter = "XLS Files (*.XLS)|*.XLS"
        sfd.Title = "Save Excel File"
        sfd.AddExtension = True
        sfd.OverwritePrompt = True
        sfd.FileName = System.IO.Path.GetFileName(DatotekaTemp)
        Cursor.Current = Cursors.Default
        If sfd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            DatotekaTekst = sfd.FileName
            FileCopy(DatotekaTemp, DatotekaTekst)
        End If

    End Sub


End Class
