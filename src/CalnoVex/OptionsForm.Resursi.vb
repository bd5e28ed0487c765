' Configures a shared print-options dialog for whichever screen opened it, then fills its project,
' currency and source combo boxes from the database. SetPosiljalac stores the caller's key in
' MyPosiljalac and an ID in MyID. Resursi reads both, so the caller sets them before Resursi runs
' if it wants the matching layout. Resursi then picks one Select Case branch that sets the title,
' the radio-button captions and visibility, and the positions of the date box and combos. The
' combo fillers share cboProject: PopulateCBOIzvor filters sources by whatever item cboProject has
' selected when it runs, so cboProject is filled first if that filter should apply.
Imports CalnoVex.JeziciStuff
Imports CalnoVex.modPomocneFunkcije
Imports CalnoVex.SinglesStuff

Partial Public Class OptionsForm
    Inherits System.Windows.Forms.Form

    Private Sub Resursi()
        ' Setting CancelButton makes the Esc key press cmdExit.
        Me.CancelButton = Me.cmdExit
        Me.lblIzvjestaj.Text = ""
        Me.cmdPrint.Text = LoadRes(44, 0)
        Me.cmdExit.Text = LoadRes(22, 0)

        Me.lblProject.Text = LoadRes(53, 0) & ":"

        ' rb6 and cboIzvor start hidden here, and each branch below turns them on only if it needs
        ' them. No other controls are reset, so any control a branch does not touch keeps its
        ' designer state.
        Me.rb6.Visible = False
        Me.cboIzvor.Visible = False

        Select Case MyPosiljalac
            Case "Pregledi"
                Me.Text = LoadRes(180, -1) & "-" & LoadRes(158, -1)

                rb1.Text = LoadRes(181, -1)

                rb2.Text = LoadRes(68, -1)
                rb3.Text = LoadRes(69, -1)
                rb4.Text = LoadRes(182, -1)
                rb5.Text = LoadRes(70, -1)

                Me.rb6.Visible = True
                Me.rb6.Text = LoadRes(28, -1)

                Me.rb7.Visible = True
                Me.rb7.Text = LoadRes(538, -1)

                ' Pregledi moves the source combo and the date box to the right-hand column at x =
                ' 250, at heights 20 and 46, so they sit beside the radio list.
                Me.cboIzvor.Location = New System.Drawing.Point(250, 20)
                Me.cboIzvor.Width = 150
                Me.cboIzvor.Visible = True

                ' The "to" date defaults to today's date in the short date format of the current
                ' culture.
                Me.txtDoDat.Text = FormatDateTime(Now, DateFormat.ShortDate)
                Me.txtDoDat.Location = New System.Drawing.Point(250, 46)
                Me.txtDoDat.Visible = True

            Case "Pregledi_Ostalo"
                Me.Text = LoadRes(180, -1) & "-" & LoadRes(507, -1)

                ' Only rb1 stays in this branch, with a fixed caption, and rb2 to rb6 are hidden,
                ' so the dialog offers a single report.
                rb1.Text = "Fond"
                rb2.Visible = False
                rb3.Visible = False
                rb4.Visible = False
                rb5.Visible = False
                rb6.Visible = False

            Case "Daily"
                Me.Text = LoadRes(179, -1)

                ' All four choices reuse the same resource caption and differ only by the suffixes
                ' A to D.
                rb1.Text = LoadRes(179, -1) & " - A"
                rb2.Text = LoadRes(179, -1) & " - B"
                rb3.Text = LoadRes(179, -1) & " - C"
                rb4.Text = LoadRes(179, -1) & " - D"

                rb5.Visible = False

                Me.cboIzvor.Visible = True
                Me.cboStatus.Visible = True

                Me.txtDoDat.Text = FormatDateTime(Now, DateFormat.ShortDate)
                ' The date box here sits lower, at (222, 120), than in Pregledi, because this
                ' layout also shows cboStatus.
                Me.txtDoDat.Location = New System.Drawing.Point(222, 120)
                Me.txtDoDat.Visible = True

            Case "Place"
                Me.Text = LoadRes(372, -1)

                ' Place and PlaceNove hide the project selector, so these reports are not chosen
                ' by project.
                lblProject.Visible = False
                cboProject.Visible = False

                rb1.Text = LoadRes(459, -1)
                rb2.Text = LoadRes(460, -1)
                rb3.Text = LoadRes(461, -1)
                rb4.Text = LoadRes(462, -1)
                rb5.Text = LoadRes(463, -1)
            Case "PlaceNove"
                Me.Text = LoadRes(372, -1)

                lblProject.Visible = False
                cboProject.Visible = False

                rb1.Text = LoadRes(459, -1)
                rb2.Text = LoadRes(460, -1)
                rb3.Text = LoadRes(461, -1)
                rb4.Text = LoadRes(462, -1)
                rb5.Text = LoadRes(463, -1)

                ' When Lokalizacija is 1, six more choices, rb6 to rb11, and the chkDio check box
                ' are shown. Otherwise PlaceNove looks like Place except for the larger form size.
                If MojaFirma.Lokalizacija = 1 Then

                    rb6.Visible = True
                    rb6.Text = "MIP - 1023"

                    rb7.Visible = True
                    rb7.Text = "MIP - 1023 XML"

                    rb8.Visible = True
                    rb8.Text = "MIP - 1023" & " Specifikacija"

                    rb9.Visible = True
                    rb9.Text = "MIP - 1023 XML" & " (ZBIRNI)"

                    rb10.Visible = True
                    rb10.Text = "Tabelarni Pregled (Tekući Obračun)"

                    rb11.Visible = True
                    rb11.Text = "Tabelarni Pregled (Tekući Mjesec)"

                    Me.chkDio.Text = "Samo tekući Dio"
                    Me.chkDio.Visible = True
                End If

                ' The size is set after the If, so the form becomes 445 × 400 whatever
                ' Lokalizacija is.
                Me.Size = New System.Drawing.Size(445, 400)
            Case "ListeStalnih"
                Me.Text = LoadRes(154, -1)
                ' Only the combo is hidden here, and the label is given a different caption below,
                ' so lblProject stays visible as a caption above the date box.
                cboProject.Visible = False

                rb1.Text = LoadRes(151, -1)
                rb2.Text = LoadRes(26, -1)
                rb3.Text = LoadRes(85, -1)
                rb4.Text = LoadRes(202, -1)
                rb5.Visible = False

                lblProject.Text = LoadRes(203, -1) & ":"

                txtDoDat.Visible = True
                txtDoDat.Text = FormatDateTime(Now, DateFormat.ShortDate)

            Case "TenderiSingle"
                Me.Text = LoadRes(120, -1)

                rb1.Text = LoadRes(584, -1)
                rb2.Text = LoadRes(585, -1)
                rb3.Text = LoadRes(848, -1)
                rb4.Text = LoadRes(878, -1)
                rb5.Text = LoadRes(887, -1)

                rb6.Visible = True
                rb6.Text = "Otplatni plan po dospjećima"

                lblProject.Text = LoadRes(240, -1) & ":"
                ' When MozelKreditModul returns False for MyID, the four choices rb3 to rb6 are
                ' hidden and only rb1 and rb2 remain from that group.
                If MozelKreditModul(MyID, 0) = False Then
                    rb3.Visible = False
                    rb4.Visible = False
                    rb5.Visible = False
                    rb6.Visible = False
                End If

                ' rb7 is shown after the check, so it stays visible whatever MozelKreditModul
                ' returns.
                rb7.Visible = True
                rb7.Text = "Pregled obaveza"
            Case "Plan"
                Me.Text = "Plan"
                lblProject.Visible = False
                cboProject.Visible = False

                rb1.Text = LoadRes(23, -1)
                rb2.Text = LoadRes(634, -1)
                ' Only two choices remain in Plan and PLMN, because rb3 to rb5 are hidden.
                rb3.Visible = False
                rb4.Visible = False
                rb5.Visible = False
            Case "PLMN"
                Me.Text = LoadRes(44, -1) & " - " & LoadRes(663, -1)
                lblProject.Visible = False
                cboProject.Visible = False

                rb1.Text = LoadRes(673, -1)
                rb2.Text = LoadRes(328, -1)
                rb3.Visible = False
                rb4.Visible = False
                rb5.Visible = False
            Case "EvaluacijaSingle"
                Me.Text = "Evaluacija Print"

                lblProject.Visible = False
                cboProject.Visible = False

                ' This layout uses every radio button from rb6 to rb16, plus the u01 to u04 and
                ' n01 to n03 controls, for 23 report choices in all.
                rb6.Visible = True
                rb7.Visible = True
                rb8.Visible = True
                rb9.Visible = True
                rb10.Visible = True
                rb11.Visible = True
                rb12.Visible = True
                rb13.Visible = True
                rb14.Visible = True
                rb15.Visible = True
                rb16.Visible = True

                u01.Visible = True
                u02.Visible = True
                u03.Visible = True
                u04.Visible = True

                n01.Visible = True
                n02.Visible = True
                n03.Visible = True

                ' The source list is filled from inside Resursi, so its project filter depends on
                ' what cboProject has selected at this moment. With nothing selected, all sources
                ' are loaded.
                PopulateCBOIzvor()
                ' The combo moves to the top-left, (19, 20), and widens to 260, because the
                ' project selector is hidden in this layout.
                cboIzvor.Location = New System.Drawing.Point(19, 20)
                cboIzvor.Size = New System.Drawing.Size(260, 21)
                cboIzvor.Visible = True

                rb1.Text = "E03-a Pregled ispunjenosti...(Direct Print)"
                rb2.Text = "E03-b Zbirni pregled ispunjenosti..."

                rb3.Text = "E04-a Individualna stručna ocjena(Direct Print)"
                rb4.Text = "E04-b Zbirna stručna ocjena(Direct Print)"
                rb5.Text = "E04-c Sumarni pregled...(Direct Print)"

                rb6.Text = "E05-a Prijedlog za finansiranje...(Direct Print)"
                rb7.Text = "E05-b Pregled aplikacija"

                rb8.Text = "Pregled aplikacija (Posto)"

                rb9.Text = "Popis Partnera (Kontakt)"

                rb10.Text = "[E03-01a] - Pred Kvalifikacija"
                rb11.Text = "[E03-01b] - Zbirna Pred Kvalifikacija"
                rb12.Text = "[E04-02a] - Minimalni Uvjeti"
                rb13.Text = "[E04-02b] - Zbirni Minimalni Uvjeti"
                rb14.Text = "[E04-03a] - Evaluatorski List"
                rb15.Text = "[E04-03b] - Zbirni Evaluatorski List"
                rb16.Text = "[E04-03c] - Sumarni pregled stručne ocjene"

                u01.Text = "[E04-04a] - Ocjena Direktora"
                u02.Text = "[E04-04b] - Zbirna Ocjena Direktora"
                u03.Text = "[E04-04c] - Sumarni pregled  ocjene prijave i prijedlog za finansiranje"

                u04.Text = "[E05-05a] - Izvještaj-Pregled aplikacija-stručna ocjena"

                n01.Text = "[E05-05b] - Izvještaj-Pregled aplikacija po kantonima-stručna ocjena"
                n02.Text = "[E05-06a] - Izvještaj-Pregled aplikacija-prijedlog direktora"
                n03.Text = "[E05-06b] - Pregled aplikacija po kantonima-prijedlog direktora"

            Case "EvaluacijaSingle2"
                Me.Text = "Evaluacija Print"

                lblProject.Visible = False
                cboProject.Visible = False


                ' The sources are loaded and positioned as in EvaluacijaSingle, but the combo
                ' stays hidden, so this layout shows only rb1 to rb5.
                PopulateCBOIzvor()
                cboIzvor.Location = New System.Drawing.Point(19, 20)
                cboIzvor.Size = New System.Drawing.Size(260, 21)
                cboIzvor.Visible = False

                rb1.Text = "E-EU-01a Individualna stručna ocjena (Direct Print)"
                rb2.Text = "E-EU-01b Zbirni pregled (Direct Print)"

                rb3.Text = "E-EU-02 Dodatni kriteriji (Direct Print)"
                rb4.Text = "E-EU-03 Sumarni pregled (Direct Print)"

                rb5.Text = "E-EU-05 Stepen prioriteta"

            Case "Zagadjivaci"
                Me.Text = "Zagađivači Print"

                lblProject.Visible = False
                cboProject.Visible = False
                ' Besides rb1 to rb5, this layout turns on rb6 to rb13 and u01 to u04, plus the
                ' extra-text and extra-cost options.
                cboIzvor.Visible = False

                rb1.Text = "Obračun Naknade (Stručna služba)"
                rb2.Text = "Rješenje o obračunu naknade (Pravna Služba)"
                rb3.Text = "Obavijest o neplaćanju"
                rb4.Text = "- Prijedlog za prinudno Glavnica i Kamata (uplaćen dio)"
                rb5.Text = "- Prijedlog za prinudno Glavnica i Kamata"


                rb6.Visible = True
                rb6.Text = "- Prijedlog za prinudno Glavnica i Kamata (samo kamata)"

                rb7.Visible = True
                rb7.Text = "- Opomena za plaćanje naknade 2012 (cijeli iznos)"

                rb8.Visible = True
                rb8.Text = "- Opomena za plaćanje naknade 2012 (dio naknade - protek)"

                rb9.Visible = True
                rb9.Text = "- Opomena za plaćanje naknade 2012 (dio naknade)"

                rb10.Visible = True
                rb10.Text = "- Opomena za plaćanje naknade (cijeli iznos)"

                rb11.Visible = True
                rb11.Text = "- Opomena za plaćanje naknade (dio iznosa)"
                rb12.Visible = True
                rb12.Text = "- Obračun kamate"

                rb13.Visible = True
                rb13.Text = "Mišljenje (Stručna služba)"

                u01.Visible = True
                u02.Visible = True
                u03.Visible = True
                u04.Visible = True

                Me.chkU03DodatniTekst.Visible = True
                Me.chkDodatniTroskovnik.Visible = True
                Me.cboU03Tekst.Visible = True
                ' Setting SelectedIndex to 0 needs cboU03Tekst to hold at least one item. An empty
                ' list would make this assignment throw.
                Me.cboU03Tekst.SelectedIndex = 0

            Case "Ambalaza"
                Me.Text = "Ambalaža Print"
                ' MyPrijenos is appended to the title. For example, "Gume" gives "Ambalaža Print
                ' (Gume)".
                Text &= " (" & MyPrijenos & ")"

                lblProject.Visible = False
                cboProject.Visible = False
                cboIzvor.Visible = False

                rb1.Text = "Obračun Naknade (Stručna služba)"
                rb2.Text = "Rješenje o obračunu naknade (Pravna Služba)"
                rb3.Text = "Obavijest o neplaćanju"
                rb4.Text = "Potvrda o izmirenim obavezama"
                rb5.Text = "- Opomena za plaćanje naknade (cijeli iznos)"

                rb6.Visible = True
                rb6.Text = "- Opomena za plaćanje naknade (dio naknade -zaključak)"

                rb7.Visible = True
                rb7.Text = "- Opomena za plaćanje naknade (dio naknade - protek)"

                rb8.Visible = True
                rb8.Text = "- Opomena za plaćanje naknade (dio naknade)"

                rb9.Visible = True
                rb9.Text = "- Opomena za plaćanje naknade (cijeli naknade - zaključak)"

                rb10.Visible = True
                rb10.Text = "- Obračun kamate"

                rb11.Visible = True
                rb11.Text = "- Opomena za plaćanje naknade (cijeli iznos - opšta)"

                rb12.Visible = True
                rb12.Text = "- Opomena za plaćanje naknade (cijeli iznos - opšta i posebna)"

                ' rb13 is skipped here, while rb14 is shown, so the visible choices jump from rb12
                ' to rb14 before the MyPrijenos adjustments below.
                rb14.Visible = True
                rb14.Text = "Rješenje o obračunu naknade (Operater)"

                ' The nested Select narrows the list by MyPrijenos. "AA" swaps rb11's caption and
                ' removes rb12. The four listed kinds remove rb7, rb11, rb12 and rb14. For
                ' example, "Ulja" leaves rb6, rb8, rb9 and rb10 from the group turned on above.
                ' Any other value keeps every choice set above.
                Select Case MyPrijenos
                    Case "AA"
                        rb11.Visible = True
                        rb11.Text = "- Opomena - Posebna i opća naknada"
                        ' Hidden buttons also get an empty caption, so no stale text stays on
                        ' them.
                        rb12.Visible = False
                        rb12.Text = ""
                    Case "Baterije", "Gume", "Vozila", "Ulja"
                        rb7.Visible = False
                        rb7.Text = ""
                        rb11.Visible = False
                        rb11.Text = ""
                        rb12.Visible = False
                        rb12.Text = ""
                        rb14.Visible = False
                        rb14.Text = ""
                    Case Else
                End Select

                ' These lines repeat the Zagadjivaci extras, so the same empty-list rule for
                ' cboU03Tekst applies.
                u01.Visible = True
                u02.Visible = True
                u03.Visible = True
                u04.Visible = True

                Me.chkU03DodatniTekst.Visible = True
                Me.chkDodatniTroskovnik.Visible = True
                Me.cboU03Tekst.Visible = True
                Me.cboU03Tekst.SelectedIndex = 0

            Case "EvaluacijaEfikasnostSingle"
                'Evaluacija Energetske Efikasnosti
                Me.Text = "Evaluacija Energetske Efikasnosti"

                ' In this layout only rb1 to rb3 are used, and rb4 to rb9 are hidden explicitly.
                ' rb2 and rb3 are turned on in case the designer left them off.
                rb2.Visible = True
                rb3.Visible = True
                rb4.Visible = False
                rb5.Visible = False
                rb6.Visible = False
                rb7.Visible = False
                rb8.Visible = False
                rb9.Visible = False
                cboIzvor.Visible = False

                rb1.Text = "EV-01 Evaluatorski List (Direct Print)"
                rb2.Text = "JR-02 Lista predloženih projekata za izradu detaljih energetskih audita"
                rb3.Text = "JR-03 Lista predloženih projekata za real. mjera energetske efikasnosti"
        End Select
    End Sub
    ''' <summary>
    ''' The ID parameter is optional and defaults to 0 when omitted. Only TenderiSingle reads MyID
    ''' within Resursi.
    ''' </summary>
    Friend Sub SetPosiljalac(ByVal Posiljalac As String, Optional ByVal ID As Integer = 0)
        MyPosiljalac = Posiljalac
        MyID = ID
    End Sub

    Private Sub PopulateCBOProject()
        Dim cb As clsComboHolder
        Dim cmd As SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader

        ' The wait cursor covers the database round trip and is reset to the default at the end of
        ' the method.
        Cursor.Current = Cursors.WaitCursor
        cboProject.Items.Clear()
        ' Pregledi_Ostalo gets no "%" entry. There index 0 is the first project by
        ' ProjectShortName, and with no projects at all nothing is selected.
        If MyPosiljalac <> "Pregledi_Ostalo" Then
            ' The "%" item works as an "all projects" wildcard. PopulateCBOIzvor checks for this
            ' ID to skip its project filter.
            cb = New clsComboHolder
            cb.ID = "%"
            cb.Naziv = LoadRes(183, -1)
            cboProject.Items.Add(cb)
        End If

        Dim tacno As String

        tacno = "SELECT dbo.tblProjects.* "
        tacno += "FROM dbo.tblProjects INNER JOIN "
        ' Joining with ProjectsFilter_fn for gUserID limits the list to the project IDs that
        ' function returns for the current user.
        tacno += "dbo.ProjectsFilter_fn(@UserID) ProjectsFilter_fn ON dbo.tblProjects.ProjectID = ProjectsFilter_fn.ProjectID "
        tacno += "ORDER BY dbo.tblProjects.ProjectShortName "

        cmd = New SqlClient.SqlCommand(tacno, AppGetDB())
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@UserID", gUserID)
        dr = cmd.ExecuteReader
        ' The command object is disposed right after ExecuteReader, while the reader it produced
        ' is read and closed below.
        cmd.Dispose()

        While dr.Read
            cb = New clsComboHolder
            cb.ID = dr("ProjectID")
            ' Project IDs go into the items unchanged. Names pass through NullToPrazno before they
            ' are shown.
            cb.Naziv = NullToPrazno(dr("ProjectShortName"))

            cboProject.Items.Add(cb)
        End While

        dr.Close()

        ' Outside Pregledi_Ostalo, index 0 is the "%" wildcard, so the default choice covers all
        ' projects.
        If cboProject.Items.Count > 0 Then
            cboProject.SelectedIndex = 0
        End If

        Cursor.Current = Cursors.Default
    End Sub

    Private Sub PopulateCBOValuta()
        Dim cb As clsComboHolder

        Dim i As Int16
        Dim dt As New DataTable

        Cursor.Current = Cursors.WaitCursor
        ' Currencies are loaded into cboProject, not a separate control, which replaces any
        ' project list already in it.
        cboProject.Items.Clear()

        dt = GetValute()

        ' The firm's own currency always comes first and is shown in angle brackets. For example,
        ' a code ABC appears as "<ABC>" with ID "ABC", and it becomes the default selection.
        cb = New clsComboHolder
        cb.ID = MojaFirma.Currency
        cb.Naziv = "<" & MojaFirma.Currency & ">"
        cboProject.Items.Add(cb)

        ' Each row from GetValute adds one item whose ID and caption are both the ValutaID code.
        For i = 0 To dt.Rows.Count - 1
            cb = New clsComboHolder
            cb.ID = dt.Rows(i)("ValutaID")
            cb.Naziv = dt.Rows(i)("ValutaID")
            cboProject.Items.Add(cb)
        Next

        dt.Dispose()

        If cboProject.Items.Count > 0 Then
            cboProject.SelectedIndex = 0
        End If
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub PopulateCBOIzvor()
        Dim cb As clsComboHolder
        Dim cmd As SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader
        Dim tekst As String = ""
        Dim filtrirano As Boolean = False

        cboIzvor.Items.Clear()
        ' The "%" wildcard always comes first, so selecting index 0 at the end is valid even when
        ' the query returns no rows.
        cb = New clsComboHolder
        cb.ID = "%"
        cb.Naziv = LoadRes(183, -1)
        cboIzvor.Items.Add(cb)

        ' Three cases pick the query. No project selected or the "%" item selected loads every
        ' source. Any other selection loads only the sources of that project and sets filtrirano.
        If cboProject.SelectedIndex >= 0 Then
            If cboProject.SelectedItem.ID = "%" Then
                tekst = "SELECT dbo.tblIzvori.IzvorID, dbo.tblIzvori.IzvorNazivLoc, dbo.tblIzvori.IzvorNazivEng, dbo.tblProjects.ProjectID, dbo.tblProjects.ProjectShortName "
                tekst &= " FROM dbo.tblIzvori INNER JOIN dbo.tblProjects ON dbo.tblIzvori.ProjectID=dbo.tblProjects.ProjectID "
                tekst &= " ORDER BY dbo.tblIzvori.IzvorID "
            Else
                tekst = "SELECT dbo.tblIzvori.IzvorID, dbo.tblIzvori.IzvorNazivLoc, dbo.tblIzvori.IzvorNazivEng, dbo.tblProjects.ProjectID, dbo.tblProjects.ProjectShortName "
                tekst &= " FROM dbo.tblIzvori INNER JOIN dbo.tblProjects ON dbo.tblIzvori.ProjectID=dbo.tblProjects.ProjectID "
                tekst &= " WHERE dbo.tblProjects.ProjectID=@ProjectID "
                tekst &= " ORDER BY dbo.tblIzvori.IzvorID "
                filtrirano = True
            End If
        Else
            tekst = "SELECT dbo.tblIzvori.IzvorID, dbo.tblIzvori.IzvorNazivLoc, dbo.tblIzvori.IzvorNazivEng, dbo.tblProjects.ProjectID, dbo.tblProjects.ProjectShortName "
            tekst &= " FROM dbo.tblIzvori INNER JOIN dbo.tblProjects ON dbo.tblIzvori.ProjectID=dbo.tblProjects.ProjectID "
            tekst &= " ORDER BY dbo.tblIzvori.IzvorID "
        End If

        cmd = New SqlClient.SqlCommand(tekst, AppGetDB())
        cmd.CommandType = CommandType.Text
        If filtrirano Then
            ' The @ProjectID parameter is added only for the filtered query, because only that
            ' text refers to it.
            cmd.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)
        End If
        dr = cmd.ExecuteReader
        cmd.Dispose()

        While dr.Read
            cb = New clsComboHolder
            cb.ID = dr("IzvorID")
            ' The caption language follows the current user. "English" picks IzvorNazivEng, and
            ' any other value picks IzvorNazivLoc. The project short name is added in parentheses,
            ' so source "S" of project "P" shows as "S (P)".
            If UserStuff.CurrentUser.Language = "English" Then
                cb.Naziv = NullToPrazno(dr("IzvorNazivEng")) & " (" & NullToPrazno(dr("ProjectShortName")) & ")"
            Else
                cb.Naziv = NullToPrazno(dr("IzvorNazivLoc")) & " (" & NullToPrazno(dr("ProjectShortName")) & ")"
            End If

            cboIzvor.Items.Add(cb)
        End While

        dr.Close()

        ' Index 0 is the wildcard, so after each reload the source filter defaults to all sources.
        cboIzvor.SelectedIndex = 0
    End Sub

End Class
