' Sets up one shared date-range report-parameter form for whichever report opened it, then fills
' its combo boxes. SetPosiljalac stores the report key in MyPosiljalac, and Resursi, Defaults and
' PopulateCBOProject all branch on that key, so it has to be set before they run. Resursi relabels
' the form and shows or hides controls for each key. Defaults fills empty date boxes. The populate
' methods load clsComboHolder items, each with an ID and display names, into the project combo and
' into cboValuta, which holds either currencies or two fixed report types.
Imports System.Data.SqlClient

Partial Public Class UpitnaDatumiFrom
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Switches the form into one report's layout. It first applies a baseline, then each Case
    ''' turns on only the controls that report needs and changes their captions.
    ''' </summary>
    Private Sub Resursi()

        ' Pressing Escape triggers cmdExit as if it were clicked.
        Me.CancelButton = cmdExit


        ' Baseline state: the currency row and the radio group start hidden. A key that matches no
        ' Case keeps this state and the designer's other texts.
        lblValuta.Text = LoadRes(240, -1) & ":"
        lblValuta.Visible = False
        cboValuta.Visible = False
        GroupBox2.Visible = False

        ' Default radio captions. Contracts, SOE, SME, Krediti1 and Projekcija overwrite them
        ' below.
        rbAna.Text = LoadRes(541, -1)
        rbSin.Text = LoadRes(542, -1)

        ' Keys are compared as exact strings, so a misspelled key falls through to the baseline
        ' without any error.
        Select Case MyPosiljalac
            Case "SourcesAndUsesOfFunds"
                Text = "Source and Users of Funds"
                cmdPrint.Text = LoadRes(44, 0)
                cmdExit.Text = LoadRes(22, 0)
                lblProject.Text = LoadRes(53, 0) & ":"
                lblOdDat.Text = LoadRes(223, -1) & ":"
                lblDoDat.Text = LoadRes(224, -1) & ":"

                cboValuta.Visible = True
                lblValuta.Visible = True
                lblValuta.Text = LoadRes(240, -1) & ":"
                GroupBox2.Visible = True

            Case "KUF"

                Text = LoadRes(140, -1)
                cmdPrint.Text = LoadRes(44, 0)
                cmdExit.Text = LoadRes(22, 0)
                lblProject.Text = LoadRes(53, 0) & ":"
                lblOdDat.Text = LoadRes(223, -1) & ":"
                lblDoDat.Text = LoadRes(224, -1) & ":"

                cboValuta.Visible = True
                lblValuta.Visible = True
                ' The cboValuta label uses a different resource here than the currency label used
                ' by the other cases.
                lblValuta.Text = LoadRes(290, -1) & ":"

                chkZbirno.Visible = True
                chkZbirno.Text = "Zbirno"

            Case "BalanceSheet"
                Text = "Balance Sheet"
                cmdPrint.Text = LoadRes(44, 0)
                cmdExit.Text = LoadRes(22, 0)
                lblProject.Text = LoadRes(53, 0) & ":"
                lblOdDat.Text = LoadRes(223, -1) & ":"
                ' The end-date label uses a different resource here. The start date is shown but
                ' disabled because Defaults derives it from the end date's year.
                lblDoDat.Text = LoadRes(203, -1) & ":"
                lblOdDat.Visible = True
                txtOdDat.Visible = True
                txtOdDat.Enabled = False

                cboValuta.Visible = True
                lblValuta.Visible = True
                lblValuta.Text = LoadRes(240, -1) & ":"
                GroupBox2.Visible = True

                lblIzvor.Visible = True
                lblIzvor.Text = LoadRes(93, -1) & ":"
                cboIzvor.Visible = True

            Case "Contracts"
                Text = "Contracts"
                cmdPrint.Text = LoadRes(44, 0)
                cmdExit.Text = LoadRes(22, 0)
                lblProject.Text = LoadRes(53, 0) & ":"
                lblOdDat.Text = LoadRes(223, -1) & ":"
                lblDoDat.Text = LoadRes(224, -1) & ":"

                cboValuta.Visible = True
                lblValuta.Visible = True
                lblValuta.Text = LoadRes(240, -1) & ":"

                lblIzvor.Visible = True
                lblIzvor.Text = LoadRes(93, -1) & ":"
                cboIzvor.Visible = True

                GroupBox2.Visible = True
                ' Contracts reuses chkZbirno as an "Eng" option. It starts checked, like chkSOE
                ' and chkSS, and rbSin2 adds a third radio choice.
                chkZbirno.Text = "Eng"
                chkZbirno.Checked = True
                chkZbirno.Visible = True

                chkSOE.Checked = True
                chkSOE.Visible = True

                chkSS.Checked = True
                chkSS.Visible = True

                rbAna.Text = "Payments"
                rbSin.Text = "Signed On"

                rbSin2.Visible = True
                rbSin2.Text = "Signed Between"

            Case "SOE"
                Text = "SOE"
                cmdPrint.Text = LoadRes(44, 0)
                cmdExit.Text = LoadRes(22, 0)
                lblProject.Text = LoadRes(53, 0) & ":"
                lblOdDat.Text = LoadRes(223, -1) & ":"
                lblDoDat.Text = LoadRes(224, -1) & ":"

                cboValuta.Visible = True
                lblValuta.Visible = True
                lblValuta.Text = LoadRes(240, -1) & ":"
                GroupBox2.Visible = True

                rbAna.Text = LoadRes(662, -1)
                rbSin.Text = LoadRes(587, -1)

            Case "Evidencija"

                Text = LoadRes(373, -1)
                cmdPrint.Text = LoadRes(44, 0)
                cmdExit.Text = LoadRes(22, 0)
                lblOdDat.Text = LoadRes(223, -1) & ":"
                lblDoDat.Text = LoadRes(224, -1) & ":"

                lblProject.Visible = False
                cboProject.Visible = False

            Case "TEHAktivnosti"

                Text = LoadRes(69, -1)
                cmdPrint.Text = LoadRes(44, 0)
                cmdExit.Text = LoadRes(22, 0)
                lblProject.Text = LoadRes(53, 0) & ":"
                lblOdDat.Text = LoadRes(223, -1) & ":"
                lblDoDat.Text = LoadRes(224, -1) & ":"

                cboValuta.Visible = True
                lblValuta.Visible = True
                lblValuta.Text = LoadRes(240, -1) & ":"

                lblIzvor.Visible = True
                cboIzvor.Visible = True
                lblIzvor.Text = LoadRes(93, -1) & ":"

            Case "TEH_ProcPlan"
                Text = "Procurement Plan"
                cmdPrint.Text = LoadRes(44, 0)
                cmdExit.Text = LoadRes(22, 0)
                lblProject.Text = LoadRes(53, 0) & ":"
                lblOdDat.Visible = False
                lblDoDat.Visible = False
                cboDatum.Visible = False
                txtOdDat.Visible = False
                txtDoDat.Visible = False

                ' The date row is hidden for this report, so the currency label and combo move up
                ' into the space it frees.
                lblValuta.Location = New System.Drawing.Point(6, 50)
                cboValuta.Location = New System.Drawing.Point(123, 47)
                cboValuta.Visible = True
                lblValuta.Visible = True
                lblValuta.Text = LoadRes(240, -1) & ":"

            Case "StalnaRekapitulacija"

                Text = LoadRes(30, -1) & " - " & LoadRes(467, -1)
                cmdPrint.Text = LoadRes(44, 0)
                cmdExit.Text = LoadRes(22, 0)

                lblProject.Visible = False
                cboProject.Visible = False
                cboValuta.Visible = False
                lblValuta.Visible = True
                ' Here lblValuta labels the code box txtBroj instead of the currency combo, which
                ' stays hidden. txtBroj takes free text of at most 13 characters, and lblIzvor
                ' shows a hint that an empty box means all codes.
                lblValuta.Text = "Šifra:"
                GroupBox2.Visible = False

                lblOdDat.Text = LoadRes(223, -1) & ":"
                lblDoDat.Text = LoadRes(224, -1) & ":"

                txtBroj.Visible = True
                txtBroj.InputDataType = ELTextVS8.TipPodataka.Tekst
                txtBroj.TextAlign = HorizontalAlignment.Left
                txtBroj.MaxLength = 13
                lblIzvor.Visible = True
                lblIzvor.Text = "Prazno za sve Šifre."

            Case "SME"
                Text = "SME"
                cmdPrint.Text = LoadRes(44, 0)
                cmdExit.Text = LoadRes(22, 0)
                lblProject.Visible = False
                cboProject.Visible = False
                cboValuta.Visible = True
                lblValuta.Visible = True
                GroupBox2.Visible = True
                rbAna.Text = "SME-01"
                rbSin.Text = "SME-02"
                lblOdDat.Text = LoadRes(223, -1) & ":"
                lblDoDat.Text = LoadRes(224, -1) & ":"

            Case "Krediti1"

                Text = LoadRes(931, -1)
                cmdPrint.Text = LoadRes(44, 0)
                cmdExit.Text = LoadRes(22, 0)
                lblProject.Text = LoadRes(53, 0) & ":"

                ' Krediti1 asks for a single date. The start-date label reuses the balance-sheet
                ' end-date resource, and the end-date controls and cboDatum are hidden.
                lblOdDat.Text = LoadRes(203, -1) & ":"
                lblDoDat.Visible = False
                txtDoDat.Visible = False
                cboDatum.Visible = False

                GroupBox2.Visible = True

                rbAna.Text = LoadRes(250, -1)
                rbSin.Text = LoadRes(28, -1)

                ' chkZbirno takes the same resource text that rbSin gets by default.
                chkZbirno.Text = LoadRes(542, -1)
                chkZbirno.Visible = True

                chkSOE.Text = "DN Kamata"
                chkSOE.Checked = False
                chkSOE.Visible = True

            Case "Raspored"

                Me.Text = "Raspored"
                cmdPrint.Text = LoadRes(44, 0)
                cmdExit.Text = LoadRes(22, 0)

                lblProject.Text = LoadRes(53, 0) & ":"
                lblOdDat.Text = LoadRes(223, -1) & ":"
                lblDoDat.Text = LoadRes(224, -1) & ":"

                lblValuta.Visible = True
                ' The "%" label sits beside txtBroj, which is prefilled with 100 formatted to two
                ' decimals, for example "100.00" where the decimal separator is a period.
                lblValuta.Text = "%"
                cboValuta.Visible = False
                lblIzvor.Visible = False
                cboIzvor.Visible = False
                GroupBox2.Visible = False
                txtBroj.Visible = True
                txtBroj.Text = FormatNumber(100, 2)

            Case "Projekcija"
                Me.Text = LoadRes(942, -1)
                cmdPrint.Text = LoadRes(44, 0)
                cmdExit.Text = LoadRes(22, 0)

                lblProject.Text = LoadRes(53, 0) & ":"
                lblOdDat.Visible = False
                txtOdDat.Visible = False
                lblDoDat.Visible = False
                txtDoDat.Visible = False
                cboDatum.Visible = False

                lblIzvor.Visible = True
                cboIzvor.Visible = True
                lblIzvor.Text = LoadRes(93, -1) & ":"
                ' With the date controls hidden, lblIzvor and cboIzvor move to the same upper
                ' position the procurement plan uses for the currency row.
                lblIzvor.Location = New System.Drawing.Point(6, 50)
                cboIzvor.Location = New System.Drawing.Point(123, 47)
                GroupBox2.Visible = True
                rbAna.Text = LoadRes(851, -1)
                rbSin.Text = LoadRes(850, -1)


            Case "DPObrasci"
                Text = LoadRes(943, -1)
                cmdPrint.Text = LoadRes(44, 0)
                cmdExit.Text = LoadRes(22, 0)
                lblProject.Text = LoadRes(53, 0) & ":"
                lblOdDat.Text = LoadRes(223, -1) & ":"
                lblDoDat.Text = LoadRes(224, -1) & ":"
                lblIzvor.Visible = True
                cboIzvor.Visible = True
                lblValuta.Visible = True
                cboValuta.Visible = True
                lblValuta.Text = LoadRes(60, -1) & ":"
                lblIzvor.Text = LoadRes(588, -1) & ":"
                ' Wider dropdown lists, 200 pixels, so long entries are not cut off while the
                ' closed combos keep their designer width.
                cboIzvor.DropDownWidth = 200
                cboValuta.DropDownWidth = 200

            Case "Nalozi"
                Me.Text = LoadRes(947, -1)

                cmdPrint.Text = LoadRes(44, 0)
                cmdExit.Text = LoadRes(22, 0)
                lblProject.Text = LoadRes(53, 0) & ":"
                lblOdDat.Text = LoadRes(223, -1) & ":"
                lblDoDat.Text = LoadRes(224, -1) & ":"

                txtBroj.Visible = False
                lblValuta.Visible = False
                cboValuta.Visible = False
                lblIzvor.Visible = False
                cboIzvor.Visible = False
                chkZbirno.Visible = False
                GroupBox2.Visible = False

            Case "KreditiFMF"

                Me.Text = "FMF (Na 15-ti kvartala)"
                cmdPrint.Text = LoadRes(44, 0)
                cmdExit.Text = LoadRes(22, 0)
                lblProject.Text = LoadRes(53, 0) & ":"
                lblOdDat.Text = LoadRes(203, -1) & ":"
                lblDoDat.Visible = False
                txtDoDat.Visible = False
                cboDatum.Visible = False
                GroupBox2.Visible = False
                chkZbirno.Visible = False

            ' Unlike KreditiFMF, this case leaves cboDatum visible, because only the end-date
            ' label and text box are hidden.
            Case "KreditiStanjeNaDan"

                Me.Text = "Stanje na Dan"
                cmdPrint.Text = LoadRes(44, 0)
                cmdExit.Text = LoadRes(22, 0)
                lblProject.Text = LoadRes(53, 0) & ":"
                lblOdDat.Text = LoadRes(203, -1) & ":"
                lblDoDat.Visible = False
                txtDoDat.Visible = False
                GroupBox2.Visible = False
                chkZbirno.Visible = False

            Case "DospjeleObaveze"

                Me.Text = "Dospjele Obaveze"
                cmdPrint.Text = LoadRes(44, 0)
                cmdExit.Text = LoadRes(22, 0)
                lblProject.Text = LoadRes(53, 0) & ":"
                ' Only the end date is used here, labelled as the balance date. The source combo
                ' is relabelled as an account selector.
                lblDoDat.Text = "Stanje na dan:"


                lblIzvor.Text = "Konto:"
                lblIzvor.Visible = True
                cboIzvor.Visible = True

                chkZbirno.Visible = True
                chkZbirno.Text = "Sa neproknjiženim nalozima"
                lblOdDat.Visible = False
                txtOdDat.Visible = False
                GroupBox2.Visible = False
                cboDatum.Visible = False

        End Select

    End Sub


    ''' <summary>
    ''' Must be called before the form's setup methods run, since they read MyPosiljalac to choose
    ''' layout, defaults and list contents.
    ''' </summary>
    Friend Sub SetPosiljalac(ByVal Posiljalac As String)
        MyPosiljalac = Posiljalac

    End Sub

    ''' <summary>
    ''' Fills the date boxes only when they are empty, so dates the caller already entered are kept,
    ''' except for BalanceSheet.
    ''' </summary>
    Private Sub Defaults()
        If txtOdDat.Text = "" Then
            ' Builds "1/1/" plus gGodina and parses it with CDate under the current culture.
            ' Because day and month are both 1, day-first and month-first cultures read the same
            ' date. It is then rewritten in the culture's short date format.
            txtOdDat.Text = "1/1/" & gGodina
            txtOdDat.Text = FormatDateTime(CDate(txtOdDat.Text), DateFormat.ShortDate)
        End If

        If txtDoDat.Text = "" Then
            txtDoDat.Text = FormatDateTime(Now, DateFormat.ShortDate)
        End If

        ' BalanceSheet always overwrites the start date, even a filled one, with 1 January of the
        ' end date's year. For example, an end date in March of year Y gives a start date of 1
        ' January Y. CDate throws if the end-date text does not parse.
        If MyPosiljalac = "BalanceSheet" Then
            txtOdDat.Text = "1/1/" & Year(CDate(txtDoDat.Text))
            txtOdDat.Text = FormatDateTime(CDate(txtOdDat.Text), DateFormat.ShortDate)
        End If

    End Sub

    ''' <summary>
    ''' Fills cboProject with the projects the ProjectsFilter stored procedure returns for gUserID,
    ''' optionally preceded by an all-projects entry.
    ''' </summary>
    Private Sub PopulateCBOProject()
        Dim MyStruct As clsComboHolder
        Dim MyParam As SqlParameter
        Dim MyCom As SqlCommand
        Dim ProjReader As SqlDataReader

        Dim oAppDB As SqlConnection

        cboProject.Items.Clear()

        ' The all-projects entry has ID "%". Raspored and Projekcija leave it out, so those
        ' reports get a specific project as their default.
        If MyPosiljalac <> "Raspored" AndAlso MyPosiljalac <> "Projekcija" Then
            MyStruct = New clsComboHolder
            MyStruct.ID = "%"
            MyStruct.Naziv = LoadRes(183, -1)
            MyStruct.Naziv2 = ""

            cboProject.Items.Add(MyStruct)
        End If

        ' The command is disposed right after ExecuteReader, while the reader keeps reading rows
        ' until it is closed.
        oAppDB = AppGetDB()
        MyCom = New SqlCommand("ProjectsFilter", oAppDB)
        MyCom.CommandType = CommandType.StoredProcedure

        MyParam = New SqlParameter("@UserID", SqlDbType.Int)
        MyParam.Value = gUserID
        MyCom.Parameters.Add(MyParam)
        ProjReader = MyCom.ExecuteReader
        MyCom.Dispose()

        While ProjReader.Read
            MyStruct = New clsComboHolder
            ' ProjectID is stored as read, while both names pass through NullToPrazno so database
            ' nulls do not reach the display fields.
            MyStruct.ID = ProjReader("ProjectID")
            MyStruct.Naziv = NullToPrazno(ProjReader("ProjectShortName"))
            MyStruct.Naziv2 = NullToPrazno(ProjReader("ProjectLongNameLoc"))

            cboProject.Items.Add(MyStruct)
        End While
        ProjReader.Close()

        ' Index 0 is either the all-projects entry or the first project returned. If the procedure
        ' returns no rows for Raspored or Projekcija, the list is empty and nothing is selected.
        If cboProject.Items.Count > 0 Then
            cboProject.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Fills cboValuta with currencies. The firm's own currency comes first and is shown in angle
    ''' brackets, followed by each ValutaID from GetValute.
    ''' </summary>
    Private Sub PopulateCBOValuta()
        Dim MyStruct As clsComboHolder
        Dim tblValute As DataTable
        Dim i As Int16

        cboValuta.Items.Clear()
        tblValute = New DataTable

        tblValute = GetValute()

        MyStruct = New clsComboHolder
        ' Selecting index 0 later makes the firm's currency the default, and its ID is the plain
        ' code without brackets.
        MyStruct.ID = MojaFirma.Currency
        MyStruct.Naziv = "<" & MojaFirma.Currency & ">"

        cboValuta.Items.Add(MyStruct)

        For i = 0 To tblValute.Rows.Count - 1
            MyStruct = New clsComboHolder
            ' ValutaID serves as both the ID and the displayed text.
            MyStruct.ID = tblValute.Rows(i).Item("ValutaID")
            MyStruct.Naziv = tblValute.Rows(i).Item("ValutaID")

            cboValuta.Items.Add(MyStruct)
        Next

        tblValute.Dispose()

        ' The home-currency entry is always added first, so the count is at least 1 and index 0 is
        ' always selected.
        If cboValuta.Items.Count > 0 Then
            cboValuta.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Loads cboValuta with two fixed report types instead of currencies: ID "0" for KUF and ID "1"
    ''' for Povrat PDV-a. The first is preselected. It clears the list first, so whichever populate
    ''' method runs last decides what the combo holds.
    ''' </summary>
    Private Sub PopulateCBOValuta_VrstaIzvjestaja()
        Dim MyStruct As clsComboHolder

        cboValuta.Items.Clear()

        MyStruct = New clsComboHolder
        MyStruct.ID = "0"
        MyStruct.Naziv = "KUF"
        cboValuta.Items.Add(MyStruct)

        MyStruct = New clsComboHolder
        MyStruct.ID = "1"
        MyStruct.Naziv = "Povrat PDV-a"
        cboValuta.Items.Add(MyStruct)

        If cboValuta.Items.Count > 0 Then
            cboValuta.SelectedIndex = 0
        End If

    End Sub

End Class
