' Exports a DataTable either as an Excel sheet built through OLE DB or as a semicolon-separated
' text file. Each export then offers the result through the form's shared sfd dialog.
' ExportToExcel creates a temporary workbook, issues a CREATE TABLE whose column types come from
' ExcelType, and then inserts each row with parameters typed by OleType. Only after all rows are
' written is the temporary file copied to the path the user picks. ExportToCSV builds the whole
' text in memory, cleaning each value through PromjeniEnteruPrazno, and writes it straight to the
' chosen path.
Imports System.IO

Partial Public Class TenderSingleForm
    Inherits System.Windows.Forms.Form

#Region "Export Podaci"
    Private Sub ExportToExcel(ByVal DT As DataTable)
        Dim fileName As String
        fileName = System.IO.Path.GetTempPath() + "\Export.xls"
        'Trebamo napraviti fajl sa podacima
        Dim conStr As String
        Dim conStr2 As String
        Dim conStr3 As String
        conStr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & fileName & ";Extended Properties=""Excel 8.0;"""
        conStr2 = "Provider=Microsoft.ACE.OLEDB.12.0;" & "Data Source=" & fileName & ";Extended Properties='Excel 12.0 Xml;HDR=No;'"
        conStr3 = "Provider=Microsoft.ACE.OLEDB.14.0;" & "Data Source=" & fileName & ";" & "Extended Properties=""Excel 12.0;HDR=YES;"""
        Dim sql As String = ""
        Dim command As OleDb.OleDbCommand

        Dim I As Integer, J As Integer

        Dim par As OleDb.OleDbParameter
        Dim tp As String = ""
        Dim rb As String = ""
        Dim vrij As String = ""
        Dim petlja As String = ""
        Dim TestString As String = ""

        Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Dim Connex As OleDb.OleDbConnection

        ' Every export reuses the same temporary file name, so the previous file is removed first.
        ' If the delete fails, the export stops with a message rather than writing into the old
        ' file.
        If IO.File.Exists(fileName) Then
            Try
                IO.File.Delete(fileName)
            Catch ex As Exception
                Windows.Forms.Cursor.Current = Cursors.Default
                MsgBox(ex.Message)
                Exit Sub
            End Try
        End If

        'Napravi tabelu
        Try
            ' The code tries three connection strings in turn: Jet first, then ACE 12, then ACE
            ' 14. If the last one also fails, its exception is not caught and leaves this method.
            ' Opening the connection is what creates the workbook file at fileName.
            Connex = New OleDb.OleDbConnection(conStr)
            Connex.Open()
        Catch
            Try
                Connex = New OleDb.OleDbConnection(conStr2)
                Connex.Open()
            Catch
                Connex = New OleDb.OleDbConnection(conStr3)
                Connex.Open()
            End Try
        End Try

        ' The column list is built with a trailing comma that is cut off afterwards. For example,
        ' columns Naziv (String) and Iznos (Decimal) give "CREATE TABLE ExportedData (  [Naziv]
        ' VARCHAR(255), [Iznos] Double)".
        sql = "CREATE TABLE ExportedData ( "
        For J = 0 To DT.Columns.Count - 1
            sql = sql & " [" & DT.Columns.Item(J).ColumnName & "] " & ExcelType(DT.Columns.Item(J).DataType.ToString) & ","
        Next
        sql = sql.Substring(0, sql.Length - 1)
        sql = sql & ")"


        command = New OleDb.OleDbCommand(sql, Connex)
        ' If the table cannot be created, the command and the connection are released before the
        ' original exception is rethrown to the caller.
        Try
            command.ExecuteNonQuery()
        Catch
            command.Dispose()
            Connex.Close()
            Connex.Dispose()
            Throw
        End Try
        command.Dispose()

        sql = ""
        'Napravimo insert
        sql = "INSERT INTO ExportedData ( "
        For J = 0 To DT.Columns.Count - 1
            sql = sql & " [" & DT.Columns.Item(J).ColumnName & "],"
        Next
        sql = sql.Substring(0, sql.Length - 1)
        sql = sql & ") VALUES ("
        For J = 0 To DT.Columns.Count - 1
            sql = sql & "?,"
        Next
        sql = sql.Substring(0, sql.Length - 1)
        sql = sql & ")"

        ' OLE DB binds these parameters by position to the ? markers in the text. They must be
        ' added in the same column order used in the VALUES list.
        For I = 0 To DT.Rows.Count - 1
            ' Each row gets a fresh command, because parameters are added anew for every row.
            command = New OleDb.OleDbCommand(sql, Connex)

            For J = 0 To DT.Columns.Count - 1
                ' The values in rb, tp and vrij are kept only so the error message can name the
                ' failing column, its type and its value.
                rb = DT.Columns.Item(J).ColumnName

                par = New OleDb.OleDbParameter("@" & DT.Columns.Item(J).ColumnName, OleType(DT.Columns.Item(J).DataType.ToString))
                tp = DT.Columns.Item(J).DataType.ToString
                vrij = NullToPrazno(DT.Rows(I).Item(J))

                Select Case tp
                    ' The petlja values 0 to 3 record which branch handled the value, and they are
                    ' shown in the error message. Numbers and booleans are both bound through
                    ' NullToNula.
                    Case "System.Decimal", "System.Double", "System.Single", "Double", "System.Int16", "System.Int32", "System.Int64", "System.Integer", "System.UInt16", "System.UInt32", "System.UInt64", "System.UInteger"
                        petlja = 0
                        par.Value = NullToNula(DT.Rows(I).Item(J))

                    Case "System.DateTime"
                        petlja = 1
                        ' An empty date cell is bound as DBNull rather than as an empty string.
                        If NullToPrazno(DT.Rows(I).Item(J)) <> "" Then
                            par.Value = NullToPrazno(DT.Rows(I).Item(J))
                        Else
                            par.Value = DBNull.Value
                        End If
                    Case "System.Boolean"
                        petlja = 2
                        par.Value = NullToNula(DT.Rows(I).Item(J))
                    Case Else
                        petlja = 3
                        TestString = NullToPrazno(DT.Rows(I).Item(J))

                        ' Text is cut to 255 characters, matching the VARCHAR(255) that ExcelType
                        ' gives string columns. A 300-character value keeps only its first 255
                        ' characters.
                        If TestString.Length > 255 Then
                            TestString = TestString.Substring(0, 255)
                        End If
                        Try
                            par.Value = TestString
                        Catch
                            par.Value = ""
                        End Try

                        par.Size = 500
                End Select

                command.Parameters.Add(par)
            Next
            ' If one row fails, the method shows the row index and the column details, closes the
            ' connection and returns. Rows inserted before the failure stay in the temporary file,
            ' but no save dialog is offered.
            Try
                command.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox("ExportToExcel: i:" & I & "  Kolona:" & rb & "   Tip:" & tp & "  Petlja:" & petlja & "   Vrijednost:" & vrij & vbNewLine & ex.ToString)
                command.Dispose()
                Connex.Close()
                Connex.Dispose()
                Exit Sub
            End Try
            command.Dispose()
        Next
        ' The connection is closed before the copy below, so the copy works on a workbook that OLE
        ' DB is no longer using.
        Connex.Close()
        Connex.Dispose()
        Dim name As String = ""

        sfd.DefaultExt = "XLS"
        sfd.Filter = "XLS Files (*.XLS)|*.XLS"
        sfd.Title = "Save Excel File"
        sfd.AddExtension = True
        sfd.OverwritePrompt = True
        sfd.FileName = System.IO.Path.GetFileName(fileName)

        Windows.Forms.Cursor.Current = Cursors.Default

        ' The temporary file is copied only if the user confirms. On cancel it stays in the temp
        ' folder and is deleted at the start of the next export.
        If sfd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            name = sfd.FileName
            FileCopy(fileName, name)
        End If


    End Sub
    ''' <summary>
    ''' This is the SQL column type for a .NET type name. It must stay in step with OleType, so that
    ''' each parameter matches the column it fills. Int64 and the larger unsigned types become
    ''' Double, while smaller integers become Integer.
    ''' </summary>
    Private Function ExcelType(ByVal Tip As String) As String
        ExcelType = ""
        Select Case Tip
            Case "System.String"
                ExcelType = "VARCHAR(255)"
            Case "System.Decimal", "System.Double", "System.Single", "Double", "System.Int64", "System.UInt32", "System.UInt64"
                ExcelType = "Double"
            Case "System.DateTime"
                ExcelType = "Date"
            Case "System.Int16", "System.Int32", "System.Integer", "System.UInt16", "System.UInteger"
                ExcelType = "Integer"
            Case "System.Boolean"
                ExcelType = "YesNo"
            Case Else
                ExcelType = "VARCHAR(100)"
        End Select
    End Function
    ''' <summary>
    ''' This is the OLE DB parameter type for the same type names that ExcelType handles. Unlisted
    ''' types fall back to LongVarChar, and their values go through the text branch of the insert
    ''' loop.
    ''' </summary>
    Private Function OleType(ByVal Tip As String) As OleDb.OleDbType
        OleType = OleDb.OleDbType.VarChar
        Select Case Tip
            Case "System.String"
                OleType = OleDb.OleDbType.VarChar
            Case "System.Decimal", "System.Double", "System.Single", "Double", "System.Int64", "System.UInt32", "System.UInt64"
                OleType = OleDb.OleDbType.Double
            Case "System.DateTime"
                OleType = OleDb.OleDbType.Date
            Case "System.Int16", "System.Int32", "System.Integer", "System.UInt16", "System.UInteger"
                OleType = OleDb.OleDbType.Integer
            Case "System.Boolean"
                OleType = OleDb.OleDbType.Boolean
            Case Else
                OleType = OleDb.OleDbType.LongVarChar
        End Select
    End Function

    Private Sub ExportToCSV(ByVal DT As DataTable)
        Dim fileName As String
        fileName = System.IO.Path.GetTempPath() + "\Export.csv"

        Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' This uses the same delete-before-export guard as the Excel export, with the same early
        ' exit if the delete fails.
        If IO.File.Exists(fileName) Then
            Try
                IO.File.Delete(fileName)
            Catch exdelete As Exception
                System.Windows.Forms.Cursor.Current = Cursors.Default
                MsgBox(exdelete.Message)
                Exit Sub
            End Try
        End If

        Dim sLine As String = ""
        Dim sLine2 As String = ""
        Dim sLineCSV As String = ""

        Dim sb As New System.Text.StringBuilder()
        Dim I As Integer = 0
        Dim J As Integer = 0
        If Not DT Is Nothing Then
            If DT.Rows.Count > 0 Then
                ' The header row is built only when the table has rows. For a null or empty table,
                ' the output is just a line break.
                For J = 0 To DT.Columns.Count - 1
                    If sLine2 = "" Then
                        sLine2 = DT.Columns(J).ColumnName
                    Else
                        sLine2 = sLine2 & ";" & DT.Columns(J).ColumnName
                    End If
                Next
                For I = 0 To DT.Rows.Count - 1
                    sLine = ""
                    For J = 0 To DT.Columns.Count - 1
                        ' An empty string in sLine means the loop is still at the first column. An
                        ' empty or DBNull first cell is therefore stored as a single space.
                        ' Without it, the next column would also look like the first and lose its
                        ' separator. For example, the row (DBNull, "A") becomes " ;A" rather than
                        ' "A".
                        If sLine = "" Then
                            If Not IsDBNull(DT.Rows(I).Item(J)) Then
                                sLine = PromjeniEnteruPrazno(DT.Rows(I).Item(J), DT.Columns(J).ColumnName, True)
                                If sLine = "" Then
                                    sLine = " "
                                End If
                            Else
                                sLine = " "
                            End If
                        Else
                            If Not IsDBNull(DT.Rows(I).Item(J)) Then
                                sLine = sLine & ";" & PromjeniEnteruPrazno(DT.Rows(I).Item(J), DT.Columns(J).ColumnName, True)
                            Else
                                ' An empty later cell still adds its separator, so every row has
                                ' the same number of fields.
                                sLine = sLine & ";"
                            End If
                        End If
                    Next
                    sb.AppendLine(sLine)
                Next
            End If
        End If
        ' The caller's DataTable is disposed here, so it must not be used after this call.
        If Not DT Is Nothing Then DT.Dispose()
        sLineCSV = sLine2 & vbNewLine & sb.ToString
        ' Encoding.UTF8.GetBytes adds no byte order mark, so the file starts directly with the
        ' header text.
        Dim encodedText() As Byte = System.Text.Encoding.UTF8.GetBytes(sLineCSV)

        sfd.Title = "Save CSV File"
        sfd.FilterIndex = 0
        sfd.DefaultExt = "csv"
        sfd.Filter = "CSV Files (*.csv)|*.csv"
        sfd.AddExtension = True
        sfd.OverwritePrompt = True
        sfd.FileName = System.IO.Path.GetFileName(fileName)
        If sfd.ShowDialog() = DialogResult.OK Then
            File.WriteAllBytes(sfd.FileName, encodedText)
        End If
    End Sub
    ''' <summary>
    ''' This cleans one value so it fits in a single semicolon-separated field on one line.
    ''' Semicolons and line breaks become spaces.
    ''' </summary>
    Private Function PromjeniEnteruPrazno(ByVal value As String, ByVal nazivKolone As String, Optional ByVal PromjeniNasaSlova As Boolean = False) As String
        PromjeniEnteruPrazno = NullToPrazno(value).Trim()
        If PromjeniEnteruPrazno <> "" Then
            PromjeniEnteruPrazno = PromjeniEnteruPrazno.Replace(";", " ")
            ' Replacing vbNewLine before vbCr and vbLf turns a CR LF pair into one space rather
            ' than two.
            PromjeniEnteruPrazno = PromjeniEnteruPrazno.Replace(vbNewLine, " ")
            PromjeniEnteruPrazno = PromjeniEnteruPrazno.Replace(vbCr, " ")
            PromjeniEnteruPrazno = PromjeniEnteruPrazno.Replace(vbLf, " ")
            If PromjeniNasaSlova = True Then
                ' The text is uppercased before the letter replacements, so lowercase letters are
                ' mapped as well. For example, "čaša" becomes "CASA".
                PromjeniEnteruPrazno = PromjeniEnteruPrazno.ToUpper
                PromjeniEnteruPrazno = PromjeniEnteruPrazno.Replace("Č", "C")
                PromjeniEnteruPrazno = PromjeniEnteruPrazno.Replace("Ć", "C")
                PromjeniEnteruPrazno = PromjeniEnteruPrazno.Replace("Š", "S")
                PromjeniEnteruPrazno = PromjeniEnteruPrazno.Replace("Đ", "D")
                PromjeniEnteruPrazno = PromjeniEnteruPrazno.Replace("Ž", "Z")
            End If
            ' Values in the Zagadjivac_ID column get a leading apostrophe. This is applied only to
            ' non-empty values.
            If nazivKolone = "Zagadjivac_ID" Then
                PromjeniEnteruPrazno = "'" & PromjeniEnteruPrazno
            End If
        End If
    End Function
#End Region

End Class
