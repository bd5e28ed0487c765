' Shows general-ledger journals in two linked list views: LB holds one row per journal type,
' number and date for either unposted or posted lines, and LV shows the lines of the journal
' selected in LB, followed by two summary rows with debit, credit and balance totals. Load sets
' labels, applies rights, builds the service combo and fills both lists. Every later action ends
' by calling PopulateLB and/or PopulateLV, so the lists are always reread from tblGKMaster. Two
' fields hold shared state: MyReadOnly blocks editing, deleting and posting, and myLoading stops
' the service combo from acting while it is filled or reset. Line edits go through GKSingleForm,
' which gets a line ID in its lblCode. Journal deletion, posting, printing, XML import and year
' closing run SQL directly on the shared AppGetDB connection.
Imports System.Data.SqlClient
Imports System.Xml

Public Class GKDnevniForm

    ''' <summary>
    ''' Set only by UserRights. It is True when the user's GL right is 1 or when the posted view is
    ''' shown. Modify, DeleteNalog, DeleteStavku and Knjizi all exit at once while it is True, so
    ''' hiding the buttons is not the only guard.
    ''' </summary>
    Private MyReadOnly As Boolean = False
    ''' <summary>
    ''' Read once when the instance is created. Resursi uses it for the caption, and the year
    ''' closing puts it back after its progress captions have overwritten Me.Text.
    ''' </summary>
    Private myTitle As String = JeziciStuff.LoadRes(107)	'Glavna knjiga
    ''' <summary>
    ''' Starts True so that filling cboServisi during Load, which selects index 0, cannot start a
    ''' service. Load clears it at the end. cboServisi_SelectedIndexChanged sets it again briefly
    ''' while it resets the combo.
    ''' </summary>
    Private myLoading As Boolean = True


    ''' <summary>
    ''' The order matters: labels first, then rights, then the service combo while myLoading is
    ''' still True, then the journal list and finally its lines.
    ''' </summary>
    Private Sub GKDnevniForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        myLoading = True
        ' Light blue marks the unposted view; cbKnjizeno_CheckedChanged switches LB to light
        ' yellow when posted journals are shown.
        LB.BackColor = Color.LightBlue

        Resursi()
        ' UserRights reads cbKnjizeno, so at load time the buttons follow whatever state the
        ' checkbox starts in as well as the user's GL right.
        UserRights()
        PopulateCBOServisi()

        ' PopulateLB selects its first row, and that selection raises LB_SelectedIndexChanged,
        ' which loads the lines of that journal.
        PopulateLB()
        ' PopulateLV reads the row PopulateLB selected. When there are no journals it leaves LV
        ' empty and returns before touching the database.
        PopulateLV()

        ' Only from here on can a change of cboServisi launch a service.
        myLoading = False
    End Sub

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        PostaviVelicinuForme()

    End Sub

    ''' <summary>
    ''' Sizes the form to the primary screen's working area less fixed margins. For example, a 1920
    ''' x 1040 working area gives a form of 1880 x 940, centred on screen.
    ''' </summary>
    Private Sub PostaviVelicinuForme()
        Me.Width = Screen.PrimaryScreen.WorkingArea.Width - 40
        Me.Height = Screen.PrimaryScreen.WorkingArea.Height - 100
        Me.StartPosition = FormStartPosition.CenterScreen
    End Sub

    ''' <summary>
    ''' F1 opens help topic 322 for this form through CallHelp.
    ''' </summary>
    Private Sub OvaForma_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then
            CallHelp(322, Me)
        End If
    End Sub

    ''' <summary>
    ''' Fills every caption from the language resources. The header order here must match the order
    ''' in which PopulateLB and PopulateLV add subitems.
    ''' </summary>
    Private Sub Resursi()
        Me.Text = myTitle

        ' Pressing Esc activates cmdExit, so it goes through cmdExit_Click and refreshes InfoForm
        ' before closing.
        Me.CancelButton = Me.cmdExit


        Me.cmdNew.Text = JeziciStuff.LoadRes(41, 0)	 'Novi &zapis
        Me.cmdModify.Text = JeziciStuff.LoadRes(42, 0)	 'Ispravi zapis
        Me.cmdDelete.Text = JeziciStuff.LoadRes(43, 0)	'Briši zapis(e)
        Me.cmdPrint.Text = JeziciStuff.LoadRes(44, 0)	'Ispis...
        Me.cmdExit.Text = JeziciStuff.LoadRes(22, 0)	'Izlaz
        ' The post button reuses a resource text with an exclamation mark appended.
        Me.cmdPost.Text = JeziciStuff.LoadRes(129, 0) & "!" 'Knjiži
        Me.cbKnjizeno.Text = JeziciStuff.LoadRes(108)	'Knjiženo

        ' ColumnHeader1 to 3 and ColumnHeader21 label LB: type, number, date and type name, in the
        ' order PopulateLB adds text and subitems.
        Me.ColumnHeader1.Text = JeziciStuff.LoadRes(122)		'VN
        Me.ColumnHeader2.Text = JeziciStuff.LoadRes(84)		'Nalog
        Me.ColumnHeader3.Text = JeziciStuff.LoadRes(90)		 ' Datum nal
        Me.ColumnHeader21.Text = JeziciStuff.LoadRes(83)	'Naziv

        ' ColumnHeader4 to 20 label LV. Debit and credit sit at subitem indexes 7 and 8, which
        ' Knjizi reads back, so any new column must go after them or Knjizi's indexes must change
        ' with it.
        Me.ColumnHeader4.Text = "ID"
        Me.ColumnHeader5.Text = JeziciStuff.LoadRes(85) 'Konto
        Me.ColumnHeader6.Text = JeziciStuff.LoadRes(71) ' Naziv konta
        Me.ColumnHeader7.Text = JeziciStuff.LoadRes(53) ' Project
        Me.ColumnHeader8.Text = JeziciStuff.LoadRes(86) ' Partner
        Me.ColumnHeader9.Text = JeziciStuff.LoadRes(87)	 ' Dok
        Me.ColumnHeader10.Text = JeziciStuff.LoadRes(90) ' Datum dok
        Me.ColumnHeader11.Text = JeziciStuff.LoadRes(88) ' Duguje
        Me.ColumnHeader12.Text = JeziciStuff.LoadRes(89) ' Potrazuje
        Me.ColumnHeader13.Text = JeziciStuff.LoadRes(91) ' Opis
        Me.ColumnHeader14.Text = JeziciStuff.LoadRes(94)	 ' Transakcija	
        Me.ColumnHeader15.Text = JeziciStuff.LoadRes(93)	 ' izvor	
        Me.ColumnHeader16.Text = JeziciStuff.LoadRes(98)	 ' ugovor
        Me.ColumnHeader17.Text = JeziciStuff.LoadRes(95)	 ' trosak
        Me.ColumnHeader18.Text = JeziciStuff.LoadRes(96)	 ' aktivnost
        Me.ColumnHeader19.Text = "SOE/SS"
        Me.ColumnHeader20.Text = JeziciStuff.LoadRes(540)

        ' The tooltip describes a keyboard shortcut for a new line. The handler for that key is
        ' not in this class.
        Dim toolTip1 As New ToolTip()
        toolTip1.SetToolTip(Me.cmdNew, JeziciStuff.LoadRes(650)) 'Alt+F6 = novi zapis

    End Sub

    ''' <summary>
    ''' Hides the four editing buttons and sets MyReadOnly for a user whose GL right is 1, and also
    ''' for anyone viewing posted journals. Otherwise it shows the buttons and clears the flag. It
    ''' runs at load and after every change of cbKnjizeno.
    ''' </summary>
    Private Sub UserRights()
        If CurrentUser.GL = 1 Then
            MyReadOnly = True
            Me.cmdNew.Visible = False
            Me.cmdModify.Visible = False
            Me.cmdDelete.Visible = False
            Me.cmdPost.Visible = False
        Else
            ' Journals that are already posted are shown read-only even to users with full rights.
            If cbKnjizeno.Checked Then
                MyReadOnly = True
                Me.cmdNew.Visible = False
                Me.cmdModify.Visible = False
                Me.cmdDelete.Visible = False
                Me.cmdPost.Visible = False
            Else
                MyReadOnly = False
                Me.cmdNew.Visible = True
                Me.cmdModify.Visible = True
                Me.cmdDelete.Visible = True
                Me.cmdPost.Visible = True
            End If
        End If
    End Sub


    ''' <summary>
    ''' Rebuilds the journal list from tblGKMaster for the posted or unposted state chosen by
    ''' cbKnjizeno. It then selects the first journal, which in turn reloads LV.
    ''' </summary>
    Friend Sub PopulateLB()
        ' The wait cursor stays on until the caption is restored at the end.
        Cursor.Current = Cursors.WaitCursor
        Dim Count As Integer = 0
        LB.Items.Clear()
        ' LV is cleared as well because its lines belonged to the previous selection. It stays
        ' empty until a row is selected again.
        LV.Items.Clear()
        Dim sSQL As String = ""

        ' The checkbox becomes 0 or 1 to compare with the Knjizeno column in the WHERE clause.
        Dim Knjizeno As Integer = 0
        If cbKnjizeno.Checked Then
            Knjizeno = 1
        Else
            Knjizeno = 0
        End If

        ' DISTINCT over VNID, NALOG and DATNALOG gives one row per journal. If lines of the same
        ' journal carry different DATNALOG values, that journal appears once per date.
        sSQL = "SELECT  DISTINCT   dbo.tblGkMaster.VNID, dbo.tblGkMaster.NALOG, dbo.tblGkMaster.DATNALOG, "
        ' The type name comes from the English column only when the user's language is exactly
        ' 'English'; any other language uses the local name.
        sSQL &= " CASE WHEN @Jezik = 'English' THEN VNENG ELSE VNLOC END AS NAZIV "
        sSQL &= "FROM dbo.tblGkMaster INNER JOIN "
        sSQL &= " dbo.tblVrsteNaloga ON dbo.tblGkMaster.VNID = dbo.tblVrsteNaloga.VNID "
        sSQL &= "WHERE     (dbo.tblGkMaster.Knjizeno = @knjizeno) "
        ' Rows are ordered by journal type and then number, so the first row selected below is the
        ' lowest number of the first type.
        sSQL &= "ORDER BY dbo.tblGkMaster.VNID, dbo.tblGkMaster.NALOG "

        ' AppGetDB supplies the connection shared by every query in this form.
        Dim SQLCommand As New SqlClient.SqlCommand(sSQL, AppGetDB)
        With SQLCommand
            .CommandType = CommandType.Text

            Dim prmNew As SqlClient.SqlParameter
            prmNew = New SqlClient.SqlParameter("@knjizeno", SqlDbType.Int)
            prmNew.Value = Knjizeno
            .Parameters.Add(prmNew)

            ' The language goes in as a parameter, so the CASE in the query picks the column on
            ' the server.
            prmNew = New SqlClient.SqlParameter("@Jezik", SqlDbType.NVarChar, 16)
            prmNew.Value = CurrentUser.Language
            .Parameters.Add(prmNew)

            Dim da As SqlClient.SqlDataAdapter
            da = New SqlClient.SqlDataAdapter(SQLCommand)

            Dim dt As New DataTable
            da.Fill(dt)

            ' The command can be disposed once Fill has copied the rows into dt.
            .Dispose()
            da.Dispose()

            ' BeginUpdate and EndUpdate keep LB from redrawing on every added row.
            LB.BeginUpdate()

            Dim LI As ListViewItem
            ' Count is the last row index, not the number of rows. With three rows the caption
            ' reads 0/2, 1/2 and 2/2.
            Count = dt.Rows.Count - 1
            For i As Integer = 0 To Count
                ' This progress caption is replaced by the resource title once the loop ends.
                Me.Text = CStr(i) & "/" & Count & "..."
                LI = New ListViewItem
                ' The text of each row is the journal type. Other methods read subitem 1 as the
                ' number and subitem 2 as the date.
                LI.Text = dt.Rows(i)("VNID")
                LI.SubItems.Add(dt.Rows(i)("NALOG"))
                LI.SubItems.Add(dt.Rows(i)("DATNALOG"))
                LI.SubItems.Add(dt.Rows(i)("NAZIV"))
                LB.Items.Add(LI)
            Next
            LB.EndUpdate()

            dt.Dispose()

            ' Selecting the first row raises LB_SelectedIndexChanged, which calls PopulateLV. An
            ' empty result leaves LV empty.
            If LB.Items.Count > 0 Then
                LB.Items.Item(0).Selected = True
            End If

        End With

        ' This restores the title that the progress captions overwrote.
        Me.Text = JeziciStuff.LoadRes(107)
        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Loads the lines of the journal selected in LB through the GKMasterLV procedure. It adds one
    ''' item per line, with its ID as the item text, and then two summary rows marked with the text
    ''' -1. Those summary rows are what Modify, DeleteStavku and Knjizi recognise and skip.
    ''' </summary>
    Friend Sub PopulateLV()
        LV.Items.Clear()
        ' With nothing selected, LV stays cleared and no query runs.
        If LB.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        Dim sSQL As String = "GKMasterLV"

        Dim SQLCommand As New SqlClient.SqlCommand(sSQL, AppGetDB)
        SQLCommand.CommandType = CommandType.StoredProcedure
        Dim dt As New DataTable
        Dim i As Integer = 0
        Dim prmNew As SqlClient.SqlParameter

        prmNew = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
        ' The procedure is keyed by the type and number read from the selected LB row. The number
        ' text is converted to the Int parameter.
        prmNew.Value = LB.SelectedItems(0).Text
        SQLCommand.Parameters.Add(prmNew)

        prmNew = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
        prmNew.Value = LB.SelectedItems(0).SubItems(1).Text
        SQLCommand.Parameters.Add(prmNew)

        ' The posting state comes from the same checkbox as in PopulateLB, so the lines always
        ' match the view the journal was listed in.
        prmNew = New SqlClient.SqlParameter("@knjizeno", SqlDbType.Bit)
        If cbKnjizeno.Checked = False Then
            prmNew.Value = 0
        Else
            prmNew.Value = 1
        End If
        SQLCommand.Parameters.Add(prmNew)

        Dim da As New SqlClient.SqlDataAdapter(SQLCommand)
        da.Fill(dt)
        da.Dispose()
        SQLCommand.Dispose()

        Dim LI As ListViewItem
        ' TotD and TotP build up the debit and credit totals shown in the second summary row.
        ' TotSaldo is their difference.
        Dim TotD As Double = 0
        Dim TotP As Double = 0
        Dim TotSaldo As Double = 0

        For i = 0 To dt.Rows.Count - 1
            LI = New ListViewItem
            LI.Text = dt.Rows(i)("ID")
            LI.SubItems.Add(dt.Rows(i)("Konto"))

            ' Each descriptive column has an English and a local version. The English one is used
            ' only when the user's language is exactly 'English'.
            If CurrentUser.Language = "English" Then
                LI.SubItems.Add(NullToPrazno(dt.Rows(i)("KontoEng")))
            Else
                LI.SubItems.Add(NullToPrazno(dt.Rows(i)("KontoLoc")))
            End If

            LI.SubItems.Add(NullToPrazno(dt.Rows(i)("ProjectShortName")))
            LI.SubItems.Add(NullToPrazno(dt.Rows(i)("PartnerName")))
            LI.SubItems.Add(NullToPrazno(dt.Rows(i)("Dok")))
            LI.SubItems.Add(NullToPrazno(dt.Rows(i)("DatDok")))
            ' A zero or null amount is shown as a dash followed by a space. Knjizi treats that
            ' exact text as zero when it re-adds the columns.
            If NullToNula(dt.Rows(i)("Duguje")) = 0 Then
                LI.SubItems.Add("- ")
            Else
                ' Non-zero amounts are shown with two decimals.
                LI.SubItems.Add(FormatNumber(NullToNula(dt.Rows(i)("Duguje")), 2))
            End If
            If NullToNula(dt.Rows(i)("Potrazuje")) = 0 Then
                LI.SubItems.Add("- ")
            Else
                LI.SubItems.Add(FormatNumber(NullToNula(dt.Rows(i)("Potrazuje")), 2))
            End If

            If CurrentUser.Language = "English" Then
                LI.SubItems.Add(NullToPrazno(dt.Rows(i)("OpisEng")))
            Else
                LI.SubItems.Add(NullToPrazno(dt.Rows(i)("OpisLoc")))
            End If

            ' With no transaction code the cell is blank. Otherwise it shows the code, a space and
            ' the transaction name in the user's language.
            If NullToNula(dt.Rows(i)("TRANS")) = 0 Then
                LI.SubItems.Add("")
            Else
                If CurrentUser.Language = "English" Then
                    LI.SubItems.Add(NullToPrazno(dt.Rows(i)("TRANS")) & " " & NullToPrazno(dt.Rows(i)("TransakcijaNazivEng")))
                Else
                    LI.SubItems.Add(NullToPrazno(dt.Rows(i)("TRANS")) & " " & NullToPrazno(dt.Rows(i)("TransakcijaNazivLoc")))
                End If
            End If

            If CurrentUser.Language = "English" Then
                LI.SubItems.Add(NullToPrazno(dt.Rows(i)("IzvorNazivEng")))
            Else
                LI.SubItems.Add(NullToPrazno(dt.Rows(i)("IzvorNazivLoc")))
            End If


            ' In the contract column, for account type 1 the text is the contract ID, a dash and
            ' the result of CheckTender. For other types it is the ID, a dash and the stored
            ' contract name. A missing or zero contract always gives an empty cell.
            If NullToNula(dt.Rows(i)("KontoTypeID")) = 1 Then
                If NullToNula(dt.Rows(i)("UgovorID")) = 0 Then
                    LI.SubItems.Add("")
                Else
                    If CurrentUser.Language = "English" Then
                        LI.SubItems.Add(dt.Rows(i)("UgovorID") & "-" & CheckTender(dt.Rows(i)("UgovorID"), True))
                    Else
                        LI.SubItems.Add(dt.Rows(i)("UgovorID") & "-" & CheckTender(dt.Rows(i)("UgovorID"), True))
                    End If
                End If
            Else
                If NullToNula(dt.Rows(i)("UgovorID")) = 0 Then
                    LI.SubItems.Add("")
                Else
                    If CurrentUser.Language = "English" Then
                        LI.SubItems.Add(dt.Rows(i)("UgovorID") & "-" & NullToPrazno(dt.Rows(i)("UgovorNazivEng")))
                    Else
                        LI.SubItems.Add(dt.Rows(i)("UgovorID") & "-" & NullToPrazno(dt.Rows(i)("UgovorNazivLoc")))
                    End If
                End If
            End If

            If CurrentUser.Language = "English" Then
                LI.SubItems.Add(NullToPrazno(dt.Rows(i)("TrosakNazivEng")))
            Else
                LI.SubItems.Add(NullToPrazno(dt.Rows(i)("TrosakNazivLoc")))
            End If

            If CurrentUser.Language = "English" Then
                LI.SubItems.Add(NullToPrazno(dt.Rows(i)("SubAktivnostNazivEng")))
            Else
                LI.SubItems.Add(NullToPrazno(dt.Rows(i)("SubAktivnostNazivLoc")))
            End If

            ' A zero or null SOE value is shown as SOE, and any other value as SS.
            If NullToNula(dt.Rows(i)("SOE")) = 0 Then
                'SOE
                LI.SubItems.Add("SOE")
            Else
                'SS
                LI.SubItems.Add("SS")
            End If

            If CurrentUser.Language = "English" Then
                LI.SubItems.Add(NullToPrazno(dt.Rows(i)("ObrJedEng")))
            Else
                LI.SubItems.Add(NullToPrazno(dt.Rows(i)("ObrJedLoc")))
            End If

            ' The font marks the account type: bold for types 3 and 4, italic for types 1 and 2,
            ' regular for everything else, including null.
            If NullToNula(dt.Rows(i)("KontoTypeID")) = 3 Or NullToNula(dt.Rows(i)("KontoTypeID")) = 4 Then
                LI.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(238, Byte))
            ElseIf NullToNula(dt.Rows(i)("KontoTypeID")) = 2 Then
                LI.Font = New Font("Tahoma", 8.25!, FontStyle.Italic, GraphicsUnit.Point, CType(238, Byte))
            ElseIf NullToNula(dt.Rows(i)("KontoTypeID")) = 1 Then
                LI.Font = New Font("Tahoma", 8.25!, FontStyle.Italic, GraphicsUnit.Point, CType(238, Byte))
            Else
                LI.Font = New Font("Tahoma", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(238, Byte))
            End If

            LV.Items.Add(LI)
            ' Each amount is first formatted to two decimals and then added. The totals therefore
            ' match the rounded figures shown in the rows, not the raw stored values.
            TotD = TotD + FormatNumber(NullToNula(dt.Rows(i)("Duguje")), 2)
            TotP = TotP + FormatNumber(NullToNula(dt.Rows(i)("Potrazuje")), 2)
        Next

        ' A positive balance means debits exceed credits. Knjizi refuses to post unless this
        ' difference rounds to zero.
        TotSaldo = TotD - TotP

        dt.Dispose()

        ' Summary rows are added only when the journal has at least one line.
        If LV.Items.Count > 0 Then
            LI = New ListViewItem
            ' The text -1 marks a summary row. Modify, DeleteStavku and Knjizi check for it and
            ' skip such rows.
            LI.Text = "-1"
            LI.SubItems.Add(" ")
            LI.SubItems.Add(" ")
            LI.SubItems.Add(" ")
            LI.SubItems.Add(" ")
            LI.SubItems.Add(" ")
            LI.SubItems.Add(" ")
            ' The dashes sit under the debit and credit columns and under the next column, where
            ' the balance appears in the row below.
            LI.SubItems.Add("----------")
            LI.SubItems.Add("----------")
            LI.SubItems.Add("---------------------")
            LI.SubItems.Add(" ")
            LI.SubItems.Add(" ")
            LI.SubItems.Add(" ")
            LI.SubItems.Add(" ")
            LI.SubItems.Add(" ")
            LI.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(238, Byte))
            LV.Items.Add(LI)

            LI = New ListViewItem
            LI.Text = "-1"
            LI.SubItems.Add(" ")
            LI.SubItems.Add(" ")
            LI.SubItems.Add(" ")
            LI.SubItems.Add(" ")
            LI.SubItems.Add(" ")
            LI.SubItems.Add(" ")
            ' Totals go into the debit and credit columns, and the balance goes into the following
            ' column.
            LI.SubItems.Add(FormatNumber(TotD, 2))
            LI.SubItems.Add(FormatNumber(TotP, 2))
            LI.SubItems.Add(FormatNumber(TotSaldo, 2))
            LI.SubItems.Add(" ")
            LI.SubItems.Add(" ")
            LI.SubItems.Add(" ")
            LI.SubItems.Add(" ")
            LI.SubItems.Add(" ")
            LI.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(238, Byte))
            LV.Items.Add(LI)
            ' Two summary rows were added, so the caption count is the number of real lines. Five
            ' lines make seven items and a caption ending in (5).
            Me.Text = JeziciStuff.LoadRes(107) & " (" & LV.Items.Count - 2 & ")"
        Else
            ' With no lines the caption shows the plain title without a count.
            Me.Text = JeziciStuff.LoadRes(107)
        End If

        Cursor.Current = Cursors.Default
        If LV.Items.Count > 0 Then
            ' Selecting the first line gives Enter, Delete and double-click a target straight
            ' away.
            LV.Items(0).Selected = True
        End If
    End Sub


    Friend Sub PopulateFocusedStavku()

    End Sub


    ''' <summary>
    ''' Fills the service combo with a placeholder and seven services. Each item's position must
    ''' stay equal to its case in cboServisi_SelectedIndexChanged, which dispatches by SelectedIndex
    ''' and not by ID.
    ''' </summary>
    Private Sub PopulateCBOServisi()
        'servisi za generaciju stavki
        cboServisi.Items.Clear()

        ' Index 0 is the placeholder. The combo is always reset to it after a service runs.
        Dim newItem As New clsComboHolder
        newItem.ID = "0"
        newItem.Naziv = "- Servisi -"
        cboServisi.Items.Add(newItem)
        newItem = Nothing

        newItem = New clsComboHolder
        newItem.ID = "1"
        newItem.Naziv = "Shema"
        cboServisi.Items.Add(newItem)
        newItem = Nothing

        newItem = New clsComboHolder
        newItem.ID = "2"
        newItem.Naziv = "Shema Ugovori"
        cboServisi.Items.Add(newItem)
        newItem = Nothing

        newItem = New clsComboHolder
        newItem.ID = "3"
        ' The handler for this item does nothing unless the company short name matches the one it
        ' checks.
        newItem.Naziv = "Import (BRITENEX)"
        cboServisi.Items.Add(newItem)
        newItem = Nothing

        '24.12.2023
        newItem = New clsComboHolder
        newItem.ID = "4"
        newItem.Naziv = "Zatvaranje Godine"
        cboServisi.Items.Add(newItem)
        newItem = Nothing

        '30.12.2023
        newItem = New clsComboHolder
        newItem.ID = "5"
        newItem.Naziv = "Raspodjele"
        cboServisi.Items.Add(newItem)
        newItem = Nothing

        '16.01.2024
        newItem = New clsComboHolder
        newItem.ID = "6"
        newItem.Naziv = "Import Naloga XML"
        cboServisi.Items.Add(newItem)
        newItem = Nothing

        '20.02.2024
        newItem = New clsComboHolder
        newItem.ID = "7"
        newItem.Naziv = "Shema Ugovori II"
        cboServisi.Items.Add(newItem)
        newItem = Nothing

        ' Selecting index 0 here fires the change handler, but myLoading is still True during
        ' Load, so nothing runs.
        If cboServisi.Items.Count > 0 Then
            'postavi na prvi = 0
            cboServisi.SelectedIndex = 0
        End If
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Runs the service matching the chosen index and then returns the combo to the placeholder.
    ''' The combo therefore works like a menu: choosing the same service twice runs it twice.
    ''' </summary>
    Private Sub cboServisi_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboServisi.SelectedIndexChanged
        ' This blocks services during Load and during the reset at the end of this handler.
        If myLoading Then Exit Sub
        Select Case cboServisi.SelectedIndex
            Case 1
                Servisi_Sheme()
            Case 2
                Servisi_Sheme_Ugovori()
            Case 3
                Servisi_Import_BRITENEX()
            Case 4
                Servisi_Zatvaranje_Godine()
            Case 5
                Servisi_Raspodjele()
            Case 6
                Servisi_Import_Naloga_XML()
            Case 7
                Servisi_Sheme_Ugovori_II()
            ' The placeholder has no action.
            Case 0
        End Select
        ' myLoading is raised around the reset so that setting index 0 does not re-enter this
        ' handler.
        myLoading = True
        cboServisi.SelectedIndex = 0
        myLoading = False
    End Sub

    ''' <summary>
    ''' Imports journal lines from an XML file chosen by the user. Each row of the first table read
    ''' from the file is inserted as an unposted line through GKMasterNew, and then the journal list
    ''' is reloaded.
    ''' </summary>
    Private Sub Servisi_Import_Naloga_XML()

        Dim filename As String = ""


        ' ofd is the form's open-file dialog. Its settings are reset on each call so an earlier
        ' file name is not kept.
        With ofd
            .DefaultExt = "xml"
            .Filter = "XML Files (*.xml)|*.xml"
            .Title = "Open XML file"
            .AddExtension = True
            .FileName = ""
        End With

        Cursor.Current = Cursors.Default


        ' If the user cancels the dialog, nothing is read or inserted.
        If ofd.ShowDialog() = DialogResult.OK Then
            filename = ofd.FileName

        Else
            Cursor.Current = Cursors.Default
            Exit Sub
        End If

        Dim myDSNew As New DataSet

        Try
            Dim settings As New XmlReaderSettings()
            ' DTDs are ignored and the resolver is cleared, so reading the file does not fetch any
            ' external resources it refers to.
            settings.DtdProcessing = DtdProcessing.Ignore
            settings.XmlResolver = Nothing
            Using reader As XmlReader = XmlReader.Create(filename, settings)
                ' Auto mode uses an inline schema if the file has one and otherwise infers tables
                ' and columns from the elements.
                myDSNew.ReadXml(reader, XmlReadMode.Auto)
            End Using
        Catch ex As Exception
            ' An unreadable or malformed file only shows the parser message; nothing has been
            ' written at this point.
            MsgBox(ex.Message)
            Exit Sub
        End Try

        Dim i As Integer = 0

        Dim mydt As New DataTable

        If myDSNew Is Nothing Then
            MsgBox("Neispravan XML")
            Exit Sub
        End If

        ' A file that yields no tables is rejected before any insert.
        If myDSNew.Tables.Count = 0 Then
            MsgBox("Neispravan XML")
            Exit Sub
        End If

        ' Only the first table is used. It must have the columns vrsta_naloga, broj_naloga,
        ' datum_naloga, konto, dokument, datum_dokumenta, duguje, potrazuje, opis_knjizenja and
        ' obrjed; the special-company path does not read vrsta_naloga, broj_naloga or obrjed.
        mydt = myDSNew.Tables(0).Copy
        myDSNew.Dispose()

        Dim CheckFirmaName As String
        CheckFirmaName = MojaFirma.ShortName.Trim

        Dim aBRITENEX As Boolean = False

        ' The short name is trimmed before the comparison here, while other methods compare it
        ' without trimming.
        If CheckFirmaName = "BRITENEX" Then aBRITENEX = True


        Dim broj_naloga As Integer = 0
        ' The next number for journal type PLAC is worked out once, before the loop. On the
        ' special-company path every imported row goes into that single journal.
        broj_naloga = PredloziSljedeciBrojNaloga("PLAC") 'klasican fizicki nalog

        Dim mySQL As String = ""

        mySQL = "GKMasterNew"

        ' One GKMasterNew call per XML row, each with a new command. The output ID parameter is
        ' required by the procedure, but its value is not read.
        For i = 0 To mydt.Rows.Count - 1


            Dim MySQLCommand1 As New SqlClient.SqlCommand(mySQL, AppGetDB)
            MySQLCommand1.CommandType = CommandType.StoredProcedure
            Dim prmNew As SqlClient.SqlParameter

            prmNew = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
            prmNew.Direction = ParameterDirection.Output
            MySQLCommand1.Parameters.Add(prmNew)
            prmNew = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)

            ' On the special-company path the type is fixed to PLAC. Otherwise the type and number
            ' come from each row, so one file can hold several journals.
            If aBRITENEX Then
                prmNew.Value = "PLAC"
            Else
                prmNew.Value = mydt.Rows(i)("vrsta_naloga")
            End If


            MySQLCommand1.Parameters.Add(prmNew)
            prmNew = New SqlClient.SqlParameter("@NALOG", SqlDbType.NVarChar, 16)
            If aBRITENEX Then
                prmNew.Value = broj_naloga
            Else
                prmNew.Value = mydt.Rows(i)("broj_naloga") 'broj_naloga
            End If

            MySQLCommand1.Parameters.Add(prmNew)
            prmNew = New SqlClient.SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            ' Journal and document dates are passed as they were read from the file and converted
            ' to smalldatetime by the client library.
            prmNew.Value = mydt.Rows(i)("datum_naloga")
            MySQLCommand1.Parameters.Add(prmNew)

            prmNew = New SqlClient.SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            prmNew.Value = mydt.Rows(i)("konto")
            MySQLCommand1.Parameters.Add(prmNew)
            prmNew = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            ' Imported lines get project 1, no partner and zero VAT fields, because the file has
            ' no columns for them.
            prmNew.Value = 1
            MySQLCommand1.Parameters.Add(prmNew)
            prmNew = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
            prmNew.Value = 0
            MySQLCommand1.Parameters.Add(prmNew)
            prmNew = New SqlClient.SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            prmNew.Value = mydt.Rows(i)("dokument")
            MySQLCommand1.Parameters.Add(prmNew)
            prmNew = New SqlClient.SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            prmNew.Value = mydt.Rows(i)("datum_dokumenta")
            MySQLCommand1.Parameters.Add(prmNew)

            prmNew = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
            prmNew.Value = mydt.Rows(i)("duguje")
            MySQLCommand1.Parameters.Add(prmNew)
            prmNew = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
            prmNew.Value = mydt.Rows(i)("potrazuje")
            MySQLCommand1.Parameters.Add(prmNew)
            prmNew = New SqlClient.SqlParameter("@PDVDa", SqlDbType.Float)
            prmNew.Value = 0
            MySQLCommand1.Parameters.Add(prmNew)
            prmNew = New SqlClient.SqlParameter("@PDVNe", SqlDbType.Float)
            prmNew.Value = 0
            MySQLCommand1.Parameters.Add(prmNew)
            prmNew = New SqlClient.SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            ' The same booking text is stored in both the local and English description.
            prmNew.Value = mydt.Rows(i)("opis_knjizenja")
            MySQLCommand1.Parameters.Add(prmNew)
            prmNew = New SqlClient.SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)

            prmNew.Value = ""
            MySQLCommand1.Parameters.Add(prmNew)
            prmNew = New SqlClient.SqlParameter("@TRANS", SqlDbType.Int)
            prmNew.Value = 0
            MySQLCommand1.Parameters.Add(prmNew)
            prmNew = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
            prmNew.Value = 0
            MySQLCommand1.Parameters.Add(prmNew)
            prmNew = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
            prmNew.Value = 0
            MySQLCommand1.Parameters.Add(prmNew)
            prmNew = New SqlClient.SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            prmNew.Value = mydt.Rows(i)("opis_knjizenja")
            MySQLCommand1.Parameters.Add(prmNew)

            prmNew = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)
            prmNew.Value = 0
            MySQLCommand1.Parameters.Add(prmNew)
            prmNew = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
            prmNew.Value = 0
            MySQLCommand1.Parameters.Add(prmNew)
            prmNew = New SqlClient.SqlParameter("@Knjizeno", SqlDbType.Bit)
            prmNew.Value = 0 'da se moze kasnije proknjizit
            MySQLCommand1.Parameters.Add(prmNew)
            prmNew = New SqlClient.SqlParameter("@SOE", SqlDbType.Int)
            prmNew.Value = 0
            MySQLCommand1.Parameters.Add(prmNew)

            prmNew = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Int)
            ' On the special-company path the unit is fixed to 1; otherwise it comes from the
            ' obrjed column.
            If aBRITENEX Then
                prmNew.Value = 1
            Else
                prmNew.Value = mydt.Rows(i)("obrjed")
            End If

            MySQLCommand1.Parameters.Add(prmNew)

            prmNew = New SqlClient.SqlParameter("@PDVPovrat", SqlDbType.Int)
            prmNew.Value = 0
            MySQLCommand1.Parameters.Add(prmNew)

            Try
                MySQLCommand1.ExecuteNonQuery()
            Catch ex As Exception
                ' If an insert fails, the error is shown and the method returns. Rows inserted
                ' before it stay in the table, and the list is not reloaded.
                MsgBox(ex.Message)
                Exit Sub
            End Try
            MySQLCommand1.Dispose()
        Next

        mydt.Dispose()
        ' The journals created by the import are unposted, so they show up when the unposted view
        ' is active.
        PopulateLB()

    End Sub
    ''' <summary>
    ''' Suggests the next number for a journal type as the highest stored NALOG plus one. For
    ''' example, a maximum of 41 gives 42. The year-based overload further down is picked when two
    ''' arguments are passed.
    ''' </summary>
    Private Function PredloziSljedeciBrojNaloga(VN As String) As Integer
        Dim result As Integer = 0
        Dim sSQL As String = ""
        ' The maximum covers every line of the type, posted or not, across all dates.
        sSQL = "SELECT MAX(NALOG) AS MMAX FROM dbo.tblGKMaster WHERE VNID=@VNID"

        Dim command As New SqlCommand(sSQL, AppGetDB)
        command.CommandType = CommandType.Text
        command.Parameters.Add("@VNID", SqlDbType.NVarChar, 4).Value = VN

        Dim dr As SqlClient.SqlDataReader
        dr = command.ExecuteReader
        command.Dispose()
        ' MAX returns a single row, so the loop reads one value.
        While dr.Read
            result = NullToNula(dr(0))
        End While
        dr.Close()

        ' When NullToNula turns a null maximum into zero, the first journal of a type gets number
        ' 1.
        result = result + 1
        Return result

    End Function

    ''' <summary>
    ''' Opens the allocation form, but only when the company short name matches exactly; for any
    ''' other company the choice does nothing.
    ''' </summary>
    Private Sub Servisi_Raspodjele()
        If MojaFirma.ShortName = "BRITENEX" Then
            Try
                ' Any open instance is closed first, and errors from that are ignored. The form is
                ' then shown with this form as owner and brought to the front. The other service
                ' methods and Novi follow the same pattern.
                RaspodjeleForm.Close()
            Catch
            End Try

            RaspodjeleForm.Owner = Me
            RaspodjeleForm.Show()
            RaspodjeleForm.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Opens the scheme form with the usual close-then-show pattern.
    ''' </summary>
    Private Sub Servisi_Sheme()
        Try
            GKShemaForm.Close()
        Catch ex As Exception
        End Try

        GKShemaForm.Owner = Me
        GKShemaForm.Show()
        GKShemaForm.BringToFront()
    End Sub

    ''' <summary>
    ''' Localisation 3 opens GKSingleBEEP. Every other localisation opens GKShemaUgovoriForm.
    ''' </summary>
    Private Sub Servisi_Sheme_Ugovori()
        If MojaFirma.Lokalizacija = 3 Then
            Try
                GKSingleBEEP.Close()
            Catch ex As Exception
            End Try
            GKSingleBEEP.Owner = Me
            GKSingleBEEP.Show()
            GKSingleBEEP.BringToFront()
        Else
            Try
                GKShemaUgovoriForm.Close()
            Catch ex As Exception
            End Try
            GKShemaUgovoriForm.Owner = Me
            GKShemaUgovoriForm.Show()
            GKShemaUgovoriForm.BringToFront()
        End If

    End Sub
    ''' <summary>
    ''' Opens the second contract-scheme form with the same close-then-show pattern.
    ''' </summary>
    Private Sub Servisi_Sheme_Ugovori_II()
        Try
            GKShemaUgovori2.Close()
        Catch
        End Try

        GKShemaUgovori2.Owner = Me
        GKShemaUgovori2.Show()
        GKShemaUgovori2.BringToFront()
    End Sub

    ''' <summary>
    ''' Opens the import form for the journal selected in LB, only for the matching company. It
    ''' needs a selected journal, because type, number and date are handed to the import form before
    ''' it is shown.
    ''' </summary>
    Private Sub Servisi_Import_BRITENEX()
        If MojaFirma.ShortName = "BRITENEX" Then
            Dim VN As String = ""
            Dim NALOG As String = ""
            Dim DATNALOG As Date = Nothing
            ' With no journal selected, the import form is not opened.
            If LB.SelectedItems.Count = 0 Then
                Exit Sub
            Else
                VN = LB.SelectedItems(0).Text
                NALOG = LB.SelectedItems(0).SubItems(1).Text
                ' The date text from LB is converted implicitly to Date using the current culture,
                ' the same culture PopulateLB used when it turned the stored date into text.
                DATNALOG = LB.SelectedItems(0).SubItems(2).Text
            End If

            Try
                GKImportBRITENEX.Close()
            Catch ex As Exception
            End Try
            GKImportBRITENEX.Owner = Me
            GKImportBRITENEX.VN = VN
            GKImportBRITENEX.NALOG = NALOG
            GKImportBRITENEX.DATNALOG = DATNALOG
            ' The import form calls this delegate back, so the lines of the selected journal are
            ' reloaded when it reports back.
            GKImportBRITENEX.MyCallBack = New PrenesiDelegat(AddressOf BRITENEXCallBack)
            GKImportBRITENEX.Show()
            GKImportBRITENEX.BringToFront()

        End If
    End Sub

    ''' <summary>
    ''' Only reloads LV; the text passed by the import form is not used.
    ''' </summary>
    Private Sub BRITENEXCallBack(ByVal Teskt As String)
        PopulateLV()

    End Sub

    ''' <summary>
    ''' Closes a business year. It asks for the year and creates one unposted journal of type ZATG
    ''' dated 31 December. The journal clears account class 7 and subclass 81 against 791111, and
    ''' class 6 and subclass 82 against 691111, with one line per account and project and one
    ''' offsetting line per group. Both lists are then reloaded.
    ''' </summary>
    Private Sub Servisi_Zatvaranje_Godine()
        Dim sGod As String = ""
        ' InputBox returns an empty string when cancelled, and that is caught by the first check.
        sGod = InputBox("Unesite poslovnu godinu koju zatvarate:", "GODINA")

        If sGod = "" Then
            MsgBox("Nije unešena godina ispravno")
            Exit Sub
        End If
        If Not IsNumeric(sGod) Then
            MsgBox("Nije unešena godina ispravno")
            Exit Sub

        End If

        ' The year must be between 1990 and 2090 inclusive. This also guarantees a four-digit year
        ' for the Substring in the numbering overload.
        If CInt(sGod) < 1990 Or CInt(sGod) > 2090 Then
            MsgBox("Nije unešena godina ispravno")
            Exit Sub
        End If


        Dim iGod As Integer = CInt(sGod)


        '1. PRVI NALOG 7
        Dim sSQL As String = ""
        Dim mySQLCommand As SqlClient.SqlCommand
        Dim myParam As SqlClient.SqlParameter


        Dim SQLCommand As SqlClient.SqlCommand
        Dim dt As DataTable
        Dim i As Integer = 0
        ' Four running totals, one per group, accumulate the raw sums so that each offsetting line
        ' mirrors the group it closes.
        Dim ControllingD As Decimal = 0.0
        Dim ControllingP As Decimal = 0.0
        Dim RashodiD As Decimal = 0.0
        Dim RashodiP As Decimal = 0.0

        Dim MyVNID As Object = "ZATG" 'Zatvaranje godine
        ' The two-argument overload turns the year into the journal number. For year 2023 it
        ' returns the text 23001, which is later passed to the Int NALOG parameter.
        Dim MyNalog As String = PredloziSljedeciBrojNaloga(CStr(iGod), CStr(MyVNID))
        ' Fixed unit and project values used on the offsetting lines. The per-account lines take
        ' their project from the grouped query.
        Dim ObrJedID = 1
        Dim MyProjectID As Integer = 1
        ' The journal and document dates are both the last day of the entered year. For example,
        ' 2023 gives 31 December 2023.
        Dim MyDate As Date = CDate(iGod.ToString & "-12-31")


        ' The caption shows progress, because the UI is not refreshed while the inserts run.
        Me.Text = "Obrađujem 7 ..."

        ' Sums the credit side of every class 7 account per account and project for the calendar
        ' year of DATNALOG, whatever the posting state. 791111 is left out because it is the
        ' account that receives the totals.
        sSQL = "SELECT KONTO, PROJECTID, SUM(POTRAZUJE) AS POT FROM tblGKMaster WHERE LEFT(KONTO,1)='7' AND YEAR(DATNALOG)=@God AND KONTO<>'791111' "
        sSQL = sSQL & " GROUP BY KONTO, PROJECTID "

        SQLCommand = New SqlClient.SqlCommand(sSQL, AppGetDB)
        SQLCommand.CommandType = CommandType.Text
        SQLCommand.Parameters.Add("@God", SqlDbType.Int).Value = iGod
        Dim da As New SqlClient.SqlDataAdapter(SQLCommand)
        dt = New DataTable
        da.Fill(dt)
        da.Dispose()
        SQLCommand.Dispose()

        ' Each group row becomes a ZATG line with its credit sum moved to the debit side, which
        ' brings that account and project to zero for the year.
        For i = 0 To dt.Rows.Count - 1
            sSQL = "GKMasterNew"

            mySQLCommand = New SqlClient.SqlCommand(sSQL, AppGetDB)
            mySQLCommand.CommandType = CommandType.StoredProcedure

            myParam = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
            myParam.Direction = ParameterDirection.Output
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            myParam.Value = MyVNID
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
            myParam.Value = MyNalog
            mySQLCommand.Parameters.Add(myParam)

            myParam = New SqlClient.SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            myParam.Value = MyDate
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@KONTO", SqlDbType.NVarChar, 16)

            myParam.Value = dt.Rows(i)("KONTO")
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)


            myParam.Value = dt.Rows(i)("PROJECTID")
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
            myParam.Value = 0
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@DOK", SqlDbType.NVarChar, 32)

            ' The journal number also serves as the document number of every closing line.
            myParam.Value = MyNalog
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            myParam.Value = MyDate
            mySQLCommand.Parameters.Add(myParam)

            myParam = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
            ' The sum is rounded to two decimals through FormatNumber before it is stored.
            myParam.Value = FormatNumber(CDbl(dt.Rows(i)("POT")), 2)
            mySQLCommand.Parameters.Add(myParam)

            myParam = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
            myParam.Value = 0D
            mySQLCommand.Parameters.Add(myParam)

            myParam = New SqlClient.SqlParameter("@PDVDa", SqlDbType.Float)
            myParam.Value = 0D
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@PDVNe", SqlDbType.Float)
            myParam.Value = 0D
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            ' Local and English descriptions are fixed texts; the local one carries the year.
            myParam.Value = "Zaključna knjiženja " & iGod.ToString
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)

            myParam.Value = ""
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@TRANS", SqlDbType.Int)
            myParam.Value = 0
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
            myParam.Value = 0
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
            myParam.Value = 0
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            myParam.Value = "Final post"
            mySQLCommand.Parameters.Add(myParam)

            myParam = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)
            myParam.Value = 0
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
            myParam.Value = 0
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@Knjizeno", SqlDbType.Bit)
            ' All closing lines are created unposted, so they can be checked and posted later
            ' through Knjizi.
            myParam.Value = 0
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@SOE", SqlDbType.Int)
            myParam.Value = 0
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Int)

            myParam.Value = ObrJedID
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@PDVPovrat", SqlDbType.Int)
            myParam.Value = 0
            mySQLCommand.Parameters.Add(myParam)

            ' Every group row is inserted, even when its sum is zero. Only the offsetting lines
            ' are skipped on zero.
            mySQLCommand.ExecuteNonQuery()
            mySQLCommand.Dispose()

            ' The unrounded sum is added up, so the offsetting line can differ by rounding from
            ' the total of the rounded lines above.
            ControllingD = ControllingD + dt.Rows(i)("POT")

        Next
        dt.Dispose()

        ' The offsetting line for class 7 credits 791111 with the total that was moved to debit.
        ' For example, sums of 100.00 and 50.00 give debits of 100.00 and 50.00 and a credit of
        ' 150.00 on 791111 under project 1.
        sSQL = "GKMasterNew"

        mySQLCommand = New SqlClient.SqlCommand(sSQL, AppGetDB)
        mySQLCommand.CommandType = CommandType.StoredProcedure

        myParam = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
        myParam.Direction = ParameterDirection.Output
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
        myParam.Value = MyVNID
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
        myParam.Value = MyNalog
        mySQLCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
        myParam.Value = MyDate
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@KONTO", SqlDbType.NVarChar, 16)

        myParam.Value = "791111"
        mySQLCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)

        myParam.Value = MyProjectID '1
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
        myParam.Value = 0
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@DOK", SqlDbType.NVarChar, 32)

        myParam.Value = MyNalog
        mySQLCommand.Parameters.Add(myParam)


        myParam = New SqlClient.SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
        myParam.Value = MyDate
        mySQLCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
        myParam.Value = 0D
        mySQLCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
        myParam.Value = FormatNumber(ControllingD, 2)
        mySQLCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@PDVDa", SqlDbType.Float)
        myParam.Value = 0D
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@PDVNe", SqlDbType.Float)
        myParam.Value = 0D
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
        myParam.Value = "Zaključna knjiženja " & iGod.ToString
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
        myParam.Value = ""
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@TRANS", SqlDbType.Int)
        myParam.Value = 0
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
        myParam.Value = 0
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
        myParam.Value = 0
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
        myParam.Value = "Final post"
        mySQLCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)

        myParam.Value = 0
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
        myParam.Value = 0
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@Knjizeno", SqlDbType.Bit)
        myParam.Value = 0
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@SOE", SqlDbType.Int)
        myParam.Value = 0
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Int)
        myParam.Value = ObrJedID

        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@PDVPovrat", SqlDbType.Int)
        myParam.Value = 0
        mySQLCommand.Parameters.Add(myParam)


        ' With no class 7 activity, the offsetting line is not written.
        If ControllingD <> 0 Then
            mySQLCommand.ExecuteNonQuery()
        End If
        mySQLCommand.Dispose()

        ' The second group mirrors the first for class 6, using debits instead of credits.
        Me.Text = "Obrađujem 6 ..."

        ' Sums the debit side of every class 6 account per account and project for the year,
        ' leaving out 691111, which receives the total.
        sSQL = "SELECT KONTO, PROJECTID, SUM(DUGUJE) AS DUG FROM tblGKMaster WHERE LEFT(KONTO,1)='6' AND YEAR(DATNALOG)=@God AND KONTO<>'691111' "
        sSQL = sSQL & " GROUP BY KONTO, PROJECTID "

        SQLCommand = New SqlClient.SqlCommand(sSQL, AppGetDB)
        SQLCommand.CommandType = CommandType.Text
        SQLCommand.Parameters.Add("@God", SqlDbType.Int).Value = iGod
        da = New SqlClient.SqlDataAdapter(SQLCommand)
        dt = New DataTable
        da.Fill(dt)
        da.Dispose()
        SQLCommand.Dispose()

        For i = 0 To dt.Rows.Count - 1
            sSQL = "GKMasterNew"

            mySQLCommand = New SqlClient.SqlCommand(sSQL, AppGetDB)
            mySQLCommand.CommandType = CommandType.StoredProcedure

            myParam = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
            myParam.Direction = ParameterDirection.Output
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            myParam.Value = MyVNID
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
            myParam.Value = MyNalog
            mySQLCommand.Parameters.Add(myParam)

            myParam = New SqlClient.SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            myParam.Value = MyDate
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@KONTO", SqlDbType.NVarChar, 16)

            myParam.Value = dt.Rows(i)("KONTO")
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            myParam.Value = dt.Rows(i)("PROJECTID")
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
            myParam.Value = 0
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@DOK", SqlDbType.NVarChar, 32)

            myParam.Value = MyNalog
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            myParam.Value = MyDate
            mySQLCommand.Parameters.Add(myParam)

            myParam = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
            myParam.Value = 0D
            mySQLCommand.Parameters.Add(myParam)

            myParam = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
            ' The debit sum is stored as a credit, bringing the account and project to zero.
            myParam.Value = FormatNumber(CDbl(dt.Rows(i)("DUG")), 2)
            mySQLCommand.Parameters.Add(myParam)

            myParam = New SqlClient.SqlParameter("@PDVDa", SqlDbType.Float)
            myParam.Value = 0D
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@PDVNe", SqlDbType.Float)
            myParam.Value = 0D
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            myParam.Value = "Zaključna knjiženja " & iGod.ToString
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)

            myParam.Value = ""
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@TRANS", SqlDbType.Int)
            myParam.Value = 0
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
            myParam.Value = 0
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
            myParam.Value = 0
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            myParam.Value = "Final post"
            mySQLCommand.Parameters.Add(myParam)

            myParam = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)
            myParam.Value = 0
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
            myParam.Value = 0
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@Knjizeno", SqlDbType.Bit)
            myParam.Value = 0
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@SOE", SqlDbType.Int)
            myParam.Value = 0
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Int)

            myParam.Value = ObrJedID
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@PDVPovrat", SqlDbType.Int)
            myParam.Value = 0
            mySQLCommand.Parameters.Add(myParam)

            mySQLCommand.ExecuteNonQuery()
            mySQLCommand.Dispose()

            ' The unrounded sum is added up for the 691111 offsetting line.
            ControllingP = ControllingP + dt.Rows(i)("DUG")

        Next
        dt.Dispose()

        ' The offsetting line for class 6 debits 691111 with the total, so the class 6 lines and
        ' this line balance.
        sSQL = "GKMasterNew"

        mySQLCommand = New SqlClient.SqlCommand(sSQL, AppGetDB)
        mySQLCommand.CommandType = CommandType.StoredProcedure

        myParam = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
        myParam.Direction = ParameterDirection.Output
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
        myParam.Value = MyVNID
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
        myParam.Value = MyNalog
        mySQLCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
        myParam.Value = MyDate
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@KONTO", SqlDbType.NVarChar, 16)

        myParam.Value = "691111"
        mySQLCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)

        myParam.Value = MyProjectID '1
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
        myParam.Value = 0
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@DOK", SqlDbType.NVarChar, 32)

        myParam.Value = MyNalog
        mySQLCommand.Parameters.Add(myParam)


        myParam = New SqlClient.SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
        myParam.Value = MyDate
        mySQLCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
        myParam.Value = FormatNumber(ControllingP, 2)
        mySQLCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
        myParam.Value = 0D
        mySQLCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@PDVDa", SqlDbType.Float)
        myParam.Value = 0D
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@PDVNe", SqlDbType.Float)
        myParam.Value = 0D
        mySQLCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
        myParam.Value = "Zaključna knjiženja " & iGod.ToString
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
        myParam.Value = ""
        mySQLCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@TRANS", SqlDbType.Int)
        myParam.Value = 0
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
        myParam.Value = 0
        mySQLCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
        myParam.Value = 0
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
        myParam.Value = "Final post"
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)

        myParam.Value = 0
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
        myParam.Value = 0
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@Knjizeno", SqlDbType.Bit)


        myParam.Value = 0
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@SOE", SqlDbType.Int)
        myParam.Value = 0
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Int)
        myParam.Value = ObrJedID

        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@PDVPovrat", SqlDbType.Int)
        myParam.Value = 0
        mySQLCommand.Parameters.Add(myParam)

        ' The offsetting line is written only when there was class 6 activity.
        If ControllingP <> 0 Then
            mySQLCommand.ExecuteNonQuery()
        End If

        mySQLCommand.Dispose()

        ' The third group closes subclass 81 the same way as class 7, using its credit sums.
        Me.Text = "Obrađujem 81 ..."

        ' Unlike the class 7 query, this one excludes no account; it takes every account starting
        ' with 81 for the year.
        sSQL = "SELECT KONTO, PROJECTID, SUM(POTRAZUJE) AS POT FROM tblGKMaster WHERE LEFT(KONTO,2)='81' AND YEAR(DATNALOG)=@God  "
        sSQL = sSQL & " GROUP BY KONTO, PROJECTID "

        SQLCommand = New SqlClient.SqlCommand(sSQL, AppGetDB)
        SQLCommand.CommandType = CommandType.Text
        SQLCommand.Parameters.Add("@God", SqlDbType.Int).Value = iGod
        da = New SqlClient.SqlDataAdapter(SQLCommand)
        dt = New DataTable
        da.Fill(dt)
        da.Dispose()
        SQLCommand.Dispose()

        For i = 0 To dt.Rows.Count - 1
            sSQL = "GKMasterNew"

            mySQLCommand = New SqlClient.SqlCommand(sSQL, AppGetDB)
            mySQLCommand.CommandType = CommandType.StoredProcedure

            myParam = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
            myParam.Direction = ParameterDirection.Output
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            myParam.Value = MyVNID
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
            myParam.Value = MyNalog
            mySQLCommand.Parameters.Add(myParam)

            myParam = New SqlClient.SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            myParam.Value = MyDate
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@KONTO", SqlDbType.NVarChar, 16)

            myParam.Value = dt.Rows(i)("KONTO")
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            myParam.Value = dt.Rows(i)("PROJECTID")
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
            myParam.Value = 0
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@DOK", SqlDbType.NVarChar, 32)

            myParam.Value = MyNalog
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            myParam.Value = MyDate
            mySQLCommand.Parameters.Add(myParam)

            myParam = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
            ' Credit sums are moved to the debit side, with the same rounding as above.
            myParam.Value = FormatNumber(CDbl(dt.Rows(i)("POT")), 2)
            mySQLCommand.Parameters.Add(myParam)

            myParam = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
            myParam.Value = 0D
            mySQLCommand.Parameters.Add(myParam)

            myParam = New SqlClient.SqlParameter("@PDVDa", SqlDbType.Float)
            myParam.Value = 0D
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@PDVNe", SqlDbType.Float)
            myParam.Value = 0D
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            myParam.Value = "Zaključna knjiženja " & iGod.ToString
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)

            myParam.Value = ""
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@TRANS", SqlDbType.Int)
            myParam.Value = 0
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
            myParam.Value = 0
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
            myParam.Value = 0
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            myParam.Value = "Final post"
            mySQLCommand.Parameters.Add(myParam)

            myParam = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)
            myParam.Value = 0
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
            myParam.Value = 0
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@Knjizeno", SqlDbType.Bit)
            myParam.Value = 0
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@SOE", SqlDbType.Int)
            myParam.Value = 0
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Int)

            myParam.Value = ObrJedID
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@PDVPovrat", SqlDbType.Int)
            myParam.Value = 0
            mySQLCommand.Parameters.Add(myParam)

            mySQLCommand.ExecuteNonQuery()
            mySQLCommand.Dispose()

            ' The running total for subclass 81 feeds the second offsetting line on 791111.
            RashodiD = RashodiD + dt.Rows(i)("POT")

        Next
        dt.Dispose()

        ' A separate credit line on 791111 balances subclass 81. It is not merged with the class 7
        ' offsetting line.
        sSQL = "GKMasterNew"

        mySQLCommand = New SqlClient.SqlCommand(sSQL, AppGetDB)
        mySQLCommand.CommandType = CommandType.StoredProcedure

        myParam = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
        myParam.Direction = ParameterDirection.Output
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
        myParam.Value = MyVNID
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
        myParam.Value = MyNalog
        mySQLCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
        myParam.Value = MyDate
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@KONTO", SqlDbType.NVarChar, 16)

        myParam.Value = "791111"
        mySQLCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
        myParam.Value = MyProjectID '1
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
        myParam.Value = 0
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@DOK", SqlDbType.NVarChar, 32)

        myParam.Value = MyNalog
        mySQLCommand.Parameters.Add(myParam)


        myParam = New SqlClient.SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
        myParam.Value = MyDate
        mySQLCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
        myParam.Value = 0D
        mySQLCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
        myParam.Value = FormatNumber(RashodiD, 2)
        mySQLCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@PDVDa", SqlDbType.Float)
        myParam.Value = 0D
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@PDVNe", SqlDbType.Float)
        myParam.Value = 0D
        mySQLCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
        myParam.Value = "Zaključna knjiženja " & iGod.ToString
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
        myParam.Value = ""
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@TRANS", SqlDbType.Int)
        myParam.Value = 0
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
        myParam.Value = 0
        mySQLCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
        myParam.Value = 0
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
        myParam.Value = "Final post"
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)

        myParam.Value = 0
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
        myParam.Value = 0
        mySQLCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@Knjizeno", SqlDbType.Bit)
        myParam.Value = 0
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@SOE", SqlDbType.Int)
        myParam.Value = 0
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Int)
        myParam.Value = ObrJedID

        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@PDVPovrat", SqlDbType.Int)
        myParam.Value = 0
        mySQLCommand.Parameters.Add(myParam)

        ' It is skipped when subclass 81 had no activity.
        If RashodiD <> 0 Then
            mySQLCommand.ExecuteNonQuery()
        End If

        mySQLCommand.Dispose()

        ' The last group closes subclass 82 like class 6, using its debit sums.
        Me.Text = "Obrađujem 82 ..."

        ' Every account starting with 82 is included for the year, with no exclusion.
        sSQL = "SELECT KONTO, PROJECTID, SUM(DUGUJE) AS DUG FROM tblGKMaster WHERE LEFT(KONTO,2)='82' AND YEAR(DATNALOG)=@God  "
        sSQL = sSQL & " GROUP BY KONTO, PROJECTID "

        SQLCommand = New SqlClient.SqlCommand(sSQL, AppGetDB)
        SQLCommand.CommandType = CommandType.Text
        SQLCommand.Parameters.Add("@God", SqlDbType.Int).Value = iGod
        da = New SqlClient.SqlDataAdapter(SQLCommand)
        dt = New DataTable
        da.Fill(dt)
        da.Dispose()
        SQLCommand.Dispose()

        For i = 0 To dt.Rows.Count - 1
            sSQL = "GKMasterNew"

            mySQLCommand = New SqlClient.SqlCommand(sSQL, AppGetDB)
            mySQLCommand.CommandType = CommandType.StoredProcedure

            myParam = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
            myParam.Direction = ParameterDirection.Output
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            myParam.Value = MyVNID
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
            myParam.Value = MyNalog
            mySQLCommand.Parameters.Add(myParam)

            myParam = New SqlClient.SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            myParam.Value = MyDate
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@KONTO", SqlDbType.NVarChar, 16)

            myParam.Value = dt.Rows(i)("KONTO")
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            myParam.Value = dt.Rows(i)("PROJECTID")
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
            myParam.Value = 0
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@DOK", SqlDbType.NVarChar, 32)

            myParam.Value = MyNalog
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            myParam.Value = MyDate
            mySQLCommand.Parameters.Add(myParam)

            myParam = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
            myParam.Value = 0D
            mySQLCommand.Parameters.Add(myParam)

            myParam = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
            ' Debit sums become credits on the closing lines.
            myParam.Value = FormatNumber(CDbl(dt.Rows(i)("DUG")), 2)
            mySQLCommand.Parameters.Add(myParam)

            myParam = New SqlClient.SqlParameter("@PDVDa", SqlDbType.Float)
            myParam.Value = 0D
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@PDVNe", SqlDbType.Float)
            myParam.Value = 0D
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            myParam.Value = "Zaključna knjiženja " & iGod.ToString
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)

            myParam.Value = ""
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@TRANS", SqlDbType.Int)
            myParam.Value = 0
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
            myParam.Value = 0
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
            myParam.Value = 0
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            myParam.Value = "Final post"
            mySQLCommand.Parameters.Add(myParam)

            myParam = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)
            myParam.Value = 0
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
            myParam.Value = 0
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@Knjizeno", SqlDbType.Bit)
            myParam.Value = 0
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@SOE", SqlDbType.Int)
            myParam.Value = 0
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Int)

            myParam.Value = ObrJedID
            mySQLCommand.Parameters.Add(myParam)
            myParam = New SqlClient.SqlParameter("@PDVPovrat", SqlDbType.Int)
            myParam.Value = 0
            mySQLCommand.Parameters.Add(myParam)

            mySQLCommand.ExecuteNonQuery()
            mySQLCommand.Dispose()

            ' The running total for subclass 82 feeds the second offsetting line on 691111.
            RashodiP = RashodiP + dt.Rows(i)("DUG")

        Next
        dt.Dispose()

        ' A separate debit line on 691111 balances subclass 82.
        sSQL = "GKMasterNew"

        mySQLCommand = New SqlClient.SqlCommand(sSQL, AppGetDB)
        mySQLCommand.CommandType = CommandType.StoredProcedure

        myParam = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
        myParam.Direction = ParameterDirection.Output
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
        myParam.Value = MyVNID
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
        myParam.Value = MyNalog
        mySQLCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
        myParam.Value = MyDate
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@KONTO", SqlDbType.NVarChar, 16)

        myParam.Value = "691111"
        mySQLCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
        myParam.Value = MyProjectID '1
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
        myParam.Value = 0
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@DOK", SqlDbType.NVarChar, 32)

        myParam.Value = MyNalog
        mySQLCommand.Parameters.Add(myParam)


        myParam = New SqlClient.SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
        myParam.Value = MyDate
        mySQLCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
        myParam.Value = FormatNumber(RashodiP, 2)
        mySQLCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
        myParam.Value = 0D
        mySQLCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@PDVDa", SqlDbType.Float)
        myParam.Value = 0D
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@PDVNe", SqlDbType.Float)
        myParam.Value = 0D
        mySQLCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
        myParam.Value = "Zaključna knjiženja " & iGod.ToString
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
        myParam.Value = ""
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@TRANS", SqlDbType.Int)
        myParam.Value = 0
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
        myParam.Value = 0
        mySQLCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
        myParam.Value = 0
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
        myParam.Value = "Final post"
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)

        myParam.Value = 0
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
        myParam.Value = 0
        mySQLCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@Knjizeno", SqlDbType.Bit)
        myParam.Value = 0
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@SOE", SqlDbType.Int)
        myParam.Value = 0
        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Int)
        myParam.Value = ObrJedID

        mySQLCommand.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@PDVPovrat", SqlDbType.Int)
        myParam.Value = 0
        mySQLCommand.Parameters.Add(myParam)

        ' It is skipped when subclass 82 had no activity.
        If RashodiP <> 0 Then
            mySQLCommand.ExecuteNonQuery()
        End If

        mySQLCommand.Dispose()

        Me.Text = "Repopulate..."
        ' The new ZATG journal is unposted, so it appears in LB only while the unposted view is
        ' active.
        PopulateLB()
        PopulateLV()

        ' Restores the resource title after the progress captions.
        Me.Text = myTitle

    End Sub

    ''' <summary>
    ''' A left click opens an empty line form through Novi.
    ''' </summary>
    Private Sub cmdNew_Click(sender As Object, e As EventArgs) Handles cmdNew.Click
        Novi()
    End Sub

    ''' <summary>
    ''' A right click opens an empty line form and then has it copy values from the last line,
    ''' through Novi_Nastavi. The button is matched by the name of the MouseButtons value.
    ''' </summary>
    Private Sub cmdNew_MouseDown(sender As Object, e As MouseEventArgs) Handles cmdNew.MouseDown
        If e.Button.ToString = "Right" Then
            Novi_Nastavi()

        End If
    End Sub

    Private Sub cmdModify_Click(sender As Object, e As EventArgs) Handles cmdModify.Click
        Modify()
    End Sub

    ''' <summary>
    ''' InfoForm is asked to reload its list before this form closes, and any error from that call
    ''' is ignored.
    ''' </summary>
    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Try
            InfoForm.PopulateLV()
        Catch ex As Exception
        End Try
        Sviraj("IZLAZ")
        Me.Close()

    End Sub


    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        DeleteStavku()
    End Sub


    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        Print()
    End Sub

    Private Sub cmdPost_Click(sender As Object, e As EventArgs) Handles cmdPost.Click
        Knjizi()
    End Sub

    ''' <summary>
    ''' Opens the selected line for editing in GKSingleForm. The line ID is passed through its
    ''' lblCode label.
    ''' </summary>
    Private Sub Modify()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        ' Summary rows carry -1 and cannot be edited.
        If LV.SelectedItems(0).Text = "-1" Then Exit Sub
        ' The read-only check comes after the selection checks, so read-only users simply get no
        ' response.
        If MyReadOnly Then Exit Sub

        Try
            GKSingleForm.Close()
        Catch ex As Exception
        End Try

        GKSingleForm.Owner = Me
        ' The edit form reads the line ID from this label. The text -1 in the same label means a
        ' new line, as in Novi.
        GKSingleForm.lblCode.Text = LV.SelectedItems(0).Text
        GKSingleForm.Show()
        GKSingleForm.BringToFront()
    End Sub

    ''' <summary>
    ''' Switches between the unposted and posted views, changes LB's colour to match, reloads both
    ''' lists and then reapplies rights.
    ''' </summary>
    Private Sub cbKnjizeno_CheckedChanged(sender As Object, e As EventArgs) Handles cbKnjizeno.CheckedChanged
        If cbKnjizeno.Checked = False Then
            LB.BackColor = Color.LightBlue
        Else
            LB.BackColor = Color.LightYellow
        End If

        PopulateLB()
        PopulateLV()
        ' UserRights runs last and reads the new checkbox state, so the posted view always ends up
        ' read-only.
        UserRights()
    End Sub


    ''' <summary>
    ''' Every selection change in LB reloads the lines, including the selection set inside
    ''' PopulateLB.
    ''' </summary>
    Private Sub LB_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LB.SelectedIndexChanged
        PopulateLV()
    End Sub

    Private Sub LV_DoubleClick(sender As Object, e As EventArgs) Handles LV.DoubleClick
        ' Modify repeats this check and also skips summary rows.
        If LV.SelectedItems.Count = 0 Then Exit Sub

        Modify()
    End Sub


    ''' <summary>
    ''' Delete removes the selected lines and Enter edits the first selected one. Both are blocked
    ''' in read-only mode by the methods they call.
    ''' </summary>
    Private Sub LV_KeyDown(sender As Object, e As KeyEventArgs) Handles LV.KeyDown
        If LV.SelectedItems.Count = 0 Then Exit Sub

        If e.KeyCode = Keys.Delete Then
            DeleteStavku()
        ElseIf e.KeyCode = Keys.Enter Then
            Modify()
        End If
    End Sub

    ''' <summary>
    ''' Delete in LB removes the whole selected journal through DeleteNalog.
    ''' </summary>
    Private Sub LB_KeyDown(sender As Object, e As KeyEventArgs) Handles LB.KeyDown
        If LB.SelectedItems.Count = 0 Then Exit Sub

        If e.KeyCode = Keys.Delete Then
            DeleteNalog()
        End If
    End Sub

    ''' <summary>
    ''' Deletes the unposted lines of the selected journal after the user confirms, then reloads the
    ''' journal list.
    ''' </summary>
    Private Sub DeleteNalog()
        If LB.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly Then Exit Sub

        ' The prompt shows the journal as type-number (date). ShowYesNo records the answer in
        ' gYesNo.
        ShowYesNo(JeziciStuff.LoadRes(58), LB.SelectedItems(0).Text & "-" & LB.SelectedItems(0).SubItems(1).Text & " (" & LB.SelectedItems(0).SubItems(2).Text & ")", JeziciStuff.LoadRes(128))  'Brisanje 
        If gYesNo Then
            Dim sSQL As String = ""
            ' This removes every unposted line with this type and number, whatever its date.
            ' It runs only when the view is not read-only.
            sSQL = "DELETE FROM dbo.tblGKMaster WHERE VNID=@VNID AND NALOG=@NALOG AND Knjizeno=0"
            Dim command As New SqlClient.SqlCommand(sSQL, AppGetDB)
            command.CommandType = CommandType.Text
            command.Parameters.Add("@VNID", SqlDbType.NVarChar, 4).Value = LB.SelectedItems(0).Text
            ' The number text from LB is converted to the Int parameter.
            command.Parameters.Add("@NALOG", SqlDbType.Int).Value = LB.SelectedItems(0).SubItems(1).Text

            command.ExecuteNonQuery()
            command.Dispose()

            ' The log entry is written before PopulateLB, because PopulateLB clears LB and the
            ' entry reads the type and number from the selected row.
            Log("Delete General Ledger Journal:" & LB.SelectedItems(0).Text & "-" & LB.SelectedItems(0).SubItems(1).Text)
            PopulateLB()
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected lines by ID after confirmation, then reloads LV. One selected line gets
    ''' a prompt naming it, and several get a general prompt.
    ''' </summary>
    Private Sub DeleteStavku()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        ' Only the first selected item is checked for the summary marker.
        If LV.SelectedItems(0).Text = "-1" Then Exit Sub
        If MyReadOnly Then Exit Sub

        If LV.SelectedItems.Count = 1 Then
            ' The prompt names the account number and account name of the line.
            ShowYesNo(JeziciStuff.LoadRes(58), LV.SelectedItems(0).SubItems(1).Text & "-" & LV.SelectedItems(0).SubItems(2).Text, JeziciStuff.LoadRes(127))  'Brisanje 
            If gYesNo Then

                Dim sSQL As String = ""

                sSQL = "DELETE FROM dbo.tblGKMaster WHERE ID=@ID"
                Dim command As New SqlClient.SqlCommand(sSQL, AppGetDB)
                command.CommandType = CommandType.Text
                ' The ID comes from the item text, which PopulateLV filled from the ID column.
                command.Parameters.Add("@ID", SqlDbType.Int).Value = LV.SelectedItems(0).Text

                command.ExecuteNonQuery()
                command.Dispose()
            Else
                Exit Sub
            End If
        Else
            ' Several selected lines get one general confirmation instead of one per line.
            ShowYesNo(JeziciStuff.LoadRes(949), "", JeziciStuff.LoadRes(127))  'Brisanje 
            If gYesNo Then

                ' LV is not reloaded until after the loop, so the selection and the index stay
                ' stable while each ID is deleted.
                For i = 0 To LV.SelectedItems.Count - 1
                    Dim sSQL As String = ""

                    sSQL = "DELETE FROM dbo.tblGKMaster WHERE ID=@ID"
                    Dim command As New SqlClient.SqlCommand(sSQL, AppGetDB)
                    command.CommandType = CommandType.Text
                    command.Parameters.Add("@ID", SqlDbType.Int).Value = LV.SelectedItems(i).Text

                    command.ExecuteNonQuery()
                    command.Dispose()
                Next


            Else
                Exit Sub
            End If
        End If

        ' LV is reloaded after the deletes, so the totals and line count show what remains.
        PopulateLV()

    End Sub


    ''' <summary>
    ''' Prints the selected journal. It fills a DataSet from the GKDnevniReport procedure for its
    ''' type and number in the user's language and passes it to OpenReport.
    ''' </summary>
    Private Sub Print()
        If LB.SelectedItems.Count = 0 Then Exit Sub

        Dim myDataSet As New DataSet
        Dim sSQL As String = "GKDnevniReport"
        Dim SQLCommand As New SqlClient.SqlCommand(sSQL, AppGetDB)
        SQLCommand.CommandType = CommandType.StoredProcedure

        Dim prmNew As SqlClient.SqlParameter
        prmNew = New SqlClient.SqlParameter("@Jezik", SqlDbType.NVarChar, 16)
        prmNew.Value = CurrentUser.Language
        SQLCommand.Parameters.Add(prmNew)


        prmNew = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
        prmNew.Value = LB.SelectedItems(0).Text
        SQLCommand.Parameters.Add(prmNew)

        prmNew = New SqlClient.SqlParameter("@Nalog", SqlDbType.Int)
        prmNew.Value = LB.SelectedItems(0).SubItems(1).Text
        SQLCommand.Parameters.Add(prmNew)


        Dim da As New SqlClient.SqlDataAdapter(SQLCommand)
        da.Fill(myDataSet)
        da.Dispose()

        Cursor.Current = Cursors.WaitCursor

        ' OpenReport gets the report name, the filled DataSet and empty strings for all its
        ' remaining text arguments.
        OpenReport("GKDnevniReport", myDataSet, "", "", "", "", "", "", "", "", "", "", "")
        myDataSet.Dispose()

    End Sub


    ''' <summary>
    ''' Posts the selected journal after two checks: the year must still be open (for the matching
    ''' company only) and the displayed lines must balance. GKMasterKnjizi then marks the journal as
    ''' posted, and the list is reloaded.
    ''' </summary>
    Private Sub Knjizi()
        If LB.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly Then Exit Sub

        If MojaFirma.ShortName = "BRITENEX" Then
            ' The closed-year check uses the year of the journal date shown in LB.
            If GodinaZatvorena(Year(CDate(LB.SelectedItems(0).SubItems(2).Text))) Then
                MsgBox("Ova poslovna godina je ZATVORENA, izmjene nisu moguće.", vbInformation + vbOKOnly, "INFO")
                Exit Sub
            End If
        End If

        'ovo dole sa storednom proceduron
        Dim TotD As Double = 0
        Dim TotP As Double = 0
        Dim TotSaldo As Double = 0
        Dim i As Integer = 0

        ' The balance is recomputed from the text in LV, skipping the summary rows. The list must
        ' therefore show this journal's lines, which PopulateLV ensures whenever LB's selection
        ' changes.
        For i = 0 To LV.Items.Count - 1
            If LV.Items(i).Text <> "-1" Then
                ' Subitems 7 and 8 are the debit and credit columns. The dash marker stands for
                ' zero and is skipped, because CDbl cannot convert it.
                If LV.Items(i).SubItems.Item(7).Text <> "- " Then
                    TotD = TotD + CDbl(LV.Items(i).SubItems.Item(7).Text)
                End If
                If LV.Items(i).SubItems.Item(8).Text <> "- " Then
                    TotP = TotP + CDbl(LV.Items(i).SubItems.Item(8).Text)
                End If
            End If
        Next

        ' The difference is rounded to two decimals, so tiny floating-point remainders do not
        ' block posting. For example, debits of 150.00 and credits of 149.50 leave 0.50, which is
        ' reported and not posted.
        TotSaldo = FormatNumber(TotD - TotP, 2)
        If TotSaldo <> 0 Then
            MsgBox(JeziciStuff.LoadRes(130) & ": " & FormatNumber(TotSaldo, 2))
            Exit Sub
        End If

        Dim sSQL As String = ""

        sSQL = "GKMasterKnjizi"

        Dim SQLCommand As New SqlClient.SqlCommand(sSQL, AppGetDB)
        SQLCommand.CommandType = CommandType.StoredProcedure

        Dim prmNew As SqlClient.SqlParameter
        prmNew = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
        prmNew.Value = LB.SelectedItems(0).Text
        SQLCommand.Parameters.Add(prmNew)

        prmNew = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
        prmNew.Value = LB.SelectedItems(0).SubItems(1).Text
        SQLCommand.Parameters.Add(prmNew)

        prmNew = New SqlClient.SqlParameter("@KNJIZENO", SqlDbType.Bit)
        ' The procedure receives the new state 1, meaning posted, for the selected type and
        ' number.
        prmNew.Value = 1 'Post
        SQLCommand.Parameters.Add(prmNew)

        SQLCommand.ExecuteNonQuery()
        SQLCommand.Dispose()

        ' The log entry reads LB's selection before PopulateLB clears it.
        Log("Post General Ledger Journal:" & LB.SelectedItems(0).Text & "-" & LB.SelectedItems(0).SubItems(1).Text)
        Sviraj("KNJIZI")

        Try
            ' InfoForm reloads because posting changes what it lists; errors from that call are
            ' ignored.
            InfoForm.PopulateLV()
        Catch ex As Exception
        End Try

        ' In the unposted view the posted journal drops out of LB once it is reloaded.
        PopulateLB()
    End Sub
    ''' <summary>
    ''' Opens GKSingleForm for a new line; the text -1 in lblCode marks the record as new.
    ''' </summary>
    Private Sub Novi()
        Try
            GKSingleForm.Close()
        Catch ex As Exception
        End Try

        GKSingleForm.Owner = Me
        GKSingleForm.lblCode.Text = "-1"
        GKSingleForm.Show()
        GKSingleForm.BringToFront()
    End Sub
    ''' <summary>
    ''' Same as Novi, but once the form is showing it asks the form to copy its data from the last
    ''' line.
    ''' </summary>
    Private Sub Novi_Nastavi()

        Try
            GKSingleForm.Close()
        Catch ex As Exception
        End Try

        GKSingleForm.Owner = Me
        GKSingleForm.lblCode.Text = "-1"
        GKSingleForm.Show()
        GKSingleForm.BringToFront()

        ' This call comes after Show, so the form's own load logic has already run before the
        ' copied values are filled in.
        GKSingleForm.DajPodatkeOdZadnjeStavke()
    End Sub
    ''' <summary>
    ''' Year-based numbering used by the year closing. For example, year 2023 gives 23001, and 2024
    ''' gives 24001.
    ''' </summary>
    Private Function PredloziSljedeciBrojNaloga(ByVal God As String, ByVal VN As String) As String
        ' The prefix is the third and fourth characters of the year text, so the year must have at
        ' least four characters; the year closing guarantees that.
        Dim sBr As String = God.Substring(2, 2) & "001"

        Dim sSQL As String = ""
        sSQL = "SELECT MAX(NALOG) AS MMAX FROM dbo.tblGKMaster WHERE VNID=@VNID"

        Dim MaxBr As Integer = 0
        Dim command As New SqlCommand(sSQL, AppGetDB)
        command.CommandType = CommandType.Text
        command.Parameters.Add("@VNID", SqlDbType.NVarChar, 4).Value = VN

        Dim dr As SqlClient.SqlDataReader
        dr = command.ExecuteReader
        command.Dispose()
        While dr.Read
            MaxBr = NullToNula(dr(0))
        End While
        dr.Close()

        If MaxBr <> 0 Then
            MaxBr = MaxBr + 1
        Else
            MaxBr = CInt(God.Substring(2, 2) & "001")
        End If
        Return sBr

    End Function


End Class
