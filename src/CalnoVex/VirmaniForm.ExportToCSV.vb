' Exports a DataTable as a semicolon-separated UTF-8 CSV file that the user saves through the
' form's save dialog. ExportToCSV builds a header line from the column names and then one line per
' row. Each non-null cell goes through PromjeniEnteruPrazno, which removes separators and line
' breaks and transliterates letters. The table is disposed before the dialog opens, so callers
' must not use it afterwards.
Imports System.IO.Path
Imports System.IO
Imports System.Text
Imports CalnoVex.PrintReport

Partial Public Class VirmaniForm
    Inherits System.Windows.Forms.Form

    Private Sub ExportToCSV(DT As DataTable)
        Dim putanjaCSV As String = System.IO.Path.GetTempPath & "\Export.csv"
        Cursor.Current = Cursors.WaitCursor
        ' A leftover temp Export.csv is deleted first. If deletion fails, the cursor is restored
        ' and the export stops. Only this path's file name is used later, as the dialog's default.
        If System.IO.File.Exists(putanjaCSV) Then
            Try
                System.IO.File.Delete(putanjaCSV)
            Catch ex As Exception
                Cursor.Current = Cursors.Default
                MsgBox(ex.Message)
                Exit Sub
            End Try
        End If
        Dim TextLineRed As String = ""
        Dim TextLineKolone As String = ""
        Dim Sadrzaj As String = ""
        Dim sb As New StringBuilder
        Dim redak As Integer = 0
        Dim kolona As Integer = 0
        Dim encoding = System.Text.Encoding.UTF8
        If Not DT Is Nothing Then
            ' With an empty table no header or rows are built, so the saved file holds only a line
            ' break.
            If DT.Rows.Count > 0 Then
                For kolona = 0 To DT.Columns.Count - 1
                    If TextLineKolone = "" Then
                        TextLineKolone = DT.Columns(kolona).ColumnName
                    Else
                        TextLineKolone &= ";" & DT.Columns(kolona).ColumnName
                    End If
                Next
                For redak = 0 To DT.Rows.Count - 1
                    TextLineRed = ""
                    For kolona = 0 To DT.Columns.Count - 1
                        ' An empty or null first cell becomes " " so TextLineRed is no longer "".
                        ' Without this, the next cell would be taken as the first and lose its
                        ' separator. A null first cell followed by "a" gives " ;A".
                        If TextLineRed = "" Then
                            If Not IsDBNull(DT.Rows(redak)(kolona)) Then
                                TextLineRed = PromjeniEnteruPrazno(DT.Rows(redak)(kolona), DT.Columns(kolona).ColumnName, True)
                                If TextLineRed = "" Then TextLineRed = " "
                            Else
                                TextLineRed = " "
                            End If

                        Else
                            If Not IsDBNull(DT.Rows(redak)(kolona)) Then
                                TextLineRed = TextLineRed + ";" + PromjeniEnteruPrazno(DT.Rows(redak)(kolona), DT.Columns(kolona).ColumnName, True)
                            Else
                                ' A null cell after the first leaves an empty field.
                                TextLineRed += ";"
                            End If


                        End If
                    Next
                    sb.AppendLine(TextLineRed)
                Next
            End If
        End If
        If Not DT Is Nothing Then DT.Dispose()
        Sadrzaj = TextLineKolone + vbNewLine
        Sadrzaj = Sadrzaj + sb.ToString
        ' GetBytes writes no byte-order mark.
        Dim csvData As Byte() = encoding.GetBytes(Sadrzaj)
        sfd.Title = "Save CSV File"
        sfd.FilterIndex = 0
        sfd.DefaultExt = "csv"
        sfd.Filter = "CSV Files (*.csv)|*.csv"
        sfd.AddExtension = True
        sfd.OverwritePrompt = True
        sfd.FileName = Path.GetFileName(putanjaCSV)
        If sfd.ShowDialog() = DialogResult.OK Then
            File.WriteAllBytes(sfd.FileName, csvData)
        End If
    End Sub

    Private Function PromjeniEnteruPrazno(value As String, nazivKolone As String, Optional PromjeniNasaSlova As Boolean = False) As String
        Dim vraca As String = NullToPrazno(value).Trim
        If vraca <> "" Then
            vraca = vraca.Replace(";", " ")
            vraca = vraca.Replace(vbNewLine, " ")
            vraca = vraca.Replace(vbCr, " ")
            vraca = vraca.Replace(vbLf, " ")
            If PromjeniNasaSlova = True Then
                ' Upper-casing first means only capital forms need replacing, so "čađ" becomes
                ' "ČAĐ" and then "CAD".
                vraca = vraca.ToUpper
                vraca = vraca.Replace("Č", "C")
                vraca = vraca.Replace("Ć", "C")
                vraca = vraca.Replace("Š", "S")
                vraca = vraca.Replace("Đ", "D")
                vraca = vraca.Replace("Ž", "Z")
            End If
            ' Values in Zagadjivac_ID get a leading apostrophe, so "007" becomes "'007". Empty
            ' values are left as "".
            If nazivKolone = "Zagadjivac_ID" Then vraca = "'" + vraca
        End If

        Return vraca
    End Function

End Class
