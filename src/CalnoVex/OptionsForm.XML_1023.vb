' Exports a monthly 1023 payroll form as an XML batch-import file. The month and year come from
' the first selected row of NewPlaceFBIH.LB. The user picks the target file, and one of two stored
' procedures fills a DataSet with one row per payment. The rows are then changed in memory: the
' tax base is recomputed, the company contribution totals are copied into each row, and sick-leave
' rows get a new payment type. Only after that are the rows written into the Dio1 to Dio4
' sections, so those in-memory changes must stay ahead of the writing. XMLDatum and BrojUString
' turn every date and amount into the text the file needs.
Imports System.Text
Imports System.Xml
Partial Public Class OptionsForm
    Inherits System.Windows.Forms.Form

    Private Sub XML_1023(Optional ByVal isZbirno As Boolean = False)
        ' Placeholder path only; it is replaced by the dialog's choice, and a cancelled dialog
        ' exits before anything is written.
        Dim Putanja As String = System.IO.Path.GetTempPath() & "\test1023.xml"

        Dim mI1 As Integer
        Dim tmpIntFor1024 As Integer = 0

        Dim storedProcedureName As String = ""
        Dim sqlCommand As System.Data.SqlClient.SqlCommand
        Dim sqlParameter As System.Data.SqlClient.SqlParameter

        Dim DTSagregat As New DataSet("MIP")

        ' Needs at least one selected item. Despite the names, iGodina holds the month from
        ' SubItems(2) and iMjesec holds the year from SubItems(1), which matches how @MJESEC and
        ' @GODINA are filled further down.
        Dim iGodina As Integer = CInt(NewPlaceFBIH.LB.SelectedItems(0).SubItems(2).Text)
        Dim iMjesec As Integer = CInt(NewPlaceFBIH.LB.SelectedItems(0).SubItems(1).Text)
        Dim strPeriodOD As String = ""
        Dim strPeriodDo As String = ""
        Dim strMjesecGodinaSifra As String = ""

        'generisanje vremenske obuhvatnosti prijave
        'početak perioda obuhvatnosti
        strPeriodOD = XMLDatum(CDate("01" & "-" & iGodina & "-" & iMjesec))
        'kraj perioda obuhvatnosti
        Select Case iGodina
            ' The cases are month numbers: months 4, 6, 9 and 11 end on the 30th, February on the
            ' 28th or 29th, and the rest on the 31st. For example, month 2 of year 2024 passes
            ' IsLeapYear(2024), so the end date becomes 2024-02-29.
            Case 4, 6, 9, 11
                strPeriodDo = XMLDatum(CDate("30" & "-" & iGodina & "-" & iMjesec))
            Case 2
                If System.DateTime.IsLeapYear(iMjesec) = True Then
                    strPeriodDo = XMLDatum(CDate("29" & "-" & iGodina & "-" & iMjesec))
                Else
                    strPeriodDo = XMLDatum(CDate("28" & "-" & iGodina & "-" & iMjesec))
                End If
            Case Else
                strPeriodDo = XMLDatum(CDate("31" & "-" & iGodina & "-" & iMjesec))
        End Select

        'šifra obrasca za ime XML fajla
        If (iGodina.ToString.Length = 1) Then
            ' Builds a two-digit month followed by the year; month 3 of 2023 gives "032023", so
            ' the suggested file name is JIB_032023.xml.
            strMjesecGodinaSifra = "0" & iGodina & iMjesec
        Else
            strMjesecGodinaSifra = iGodina & iMjesec
        End If

        sfd.DefaultExt = "XML"
        sfd.Filter = "XML Files (*.XML)|*.XML"
        sfd.Title = "Save XML File"
        sfd.AddExtension = True
        sfd.OverwritePrompt = True
        sfd.FileName = SinglesStuff.MojaFirma.JIB & "_" & strMjesecGodinaSifra & ".xml"

        ' Cancelling returns before any database call or file write.
        If (sfd.ShowDialog = Windows.Forms.DialogResult.OK) Then
            Putanja = sfd.FileName

        Else
            Exit Sub
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' A single payroll is loaded by its id taken from the selected item's Text. The summary
        ' variant instead takes the month and year and aggregates all payrolls of that period.
        If (isZbirno = False) Then
            storedProcedureName = "NewPlaceFBIH_1023"
        Else
            storedProcedureName = "NewPlaceFBIH_1023_Zbirno"
        End If

        sqlCommand = New System.Data.SqlClient.SqlCommand(storedProcedureName, modDatabase.AppGetDB())
        sqlCommand.CommandType = CommandType.StoredProcedure

        If (isZbirno = False) Then
            sqlParameter = New System.Data.SqlClient.SqlParameter("@PLZID", SqlDbType.Int)
            sqlParameter.Value = NewPlaceFBIH.LB.SelectedItems(0).Text
            sqlCommand.Parameters.Add(sqlParameter)
        Else

            'value mjesec
            sqlParameter = New System.Data.SqlClient.SqlParameter("@MJESEC", SqlDbType.Int)
            sqlParameter.Value = NewPlaceFBIH.LB.SelectedItems(0).SubItems(2).Text
            sqlCommand.Parameters.Add(sqlParameter)

            'value godina
            sqlParameter = New System.Data.SqlClient.SqlParameter("@GODINA", SqlDbType.Int)
            sqlParameter.Value = NewPlaceFBIH.LB.SelectedItems(0).SubItems(1).Text
            sqlCommand.Parameters.Add(sqlParameter)

        End If

        Dim adapter = New SqlClient.SqlDataAdapter(sqlCommand)
        ' Everything below reads Tables(0), which is this "Obrazac1023" result; an empty result
        ' writes a form with no PodaciOPrihodima entries.
        adapter.Fill(DTSagregat, "Obrazac1023")

        sqlCommand.Dispose()
        adapter.Dispose()

        Dim dblPIO As Double = 0
        Dim dblZDR As Double = 0
        Dim dblNEZ As Double = 0
        Dim dblUkupanPrihod As Double = 0
        Dim dblDoprinosi As Double = 0
        Dim dblLicniOdbitak As Double = 0
        Dim dblPorez As Double = 0

        'broj uposlenih
        Dim brojUposlenih As Integer = DTSagregat.Tables(0).Rows.Count
        ' In one pass, this sums the company contribution columns T25 to T27 and the income,
        ' contribution, deduction and tax totals later written to Dio3. It also recomputes F19 in
        ' each row; for example, F16 1000 minus F18 300 gives 700.
        For mI1 = 0 To DTSagregat.Tables(0).Rows.Count - 1
            dblPIO = dblPIO + DTSagregat.Tables(0).Rows(mI1).Item("T25")
            dblZDR = dblZDR + DTSagregat.Tables(0).Rows(mI1).Item("T26")
            dblNEZ = dblNEZ + DTSagregat.Tables(0).Rows(mI1).Item("T27")

            'F19_OSNOVICA =  F16_PRIHOD_UMANJEN - F18_LICNI_ODBITAK
            DTSagregat.Tables(0).Rows(mI1).Item("F19_OSNOVICA") = DTSagregat.Tables(0).Rows(mI1).Item("F16_PRIHOD_UMANJEN") - DTSagregat.Tables(0).Rows(mI1).Item("F18_LICNI_ODBITAK")


            dblUkupanPrihod = dblUkupanPrihod + DTSagregat.Tables(0).Rows(mI1).Item("F10_UKUPAN_PRIHOD")
            dblDoprinosi = dblDoprinosi + DTSagregat.Tables(0).Rows(mI1).Item("F15_DOPRINOSI")
            dblLicniOdbitak = dblLicniOdbitak + DTSagregat.Tables(0).Rows(mI1).Item("F18_LICNI_ODBITAK")
            dblPorez = dblPorez + DTSagregat.Tables(0).Rows(mI1).Item("F20_POREZ")
        Next


        'ove vrijednosti smo dobavili kao fiksne šablon obrasca 1023-2
        'odnosno radnici su oporeziveni na ove cifre
        For mI1 = 0 To DTSagregat.Tables(0).Rows.Count - 1
            ' Every row gets the same company totals from T25 to T27. Dio3 writes the same
            ' totals. The per-employee amounts in Dio2 come from F11, F13 and F14 instead.
            DTSagregat.Tables(0).Rows(mI1).Item("F25_PIO") = dblPIO
            DTSagregat.Tables(0).Rows(mI1).Item("F26_ZDR") = dblZDR
            DTSagregat.Tables(0).Rows(mI1).Item("F27_NEZ") = dblNEZ
        Next

        ' This equals brojUposlenih and is what Dio1 reports as BrojUposlenih.
        tmpIntFor1024 = DTSagregat.Tables(0).Rows.Count

        'provjera da li imamo bolovanje u mjesecu, 
        'ako da onda set vrstu isplate na 3, jer na taj nacin cemo detektovati da ima bolovanja
        For mI1 = 0 To DTSagregat.Tables(0).Rows.Count - 1
            ' A row counts as sick leave when sick hours exceed the remaining hours, meaning more
            ' than half of F06. For 176 hours with 100 sick: 100 > 76, so VrstaIsplate becomes 3.
            ' With 80 sick: 80 > 96 is false, so it stays unchanged.
            If DTSagregat.Tables(0).Rows(mI1).Item("F07_BOLOVANJE") > (DTSagregat.Tables(0).Rows(mI1).Item("F06_SATI") - DTSagregat.Tables(0).Rows(mI1).Item("F07_BOLOVANJE")) Then
                DTSagregat.Tables(0).Rows(mI1).Item("F02_VRSTAISPLATE") = 3
            End If
        Next

        Dim textEncoding As Encoding
        textEncoding = Encoding.UTF8

        Dim writer As XmlTextWriter
        ' Creates or overwrites the chosen file; the dialog's OverwritePrompt has already asked
        ' for confirmation.
        writer = New XmlTextWriter(Putanja, textEncoding)
        Try
        writer.Formatting = Formatting.Indented

        writer.WriteStartDocument()
        writer.WriteStartElement("PaketniUvozObrazaca")

        ' Declares the default namespace on the root, so the unprefixed child elements written
        ' afterward sit in that schema namespace.
        writer.WriteAttributeString("xmlns", Nothing, Nothing, "urn:PaketniUvozObrazaca_V1_0.xsd")

        writer.WriteStartElement("PodaciOPoslodavcu")
        writer.WriteElementString("JIBPoslodavca", SinglesStuff.MojaFirma.JIB)
        writer.WriteElementString("NazivPoslodavca", SinglesStuff.MojaFirma.Name.ToUpper)
        writer.WriteElementString("BrojZahtjeva", 1)
        ' Submission date is the current moment, reduced by XMLDatum to yyyy-MM-dd.
        writer.WriteElementString("DatumPodnosenja", XMLDatum(CDate(FormatDateTime(Now(), DateFormat.GeneralDate))))
        writer.WriteEndElement()

        writer.WriteStartElement("Obrazac1023")

        writer.WriteStartElement("Dio1")
        writer.WriteElementString("JibJmb", SinglesStuff.MojaFirma.JIB)
        writer.WriteElementString("Naziv", SinglesStuff.MojaFirma.Name.ToUpper)
        writer.WriteElementString("DatumUpisa", XMLDatum(CDate(FormatDateTime(Now(), DateFormat.GeneralDate))))
        writer.WriteElementString("BrojUposlenih", tmpIntFor1024)
        writer.WriteElementString("PeriodOd", strPeriodOD)
        writer.WriteElementString("PeriodDo", strPeriodDo)
        writer.WriteElementString("SifraDjelatnosti", SinglesStuff.MojaFirma.SIF_DJELAT)

        writer.WriteEndElement()


        'treba da je jedna instanca za jedan mjesec, isto kao za 1011
        writer.WriteStartElement("Dio2")

        For mI1 = 0 To DTSagregat.Tables(0).Rows.Count - 1

            writer.WriteStartElement("PodaciOPrihodima")
            ' This can be the value 3 set by the sick-leave loop, not the value returned by the
            ' database.
            writer.WriteElementString("VrstaIsplate", DTSagregat.Tables(0).Rows(mI1).Item("F02_VRSTAISPLATE"))
            writer.WriteElementString("Jmb", DTSagregat.Tables(0).Rows(mI1).Item("F03_JMB"))

            writer.WriteElementString("ImePrezime", DTSagregat.Tables(0).Rows(mI1).Item("F12_IME_PREZIME").ToString.ToUpper)

            ' When NullToPrazno gives an empty string for the payment date, the fixed text
            ' 0000-00-00 is written instead of a date.
            If modPomocneFunkcije.NullToPrazno(DTSagregat.Tables(0).Rows(mI1).Item("F05_DATUM_ISPLATE")) = "" Then
                writer.WriteElementString("DatumIsplate", "0000-00-00")
            Else
                writer.WriteElementString("DatumIsplate", XMLDatum(DTSagregat.Tables(0).Rows(mI1).Item("F05_DATUM_ISPLATE")))
            End If

            ' FormatNumber uses the current culture, and BrojUString expects dot grouping with a
            ' comma decimal. For example, "1.234,56" becomes "1234.56".
            writer.WriteElementString("RadniSati", BrojUString(FormatNumber(DTSagregat.Tables(0).Rows(mI1).Item("F06_SATI"), 2)))
            writer.WriteElementString("RadniSatiBolovanje", BrojUString(FormatNumber(DTSagregat.Tables(0).Rows(mI1).Item("F07_BOLOVANJE"), 2)))
            writer.WriteElementString("BrutoPlaca", BrojUString(FormatNumber(DTSagregat.Tables(0).Rows(mI1).Item("F08_BRUTO"), 2)))


            ' Other taxable income is always written as 0.00 for every row.
            writer.WriteElementString("KoristiIDrugiOporeziviPrihodi", BrojUString(FormatNumber(0, 2)))

            writer.WriteElementString("UkupanPrihod", BrojUString(FormatNumber(DTSagregat.Tables(0).Rows(mI1).Item("F10_UKUPAN_PRIHOD"), 2)))

            writer.WriteElementString("IznosPIO", BrojUString(FormatNumber(DTSagregat.Tables(0).Rows(mI1).Item("F11_PIO"), 2)))
            writer.WriteElementString("IznosZO", BrojUString(FormatNumber(DTSagregat.Tables(0).Rows(mI1).Item("F13_ZDR"), 2)))
            writer.WriteElementString("IznosNezaposlenost", BrojUString(FormatNumber(DTSagregat.Tables(0).Rows(mI1).Item("F14_NEZ"), 2)))
            writer.WriteElementString("Doprinosi", BrojUString(FormatNumber(DTSagregat.Tables(0).Rows(mI1).Item("F15_DOPRINOSI"), 2)))


            writer.WriteElementString("PrihodUmanjenZaDoprinose", BrojUString(FormatNumber(DTSagregat.Tables(0).Rows(mI1).Item("F16_PRIHOD_UMANJEN"), 2)))
            writer.WriteElementString("FaktorLicnogOdbitka", BrojUString(FormatNumber(DTSagregat.Tables(0).Rows(mI1).Item("F17_FAKTOR"), 2)))
            writer.WriteElementString("IznosLicnogOdbitka", BrojUString(FormatNumber(DTSagregat.Tables(0).Rows(mI1).Item("F18_LICNI_ODBITAK"), 2)))

            ' Written from the F19 value recomputed in the first loop, not from the database
            ' value.
            writer.WriteElementString("OsnovicaPoreza", BrojUString(FormatNumber(DTSagregat.Tables(0).Rows(mI1).Item("F19_OSNOVICA"), 2)))
            writer.WriteElementString("IznosPoreza", BrojUString(FormatNumber(DTSagregat.Tables(0).Rows(mI1).Item("F20_POREZ"), 2)))


            ' The increased-tenure fields (UT) are fixed placeholders: zero hours, factor 0, job
            ' code 000000 and zero contribution.
            writer.WriteElementString("RadniSatiUT", BrojUString(FormatNumber(0, 2)))
            writer.WriteElementString("StepenUvecanja", "0")
            writer.WriteElementString("SifraRadnogMjestaUT", "000000")

            writer.WriteElementString("DoprinosiPIOMIOzaUT", BrojUString(FormatNumber(0, 2)))

            writer.WriteElementString("BeneficiraniStaz", "false")
            writer.WriteElementString("OpcinaPrebivalista", DTSagregat.Tables(0).Rows(mI1).Item("F04_OPCINA"))

            writer.WriteEndElement() 'podaci o prihodima

        Next

        writer.WriteEndElement() 'Dio2

        ' These totals are the T25 to T27 sums gathered in the first loop. With an empty
        ' result they are zero.
        writer.WriteStartElement("Dio3")

        '2020.04.29: IZMJENA STRUKTURE U SKLADU SA SLUZBENIM NAPOMENAMA
        'https://fbihvlada.gov.ba/bs/kontakt/obrasci-porezi-i-doprinosi
        'ukupno_pio
        'ukupno_zdr
        'ukupno_nez
        'total prihod
        'total doprinos
        'total odbitak
        'pdv_osnovica


        writer.WriteElementString("PIO", BrojUString(FormatNumber(dblPIO, 2)))
        writer.WriteElementString("ZO", BrojUString(FormatNumber(dblZDR, 2)))
        writer.WriteElementString("OsiguranjeOdNezaposlenosti", BrojUString(FormatNumber(dblNEZ, 2)))

        'total
        writer.WriteElementString("DodatniDoprinosiZO", BrojUString(FormatNumber(0, 2)))
        writer.WriteElementString("Prihod", BrojUString(FormatNumber(dblUkupanPrihod, 2)))
        writer.WriteElementString("Doprinosi", BrojUString(FormatNumber(dblDoprinosi, 2)))
        writer.WriteElementString("LicniOdbici", BrojUString(FormatNumber(dblLicniOdbitak, 2)))
        writer.WriteElementString("Porez", BrojUString(FormatNumber(dblPorez, 2)))

        writer.WriteEndElement() 'Dio3


        writer.WriteStartElement("Dio4IzjavaPoslodavca")


        writer.WriteElementString("JibJmbPoslodavca", SinglesStuff.MojaFirma.JIB)
        writer.WriteElementString("DatumUnosa", XMLDatum(CDate(FormatDateTime(Now(), DateFormat.GeneralDate))))

        writer.WriteElementString("NazivPoslodavca", SinglesStuff.MojaFirma.Name.ToUpper)

        writer.WriteEndElement() 'Dio4

        writer.WriteStartElement("Dokument")
        writer.WriteElementString("Operacija", "Prijava_od_strane_poreznog_obveznika")
        writer.WriteEndElement()  'dokument

        writer.WriteEndElement() 'Obrazac1023

        If (DTSagregat IsNot Nothing) Then
            DTSagregat.Dispose()
        End If


        writer.WriteEndElement() 'PaketniUvozObrazaca
        Finally
            ' Closing in Finally releases the file handle even if a write throws partway through,
            ' which can leave a truncated file.
            writer.Close()
        End Try

        If (DTSagregat IsNot Nothing) Then
            DTSagregat.Dispose()
        End If

        ' Confirms with a localized message followed by the saved path.
        modPomocneFunkcije.OKMessage(JeziciStuff.LoadRes(799, -1) & ": " & Putanja)

    End Sub


    ''' <summary>
    ''' Turns a date into yyyy-MM-dd by zero-padding the month and day, and prefixes "20" to a
    ''' two-digit year. For example, 5 March 2023 gives "2023-03-05".
    ''' </summary>
    Private Function XMLDatum(ByVal Datum As Date) As String
        Dim Rezultat As String = ""
        Dim lGod As String
        Dim lMje As String
        Dim lDan As String

        If (IsDBNull(Datum)) Then
            Rezultat = "0000-00-00"
        Else
            lGod = CStr(Year(Datum))
            lMje = CStr(Month(Datum))
            lDan = CStr(DateAndTime.Day(Datum))

            If (lGod.Length = 2) Then
                lGod = "20" & lGod
            End If

            If (lMje.Length = 1) Then
                lMje = "0" & lMje
            End If

            If (lDan.Length = 1) Then
                lDan = "0" & lDan
            End If


            Rezultat = lGod & "-" & lMje & "-" & lDan
        End If
        XMLDatum = Rezultat
    End Function

    ''' <summary>
    ''' Converts culture-formatted numbers to dot-decimal text by removing dots and then turning
    ''' commas into dots; empty input returns empty, and the result is trimmed.
    ''' </summary>
    Private Function BrojUString(ByVal Ulaz As String) As String
        Dim Rezultat As String = ""
        If (Ulaz = "") Then
            Rezultat = ""
        Else
            Rezultat = Ulaz.Replace(".", "")
            Rezultat = Rezultat.Replace(",", ".")
        End If

        BrojUString = Rezultat.Trim
    End Function

End Class
