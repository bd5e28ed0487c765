' Exports a DataTable to a semicolon-separated text file chosen through a save dialog. Each cell
' goes through PromjeniEnteruPrazno so that separators and line breaks inside values cannot split
' fields or rows. ExcelType and OleType map a .NET type full name to a column type string and to
' an OleDbType, using the same grouping of types. The form handlers fill txtCommand from the
' chosen cboSQL item and put DG's clipboard content on the clipboard.
Imports System.Data.OleDb
Imports System.IO
Imports System.Text

Partial Public Class SqlExplorer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Maps a type full name to type text, for example "System.Int32" gives "Integer".
    ''' System.String gets VARCHAR(255), and any name not listed falls to VARCHAR(100).
    ''' </summary>
    Private Function ExcelType(ByVal Tip As String) As String
        ExcelType = ""

        Select Case Tip
            Case "System.String"
                ExcelType = "VARCHAR(255)"
            Case "System.Decimal", "System.Double", "System.Single", "System.Int64", "System.UInt32", "System.UInt64"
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
    ''' Groups type names exactly as ExcelType does. Unlisted names become LongVarChar, where
    ''' ExcelType gives VARCHAR(100).
    ''' </summary>
    Private Function OleType(ByVal Tip As String) As OleDbType
        OleType = OleDbType.VarChar

        Select Case Tip
            Case "System.String"
                OleType = OleDbType.VarChar
            Case "System.Decimal", "System.Double", "System.Single", "System.Int64", "System.UInt32", "System.UInt64"
                OleType = OleDbType.Double
            Case "System.DateTime"
                OleType = OleDbType.Date
            Case "System.Int16", "System.Int32", "System.Integer", "System.UInt16", "System.UInteger"
                OleType = OleDbType.Integer
            Case "System.Boolean"
                OleType = OleDbType.Boolean
            Case Else
                OleType = OleDbType.LongVarChar
        End Select
    End Function

    Private Sub ExportToCSV(tempDT As System.Data.DataTable)
        ' Only the file name part, Export.csv, is used later, as the dialog's default name. A
        ' stale copy at this temp path is deleted first.
        Dim fname As String = System.IO.Path.GetTempPath & "\Export.csv"

        Cursor.Current = Cursors.WaitCursor
        If System.IO.File.Exists(fname) = True Then
            Try
                System.IO.File.Delete(fname)
            Catch ex As Exception
                ' If the old file cannot be deleted, the export stops before any data is read.
                Cursor.Current = Cursors.Default
                MsgBox(ex.Message)
                Exit Sub
            End Try
        End If

        Dim row As String = ""
        Dim rowHead As String = ""
        Dim rowString As String = ""
        Dim sb As New System.Text.StringBuilder
        Dim temp As String = ""
        Dim i As Integer = 0
        Dim j As Integer = 0

        If Not tempDT Is Nothing Then
            If tempDT.Rows.Count > 0 Then
                ' The header is built only when there are rows, so an empty or missing table
                ' yields a file holding just a line break.
                Dim rb As Integer = tempDT.Columns.Count - 1
                j = 0
                Do While j <= rb
                    If rowHead = "" Then
                        rowHead = tempDT.Columns(j).ColumnName
                    Else
                        rowHead = rowHead & ";" & tempDT.Columns(j).ColumnName
                    End If
                    j = j + 1
                Loop

                Dim ri As Integer = tempDT.Rows.Count - 1
                i = 0
                Do While i <= ri
                    row = ""
                    Dim cb As Integer = tempDT.Columns.Count - 1
                    j = 0
                    Do While j <= cb
                        ' An empty row marks the first column. A null or empty first cell is
                        ' stored as a space so that the next column still gets its ";" and fields
                        ' do not shift left.
                        If row = "" Then
                            If Not IsDBNull(tempDT.Rows(i).Item(j)) Then
                                row = PromjeniEnteruPrazno(tempDT.Rows(i).Item(j), tempDT.Columns(j).ColumnName, True)

                                If row = "" Then
                                    row = " "
                                End If
                            Else
                                row = " "
                            End If
                        Else
                            If Not IsDBNull(tempDT.Rows(i).Item(j)) Then
                                row = row & ";" & PromjeniEnteruPrazno(tempDT.Rows(i).Item(j), tempDT.Columns(j).ColumnName, True)
                            Else
                                ' A null cell after the first column leaves an empty field between
                                ' separators.
                                row = row & ";"
                            End If
                        End If

                        j = j + 1
                    Loop

                    sb.AppendLine(row)
                    i = i + 1
                Loop
            End If
        End If
        ' Disposes the caller's table, so the caller must not use it after this call.
        If Not tempDT Is Nothing Then tempDT.Dispose()

        rowString = rowHead & vbCrLf & sb.ToString
        ' GetBytes writes UTF-8 without a byte order mark.
        Dim encodedText As Byte() = Encoding.UTF8.GetBytes(rowString)

        sfd.Title = "Save CSV File"
        sfd.FilterIndex = 0
        sfd.DefaultExt = "csv"
        sfd.Filter = "CSV Files (*.csv)|*.csv"
        sfd.AddExtension = True
        sfd.OverwritePrompt = True
        sfd.FileName = System.IO.Path.GetFileName(fname)
        ' Nothing is written if the dialog is cancelled, and OverwritePrompt asks before an
        ' existing file is replaced.
        If sfd.ShowDialog() = DialogResult.OK Then
            System.IO.File.WriteAllBytes(sfd.FileName, encodedText)
        End If
    End Sub
    Private Function PromjeniEnteruPrazno(ByVal value As String, nazivKolone As String, Optional ByVal PromjeniNasaSlova As Boolean = False) As String
        ' For example, with the flag set, " a;b" & vbCrLf & "č " becomes "a;b" & vbCrLf & "č"
        ' after Trim, then "a b č" after the replacements, then "A B Č", and finally "A B C".
        Dim preturn As String = modPomocneFunkcije.NullToPrazno(value).Trim
        If preturn <> "" Then
            preturn = preturn.Replace(";", " ")
            ' CRLF pairs are replaced before lone CR and LF, so that each line break becomes one
            ' space, not two.
            preturn = preturn.Replace(vbNewLine, " ")
            preturn = preturn.Replace(vbCr, " ")
            preturn = preturn.Replace(vbLf, " ")

            If PromjeniNasaSlova = True Then
                ' Upper-casing first means only the capital forms need replacing.
                preturn = preturn.ToUpper
                preturn = preturn.Replace("Č", "C")
                preturn = preturn.Replace("Ć", "C")
                preturn = preturn.Replace("Š", "S")
                preturn = preturn.Replace("Đ", "D")
                preturn = preturn.Replace("Ž", "Z")
            End If
            ' Only non-empty values of the Zagadjivac_ID column get a leading apostrophe.
            If nazivKolone = "Zagadjivac_ID" Then
                preturn = "'" & preturn
            End If
        End If
        Return preturn
    End Function

    Private Sub cboSQL_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSQL.SelectedIndexChanged
        Try
            ' NAZIV2 is read late-bound from the selected item. Any exception, such as when
            ' nothing is selected, leaves the text as it was.
            txtCommand.Text = cboSQL.SelectedItem.NAZIV2
        Catch ex As Exception

        End Try
    End Sub
    Private Sub EasyXML(tempDT As System.Data.DataTable)

    End Sub
    Private Sub cmdCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopy.Click
        ' Selects every cell first so that GetClipboardContent covers all of DG. The clipboard is
        ' left unchanged when the call returns Nothing.
        DG.SelectAll()
        Dim content As DataObject = DG.GetClipboardContent()
        If Not content Is Nothing Then Clipboard.SetDataObject(content)
    End Sub

End Class
