''' <summary>
''' A form that imports a semicolon-separated CSV file and creates one contract record per row
''' through the UgovoriODNew stored procedure. Load fills the project list and sets today's date,
''' Browse fills txtFileName, and Import runs ImportCSV_Clean. ImportCSV_Clean first validates the
''' whole file with ProvjeriCSV_Clean and stops with a message box if any problem is found. It then
''' maps each row's JMBG (third field) to a partner with GetPartnerID, derives gross and tax amounts
''' from the row's net amount, and calls the procedure. Per-row errors are collected and handed to
''' myCallBack before the form closes. ImportCSV and ProvjeriCSV handle a layout where data rows sit
''' between marker lines starting with four semicolons.
''' </summary>
Public Class UgovoriODImport
    ''' <summary>
    ''' Receives the accumulated error text at the end of an import. Invoke is called on it
    ''' directly, so the opener must assign it before Import is clicked.
    ''' </summary>
    Friend myCallBack As PrenesiDelegat = Nothing

#Region "Events"
    ''' <summary>
    ''' The project list must be filled before the user can pick a project. The default date is
    ''' written as short-date text because the import later parses it back with CDate.
    ''' </summary>
    Private Sub UgovoriODImport_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        PopulateCBOProject()

        txtDatum.Text = FormatDateTime(Now, DateFormat.ShortDate)
    End Sub
#End Region

#Region "Browse"
    ''' <summary>
    ''' Cancelling the dialog clears the file name, so the next validation reports that no file was
    ''' chosen instead of reusing an old path.
    ''' </summary>
    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        ofd.DefaultExt = "csv"
        ofd.Filter = "CSV Files (*.csv)|*.csv"
        ofd.Title = "Open CSV file"
        ofd.AddExtension = True 'Figures out the default extension and adds it
        ofd.FileName = ""

        Cursor.Current = Cursors.Default
        If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtFileName.Text = ofd.FileName
        Else
            txtFileName.Text = ""
        End If
    End Sub
#End Region

#Region "Exit"
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
#End Region

#Region "Import"
    ''' <summary>
    ''' The button runs only the variant without section markers, which reads net from field 15 or
    ''' 13 and tender from field 16.
    ''' </summary>
    Private Sub cmdImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImport.Click
        ImportCSV_Clean()
    End Sub

    ''' <summary>
    ''' Fills cboProject with the projects that ProjectsFilter returns for gUserID. A blank entry
    ''' always goes first, and ImportCSV_Clean treats index 0 as "no project selected".
    ''' </summary>
    Private Sub PopulateCBOProject()
        'Projects

        cboProject.Items.Clear()

        ' Blank placeholder item; its empty ID must never reach @ProjectID, which is why the
        ' import refuses SelectedIndex 0.
        Dim ocboHolder As clsComboHolder = New clsComboHolder
        ocboHolder.ID = ""
        ocboHolder.Naziv = ""
        ocboHolder.Naziv2 = ""
        cboProject.Items.Add(ocboHolder)

        Dim ocmd As SqlClient.SqlCommand
        ocmd = New SqlClient.SqlCommand("ProjectsFilter", AppGetDB)
        ocmd.CommandType = CommandType.StoredProcedure

        Dim oParam As SqlClient.SqlParameter
        oParam = New SqlClient.SqlParameter("@UserID", SqlDbType.Int)
        oParam.Value = gUserID
        ocmd.Parameters.Add(oParam)

        Dim dr As SqlClient.SqlDataReader
        dr = ocmd.ExecuteReader()
        ocmd.Dispose()

        While dr.Read()
            ocboHolder = New clsComboHolder
            ' ID carries the ProjectID that the import later sends as @ProjectID through
            ' SelectedItem.ID.
            ocboHolder.ID = dr("ProjectID")
            ocboHolder.Naziv = NullToPrazno(dr("ProjectShortName"))
            ocboHolder.Naziv2 = NullToPrazno(dr("ProjectLongNameLoc"))
            cboProject.Items.Add(ocboHolder)
        End While

        dr.Close()

        ' The placeholder guarantees at least one item, so this always selects the blank entry and
        ' the user must actively choose a project.
        If cboProject.Items.Count > 0 Then cboProject.SelectedIndex = 0

    End Sub

#Region "Clean2"
    ''' <summary>
    ''' Reads only the rows between the first and second marker lines (lines starting with ";;;;").
    ''' It validates with ProvjeriCSV first and takes the net amount from field 13 only.
    ''' </summary>
    Private Sub ImportCSV()
        Dim sGreske As String = ProvjeriCSV()
        If sGreske <> "" Then
            MsgBox(sGreske)
            Exit Sub
        End If
        ' ProvjeriCSV already reports an empty file name, so in practice this is reached only with
        ' a name filled in.
        If txtFileName.Text = "" Then Exit Sub

        If txtDatum.Text = "" Then
            txtDatum.Text = FormatDateTime(Now, DateFormat.ShortDate)
        End If

        Dim sAll = ""
        ' Reads with the default encoding, while ProvjeriCSV read the same file as ASCII, so both
        ' passes see the same numeric and JMBG fields only as long as those fields are plain
        ' ASCII.
        sAll = System.IO.File.ReadAllText(txtFileName.Text)

        Dim sr As New System.IO.StringReader(sAll)

        Dim sLine = ""

        Dim iif As Integer = 0
        Dim sStoredProc = ""
        Dim param As SqlClient.SqlParameter
        Dim sGreska = ""
        Dim sJMBG = ""
        Dim iPartnerID As Integer = 0
        Dim dNeto As Decimal = 0D
        Dim dBruto As Decimal = 0D
        Dim dOlaksicaIznos As Decimal = 0D
        Dim dOsnovica As Decimal = 0D
        Dim dZdravstvoIznos As Decimal = 0D
        Dim dOsnovicaPorez As Decimal = 0D
        Dim dPorezIznos As Decimal = 0D
        Dim dPIOIznos As Decimal = 0D

        '; ;REDAK;ELBRKODA;Jmbg;Prezime;Ime;Strucna;Angaz.Rad;Stup radn;Ciljani;Preprek;Faktor;Difer;Mj.Place;Uk.Koef.;OSNOVICA;KOleta;Bodovi;Ostalo;Uk.Osnovica;Minuli r.;UK.MINULI;Prekovr.1;Prekovr.2;UK.PREKOVR;Posebna.1;Posebna.2;UK.POSEBNA;Pogon1;Pogon2;UK.POGON;NEOPOR.NAKNADE;BEZ POREZA;BRUTO PLACA;OLAKSICA;OSNOVICA 2;ZDRAVSTVO;OSNOVICA2.1;POREZ PLACE;PIO PODUZECE;Uk.za iskaz.;PREHRANA;PRIJEVOZ;UKUPNO ZA ISPLATU 
        Do
            Try
                ' Trims the line and removes every run of two spaces, so "1  200" becomes "1200".
                ' A read failure becomes an empty line, and the first empty line ends the whole
                ' loop, including a blank line in the middle of the file.
                sLine = NullToPrazno(sr.ReadLine()).Trim().Replace("  ", "")
            Catch ex As Exception
                sLine = ""
            End Try

            If sLine = "" Then Exit Do
            ' Substring(0, 4) requires each non-empty line to be at least four characters long; a
            ' shorter line throws here.
            If sLine.Substring(0, 4) = ";;;;" Then
                iif += 1
            End If

            Dim arr() As String = sLine.Split(New [Char]() {";"c})
            ' iif is 0 in the header before the first marker, 1 inside the data section, and 2 or
            ' more after the closing marker. Only section 1 is processed, and the marker line
            ' itself is skipped by the next check.
            If iif = 1 Then 'Citam podatke 
                If sLine.Substring(0, 4) <> ";;;;" Then
                    ' Field index 2 is the JMBG. A data line with fewer than three fields throws
                    ' on this index.
                    sJMBG = NullToPrazno(arr(2).ToString())
                    If sJMBG = "" Then
                        sGreska &= "Nesipravan JMBG (prazan)" & vbNewLine
                    Else
                        ' Zero is the not-found value, and the row is then reported instead of
                        ' being inserted.
                        iPartnerID = GetPartnerID(sJMBG)
                        If iPartnerID = 0 Then
                            sGreska &= "Nesipravan JMBG " & sJMBG & vbNewLine
                        Else
                            ' primi ID partnera i IDprojekta

                            sStoredProc = "UgovoriODNew"

                            Dim ocmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(sStoredProc, AppGetDB)
                            ocmd.CommandType = CommandType.StoredProcedure

                            param = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
                            param.Direction = ParameterDirection.Output
                            ocmd.Parameters.Add(param)

                            param = New SqlClient.SqlParameter("@BrojUgovora", SqlDbType.NVarChar, 16)
                            ' Contract number is month and year without padding, so a date in
                            ' March gives "3/" followed by the four-digit year. CDate parses with
                            ' the current culture, so txtDatum must match that culture's format.
                            param.Value = Month(CDate(txtDatum.Text)) & "/" & Year(CDate(txtDatum.Text))
                            ocmd.Parameters.Add(param)

                            param = New SqlClient.SqlParameter("@Vrsta", SqlDbType.Int)
                            param.Value = 0
                            ocmd.Parameters.Add(param)

                            param = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
                            param.Value = iPartnerID
                            ocmd.Parameters.Add(param)

                            param = New SqlClient.SqlParameter("@Rata", SqlDbType.Int)
                            param.Value = 1
                            ocmd.Parameters.Add(param)

                            param = New SqlClient.SqlParameter("@Datum", SqlDbType.SmallDateTime)
                            ' The date goes in as text and is converted to SmallDateTime when the
                            ' command runs.
                            param.Value = txtDatum.Text
                            ocmd.Parameters.Add(param)

                            ' ukupno za isplatu 
                            dNeto = CDec(arr(13).ToString()) 'dec parse

                            ' The amounts form a chain, each rounded by FMDec before feeding the
                            ' next: gross, then 20% relief, then base = gross minus relief, then
                            ' 4% health on the base. Tax is 10% of the base minus health, and PIO
                            ' is 6% of the base. For net 1000 this gives about 1122.08 gross,
                            ' 224.42 relief, 897.66 base, 35.91 health, 861.75 tax base, 86.18 tax
                            ' and 53.86 PIO.
                            dBruto = FMDec(dNeto * 1.122082585D, 2)

                            dOlaksicaIznos = FMDec(dBruto * 20 / 100, 2)

                            dOsnovica = FMDec(dBruto - dOlaksicaIznos, 2)

                            dZdravstvoIznos = FMDec(dOsnovica * 4 / 100, 2)

                            dOsnovicaPorez = FMDec(dOsnovica - dZdravstvoIznos, 2)

                            dPorezIznos = FMDec(dOsnovicaPorez * 10 / 100, 2)

                            dPIOIznos = FMDec(dOsnovica * 6 / 100, 2)

                            ' The rate parameters below are literals that must match the
                            ' percentages used in the formulas above; changing a rate means
                            ' changing both places.
                            param = New SqlClient.SqlParameter("@Bruto", SqlDbType.Float)
                            param.Value = dBruto
                            ocmd.Parameters.Add(param)

                            param = New SqlClient.SqlParameter("@OlaksicaPosto", SqlDbType.Float)
                            param.Value = 20D
                            ocmd.Parameters.Add(param)

                            param = New SqlClient.SqlParameter("@OlaksicaIznos", SqlDbType.Float)
                            param.Value = dOlaksicaIznos
                            ocmd.Parameters.Add(param)

                            param = New SqlClient.SqlParameter("@Osnovica", SqlDbType.Float)
                            param.Value = dOsnovica
                            ocmd.Parameters.Add(param)

                            param = New SqlClient.SqlParameter("@ZdravstvoPosto", SqlDbType.Float)
                            param.Value = 4D
                            ocmd.Parameters.Add(param)

                            param = New SqlClient.SqlParameter("@ZdravstvoIznos", SqlDbType.Float)
                            param.Value = dZdravstvoIznos
                            ocmd.Parameters.Add(param)

                            param = New SqlClient.SqlParameter("@OsnovicaPorez", SqlDbType.Float)
                            param.Value = dOsnovicaPorez
                            ocmd.Parameters.Add(param)

                            param = New SqlClient.SqlParameter("@PorezPosto", SqlDbType.Float)
                            param.Value = 10D
                            ocmd.Parameters.Add(param)

                            param = New SqlClient.SqlParameter("@PorezIznos", SqlDbType.Float)
                            param.Value = dPorezIznos
                            ocmd.Parameters.Add(param)

                            param = New SqlClient.SqlParameter("@PIOPosto", SqlDbType.Float)
                            param.Value = 6D
                            ocmd.Parameters.Add(param)

                            param = New SqlClient.SqlParameter("@PIOIznos", SqlDbType.Float)
                            param.Value = dPIOIznos
                            ocmd.Parameters.Add(param)

                            param = New SqlClient.SqlParameter("@Neto", SqlDbType.Float)
                            param.Value = dNeto
                            ocmd.Parameters.Add(param)

                            param = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
                            ' SelectedItem is an Object, so ID is resolved late-bound at run time
                            ' from the clsComboHolder in the combo.
                            param.Value = cboProject.SelectedItem.ID
                            ocmd.Parameters.Add(param)

                            'execute query
                            ocmd.ExecuteNonQuery()
                            ' The @UgovorID output value is not read back; each row only inserts.
                            ocmd.Dispose()
                        End If


                    End If
                End If
            End If
        Loop

        sr.Close()
        sr.Dispose()

        ' Runs even when sGreska is empty, so the caller always receives the result text, which
        ' holds only the rows skipped for a missing or unknown JMBG.
        myCallBack.Invoke(sGreska)

        Me.Close()
    End Sub

    ''' <summary>
    ''' Looks up tblPartners by PARTNERJIB equal to the trimmed JMBG. Callers treat 0 as no match.
    ''' If several partners share the value, ExecuteScalar returns the first row's PartnerID.
    ''' </summary>
    Private Function GetPartnerID(ByVal JMBG As String) As Integer
        Dim iPartnerID As Integer = 0
        Dim sSql = ""
        sSql = "SELECT PartnerID FROM tblPartners " & _
                      "WHERE PARTNERJIB=@JMBG "

        Dim ocmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(sSql, AppGetDB)
        ocmd.CommandType = CommandType.Text
        ocmd.Parameters.AddWithValue("@JMBG", JMBG.Trim())
        iPartnerID = NullToNula(ocmd.ExecuteScalar)
        ocmd.Dispose()

        Return iPartnerID
    End Function

    ''' <summary>
    ''' Validation pass for the marker-section layout, using the same line cleanup and section
    ''' counting as ImportCSV. It checks only that each data row's JMBG is present and known, and
    ''' tags each error with the row's first field so the user can find it.
    ''' </summary>
    Private Function ProvjeriCSV() As String
        Dim sGreske As String = ""
        If txtFileName.Text = "" Then
            ' Assigning to the function name and then exiting returns this message at once without
            ' opening any file.
            ProvjeriCSV = "Niste odabrali Datoteku"
            Exit Function
        End If

        Dim sAll = ""
        '" ; ;REDAK; ELBRKODA; Jmbg; Prezime; Ime; Strucna; Angaz.Rad; Stup radn; Ciljani; Preprek; Faktor; Difer; Mj.Place; Uk.Koef.; OSNOVICA; KOleta; Bodovi; Ostalo; Uk.Osnovica; Minuli r.; UK.MINULI; Prekovr.1; Prekovr.2; UK.PREKOVR; Posebna.1; Posebna.2; UK.POSEBNA; Pogon1; Pogon2; UK.POGON; NEOPOR.NAKNADE; BEZ POREZA; BRUTO PLACA; OLAKSICA; OSNOVICA 2; ZDRAVSTVO; OSNOVICA2.1; POREZ PLACE; PIO PODUZECE; Uk.za iskaz.; PREHRANA; PRIJEVOZ; UKUPNO ZA ISPLATU"
        ' Dodao File.ReadAllText jer FileRead cepa .5% podataka
        sAll = System.IO.File.ReadAllText(txtFileName.Text, System.Text.Encoding.ASCII)

        Dim sr As New System.IO.StringReader(sAll)

        Dim sLine = ""
        Dim iif As Integer = 0
        Dim sJMBG = ""

        Do
            Try
                sLine = NullToPrazno(sr.ReadLine()).Trim().Replace("  ", "")
            Catch ex As Exception
                sLine = ""
            End Try

            If sLine = "" Then Exit Do
            If sLine.Substring(0, 4) = ";;;;" Then
                iif += 1
            End If

            Dim arr() As String = sLine.Split(New [Char]() {";"c})
            If iif = 1 Then 'Citam podatke 
                If sLine.Substring(0, 4) <> ";;;;" Then

                    sJMBG = NullToPrazno(arr(2).ToString())
                    If sJMBG = "" Then
                        sGreske &= "Nesipravan JMBG (prazan) " & arr(0).ToString() & vbNewLine
                    Else
                        Dim iPartnerID = GetPartnerID(sJMBG)
                        If iPartnerID = 0 Then
                            sGreske &= "Nesipravan JMBG " & sJMBG & " " & arr(0).ToString() & vbNewLine
                        End If

                    End If
                End If
            End If
        Loop

        sr.Close()
        sr.Dispose()

        ProvjeriCSV = sGreske
    End Function

    ''' <summary>
    ''' Treats every non-empty line as a data row, with no header or markers, so the file must
    ''' contain only data rows. A header row would fail the JMBG check in ProvjeriCSV_Clean and
    ''' block the whole import. Validation, the project choice and the date default all run before
    ''' any insert.
    ''' </summary>
    Private Sub ImportCSV_Clean()
        Dim sGreske As String = ProvjeriCSV_Clean()
        If sGreske <> "" Then
            MsgBox(sGreske)
            Exit Sub
        End If
        ' Index 0 is the blank placeholder from PopulateCBOProject, which has no usable ProjectID.
        If cboProject.SelectedIndex = 0 Then
            MsgBox("Morate odabrati Projekat", MsgBoxStyle.Exclamation, "UPOZORENJE")
            Exit Sub
        End If

        If txtDatum.Text = "" Then
            txtDatum.Text = FormatDateTime(Now, DateFormat.ShortDate)
        End If

        Dim sAll = ""
        sAll = System.IO.File.ReadAllText(txtFileName.Text)

        Dim sr As New System.IO.StringReader(sAll)

        Dim sLine = ""
        Dim sStoredProc = ""
        Dim ocmd As SqlClient.SqlCommand
        Dim param As SqlClient.SqlParameter
        Dim sGreska = ""
        Dim sJMBG = ""
        Dim iPartnerID As Integer = 0
        Dim dNeto As Decimal = 0D
        Dim dBruto As Decimal = 0D
        Dim dOlaksicaIznos As Decimal = 0D
        Dim dOsnovica As Decimal = 0D
        Dim dZdravstvoIznos As Decimal = 0D
        Dim dOsnovicaPorez As Decimal = 0D
        Dim dPorezIznos As Decimal = 0D
        Dim dPIOIznos As Decimal = 0D

        ' Reset for every partner row below, so a previous row's tender never carries over.
        Dim tenderID As String = "0"
        Do
            Try
                sLine = NullToPrazno(sr.ReadLine()).Trim().Replace("  ", "")
            Catch ex As Exception
                sLine = ""
            End Try
            If sLine = "" Then Exit Do

            Dim arr() As String = sLine.Split(New [Char]() {";"c})
            sJMBG = NullToPrazno(arr(2).ToString())
            If sJMBG = "" Then
                sGreska &= "Nesipravan JMBG (prazan)" & vbNewLine
            Else
                iPartnerID = GetPartnerID(sJMBG)
                If iPartnerID = 0 Then
                    sGreska &= "Nesipravan JMBG " & sJMBG & vbNewLine
                Else
                    Try
                        ' Field 16 is optional. A line with fewer fields throws here and is
                        ' caught, and a blank value also becomes "0".
                        tenderID = NullToPrazno(arr(16).ToString()).Trim()
                        If tenderID = "" Then tenderID = "0"
                    Catch ex As Exception
                        tenderID = "0"
                    End Try

                    sStoredProc = "UgovoriODNew"
                    ocmd = New SqlClient.SqlCommand(sStoredProc, AppGetDB)
                    ocmd.CommandType = CommandType.StoredProcedure

                    param = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
                    param.Direction = ParameterDirection.Output
                    ocmd.Parameters.Add(param)

                    param = New SqlClient.SqlParameter("@BrojUgovora", SqlDbType.NVarChar, 16)
                    param.Value = Month(CDate(txtDatum.Text)) & "/" & Year(CDate(txtDatum.Text))
                    ocmd.Parameters.Add(param)

                    param = New SqlClient.SqlParameter("@Vrsta", SqlDbType.Int)
                    param.Value = 0
                    ocmd.Parameters.Add(param)

                    param = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
                    param.Value = iPartnerID
                    ocmd.Parameters.Add(param)

                    param = New SqlClient.SqlParameter("@Rata", SqlDbType.Int)
                    param.Value = 1
                    ocmd.Parameters.Add(param)

                    param = New SqlClient.SqlParameter("@Datum", SqlDbType.SmallDateTime)
                    param.Value = txtDatum.Text
                    ocmd.Parameters.Add(param)

                    ' ukupno za isplatu 
                    Try
                        ' Prefers field 15 and falls back to field 13 when field 15 is absent or
                        ' not a number. This matches the check in ProvjeriCSV_Clean, so a row that
                        ' passed validation converts here too.
                        dNeto = CDec(arr(15).ToString()) 'dec parse
                    Catch ex As Exception
                        dNeto = CDec(arr(13).ToString()) 'dec parse
                    End Try

                    dBruto = FMDec(dNeto * 1.122082585D, 2)

                    dOlaksicaIznos = FMDec(dBruto * 20 / 100, 2)

                    dOsnovica = FMDec(dBruto - dOlaksicaIznos, 2)

                    dZdravstvoIznos = FMDec(dOsnovica * 4 / 100, 2)

                    dOsnovicaPorez = FMDec(dOsnovica - dZdravstvoIznos, 2)

                    dPorezIznos = FMDec(dOsnovicaPorez * 10 / 100, 2)

                    dPIOIznos = FMDec(dOsnovica * 6 / 100, 2)

                    param = New SqlClient.SqlParameter("@Bruto", SqlDbType.Float)
                    param.Value = dBruto
                    ocmd.Parameters.Add(param)

                    param = New SqlClient.SqlParameter("@OlaksicaPosto", SqlDbType.Float)
                    param.Value = 20D
                    ocmd.Parameters.Add(param)

                    param = New SqlClient.SqlParameter("@OlaksicaIznos", SqlDbType.Float)
                    param.Value = dOlaksicaIznos
                    ocmd.Parameters.Add(param)

                    param = New SqlClient.SqlParameter("@Osnovica", SqlDbType.Float)
                    param.Value = dOsnovica
                    ocmd.Parameters.Add(param)

                    param = New SqlClient.SqlParameter("@ZdravstvoPosto", SqlDbType.Float)
                    param.Value = 4D
                    ocmd.Parameters.Add(param)

                    param = New SqlClient.SqlParameter("@ZdravstvoIznos", SqlDbType.Float)
                    param.Value = dZdravstvoIznos
                    ocmd.Parameters.Add(param)

                    param = New SqlClient.SqlParameter("@OsnovicaPorez", SqlDbType.Float)
                    param.Value = dOsnovicaPorez
                    ocmd.Parameters.Add(param)

                    param = New SqlClient.SqlParameter("@PorezPosto", SqlDbType.Float)
                    param.Value = 10D
                    ocmd.Parameters.Add(param)

                    param = New SqlClient.SqlParameter("@PorezIznos", SqlDbType.Float)
                    param.Value = dPorezIznos
                    ocmd.Parameters.Add(param)

                    param = New SqlClient.SqlParameter("@PIOPosto", SqlDbType.Float)
                    param.Value = 6D
                    ocmd.Parameters.Add(param)

                    param = New SqlClient.SqlParameter("@PIOIznos", SqlDbType.Float)
                    param.Value = dPIOIznos
                    ocmd.Parameters.Add(param)

                    param = New SqlClient.SqlParameter("@Neto", SqlDbType.Float)
                    param.Value = dNeto
                    ocmd.Parameters.Add(param)

                    param = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
                    param.Value = cboProject.SelectedItem.ID
                    ocmd.Parameters.Add(param)

                    param = New SqlClient.SqlParameter("@TenderID", SqlDbType.Int)
                    ' The text is converted to Int when the command executes, so field 16 must
                    ' hold an integer or be blank.
                    param.Value = tenderID
                    ocmd.Parameters.Add(param)

                    'execute query
                    ocmd.ExecuteNonQuery()
                    ' Each row gets its own command, disposed right after it runs. A failure in
                    ' ExecuteNonQuery leaves earlier rows already inserted.
                    ocmd.Dispose()
                End If


            End If
        Loop

        sr.Close()
        sr.Dispose()

        ' Errors reported here are rows with a missing or unknown JMBG; with validation passed,
        ' this text is normally empty.
        myCallBack.Invoke(sGreska)

        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks every line before anything is inserted. The JMBG must be present and known, and a net
    ''' amount must convert from field 15 or, failing that, field 13. Any message returned makes
    ''' ImportCSV_Clean stop without writing.
    ''' </summary>
    Private Function ProvjeriCSV_Clean() As String
        Dim sGreske As String = ""
        If txtFileName.Text = "" Then
            ProvjeriCSV_Clean = "Niste odabrali Datoteku"
            Exit Function
        End If

        Dim sAll = ""
        sAll = System.IO.File.ReadAllText(txtFileName.Text, System.Text.Encoding.ASCII)

        Dim sr As New System.IO.StringReader(sAll)

        Dim sLine = ""
        Dim sJMBG = ""

        Do
            Try
                sLine = NullToPrazno(sr.ReadLine()).Trim().Replace("  ", "")
            Catch ex As Exception
                sLine = ""
            End Try

            If sLine = "" Then Exit Do

            Dim arr() As String = sLine.Split(New [Char]() {";"c})

            sJMBG = NullToPrazno(arr(2).ToString())
            If sJMBG = "" Then
                sGreske &= "Nesipravan JMBG (prazan) " & arr(0).ToString() & vbNewLine
            Else

                ' An unknown JMBG still goes on to the net check, so one row can report both
                ' problems.
                Dim iPartnerID = GetPartnerID(sJMBG)
                If iPartnerID = 0 Then
                    sGreske &= "Nesipravan JMBG " & sJMBG & " " & arr(0).ToString() & vbNewLine
                End If

                ' Nested fallback mirrors the import: an error is recorded only when both field 15
                ' and field 13 fail to convert.
                Dim dNeto As Decimal = 0D
                Try
                    dNeto = CDec(arr(15).ToString())
                Catch ex As Exception
                    Try
                        dNeto = CDec(arr(13).ToString())
                    Catch ex2 As Exception
                        sGreske &= "Nesipravan neto iznos " & arr(0).ToString() & vbNewLine
                    End Try
                End Try

            End If
        Loop

        sr.Close()
        sr.Dispose()

        ProvjeriCSV_Clean = sGreske
    End Function
#End Region
#End Region

End Class
