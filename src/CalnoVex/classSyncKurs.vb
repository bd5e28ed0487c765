''' <summary>
''' Fetches an RSS-style exchange-rate XML from the configured server and reads a date from the
''' channel description. It counts tblValute rows with that date in SQL Server. If there are none,
''' it sends the date in short format to the form's KursThreadEnd through Invoke. If rows exist, or
''' a step after loading fails, it sends an empty string. If the feed cannot be read, the method
''' returns without any callback. The callback only happens when the worker thread is named "Kurs".
''' </summary>
Public Class classSyncKurs

    Private sWebCheck As String = My.Settings.KursnaListaServer
    Private NazivInfoFile As String = "kursna_bs.xml"
    Private _clientApp As Form

    Private Delegate Sub CallClientSync(ByVal Message As String)

    Private _callClientKurs As CallClientSync

    'Kostruktor
    Public Sub New(ByVal clientApp As InfoForm)
        MyBase.New()
        _clientApp = clientApp
        ' Bound to the form's KursThreadEnd; CallClient marshals it to the UI thread with Invoke.
        _callClientKurs = New CallClientSync(AddressOf clientApp.KursThreadEnd)
    End Sub
    Public Sub ProvjeriKurs()
        Dim sVerzija As String = ""
        Dim sRSS As String = ""
        Dim dtDatum As Date
        Dim ds As New DataSet
        ' The returned string is used as the connection string for the count query below.
        Dim DBLocal As String = GetDBMaster("Ime Servera-Inace je gSrv", "Korisnicko Ime-Inace je gLogin", "Korisnicka Lozinka-Inace je gPWD", 60, "Baza-Inace je CALNOVEX")
        Dim conKurs As SqlClient.SqlConnection

        Dim sKaKo As String = ""
        Dim i As Integer

        'Current thread name
        If Threading.Thread.CurrentThread.Name = Nothing Then
            Threading.Thread.CurrentThread.Name = "Kurs"
        End If

        'RSS XML Feed
        Try
            ds.ReadXml(sWebCheck & NazivInfoFile, XmlReadMode.Auto)
            sVerzija = "Nasao"
        Catch ex As Exception
            ' This path exits before Kraj, so the form is not notified when the feed is
            ' unreachable.
            Windows.Forms.Cursor.Current = Cursors.Default
            sVerzija = ""
            Exit Sub
        End Try
        'Tabele iz XML-a
        If sVerzija = "Nasao" Then
            ' The loop variable dr is a DataTable. Every table, row and column is visited, but
            ' only the "description" column of the "channel" table is acted on.
            For Each dr As DataTable In ds.Tables
                For i = 0 To dr.Rows.Count - 1
                    For Each dc As DataColumn In dr.Columns
                        Select Case dr.TableName.Trim()
                            Case "channel"
                                If dc.ColumnName.Trim() = "description" Then
                                    ' Because sRSS is set on the first match, only the first
                                    ' channel description is checked and later rows are skipped.
                                    If sRSS = "" Then
                                        Try
                                            sRSS = dr.Rows(i)(dc)
                                            ' The date comes from the fixed characters 20 to 29 of
                                            ' the description, converted implicitly with the
                                            ' current culture. A shorter or non-date text throws
                                            ' and ends at Kraj with an empty result.
                                            dtDatum = sRSS.Substring(20, 10)
                                        Catch ex As Exception
                                            sVerzija = ""
                                            GoTo Kraj
                                        End Try
                                        '---Provjera da li postoji
                                        conKurs = New SqlClient.SqlConnection(DBLocal)
                                        Dim cm As SqlClient.SqlCommand = Nothing
                                        Dim lICount As Integer = 0
                                        Try
                                            conKurs.Open()
                                            sKaKo = "SELECT COUNT(ID) AS ICount FROM dbo.tblValute WHERE (Datum = @Datum)"
                                            cm = New SqlClient.SqlCommand(sKaKo, conKurs)
                                            cm.CommandType = CommandType.Text
                                            ' A SmallDateTime parameter matches rows on the date
                                            ' alone. Dates outside its range make the query fail,
                                            ' which leads to the empty result.
                                            Dim param1 As New SqlClient.SqlParameter("@Datum", SqlDbType.SmallDateTime)
                                            param1.Value = dtDatum
                                            cm.Parameters.Add(param1)
                                            lICount = NullToNula(cm.ExecuteScalar)
                                        Catch ex As Exception
                                            sVerzija = ""
                                            GoTo Kraj
                                        Finally
                                            If cm IsNot Nothing Then cm.Dispose()
                                            conKurs.Close()
                                            conKurs.Dispose()
                                        End Try
                                        ' Only a zero count reports the date; a date already
                                        ' present in tblValute reports empty.
                                        If lICount = 0 Then
                                            sVerzija = FormatDateTime(dtDatum, DateFormat.ShortDate)
                                        Else
                                            sVerzija = ""
                                        End If
                                    End If
                                End If
                        End Select
                    Next
                Next
            Next
            ds.Dispose()
        End If
' Reached after the loops or by GoTo on failure; sVerzija then holds either the formatted date or
' "".
Kraj:
        'Javi formi
        'Javi formu sta se desava
        CallClient(Threading.Thread.CurrentThread.Name, sVerzija)
    End Sub

    Private Sub CallClient(ByVal ThreadName As String, ByVal Message As String)
        Try
            Select Case ThreadName
                Case "Kurs"
                    Try
                        _clientApp.Invoke(_callClientKurs, New Object() {Message})
                    Catch ex As Exception
                    End Try
            End Select
        Catch ex As Exception
        End Try
        ' Yields the remaining time slice of the worker thread.
        Threading.Thread.Sleep(0)
    End Sub

End Class
