Imports System.IO
Imports System.Data.SqlClient
Imports System.Net

Partial Module modPomocneFunkcije


    ''' <summary>
    ''' Accepts value when the digit at index iPos and the digit at index 2 form one of the pairs in
    ''' the table below; for example, a 4 at iPos needs a 0 at index 2. On success gRegistrovanaApp
    ''' is set to True. On failure the method returns False without resetting the flag, so a True
    ''' from an earlier call stays set. A string too short for either index, or a character that
    ''' does not convert to Short, returns False from the Try blocks.
    ''' </summary>
    Private Function ValidnostLicence(ByVal value As String, ByVal iPos As Integer) As Boolean
        Dim iZaProveru As Short
        Dim iZaBrisanje As Short
        Try
            iZaProveru = value.Substring(2, 1)
        Catch
            Return False
        End Try

        Try
            iZaBrisanje = value.Substring(iPos, 1)
        Catch
            Return False
        End Try

        ' Each case returns at once, so only the single pair chosen by the digit at iPos is ever
        ' tested.
        Select Case iZaBrisanje
            Case 4
                If iZaProveru = 0 Then
                    gRegistrovanaApp = True
                    Return True
                Else
                    Return False
                End If

            Case 7
                If iZaProveru = 2 Then
                    gRegistrovanaApp = True
                    Return True
                Else
                    Return False
                End If
            Case 3
                If iZaProveru = 8 Then
                    gRegistrovanaApp = True
                    Return True
                Else
                    Return False
                End If
            Case 2
                If iZaProveru = 1 Then
                    gRegistrovanaApp = True
                    Return True
                Else
                    Return False
                End If
            Case 5
                If iZaProveru = 4 Then
                    gRegistrovanaApp = True
                    Return True
                Else
                    Return False
                End If
            Case 9
                If iZaProveru = 7 Then
                    gRegistrovanaApp = True
                    Return True
                Else
                    Return False
                End If
            Case 1
                If iZaProveru = 9 Then
                    gRegistrovanaApp = True
                    Return True
                Else
                    Return False
                End If
            Case 0
                If iZaProveru = 3 Then
                    gRegistrovanaApp = True
                    Return True
                Else
                    Return False
                End If
            Case 6
                If iZaProveru = 5 Then
                    gRegistrovanaApp = True
                    Return True
                Else
                    Return False
                End If
            Case 8
                If iZaProveru = 6 Then
                    gRegistrovanaApp = True
                    Return True
                Else
                    Return False
                End If

            Case Else
                gRegistrovanaApp = True
                Return True
        End Select
    End Function


    ''' <summary>
    ''' Builds BrojCifara random digits, each from 1 to 5, then fixes the parity: demo results are
    ''' always odd and other results always even. For example, digits "34" give 35 in demo mode and
    ''' 34 otherwise, and digits "35" give 35 or 34.
    ''' </summary>
    Friend Function RandomNo(ByVal BrojCifara As Short, ByVal _demo As Boolean) As Integer
        'randomizuje broj sa zadanim brojem cifara
        Dim rNo As String = ""
        Dim i As Short

        ' Ten or more digits can exceed the Integer range, so the conversions below can overflow
        ' for long requests.
        For i = 1 To BrojCifara
            'Initialize the random-number generator.
            Randomize()
            'Generate random value between 1 and 5.
            rNo = rNo & CType(CInt(Int((5 * Rnd()) + 1)), String)
        Next i


        If _demo Then
            If CType(rNo, Integer) Mod 2 = 0 Then
                Return CType(rNo, Integer) + 1
            Else
                Return CType(rNo, Integer)
            End If
        Else
            If CType(rNo, Integer) Mod 2 = 0 Then
                Return CType(rNo, Integer)
            Else
                Return CType(rNo, Integer) - 1
            End If
        End If

    End Function

    ''' <summary>
    ''' Counts every row of tblGKMaster on the shared AppGetDB connection; ExecuteScalar returns
    ''' that single count column.
    ''' </summary>
    Friend Function LicencaGKStavke() As Integer
        Dim iBroj As Integer = 0
        Dim strSQL As String = "SELECT Count(*) AS ICount FROM dbo.tblGKMaster"
        Dim cmd1 As SqlCommand
        cmd1 = New SqlCommand(strSQL, AppGetDB)
        cmd1.CommandType = CommandType.Text
        iBroj = cmd1.ExecuteScalar
        cmd1.Dispose()
        Return iBroj
    End Function

    ''' <summary>
    ''' Writes one tblLog row holding the text, the current gUserID and the machine name. Any
    ''' database error is caught and dropped, so logging never interrupts the caller, but a failed
    ''' entry leaves no trace.
    ''' </summary>
    Friend Sub Log(ByVal OPIS As String)
        Dim strSQL As String = "INSERT INTO dbo.tblLog  (Opis, UserID, RACUNAR) VALUES(@Opis, @UserID, @Racunar)"
        Dim sqlMyCommand As New SqlClient.SqlCommand(strSQL, AppGetDB)
        sqlMyCommand.CommandType = CommandType.Text
        sqlMyCommand.Parameters.AddWithValue("@Opis", If(OPIS, ""))
        sqlMyCommand.Parameters.AddWithValue("@UserID", gUserID)
        sqlMyCommand.Parameters.AddWithValue("@Racunar", My.Computer.Name.ToString)
        Try
            sqlMyCommand.ExecuteNonQuery()
        Catch ex As Exception

        Finally
            sqlMyCommand.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' For every row whose InvBroj is null or empty, copies Sifra into InvBroj, so InvBroj equals
    ''' Sifra on each such row afterwards.
    ''' </summary>
    Friend Sub PopraviInvBroj()
        Dim strSQL As String = ""
        strSQL = "UPDATE dbo.tblStalnaSredstva SET InvBroj = Sifra WHERE InvBroj IS NULL OR InvBroj=N''"
        Dim sqlMyCommand As New SqlClient.SqlCommand(strSQL, AppGetDB)
        sqlMyCommand.CommandType = CommandType.Text
        sqlMyCommand.ExecuteNonQuery()
        sqlMyCommand.Dispose()
    End Sub

    Friend Sub CallHelp(ByVal TopicID As Integer, ByVal Owner As Form)
        'Zatvara se help forma ako je vec otvorena recimo od druge forme
        Try
            HelpForm.Close()
        Catch ex As Exception

        End Try
        ' The error from Close is ignored, so these steps always run; Owner and the topic are set
        ' before Show so the form opens with them.
        HelpForm.Owner = Owner
        HelpForm.SetPosiljalac(TopicID)
        HelpForm.Show()
        HelpForm.BringToFront()
    End Sub

    ''' <summary>
    ''' Returns True when no row of the table holds vVrijednost in strPolje. A "dbo." prefix is
    ''' added unless the name already starts with one. Both names go into the SQL text as given, so
    ''' they must be valid identifiers; only the value is a parameter.
    ''' </summary>
    Friend Function ProvjeraBrisanja(ByVal strImeTablice As String, ByVal strPolje As String, ByVal vVrijednost As Object) As Boolean
        If Mid(strImeTablice, 1, 4) <> "dbo." Then
            strImeTablice = "dbo." & strImeTablice
        End If
        'vraca true ako se slog sa vrijednoscu u tablici moze brisati
        'funkcija koja provjerava da li se smije brisati neki artikl
        'funkcija prima naziv tablice u kojoj da vrsi provjeru, naziv polja
        'u kojoj ce vrsiti provjera i vrijednost polja koje radi provjeru tj ID

        Dim sqlcmd As String
        Dim oRdr As SqlDataReader
        Dim iCount As Long

        sqlcmd = "SELECT " & strPolje & " FROM " & strImeTablice & " WHERE " & strPolje & "=@Vrijednost"

        ' Concatenating with "" turns Nothing into an empty string and any other value into its
        ' text, so the parameter is always sent as a string and the server converts it for the
        ' comparison.
        Dim sVrijednost As String = "" & vVrijednost
        Dim cmd1 As New SqlCommand(sqlcmd, AppGetDB)
        cmd1.Parameters.AddWithValue("@Vrijednost", sVrijednost)
        ' Disposing the command leaves the reader open; it is read to the end and closed before
        ' return, which frees the shared connection for the next command.
        oRdr = cmd1.ExecuteReader
        cmd1.Dispose()

        iCount = 0
        ' Rows are counted one by one, and any count above zero makes the result False.
        While oRdr.Read
            iCount = iCount + 1
        End While

        oRdr.Close()
        oRdr = Nothing

        If iCount = 0 Then
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' Returns Iznos divided by a rate from tblValute. Rows come oldest first, and each row dated
    ''' on or before Datum overwrites ret, so the latest such rate wins. Example: with rates 2.0 on
    ''' day 1 and 2.5 on day 10 and Iznos 100, a Datum on day 5 gives 50 and day 12 gives 40. With
    ''' no rows, Iznos comes back unchanged.
    ''' </summary>
    Friend Function GetKurs(ByVal Valuta As String, ByVal Datum As Date, ByVal Iznos As Double) As Double
        'funkcija vraca ponderisani prosijek kursa ako je unesen kurs za valutu za vise dana
        Dim ret As Double = Iznos
        Dim strSelect As String = ""
        Dim rdr As SqlDataReader
        Dim cmd As SqlCommand
        Dim iCounter As Integer = 0
        Dim tmpKurs As Double = 0

        strSelect = "SELECT dbo.tblValute.* FROM dbo.tblValute WHERE Valuta=@Valuta ORDER BY Datum"

        cmd = New SqlCommand(strSelect, AppGetDB)
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@Valuta", If(Valuta, ""))
        rdr = cmd.ExecuteReader
        cmd.Dispose()

        While rdr.Read
            ' The earliest rate is kept, whatever its date, as the fallback for a Datum before
            ' every stored date.
            If iCounter = 0 Then
                tmpKurs = CType(rdr("Kurs"), Double)
            End If

            If DateDiff(DateInterval.Day, CDate(rdr("DATUM")), Datum) >= 0 Then
                ' A zero rate sets the result to 0 without counting the row. When no nonzero rate
                ' on or before Datum was counted, the fallback below replaces that 0 whenever the
                ' earliest rate is nonzero.
                If CType(rdr("Kurs"), Double) = 0 Then
                    ret = 0
                Else
                    ret = Iznos / CType(rdr("Kurs"), Double)
                    iCounter = iCounter + 1
                End If
            End If
        End While

        ' Only this fallback path rounds to two decimals; with the example rates and a Datum
        ' before day 1, 100 / 2.0 gives 50.00.
        If iCounter = 0 Then
            If tmpKurs <> 0 Then
                ret = Iznos / tmpKurs
                ret = FormatNumber(ret, 2)
            End If
        End If

        rdr.Close()
        Return ret
    End Function
    ''' <summary>
    ''' Always uses the earliest stored rate for the currency, whatever its date; with no rows or a
    ''' zero rate, Iznos is returned unchanged and unrounded.
    ''' </summary>
    Friend Function GetKursFirst(ByVal Valuta As String, ByVal Iznos As Double) As Double
        'funkcija vraca prvi kurs bez obzira na datum
        Dim ret As Double = Iznos
        Dim strSelect As String = ""
        Dim rdr As SqlDataReader
        Dim cmd As SqlCommand
        Dim myBool As Boolean = False
        Dim tmpKurs As Double = 0

        strSelect = "SELECT dbo.tblValute.* FROM dbo.tblValute WHERE Valuta=@Valuta ORDER BY Datum"

        cmd = New SqlCommand(strSelect, AppGetDB)
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@Valuta", If(Valuta, ""))
        rdr = cmd.ExecuteReader
        cmd.Dispose()

        ' The loop exits after the first row, which the ORDER BY makes the oldest.
        While rdr.Read
            tmpKurs = CType(rdr("Kurs"), Double)
            myBool = True
            Exit While
        End While

        If myBool And tmpKurs <> 0 Then
            ret = Iznos / tmpKurs
        End If
        rdr.Close()
        Return ret
    End Function
    ''' <summary>
    ''' Returns the POSTO percentage of Iznos for the cost and project pair, rounded to two
    ''' decimals; for example, Iznos 200 with POSTO 25 gives 50.00. With no matching row Iznos comes
    ''' back whole, and with several rows the last one read decides.
    ''' </summary>
    Friend Function GetUcesce(ByVal Iznos As Double, ByVal TrosakID As Integer, ByVal ProjectID As Integer) As Double
        Dim ret As Double = Iznos
        Dim strSelect As String = ""
        Dim rdr As SqlDataReader
        Dim cmd As SqlCommand
        Dim iPos As Double = 1

        ' Both IDs are Integers, so only digits and a sign can enter the SQL text.
        strSelect = "SELECT POSTO FROM dbo.tblTroskoviProcenti WHERE TrosakID=" & TrosakID & " AND ProjectID=" & ProjectID

        cmd = New SqlCommand(strSelect, AppGetDB)
        cmd.CommandType = CommandType.Text
        rdr = cmd.ExecuteReader
        cmd.Dispose()

        While rdr.Read
            iPos = NullToNula(rdr("POSTO"))
            ret = Iznos * iPos / 100
            ret = FormatNumber(ret, 2)
        End While

        rdr.Close()
        Return ret
    End Function
    ''' <summary>
    ''' Returns the POSTO for the pair, or 0 when no row matches; with several rows the last one
    ''' read wins, and the query sets no order.
    ''' </summary>
    Friend Function GetPosto(ByVal TrosakID As Integer, ByVal ProjectID As Integer) As Double
        Dim ret As Double = 0
        Dim strSelect As String = ""
        Dim rdr As SqlDataReader
        Dim cmd As SqlCommand
        strSelect = "SELECT POSTO FROM dbo.tblTroskoviProcenti WHERE TrosakID=" & TrosakID & " AND ProjectID=" & ProjectID
        cmd = New SqlCommand(strSelect, AppGetDB)
        cmd.CommandType = CommandType.Text
        rdr = cmd.ExecuteReader
        cmd.Dispose()
        While rdr.Read
            ret = NullToNula(rdr("POSTO"))
        End While
        rdr.Close()
        Return ret
    End Function

    ''' <summary>
    ''' Looks up one user name by ID; the scalar result, which is Nothing when no row matches, goes
    ''' through NullToPrazno before return.
    ''' </summary>
    Friend Function GetUserIme(ByVal UserID As Integer) As String
        Dim ret As String = ""
        Dim strSelect As String = ""
        strSelect = "SELECT UserName FROM dbo.tblUsers WHERE UserID=" & UserID

        Dim cmd As New SqlCommand(strSelect, AppGetDB)
        cmd.CommandType = CommandType.Text
        ret = NullToPrazno(cmd.ExecuteScalar)
        cmd.Dispose()

        Return ret
    End Function
    Friend Function GetPartnerAdresa(ByVal PartnerID As Integer) As String
        'vraca adresu partnera
        Dim ret As String = ""
        Dim strSelect As String = ""

        ' The RIGHT OUTER JOIN keeps the partner row even when its city cannot be reached through
        ' a country; GradNaziv and DrzavaNaziv are then null.
        strSelect = "SELECT dbo.tblPartners.*, dbo.tblGradovi.GradNaziv, dbo.tblDrzave.DrzavaNaziv " & vbNewLine
        strSelect = strSelect & " FROM dbo.tblDrzave LEFT OUTER JOIN " & vbNewLine
        strSelect = strSelect & " dbo.tblGradovi ON dbo.tblDrzave.DrzavaID = dbo.tblGradovi.DrzavaID RIGHT OUTER JOIN " & vbNewLine
        strSelect = strSelect & " dbo.tblPartners ON dbo.tblGradovi.GradID = dbo.tblPartners.PartnerCityID " & vbNewLine

        strSelect = strSelect & " WHERE dbo.tblPartners.PartnerID=" & PartnerID

        Dim cmd As New SqlCommand(strSelect, AppGetDB)
        cmd.CommandType = CommandType.Text

        Dim rdr As SqlDataReader = cmd.ExecuteReader()
        While rdr.Read
            ' The result has the shape "address, ZIP city, country", and the separators are
            ' written even when a part is empty.
            ret = NullToPrazno(rdr("PartnerAddress")) & ", " & NullToPrazno(rdr("PartnerZIP")) & " "
            ret = ret & NullToPrazno(rdr("GradNaziv")) & ", " & NullToPrazno(rdr("DrzavaNaziv"))
        End While

        rdr.Close()
        cmd.Dispose()

        Return ret
    End Function

    Friend Function GetPartnerName(ByVal PartnerID As Integer) As String
        'vraca naziv partnera
        Dim ret As String = ""
        Dim strSelect As String = ""
        strSelect = "SELECT dbo.tblPartners.PartnerName " & vbNewLine
        strSelect = strSelect & " FROM dbo.tblPartners  " & vbNewLine
        strSelect = strSelect & " WHERE dbo.tblPartners.PartnerID=" & PartnerID

        Dim cmd As New SqlCommand(strSelect, AppGetDB)
        cmd.CommandType = CommandType.Text
        ret = NullToPrazno(cmd.ExecuteScalar)
        cmd.Dispose()
        Return ret
    End Function

    ''' <summary>
    ''' Same lookup as GetPartnerAdresa, but the parts are joined with HTML line breaks: address,
    ''' then ZIP and city, then country, then Tel and Fax lines only when those fields are not
    ''' empty.
    ''' </summary>
    Friend Function GetPartnerAdresaBox(ByVal PartnerID As Integer) As String
        'vraca adresu partnera
        Dim ret As String = ""
        Dim strSelect As String = ""
        strSelect = "SELECT dbo.tblPartners.*, dbo.tblGradovi.GradNaziv, dbo.tblDrzave.DrzavaNaziv " & vbNewLine
        strSelect = strSelect & " FROM dbo.tblDrzave LEFT OUTER JOIN " & vbNewLine
        strSelect = strSelect & " dbo.tblGradovi ON dbo.tblDrzave.DrzavaID = dbo.tblGradovi.DrzavaID RIGHT OUTER JOIN " & vbNewLine
        strSelect = strSelect & " dbo.tblPartners ON dbo.tblGradovi.GradID = dbo.tblPartners.PartnerCityID " & vbNewLine
        strSelect = strSelect & " WHERE dbo.tblPartners.PartnerID=" & PartnerID

        Dim cmd As New SqlCommand(strSelect, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim rdr As SqlDataReader = cmd.ExecuteReader()
        While rdr.Read
            ret = NullToPrazno(rdr("PartnerAddress")) & "<br>"
            ret = ret & NullToPrazno(rdr("PartnerZIP")) & " "
            ret = ret & NullToPrazno(rdr("GradNaziv")) & "<br>"
            ret = ret & NullToPrazno(rdr("DrzavaNaziv")) & "<br>"
            If NullToPrazno(rdr("PartnerPhone")) <> "" Then
                ret = ret & "Tel: " & NullToPrazno(rdr("PartnerPhone")) & "<br>"
            End If
            If NullToPrazno(rdr("PartnerFax")) <> "" Then
                ret = ret & "Fax: " & NullToPrazno(rdr("PartnerFax")) & "<br>"
            End If
        End While
        rdr.Close()
        cmd.Dispose()
        ' Trim strips only surrounding whitespace, so the text still ends with a "<br>" tag.
        Return ret.Trim
    End Function

    ''' <summary>
    ''' Picks the POSTO valid on Datum, which is the newest row dated on or before it. With 10 dated
    ''' day 1 and 20 dated day 60, a Datum of day 30 gives 10 and day 90 gives 20; a Datum before
    ''' every row gives 0.
    ''' </summary>
    Friend Function GetPostoDatum(ByVal TrosakID As Integer, ByVal ProjectID As Integer, ByVal Datum As Date) As Double
        Dim ret As Double = 0
        Dim strSelect As String = ""
        Dim rdr As SqlDataReader
        Dim cmd As SqlCommand
        Dim prmDatum As SqlParameter

        strSelect = "SELECT TOP 1 POSTO FROM dbo.tblTroskoviProcenti WHERE TrosakID=" & TrosakID & " AND ProjectID=" & ProjectID & " AND Datum<=@Datum ORDER BY DATUM DESC"

        cmd = New SqlCommand(strSelect, AppGetDB)
        cmd.CommandType = CommandType.Text
        ' SmallDateTime holds minute precision between 1900 and 2079, so a Datum outside that
        ' range fails when the query runs.
        prmDatum = New SqlClient.SqlParameter("@Datum", SqlDbType.SmallDateTime)
        prmDatum.Value = Datum

        cmd.Parameters.Add(prmDatum)

        rdr = cmd.ExecuteReader
        cmd.Dispose()

        While rdr.Read
            ret = NullToNula(rdr("POSTO"))
        End While

        rdr.Close()
        Return ret
    End Function

    ''' <summary>
    ''' Builds an in-memory list of six fixed currency codes in which ValutaID and Valuta hold the
    ''' same text; no database is read.
    ''' </summary>
    Friend Function GetValute() As DataTable
        Dim dt As New DataTable
        dt.Columns.Clear()
        dt.Rows.Clear()
        dt.Columns.Add("ValutaID", Type.GetType("System.String"))
        dt.Columns.Add("Valuta", Type.GetType("System.String"))

        Dim dr As DataRow = dt.NewRow()
        dr("ValutaID") = "XDR"
        dr("Valuta") = "XDR"
        dt.Rows.Add(dr)

        dr = dt.NewRow()
        dr("ValutaID") = "EUR"
        dr("Valuta") = "EUR"
        dt.Rows.Add(dr)

        dr = dt.NewRow()
        dr("ValutaID") = "USD"
        dr("Valuta") = "USD"
        dt.Rows.Add(dr)

        dr = dt.NewRow()
        dr("ValutaID") = "GBP"
        dr("Valuta") = "GBP"
        dt.Rows.Add(dr)

        dr = dt.NewRow()
        dr("ValutaID") = "CAD"
        dr("Valuta") = "CAD"
        dt.Rows.Add(dr)

        dr = dt.NewRow()
        dr("ValutaID") = "BAM"
        dr("Valuta") = "BAM"
        dt.Rows.Add(dr)

        Return dt
    End Function


    ''' <summary>
    ''' Returns the SQL Server major version, read from row index 2 of xp_msver on the master
    ''' database. It returns 2 after any failure and 3 when the login is rejected. For a
    ''' Character_Value of "10.50.1600.1", the text before the first dot gives 10.
    ''' </summary>
    Friend Function SQLServerVersionMajor(ByVal ServerName As String, ByVal UID As String, ByVal PWD As String, ByVal bJeLiInternetKonekcija As Boolean) As Short
        Dim conn As SqlConnection
        Dim rdr As SqlDataReader
        Dim Veza As String

        Dim ret As Short = 2
        Dim pozicija As Short

        Try
            Veza = GetDBMaster(ServerName, UID, PWD, 45, "Master")

            conn = New SqlConnection(Veza)
            conn.Open()

            Dim cmd As New SqlCommand("master.dbo.xp_msver", conn)
            cmd.CommandType = CommandType.StoredProcedure
            rdr = cmd.ExecuteReader
            cmd.Dispose()

            While rdr.Read
                If rdr("index") = 2 Then
                    Dim verzija As String = rdr("Character_Value")
                    pozicija = verzija.IndexOf(".")
                    ' A value with no dot makes IndexOf return -1 and Substring throw, which the
                    ' general catch turns into 2.
                    ret = verzija.Substring(0, pozicija)
                End If
            End While

            rdr.Close()
            conn.Close()

        Catch sqlex As SqlException
            Dim sMSG As String
            sMSG = sqlex.Message
            ret = 2
            ' A login failure is recognized either by the message starting with that text or by
            ' SQL error number 18456; either test alone is enough.
            If InStr(1, sMSG, "Login failed for user") = 1 Or sqlex.Number = 18456 Then
                ret = 3
            End If
        Catch ex As System.Exception
            ret = 2
        Finally
            conn.Dispose()
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' For the application-start sender, the update form opens modally and the call waits until it
    ''' closes. Any other sender opens it as a modeless MDI child of MainForm and returns at once.
    ''' MyPosiljalac is set before showing in both branches so the form can read it.
    ''' </summary>
    Friend Sub UpdateNow(ByVal Posiljalac As String)
        If Posiljalac = "PocetakAplikacije" Then
            Try
                LiveUpdateForm.Close()
            Catch ex As Exception

            End Try
            LiveUpdateForm.MyPosiljalac = Posiljalac
            LiveUpdateForm.ShowDialog()

            ' Runs only after the modal dialog has closed.
            LiveUpdateForm.BringToFront()

        Else
            'Zatvara se update forma ako je vec otvorena recimo od druge forme
            Try
                LiveUpdateForm.Close()
            Catch ex As Exception

            End Try
            ' The error from closing any earlier instance is ignored, so the form is always
            ' reopened here with the new sender.
            LiveUpdateForm.MdiParent = MainForm
            LiveUpdateForm.MyPosiljalac = Posiljalac
            LiveUpdateForm.Show()
            LiveUpdateForm.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Downloads URLFajl to AppPath &amp; SnimljenoIme and returns an empty string on success or an
    ''' error text otherwise. The two parts are joined without a separator, so AppPath must end with
    ''' one.
    ''' </summary>
    Private Function DownLoadUpdate(ByVal URLFajl As String, ByVal SnimljenoIme As String, ByVal AppPath As String) As String

        'download fajla sa web-a
        'URLfajl je cio URL u lokalu SnimljenoIme je ime sa extenzijom
        'pod kojim snimamo fajl. ApPath je putanja gde snimamo
        Dim outStream As FileStream
        Dim request As HttpWebRequest = WebRequest.Create(URLFajl)

        Dim p As IWebProxy = WebRequest.DefaultWebProxy
        request.Proxy = p

        Dim response As HttpWebResponse = request.GetResponse
        Dim instream As Stream = request.GetResponse.GetResponseStream

        Dim readBuffer(999) As [Byte]
        Dim bytesRead As Int64 = 0
        Dim myBytesRead As Integer
        Dim strError = ""

        Dim path As String = AppPath
        Dim totalSize As Double = response.ContentLength

        Dim strPathAndFileName As String

        Try
            ' Any existing file is deleted first; if that fails, the streams are closed and "No
            ' Write Access Rights" is returned before anything is written.
            If File.Exists(path & SnimljenoIme) Then File.Delete(path & SnimljenoIme)
        Catch ex As Exception
            strError = "No Write Access Rights"
            instream.Close()
            response.Close()
            DownLoadUpdate = strError
            Exit Function
        End Try


        Try
            strPathAndFileName = path & SnimljenoIme
            outStream = New System.IO.FileStream(strPathAndFileName, System.IO.FileMode.Create)
            Dim myFI As New IO.FileInfo(strPathAndFileName)
            myFI.Attributes = System.IO.FileAttributes.Temporary

            ' Copies in 1000-byte blocks until Read returns 0, and DoEvents lets the UI process
            ' messages between blocks; the last pass writes zero bytes.
            Do
                myBytesRead = instream.Read(readBuffer, 0, 1000)
                outStream.Write(readBuffer, 0, myBytesRead)

                bytesRead += myBytesRead
                Application.DoEvents()
            Loop While myBytesRead <> 0
        Catch ex As Exception
            ' An error while writing is returned as the exception message, and the cleanup below
            ' still runs.
            strError = ex.Message
        End Try


        ' outStream stays Nothing if creating the file failed, so each close is guarded.
        If Not outStream Is Nothing Then
            outStream.Close()
        End If
        If Not response Is Nothing Then
            response.GetResponseStream().Close()
        End If
        If Not instream Is Nothing Then
            instream.Close()
        End If

        Return strError

    End Function
    ''' <summary>
    ''' Opens a reader on the text at URL through the default proxy, and any failure while
    ''' requesting returns Nothing instead of throwing. The caller owns the returned reader and must
    ''' close it to release the response.
    ''' </summary>
    Private Function CheckUpdateFajl(ByVal URL As String) As StreamReader
        'Provjerava ima li update fajl. 'URL je URL ne i fajl

        Dim fsread As StreamReader
        Dim request As HttpWebRequest = WebRequest.Create(URL)

        Dim p As IWebProxy = WebRequest.DefaultWebProxy
        request.Proxy = p

        Dim instream As Stream
        Try
            instream = request.GetResponse.GetResponseStream
        Catch ex As Exception
            Return Nothing
        End Try
        Try
            fsread = New StreamReader(instream)
        Catch ex As Exception
            Return Nothing
        End Try
        Return fsread
    End Function
    ''' <summary>
    ''' Compares two version strings of the form a.b.c part by part and returns True only when ver2
    ''' is newer. Example: "2.3.9" and "2.4.0" split into 2,3,9 and 2,4,0; the first parts match and
    ''' 4 &gt; 3, so the result is True. Equal strings give False.
    ''' </summary>
    Private Function TrebaUpdate(ByVal ver1 As String, ByVal ver2 As String) As Boolean
        'provjerava da li treba update aplikacije
        'ver1 - trenutna verzija
        'ver2 - pok. sa weba
        Dim bTrebaUpdate As Boolean = False
        Dim dotPos As Short
        Dim dotNextPos As Short

        dotPos = ver1.IndexOf(".")
        ' Length - (Length - dotPos) equals dotPos, so this is the text before the first dot; a
        ' string without a dot makes dotPos -1 and Substring throws.
        Dim lMajor As Short = ver1.Substring(0, ver1.Length - (ver1.Length - dotPos))
        ' Finds the second dot by searching after the first and shifting back to a position in the
        ' whole string; for "2.3.9", "3.9" has its dot at 1, so 1 + 1 + 1 gives 3.
        dotNextPos = ver1.Substring(dotPos + 1).IndexOf(".") + 1 + dotPos
        Dim lMinor1 As Short = ver1.Substring(dotPos + 1, dotNextPos - dotPos - 1)
        ' Everything after the second dot becomes the third part, so each string needs two dots
        ' and three parts that convert to Short.
        Dim lMinor2 As Short = ver1.Substring(dotNextPos + 1)

        dotPos = ver2.IndexOf(".")
        Dim kMajor As Short = ver2.Substring(0, ver2.Length - (ver2.Length - dotPos))
        dotNextPos = ver2.Substring(dotPos + 1).IndexOf(".") + 1 + dotPos
        Dim kMinor1 As Short = ver2.Substring(dotPos + 1, dotNextPos - dotPos - 1)
        Dim kMinor2 As Short = ver2.Substring(dotNextPos + 1)

        If kMajor > lMajor Then
            bTrebaUpdate = True
        ElseIf kMajor = lMajor AndAlso kMinor1 > lMinor1 Then
            bTrebaUpdate = True
        ElseIf kMajor = lMajor AndAlso kMinor1 = lMinor1 AndAlso kMinor2 > lMinor2 Then
            bTrebaUpdate = True
        End If
        Return bTrebaUpdate

    End Function
    ''' <summary>
    ''' Reads one column of the current user's tblUsers row. Polje is placed into the SQL text as
    ''' the column name and must be one.
    ''' </summary>
    Friend Function LoadPS(ByVal Polje As String) As String
        Dim ret As String = ""
        Dim strSelect As String = ""
        strSelect = "SELECT " & Polje & " FROM dbo.tblUsers WHERE UserID=" & UserStuff.CurrentUser.UserID
        Dim cmd As New SqlCommand(strSelect, AppGetDB)
        cmd.CommandType = CommandType.Text
        ret = NullToPrazno(cmd.ExecuteScalar)
        cmd.Dispose()
        Return ret
    End Function
    ''' <summary>
    ''' Writes Vrijednost, or an empty string for Nothing, into column Polje of the current user's
    ''' row; only the value is a parameter.
    ''' </summary>
    Friend Sub SavePS(ByVal Polje As String, ByVal Vrijednost As String)
        Dim strUpdate As String = ""
        strUpdate = "UPDATE dbo.tblUsers SET " & Polje & "=@Vrijednost WHERE UserID=" & UserStuff.CurrentUser.UserID
        Dim cmd As New SqlCommand(strUpdate, AppGetDB)
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@Vrijednost", If(Vrijednost, ""))
        cmd.ExecuteNonQuery()
        cmd.Dispose()
    End Sub
    ''' <summary>
    ''' Returns the text between the markers "&lt;Pozicija-1&gt;" and "&lt;Pozicija&gt;". Example:
    ''' for "&lt;0&gt;abc&lt;1&gt;def&lt;2&gt;" and Pozicija 2, "&lt;1&gt;" is at 6 and "&lt;2&gt;"
    ''' at 12, so the width is 12 - 6 - 3 = 3 and the result is "def".
    ''' </summary>
    Friend Function ParsePS(ByVal Pozicija As Integer, ByVal Vrijednost As String) As String

        Dim iPocetak As Integer = Pozicija - 1
        Dim StartPoint As String = "<" & Pozicija - 1 & ">"
        Dim EndPoint As String = "<" & Pozicija & ">"
        Dim iSirina As Integer = 0
        Dim sRet As String = ""
        iPocetak = Vrijednost.IndexOf(StartPoint)
        ' The fixed 3 is the length of a one-digit marker, so the offset is right only while
        ' Pozicija - 1 has one digit, that is for Pozicija 1 to 10.
        iSirina = Vrijednost.IndexOf(EndPoint) - iPocetak - 3
        Try
            sRet = Vrijednost.Substring(iPocetak + 3, iSirina)
        Catch ex As Exception
            sRet = ""
        End Try

        Return sRet
    End Function

End Module
