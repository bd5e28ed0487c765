' A Windows Forms dialog that reads a fixed-layout text statement chosen by the user and turns its
' amounts into ledger rows through the GKMasterNew stored procedure. cmdImport_Click picks the
' file and then runs one import routine, chosen by the checked radio button. Each routine scans
' the file line by line, cuts an amount from the characters around the last dot, builds account
' codes from fixed positions in the line, and calls Snimi once per row. Snimi is the only write
' path and adds the shared header values VN, NALOG and DATNALOG, plus the statement number typed
' in txtIzvodBroj, to every row. Those header fields must be set before an import runs; afterwards
' MyCallBack is notified and the form closes.
Imports System.Data.SqlClient
Imports System.IO

Public Class GKImportBRITENEX

    Friend VN As String = ""
    Friend NALOG As String = ""
    Friend DATNALOG As Date = Nothing

    ''' <summary>
    ''' Invoked with an empty string after any import returns normally, including when no radio
    ''' button is checked or the 30% file is rejected; when left Nothing, no notification is made.
    ''' </summary>
    Friend MyCallBack As modPomocneFunkcije.PrenesiDelegat = Nothing


    Private Sub GKImportBRITENEX_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The statement number gets focus first because Snimi appends its text to the document
        ' reference of every row.
        txtIzvodBroj.Focus()
        txtIzvodBroj.SelectAll()

    End Sub

    ''' <summary>
    ''' Closing here skips both the import and the callback.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click

        Me.Close()

    End Sub

    Private Sub cmdImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImport.Click

        Dim FileName As String = ""


        ' The dialog offers only .txt files; all four import routines read the chosen file as
        ' plain text lines.
        ofd.DefaultExt = "txt"
        ofd.Filter = "TXT Files (*.txt)|*.txt"
        ofd.Title = "Open TXT file"
        ofd.AddExtension = True
        ofd.FileName = ""

        Cursor.Current = Cursors.Default

        If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The file has been found
            FileName = ofd.FileName
        Else
            ' On cancel the title is reset and the method returns, so the form stays open with
            ' nothing imported and no callback.
            Me.Text = "Import BRITENEX"
            Cursor.Current = Cursors.Default
            Exit Sub
        End If

        ' At most one routine runs; if no radio button is checked nothing is imported, but the
        ' callback still fires and the form still closes.
        If rb30.Checked Then
            Import30PercentTransfer(FileName)
        ElseIf rb70.Checked Then
            Import70PercentCantonTotals(FileName)
        ElseIf rb100.Checked Then
            Import100PercentAccountLines(FileName)
        ElseIf rbVodne.Checked Then
            ImportWaterFees(FileName)
        End If

        ' Reached after every routine, even one that showed an error message and wrote nothing.
        If MyCallBack IsNot Nothing Then
            MyCallBack.Invoke("")
        End If

        Me.Close()


    End Sub

    ''' <summary>
    ''' Reads a single grand total from the file and posts it as one pair of rows; nothing is
    ''' written unless a non-zero total was parsed.
    ''' </summary>
    Private Sub Import30PercentTransfer(ByVal fileName As String)

        Dim sr As StreamReader = New StreamReader(fileName)
        Dim line As String = ""
        Dim porez As Decimal = 0

        While Not sr.EndOfStream
            line = NullToPrazno(sr.ReadLine)
            If line <> "" Then
                ' Every "Ukupno :" line overwrites porez, so the last such line decides the
                ' amount, and an unparsable one resets it to zero.
                If line.Contains("Ukupno :") Then
                    Dim pos As Integer = line.LastIndexOf(".")
                    If pos > 0 Then
                        ' The fourteen characters are the ten before the last dot, the dot and
                        ' three after it. Example: "...      1234.56  " yields "      1234.56 ".
                        ' Here only pos > 0 is checked, and this Substring sits outside the Try,
                        ' so a line with fewer than ten characters before the dot throws out of
                        ' the method.
                        line = line.Substring(pos - 10, 14)
                        ' The dot is swapped for a comma before CDec, which parses with the
                        ' current culture, so this relies on a culture whose decimal separator is
                        ' a comma; then "1234,56" becomes 1234.56.
                        line = line.Replace(".", ",")
                        Try
                            porez = CDec(line)
                        Catch ex As Exception
                            porez = 0
                        End Try
                    End If
                End If
            End If
        End While

        sr.Close()
        sr.Dispose()

        ' A zero total covers three cases: no "Ukupno :" line, an unparsable last total, and a
        ' genuine zero. All three show the same message and write nothing.
        If porez = 0 Then
            MsgBox("Neispravna datoteka")
            Exit Sub
        End If

        'Prijenos 30%
        Snimi("111113", 1, 0, "IZV.BR. ", porez, 0, "Prijenos 30% sredstava nak.reg.mot.voz.", 3, 5, 0, 0, 1)
        ' Together with the call above this forms a balanced pair: porez goes into Duguje on
        ' 111113 with transaction 3 and into Potrazuje on 111112-04 with transaction 7, both with
        ' source 5.
        Snimi("111112-04", 1, 0, "IZV.BR. ", 0, porez, "Prijenos 30% sredstava nak.reg.mot.voz.", 7, 5, 0, 0, 1)
    End Sub

    ''' <summary>
    ''' Posts one pair of rows for each "Ukupno kanton:" line that has a non-zero amount, choosing
    ''' the Duguje account by the three-character code that follows.
    ''' </summary>
    Private Sub Import70PercentCantonTotals(ByVal fileName As String)

        Dim sr As StreamReader = New StreamReader(fileName)
        Dim line As String = ""
        Dim posJed As String = ""
        Dim konto As String = ""
        Dim porez As Decimal = 0


        While Not sr.EndOfStream
            line = NullToPrazno(sr.ReadLine)
            If line <> "" Then
                If line.Contains("Ukupno kanton:") Then
                    ' The code is read at fixed index 17, so the layout must place it exactly
                    ' there; a line shorter than 20 characters throws.
                    posJed = line.Substring(17, 3)
                    Dim pos As Integer = line.LastIndexOf(".")
                    ' Reset for each total line, so an amount that fails to parse is skipped
                    ' instead of reusing the previous canton's value.
                    porez = 0
                    ' pos >= 10 keeps the start index pos - 10 from going negative; the three
                    ' characters after the dot must still exist.
                    If pos >= 10 Then
                        line = line.Substring(pos - 10, 14)
                        line = line.Replace(".", ",")
                        Try
                            porez = CDec(line)
                        Catch ex As Exception
                            porez = 0
                        End Try
                    End If

                    If porez <> 0 Then
                        ' Codes "001" through "010" pick the account whose last segment matches,
                        ' so "003" gives "614114-01-03"; any other code falls back to
                        ' "614114-01-01".
                        Select Case posJed
                            Case "001"
                                konto = "614114-01-01"
                            Case "002"
                                konto = "614114-01-02"
                            Case "003"
                                konto = "614114-01-03"
                            Case "004"
                                konto = "614114-01-04"
                            Case "005"
                                konto = "614114-01-05"
                            Case "006"
                                konto = "614114-01-06"
                            Case "007"
                                konto = "614141-01-07"
                            Case "008"
                                konto = "614114-01-08"
                            Case "009"
                                konto = "614114-01-09"
                            Case "010"
                                konto = "614114-01-10"
                            Case Else
                                konto = "614114-01-01"
                        End Select

                        ' Each canton's own pair: the chosen account takes Duguje and 111112-04
                        ' takes Potrazuje of the same amount. The second row carries fixed
                        ' transaction 5, source 5, Trosak 46 and Aktivnost 17.
                        Snimi(konto, 1, 0, "IZV.BR. ", porez, 0, "Pražnjenje računa u skladu sa zahtjevom", 0, 0, 0, 0, 1)
                        Snimi("111112-04", 1, 0, "IZV.BR. ", 0, porez, "Pražnjenje računa u skladu sa zahtjevom", 5, 5, 46, 17, 1)

                    End If
                End If
            End If
        End While

        sr.Close()
        sr.Dispose()
    End Sub

    ''' <summary>
    ''' Writes one Potrazuje row per qualifying account line and then a single Duguje row on
    ''' 111112-04 for their total, so the import balances.
    ''' </summary>
    Private Sub Import100PercentAccountLines(ByVal fileName As String)

        Using sr As StreamReader = New StreamReader(fileName)
        Dim line As String = ""
        Dim konto As String = ""
        Dim porez As Decimal = 0
        Dim suma As Decimal = 0


        While Not sr.EndOfStream
            line = NullToPrazno(sr.ReadLine)
            If line <> "" Then
                ' Only lines whose characters at index 2 and 3 read "01" or "00" are account
                ' lines; every non-empty line must be at least four characters long to pass this
                ' test.
                If line.Substring(2, 2) = "01" Or line.Substring(2, 2) = "00" Then
                    ' The account is built from three fixed slices: six characters from index 7,
                    ' two from index 3 and three from index 15. Example: "722521", "10" and "123"
                    ' give "722521-10-123".
                    konto = line.Substring(7, 6) & "-" & line.Substring(3, 2) & "-" & line.Substring(15, 3)

                    Dim pos As Integer = line.LastIndexOf(".")
                    porez = 0
                    If pos >= 10 Then
                        line = line.Substring(pos - 10, 14)
                        line = line.Replace(".", ",")
                        Try
                            porez = CDec(line)
                        Catch ex As Exception
                            porez = 0
                        End Try
                    End If

                    ' Zero or unparsable amounts are neither posted nor added to suma.
                    If porez <> 0 Then
                        Snimi(konto, 1, 0, "IZV.BR. ", 0, porez, "", 0, 0, 0, 0, 1)
                        suma = suma + porez
                    End If
                End If
            End If
        End While

        sr.Close()
        sr.Dispose()

        ' The balancing row uses transaction 1 and source 7. If no amount was posted, nothing is
        ' written and no message appears.
        If suma <> 0 Then
            Snimi("111112-04", 1, 0, "IZV.BR. ", suma, 0, "", 1, 7, 0, 0, 1)
        End If
        End Using

    End Sub

    ''' <summary>
    ''' Follows the same parsing and posting rules as ImportWaterFees, except that accounts 722521
    ''' to 722528 collapse into one "722520-1-" prefix.
    ''' </summary>
    Private Sub ImportWaterFeesMerged(ByVal fileName As String)

        Dim sr As StreamReader = New StreamReader(fileName)
        Dim line As String = ""
        Dim posJed As String = ""
        Dim vodic As String = ""
        Dim konto2 As String = ""
        Dim konto As String = ""
        Dim porez As Decimal = 0
        Dim pos As Integer = 0
        Dim kontoPrihod As Decimal = 0
        Dim kontoPrijenos As Decimal = 0

        While Not sr.EndOfStream
            line = NullToPrazno(sr.ReadLine)

            If line <> "" Then
                ' Total lines, dashed separators, blank lines and lines marked "***" are skipped;
                ' every other line is treated as a detail line with fixed columns.
                If line.Contains("Ukupno") = False AndAlso line.Contains("-------") = False Then
                    If line.Trim() <> "" Then
                        If line.Contains("***") = False Then
                            ' Fixed columns: unit code at index 2 to 4, account at 7 to 12, and
                            ' the code kept in vodic at 15 to 17.
                            posJed = line.Substring(2, 3)
                            vodic = line.Substring(15, 3)
                            konto = line.Substring(7, 6)

                            pos = line.LastIndexOf(".")
                            porez = 0
                            ' The outer Try also turns an out-of-range Substring (fewer than ten
                            ' characters before the dot or three after it) into a zero amount, so
                            ' the line is skipped instead of aborting the import.
                            If pos > 0 Then
                                Try
                                    line = line.Substring(pos - 10, 14)
                                    line = line.Replace(".", ",")
                                    Try
                                        porez = CDec(line)
                                    Catch ex As Exception
                                        porez = 0
                                    End Try
                                Catch ex As Exception
                                    porez = 0
                                End Try
                            End If

                            If porez <> 0 Then
                                Select Case posJed
                                    ' Only unit codes "001" to "010" are posted; a line with any
                                    ' other code is ignored, even though its amount was parsed.
                                    Case "001", "002", "003", "004", "005", "006", "007", "008", "009", "010"
                                        Select Case konto
                                            Case "722521", "722522", "722523", "722524", "722525", "722526", "722527", "722528"
                                                ' Example: account "722524", unit "003" and vodic
                                                ' "045" give "722520-1-03-045".
                                                konto2 = "722520-1-" & posJed.Substring(1) & "-" & vodic
                                                kontoPrihod = kontoPrihod + porez
                                            Case "722529"
                                                konto2 = "722529" & "-" & posJed.Substring(1) & "-" & vodic
                                                kontoPrihod = kontoPrihod + porez
                                            ' These two accounts are never posted line by line;
                                            ' their amounts only build the transfer total written
                                            ' after the loop.
                                            Case "722555", "722556"
                                                konto2 = ""
                                                kontoPrijenos = kontoPrijenos + porez
                                            Case Else
                                                konto2 = ""
                                        End Select
                                    Case Else
                                        konto2 = ""
                                End Select

                                If konto2 <> "" Then
                                    Snimi(konto2, 1, 0, "IZV.BR. ", 0, porez, "", 0, 0, 0, 0, 1)
                                End If
                            End If
                        End If
                    End If
                End If
            End If

        End While

        ' One Duguje row on 111112-02 balances all the Potrazuje rows posted in the loop.
        If kontoPrihod <> 0 Then
            Snimi("111112-02", 1, 0, "IZV.BR. ", kontoPrihod, 0, "Prihodi od vodnih naknada", 1, 1, 0, 0, 1)
        End If

        If kontoPrijenos <> 0 Then
            ' The transfer total moves as a pair: Duguje on 111112-02 with transaction 3, and
            ' Potrazuje on 111113 with transaction 7, both with source 5.
            Snimi("111112-02", 1, 0, "IZV.BR. ", kontoPrijenos, 0, "Prijenos 30% naknada za reg.mot.voz.", 3, 5, 0, 0, 1)
            Snimi("111113", 1, 0, "IZV.BR. ", 0, kontoPrijenos, "Prijenos 30% naknada za reg.mot.voz.", 7, 5, 0, 0, 1)
        End If

        sr.Close()
        sr.Dispose()

    End Sub

    ''' <summary>
    ''' Posts each water-fee detail line as a Potrazuje row for its unit, then writes the revenue
    ''' and transfer totals.
    ''' </summary>
    Private Sub ImportWaterFees(ByVal fileName As String)

        Dim sr As StreamReader = New StreamReader(fileName)
        Dim line As String = ""
        Dim posJed As String = ""
        Dim vodic As String = ""
        Dim konto2 As String = ""
        Dim konto As String = ""
        Dim porez As Decimal = 0
        Dim pos As Integer = 0
        Dim kontoPrihod As Decimal = 0
        Dim kontoPrijenos As Decimal = 0

        While Not sr.EndOfStream
            line = NullToPrazno(sr.ReadLine)

            If line <> "" Then
                If line.Contains("Ukupno") = False AndAlso line.Contains("-------") = False Then
                    If line.Trim() <> "" Then
                        If line.Contains("***") = False Then
                            posJed = line.Substring(2, 3)
                            vodic = line.Substring(15, 3)
                            konto = line.Substring(7, 6)

                            pos = line.LastIndexOf(".")
                            porez = 0
                            If pos > 0 Then
                                Try
                                    line = line.Substring(pos - 10, 14)
                                    line = line.Replace(".", ",")
                                    Try
                                        porez = CDec(line)
                                    Catch ex As Exception
                                        porez = 0
                                    End Try
                                Catch ex As Exception
                                    porez = 0
                                End Try
                            End If

                            If porez <> 0 Then
                                Select Case posJed
                                    Case "001", "002", "003", "004", "005", "006", "007", "008", "009", "010"
                                        Select Case konto
                                            ' Besides the accounts handled by
                                            ' ImportWaterFeesMerged, "721225" and "777776" are
                                            ' also accepted here as revenue lines.
                                            Case "722521", "722522", "722523", "722524", "722525", "722526", "722527", "722528", "721225", "777776"
                                                ' Unlike ImportWaterFeesMerged, the account read from the line
                                                ' is kept. Example: "722521", unit "005", vodic
                                                ' "123" give "722521-05-123". The first character of
                                                ' the unit code is dropped.
                                                konto2 = konto & "-" & posJed.Substring(1) & "-" & vodic
                                                kontoPrihod = kontoPrihod + porez
                                            Case "722529"
                                                konto2 = "722529" & "-" & posJed.Substring(1) & "-" & vodic
                                                kontoPrihod = kontoPrihod + porez
                                            ' Counted only toward the transfer pair written after
                                            ' the loop; they are never posted per line.
                                            Case "722555", "722556"
                                                konto2 = ""
                                                kontoPrijenos = kontoPrijenos + porez
                                            Case Else
                                                konto2 = ""
                                        End Select
                                    Case Else
                                        konto2 = ""
                                End Select

                                If konto2 <> "" Then
                                    Snimi(konto2, 1, 0, "IZV.BR. ", 0, porez, "", 0, 0, 0, 0, 1)
                                End If
                            End If
                        End If
                    End If
                End If
            End If

        End While

        ' Only the revenue accounts feed kontoPrihod, so this Duguje row equals the sum of the
        ' Potrazuje rows posted in the loop.
        If kontoPrihod <> 0 Then
            Snimi("111112-02", 1, 0, "IZV.BR. ", kontoPrihod, 0, "Prihodi od vodnih naknada", 1, 1, 0, 0, 1)
        End If

        ' Written only when transfer lines were found; the two rows carry the same amount on
        ' opposite sides.
        If kontoPrijenos <> 0 Then
            Snimi("111112-02", 1, 0, "IZV.BR. ", kontoPrijenos, 0, "Prijenos 30% naknada za reg.mot.voz.", 3, 5, 0, 0, 1)
            Snimi("111113", 1, 0, "IZV.BR. ", 0, kontoPrijenos, "Prijenos 30% naknada za reg.mot.voz.", 7, 5, 0, 0, 1)
        End If

        sr.Close()
        sr.Dispose()

    End Sub

    ''' <summary>
    ''' Writes one row through GKMasterNew; every import routine goes through here, and no call
    ''' checks a result. Each call stands on its own, so rows written before an exception stay in
    ''' place.
    ''' </summary>
    Private Sub Snimi(ByVal Konto As String, ByVal ProjectID As Integer, ByVal PartnerID As Integer,
                      ByVal Dok As String, ByVal Duguje As Decimal, ByVal Potrazuje As Decimal, ByVal Opis As String,
                      ByVal Transakcija As Integer, ByVal Izvor As Integer, ByVal Trosak As Integer, ByVal Aktivnost As Integer,
                      ByVal ObrJed As Integer)

        Dim myComand As String = "GKMasterNew"
        ' Runs on the connection returned by AppGetDB; ExecuteNonQuery needs that connection
        ' already open and does not open it itself.
        Dim myCommand As New SqlCommand(myComand, AppGetDB) With {
            .CommandType = CommandType.StoredProcedure
        }
        ' The output @ID must be declared for the procedure call, but its value is never read
        ' after execution.
        Dim myParameter As SqlParameter = New SqlParameter("@ID", SqlDbType.Int)
        myParameter.Direction = ParameterDirection.Output
        myCommand.Parameters.Add(myParameter)


        myParameter = New SqlParameter("@VNID", SqlDbType.NVarChar, 4)
        myParameter.Value = VN
        myCommand.Parameters.Add(myParameter)

        myParameter = New SqlParameter("@NALOG", SqlDbType.Int)
        myParameter.Value = NALOG
        myCommand.Parameters.Add(myParameter)

        myParameter = New SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
        myParameter.Value = DATNALOG
        myCommand.Parameters.Add(myParameter)

        myParameter = New SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
        myParameter.Value = Konto
        myCommand.Parameters.Add(myParameter)

        myParameter = New SqlParameter("@ProjectID", SqlDbType.Int)
        myParameter.Value = ProjectID
        myCommand.Parameters.Add(myParameter)

        myParameter = New SqlParameter("@PartnerID", SqlDbType.Int)
        myParameter.Value = PartnerID
        myCommand.Parameters.Add(myParameter)

        myParameter = New SqlParameter("@DOK", SqlDbType.NVarChar, 32)
        ' The fixed prefix is joined with the typed statement number. Example: "IZV.BR. " and "15"
        ' give "IZV.BR. 15". The parameter allows 32 characters.
        myParameter.Value = Dok & txtIzvodBroj.Text
        myCommand.Parameters.Add(myParameter)

        myParameter = New SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
        myParameter.Value = DATNALOG
        myCommand.Parameters.Add(myParameter)


        ' Duguje and Potrazuje arrive as Decimal but are sent as Float parameters.
        myParameter = New SqlParameter("@DUGUJE", SqlDbType.Float)
        myParameter.Value = Duguje
        myCommand.Parameters.Add(myParameter)

        myParameter = New SqlParameter("@POTRAZUJE", SqlDbType.Float)
        myParameter.Value = Potrazuje
        myCommand.Parameters.Add(myParameter)

        ' From here on most parameters are constants: zero for @PDVDa, @PDVNe, @UgovorID, @SOE,
        ' @PDVPovrat and @Knjizeno, an empty @PROTUKONTO and "-" for @OPISENG.
        myParameter = New SqlParameter("@PDVDa", SqlDbType.Float)
        myParameter.Value = 0D
        myCommand.Parameters.Add(myParameter)

        myParameter = New SqlParameter("@PDVNe", SqlDbType.Float)
        myParameter.Value = 0D
        myCommand.Parameters.Add(myParameter)

        myParameter = New SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
        myParameter.Value = Opis
        myCommand.Parameters.Add(myParameter)

        myParameter = New SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
        myParameter.Value = ""
        myCommand.Parameters.Add(myParameter)

        myParameter = New SqlParameter("@TRANS", SqlDbType.Int)
        myParameter.Value = Transakcija
        myCommand.Parameters.Add(myParameter)

        myParameter = New SqlParameter("@IzvorID", SqlDbType.Int)
        myParameter.Value = Izvor
        myCommand.Parameters.Add(myParameter)

        myParameter = New SqlParameter("@UgovorID", SqlDbType.Int)
        myParameter.Value = 0
        myCommand.Parameters.Add(myParameter)


        myParameter = New SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
        myParameter.Value = "-"
        myCommand.Parameters.Add(myParameter)

        myParameter = New SqlParameter("@TrosakID", SqlDbType.Int)
        myParameter.Value = Trosak
        myCommand.Parameters.Add(myParameter)

        myParameter = New SqlParameter("@AktivnostID", SqlDbType.Int)
        myParameter.Value = Aktivnost
        myCommand.Parameters.Add(myParameter)

        myParameter = New SqlParameter("@Knjizeno", SqlDbType.Bit)
        myParameter.Value = 0
        myCommand.Parameters.Add(myParameter)

        myParameter = New SqlParameter("@SOE", SqlDbType.Int)
        myParameter.Value = 0
        myCommand.Parameters.Add(myParameter)

        myParameter = New SqlParameter("@ObrJedID", SqlDbType.Int)
        myParameter.Value = ObrJed
        myCommand.Parameters.Add(myParameter)

        myParameter = New SqlParameter("@PDVPovrat", SqlDbType.Int)
        myParameter.Value = 0
        myCommand.Parameters.Add(myParameter)

        ' Any failure in the procedure throws out through the import routine and the click
        ' handler, so the callback and Close are then skipped.
        myCommand.ExecuteNonQuery()
        myCommand.Dispose()

    End Sub


End Class
