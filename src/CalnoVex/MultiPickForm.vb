' Lets the user tick several rows in a list and pass their codes back as a comma-separated filter
' to a text box on FMRTroskoviForm. The caller sets a mode string with SetPosiljalac before the
' form loads, and that one field drives all three stages: captions in Resursi, the query in
' PopulateLV, and the target text box in Prenesi. Load runs Resursi and then PopulateLV. Prenesi
' runs from the button, a double-click or Enter; it appends the checked codes to the target box,
' focuses it and closes this form. Context-menu commands check or uncheck rows that share the
' value in the fourth (group) column.
Imports System.Data.SqlClient

Public Class MultiPickForm
    ''' <summary>
    ''' Mode selector, matched against eight literal strings such as "PartnerFilter". The default
    ''' empty value matches no case, so captions stay as designed, no query text is set and Prenesi
    ''' writes nothing.
    ''' </summary>
    Private MyPosiljalac As String = ""

    ''' <summary>
    ''' Both steps read MyPosiljalac, so the mode must already be set when Load fires.
    ''' </summary>
    Private Sub MultiPickForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Resursi()
        PopulateLV()

    End Sub

    ''' <summary>
    ''' Takes effect only if called before the form loads, because Load is what reads the mode;
    ''' calling it afterwards does not rebuild captions or rows.
    ''' </summary>
    Friend Sub SetPosiljalac(ByVal Posiljalac As String)
        MyPosiljalac = Posiljalac
    End Sub

    ''' <summary>
    ''' Transfers only when at least one row is checked, so a stray double-click on an empty
    ''' selection leaves the form open.
    ''' </summary>
    Private Sub LV_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.DoubleClick
        If LV.CheckedItems.Count <> 0 Then Prenesi()
    End Sub

    ''' <summary>
    ''' Only Enter triggers a transfer, and only with checked rows; every other key is left to the
    ''' ListView.
    ''' </summary>
    Private Sub LV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LV.KeyDown
        If LV.CheckedItems.Count <> 0 Then
            If e.KeyCode = Keys.Enter Then Prenesi()
        End If
    End Sub

    ''' <summary>
    ''' Closes without touching any text box on FMRTroskoviForm. Escape reaches this handler too,
    ''' because Resursi makes this button the CancelButton.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Unlike the double-click and Enter paths, this calls Prenesi unconditionally and relies on
    ''' Prenesi's own empty-check.
    ''' </summary>
    Private Sub cmdPrenesi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrenesi.Click
        Prenesi()
    End Sub

    ''' <summary>
    ''' Fills button and menu captions from LoadRes, then picks the title and the four column
    ''' headers by mode. Column 1 always holds the code, columns 2 and 3 the two names, and column 4
    ''' the group that the group-selection menu compares.
    ''' </summary>
    Private Sub Resursi()

        ' Binds Escape to the exit button, so closing by keyboard follows the same no-transfer
        ' path.
        Me.CancelButton = Me.cmdExit

        cmdExit.Text = LoadRes(22, 0)
        cmdPrenesi.Text = LoadRes(116, 0)

        SelektirajgrupuToolStripMenuItem.Text = LoadRes(725, -1)
        DeselektirajgrupuToolStripMenuItem.Text = LoadRes(726, -1)
        DeselektirajsveToolStripMenuItem.Text = LoadRes(727, -1)

        Select Case MyPosiljalac
            Case "PartnerFilter"
                Me.Text = LoadRes(66, -1)
                Me.ColumnHeader1.Text = LoadRes(118, -1)
                Me.ColumnHeader2.Text = LoadRes(248, -1)
                Me.ColumnHeader3.Text = LoadRes(71, -1)
                Me.ColumnHeader4.Text = LoadRes(246, -1)
            Case "KontoFilter"
                Me.Text = LoadRes(40, -1)
                Me.ColumnHeader1.Text = LoadRes(85, -1)
                ' The same resource text is used for both name columns, and the suffixes are the
                ' only thing telling the local and English columns apart.
                Me.ColumnHeader2.Text = LoadRes(71, -1) + " (Local)"
                Me.ColumnHeader3.Text = LoadRes(71, -1) + " (English)"
                Me.ColumnHeader4.Text = LoadRes(109, -1)
            Case "TrosakFilter"
                Me.Text = LoadRes(68, -1)
                Me.ColumnHeader1.Text = LoadRes(118, -1)
                Me.ColumnHeader2.Text = LoadRes(71, -1) + " (Local)"
                Me.ColumnHeader3.Text = LoadRes(71, -1) + " (English)"
                Me.ColumnHeader4.Text = LoadRes(588, -1)
            Case "AktivnostFilter"
                Me.Text = LoadRes(69, -1)
                Me.ColumnHeader1.Text = LoadRes(118, -1)
                Me.ColumnHeader2.Text = LoadRes(71, -1) + " (Local)"
                Me.ColumnHeader3.Text = LoadRes(71, -1) + " (English)"
                Me.ColumnHeader4.Text = LoadRes(255, -1)
            Case "UgovorFilter"
                Me.Text = LoadRes(121, -1)
                Me.ColumnHeader1.Text = LoadRes(118, -1)
                Me.ColumnHeader2.Text = LoadRes(71, -1) + " (Local)"
                Me.ColumnHeader3.Text = LoadRes(71, -1) + " (English)"
                Me.ColumnHeader4.Text = "WB Code"
            Case "ObrJedFilter"
                Me.Text = LoadRes(540, -1)
                Me.ColumnHeader1.Text = LoadRes(118, -1)
                Me.ColumnHeader2.Text = LoadRes(71, -1) + " (Local)"
                Me.ColumnHeader3.Text = LoadRes(71, -1) + " (English)"
                ' Left blank because the ObrJed query returns an empty constant as its group.
                Me.ColumnHeader4.Text = ""
            Case "IzvorFilter"
                Me.Text = LoadRes(28, -1)
                Me.ColumnHeader1.Text = LoadRes(118, -1)
                Me.ColumnHeader2.Text = LoadRes(71, -1) + " (Local)"
                Me.ColumnHeader3.Text = LoadRes(71, -1) + " (English)"
                Me.ColumnHeader4.Text = LoadRes(53, -1)
            Case "ProjekatFilter"
                Me.Text = LoadRes(26, -1)
                Me.ColumnHeader1.Text = LoadRes(118, -1)
                Me.ColumnHeader2.Text = LoadRes(71, -1) + " (Local)"
                Me.ColumnHeader3.Text = LoadRes(71, -1) + " (English)"
                Me.ColumnHeader4.Text = "Short Name"

        End Select
    End Sub

    ''' <summary>
    ''' Every query aliases its columns to SIFRA, NAZIVLOC, NAZIVENG and GRUPA, so one reading loop
    ''' can fill the list for all modes. GRUPA lands in subitem 3, which the group menu commands
    ''' compare.
    ''' </summary>
    Private Sub PopulateLV()
        Dim rdr As SqlDataReader
        Dim cmd As SqlCommand
        Dim SQL As String = ""
        Dim item As ListViewItem

        Select Case MyPosiljalac
            Case "PartnerFilter"
                ' The LEFT OUTER JOIN keeps partners with no matching city. For those partners the
                ' city name and region come back NULL and appear as empty text through
                ' NullToPrazno. Here NAZIVENG carries the city name rather than an English name.
                SQL = "SELECT     dbo.tblPartners.PartnerID AS SIFRA, dbo.tblPartners.PartnerName AS NAZIVLOC, dbo.tblGradovi.GradNaziv AS NAZIVENG,  "
                SQL = SQL & "                      dbo.tblGradovi.Regija AS GRUPA "
                SQL = SQL & "FROM         dbo.tblPartners LEFT OUTER JOIN "
                SQL = SQL & "                      dbo.tblGradovi ON dbo.tblPartners.PartnerCityID = dbo.tblGradovi.GradID "
                SQL = SQL & "ORDER BY dbo.tblPartners.PartnerName "
            Case "KontoFilter"
                SQL = "SELECT     Konto AS SIFRA, KontoLoc AS NAZIVLOC, KontoEng AS NAZIVENG,  "
                ' Only account types 3 and 4 are listed; type 3 is labelled 'FMR Account' and type
                ' 4 falls to the ELSE label 'Direct Commitment', giving exactly two groups.
                SQL = SQL & "                      CASE WHEN KontoTypeID = 3 THEN 'FMR Account' ELSE 'Direct Commitment' END AS GRUPA "
                SQL = SQL & "FROM         dbo.tblKonta "
                SQL = SQL & "WHERE     (KontoTypeID = 3) OR "
                SQL = SQL & "                      (KontoTypeID = 4) "
                SQL = SQL & "ORDER BY Konto "
            Case "TrosakFilter"
                SQL = "SELECT     dbo.tblTroskovi.TrosakID AS SIFRA, dbo.tblTroskovi.TrosakNazivLOC AS NAZIVLOC, dbo.tblTroskovi.TrosakNazivENG AS NAZIVENG,  "
                ' The extra TrosakGrupaID column is not read by the loop. Ordering by it keeps
                ' each group's rows adjacent, and the INNER JOIN drops costs that have no group
                ' row.
                SQL = SQL & "                      dbo.tblTroskoviGrupe.TrosakGrupaEng AS GRUPA, dbo.tblTroskoviGrupe.TrosakGrupaID "
                SQL = SQL & "FROM         dbo.tblTroskovi INNER JOIN "
                SQL = SQL & "                      dbo.tblTroskoviGrupe ON dbo.tblTroskovi.TrosakGrupaID = dbo.tblTroskoviGrupe.TrosakGrupaID "
                SQL = SQL & "ORDER BY dbo.tblTroskoviGrupe.TrosakGrupaID "
            Case "AktivnostFilter"
                SQL = "SELECT     dbo.tblAktivnostiSub.SubActivnostID AS SIFRA, dbo.tblAktivnostiSub.SubAktivnostNazivLOC AS NAZIVLOC,  "
                SQL = SQL & "                      dbo.tblAktivnostiSub.SubAktivnostNazivENG AS NAZIVENG,  "
                ' The group joins project short name and activity English name with a dash. For
                ' example, project "P1" with activity "Training" gives the group "P1-Training", so
                ' same-named activities in different projects form separate groups.
                SQL = SQL & "                      dbo.tblProjects.ProjectShortName + N'-' + dbo.tblAktivnosti.AktivnostNazivENG AS GRUPA "
                SQL = SQL & "FROM         dbo.tblAktivnostiSub INNER JOIN "
                SQL = SQL & "                      dbo.tblAktivnosti ON dbo.tblAktivnostiSub.AktivnostID = dbo.tblAktivnosti.AktivnostID INNER JOIN "
                SQL = SQL & "                      dbo.tblProjects ON dbo.tblAktivnosti.ProjectID = dbo.tblProjects.ProjectID "
                SQL = SQL & "ORDER BY dbo.tblAktivnostiSub.SubActivnostID "
            Case "UgovorFilter"
                SQL = "SELECT     TenderID AS SIFRA, NazivLoc AS NAZIVLOC, NazivEng AS NAZIVENG, WBCode AS GRUPA "
                SQL = SQL & "FROM         dbo.tblTenderi "
                SQL = SQL & "ORDER BY TenderID "
            Case "ObrJedFilter"
                ' GRUPA is a constant empty string here, so "select group" from any row checks
                ' every row.
                SQL = "SELECT     ObrJedID AS SIFRA, ObrJedLoc AS NAZIVLOC, ObrJedEng AS NAZIVENG, N'' AS GRUPA "
                SQL = SQL & "FROM         dbo.tblObrJedinice "
                SQL = SQL & "ORDER BY ObrJedID "
            Case "IzvorFilter"
                SQL = "SELECT     dbo.tblIzvori.IzvorID AS SIFRA, dbo.tblIzvori.IzvorNazivLoc AS NAZIVLOC, dbo.tblIzvori.IzvorNazivEng AS NAZIVENG,  "
                SQL = SQL & "dbo.tblProjects.ProjectShortName AS GRUPA "
                SQL = SQL & "FROM         dbo.tblIzvori INNER JOIN "
                SQL = SQL & "dbo.tblProjects ON dbo.tblIzvori.ProjectID = dbo.tblProjects.ProjectID "
                SQL = SQL & "ORDER BY dbo.tblIzvori.IzvorID "
            Case "ProjekatFilter"
                SQL = "SELECT     ProjectID AS SIFRA, ProjectLongNameLoc AS NAZIVLOC, ProjectLongNameEng AS NAZIVENG, ProjectShortName AS GRUPA "
                SQL = SQL & "FROM         dbo.tblProjects "
                SQL = SQL & "ORDER BY ProjectID "
        End Select

        ' The connection comes from AppGetDB. The command is disposed right after ExecuteReader,
        ' while rows are still read through rdr, which is closed only after the loop.
        cmd = New SqlCommand(SQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        rdr = cmd.ExecuteReader
        cmd.Dispose()

        ' Clears the list so that it holds only this query's rows.
        LV.Items.Clear()

        Do While rdr.Read()
            item = New ListViewItem
            ' The code is assigned without NullToPrazno and relies on Visual Basic's implicit
            ' conversion to text. The other three columns go through NullToPrazno so that NULLs
            ' display as empty.
            item.Text = rdr.Item("SIFRA")
            item.SubItems.Add(NullToPrazno(rdr.Item("NAZIVLOC")))
            item.SubItems.Add(NullToPrazno(rdr.Item("NAZIVENG")))
            item.SubItems.Add(NullToPrazno(rdr.Item("GRUPA")))
            LV.Items.Add(item)
        Loop
        rdr.Close()

        ' Preselects the first row; the group menu commands act on the selected row (not checked
        ' rows) and do nothing without one.
        If LV.Items.Count > 0 Then LV.Items.Item(0).Selected = True

    End Sub

    ''' <summary>
    ''' Each mode runs the same merge against its own text box: start from the box's current text
    ''' and append each checked code, comma-separated. For example, a box holding "5" with rows 7
    ''' and 9 checked becomes "5,7,9", and an empty box becomes "7,9". Codes already in the box are
    ''' appended again, not skipped.
    ''' </summary>
    Private Sub Prenesi()
        Dim sStr As String = ""
        Dim x As Integer

        ' With nothing checked it returns before the sound and Close, so the dialog stays open.
        If LV.CheckedItems.Count = 0 Then Exit Sub

        Select Case MyPosiljalac
            Case "PartnerFilter"
                ' Both branches leave sStr equal to the box's current text; the If only spells out
                ' the empty case.
                If FMRTroskoviForm.txfPartner.Text = "" Then
                    sStr = ""
                Else
                    sStr = FMRTroskoviForm.txfPartner.Text
                End If
                ' Codes are appended in the order CheckedItems returns them, and a comma is added
                ' only once sStr is non-empty, so the result never starts with a comma.
                For x = 0 To LV.CheckedItems.Count - 1
                    If sStr = "" Then
                        sStr = LV.CheckedItems.Item(x).Text
                    Else
                        sStr = sStr & "," & LV.CheckedItems.Item(x).Text
                    End If
                Next
                FMRTroskoviForm.txfPartner.Text = sStr
                ' Returns the caret to the updated filter box on the main form before this dialog
                ' closes.
                FMRTroskoviForm.txfPartner.Focus()
            Case "KontoFilter"
                If FMRTroskoviForm.txfKonto.Text = "" Then
                    sStr = ""
                Else
                    sStr = FMRTroskoviForm.txfKonto.Text
                End If
                For x = 0 To LV.CheckedItems.Count - 1
                    If sStr = "" Then
                        sStr = LV.CheckedItems.Item(x).Text
                    Else
                        sStr = sStr & "," & LV.CheckedItems.Item(x).Text
                    End If
                Next
                FMRTroskoviForm.txfKonto.Text = sStr
                FMRTroskoviForm.txfKonto.Focus()
            Case "TrosakFilter"
                If FMRTroskoviForm.txfTrosak.Text = "" Then
                    sStr = ""
                Else
                    sStr = FMRTroskoviForm.txfTrosak.Text
                End If
                For x = 0 To LV.CheckedItems.Count - 1
                    If sStr = "" Then
                        sStr = LV.CheckedItems.Item(x).Text
                    Else
                        sStr = sStr & "," & LV.CheckedItems.Item(x).Text
                    End If
                Next
                FMRTroskoviForm.txfTrosak.Text = sStr
                FMRTroskoviForm.txfTrosak.Focus()
            Case "AktivnostFilter"
                If FMRTroskoviForm.txfAktivnost.Text = "" Then
                    sStr = ""
                Else
                    sStr = FMRTroskoviForm.txfAktivnost.Text
                End If
                For x = 0 To LV.CheckedItems.Count - 1
                    If sStr = "" Then
                        sStr = LV.CheckedItems.Item(x).Text
                    Else
                        sStr = sStr & "," & LV.CheckedItems.Item(x).Text
                    End If
                Next

                FMRTroskoviForm.txfAktivnost.Text = sStr
                FMRTroskoviForm.txfAktivnost.Focus()
            Case "UgovorFilter"
                If FMRTroskoviForm.txfUgovor.Text = "" Then
                    sStr = ""
                Else
                    sStr = FMRTroskoviForm.txfUgovor.Text
                End If
                For x = 0 To LV.CheckedItems.Count - 1
                    If sStr = "" Then
                        sStr = LV.CheckedItems.Item(x).Text
                    Else
                        sStr = sStr & "," & LV.CheckedItems.Item(x).Text
                    End If
                Next
                FMRTroskoviForm.txfUgovor.Text = sStr
                FMRTroskoviForm.txfUgovor.Focus()
            Case "ObrJedFilter"
                If FMRTroskoviForm.txfObrJed.Text = "" Then
                    sStr = ""
                Else
                    sStr = FMRTroskoviForm.txfObrJed.Text
                End If
                For x = 0 To LV.CheckedItems.Count - 1
                    If sStr = "" Then
                        sStr = LV.CheckedItems.Item(x).Text
                    Else
                        sStr = sStr & "," & LV.CheckedItems.Item(x).Text
                    End If
                Next
                FMRTroskoviForm.txfObrJed.Text = sStr
                FMRTroskoviForm.txfObrJed.Focus()
            Case "IzvorFilter"
                If FMRTroskoviForm.txfIzvor.Text = "" Then
                    sStr = ""
                Else
                    sStr = FMRTroskoviForm.txfIzvor.Text
                End If
                For x = 0 To LV.CheckedItems.Count - 1
                    If sStr = "" Then
                        sStr = LV.CheckedItems.Item(x).Text
                    Else
                        sStr = sStr & "," & LV.CheckedItems.Item(x).Text
                    End If
                Next
                FMRTroskoviForm.txfIzvor.Text = sStr
                FMRTroskoviForm.txfIzvor.Focus()
            Case "ProjekatFilter"
                If FMRTroskoviForm.txfProjekat.Text = "" Then
                    sStr = ""
                Else
                    sStr = FMRTroskoviForm.txfProjekat.Text
                End If
                For x = 0 To LV.CheckedItems.Count - 1
                    If sStr = "" Then
                        sStr = LV.CheckedItems.Item(x).Text
                    Else
                        sStr = sStr & "," & LV.CheckedItems.Item(x).Text
                    End If
                Next
                FMRTroskoviForm.txfProjekat.Text = sStr
                FMRTroskoviForm.txfProjekat.Focus()
        End Select

        ' Runs for every mode, including an unmatched one where no box was written.
        Sviraj("IZLAZ")
        Me.Close()


    End Sub


    ''' <summary>
    ''' Takes the group text from column 4 of the first selected row and checks every row whose
    ''' group text is equal. It never unchecks anything, so repeated use adds groups to what is
    ''' already checked. Comparison is exact string equality, so for accounts choosing a 'FMR
    ''' Account' row checks all type-3 rows.
    ''' </summary>
    Private Sub SelektirajgrupuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelektirajgrupuToolStripMenuItem.Click
        Dim sTmp As String
        Dim x As Integer = 0

        If LV.SelectedItems.Count = 0 Then Exit Sub

        ' Subitem index 3 is the fourth column, filled from GRUPA; index 0 is the code shown as
        ' the item text.
        sTmp = LV.SelectedItems.Item(0).SubItems.Item(3).Text
        For x = 0 To LV.Items.Count - 1
            If LV.Items.Item(x).SubItems.Item(3).Text = sTmp Then
                LV.Items.Item(x).Checked = True
            End If
        Next

    End Sub

    ''' <summary>
    ''' Mirror of the group select: unchecks every row whose column-4 text equals the first selected
    ''' row's, and leaves other groups' checks as they are.
    ''' </summary>
    Private Sub DeselektirajgrupuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeselektirajgrupuToolStripMenuItem.Click
        Dim sTmp As String
        Dim x As Integer = 0

        If LV.SelectedItems.Count = 0 Then Exit Sub

        sTmp = LV.SelectedItems.Item(0).SubItems.Item(3).Text
        For x = 0 To LV.Items.Count - 1
            If LV.Items.Item(x).SubItems.Item(3).Text = sTmp Then
                LV.Items.Item(x).Checked = False
            End If
        Next

    End Sub

    ''' <summary>
    ''' Clears the check from all rows regardless of group, but still does nothing unless some row
    ''' is selected.
    ''' </summary>
    Private Sub DeselektirajsveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeselektirajsveToolStripMenuItem.Click
        Dim x As Integer = 0

        If LV.SelectedItems.Count = 0 Then Exit Sub

        For x = 0 To LV.Items.Count - 1
            LV.Items.Item(x).Checked = False
        Next

    End Sub

End Class
