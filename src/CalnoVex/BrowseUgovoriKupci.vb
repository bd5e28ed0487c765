' A lookup form lists customer contracts from SQL Server and passes the chosen one back to
' GKSingleForm. Each filter text box and the status check box re-runs PopulateLV, which runs two
' queries. The first query gets the contracts that match the filters. The second gets payment
' totals from the ledger, and the two are merged row by row into the ListView. Accepting a row
' (button, double-click or Enter) copies its code and name into GKSingleForm and closes the form;
' Exit blanks those two fields instead.
Imports CalnoVex.modPomocneFunkcije
Imports CalnoVex.modDatabase

Public Class BrowseUgovoriKupci
    ''' <summary>
    ''' A value of "%" means no filter, and SetPosiljalac skips copying it into the text boxes.
    ''' </summary>
    Private MyProjekat As String = ""
    Private MyPartner As String = "%"
    Private lvwColumnSorter As ListViewColumnSorter
    ''' <summary>
    ''' Starts True so that filter text set before or during Load does not fire a query through the
    ''' TextChanged handlers.
    ''' </summary>
    Private MyLoading As Boolean = True

    Private Sub BrowseUgovoriKupci_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        MyLoading = True
        Resursi()
        ' Create an instance of a ColumnHeader sorter object and assign it to
        ' the ListView control.
        lvwColumnSorter = New ListViewColumnSorter()
        Me.LV.ListViewItemSorter = lvwColumnSorter
        ' PopulateLV installs its own fresh sorter when it finishes, so the one assigned just
        ' above is replaced.
        PopulateLV()
        MyLoading = False
    End Sub
    Private Sub Resursi()
        ' The title is built in two parts: this resource, then " - ", then the resource appended
        ' further down.
        Me.Text = LoadRes(117, -1) & " - " ' Ugovori Kupci  
        Me.CancelButton = Me.cmdExit
        Me.cmdExit.Text = LoadRes(22, 0)
        Me.cmdPrihvati.Text = LoadRes(116, 0)
        Me.ColumnHeader1.Text = LoadRes(118, -1)
        Me.ColumnHeader2.Text = LoadRes(71, -1) & " (Local)"
        Me.ColumnHeader3.Text = LoadRes(71, -1) & " (English)"

        ' The captions in this second block are assigned last, so they are the ones shown and the
        ' earlier header captions have no effect.
        Me.Text = Me.Text & LoadRes(121, -1) ' Resursi u modulu Browse Ugovori 
        Me.ColumnHeader1.Text = LoadRes(118, -1) ' Šifra  =Ugovori Beneficijenti
        Me.ColumnHeader2.Text = LoadRes(53, -1) 'Naziv
        Me.ColumnHeader3.Text = LoadRes(86, -1) ' Partner
        Me.ColumnHeader4.Text = LoadRes(71, -1) ' Projekat
        Me.chkIzdataRjesenja.Text = "Izdato rješenje"
    End Sub
    ''' <summary>
    ''' Copies the incoming filters into the text boxes. After Load this fires TextChanged and
    ''' re-queries, once per box that changes.
    ''' </summary>
    Friend Sub SetPosiljalac(ByVal Projekat As String, ByVal Partner As String)
        MyProjekat = Projekat
        MyPartner = Partner

        If MyProjekat <> "%" Then
            Me.txtProjekat.Text = MyProjekat
        End If

        If MyPartner <> "%" Then
            Me.txtPartner.Text = MyPartner
        End If
    End Sub
    ''' <summary>
    ''' Reloads the list from the database using the current filter boxes and the status check box.
    ''' It then appends each contract's ledger payment total and a combined PNB text, and selects
    ''' the first row.
    ''' </summary>
    Private Sub PopulateLV()

        Dim MyStr As String
        Dim MyJ As Integer, tmpJ As Integer
        Dim SqlCmd As SqlClient.SqlCommand
        Dim One As SqlClient.SqlDataAdapter
        Dim rs As DataTable
        Dim lvi As ListViewItem
        Dim MyPNB As String
        Dim Isplaceno As Boolean = False
        LV.Items.Clear()
        MyStr = ""
        ' The sorter is detached while items are added so the list is not re-sorted on every
        ' insert.
        LV.ListViewItemSorter = Nothing
        MyStr = "SET NOCOUNT ON "

        MyStr += " SELECT CAST(dbo.tblTenderiKupci.TenderID AS nvarchar) AS TenderID, dbo.tblProjects.ProjectShortName AS Project, ISNULL(dbo.tblPartners.PartnerName, N'')  "
        MyStr += " AS Partner, dbo.tblTenderiKupci.NazivLoc AS Naziv, dbo.tblTenderiKupci.WBCODE + N'-' + ISNULL(CAST(dbo.tblTenderiKupci.E_POLUGOD AS NVARCHAR(10)),N'') AS WBCode, "
        MyStr += " dbo.tblTenderiKupci.Ugovoreno, dbo.tblTenderiKupci.Z_KM_UKUPNO, dbo.tblTenderiKupci.Z_KM_OBAVEZA, dbo.tblTenderiKupci.VRSTA, "
        ' Constant zero, used as the payment column when a contract has no matching ledger total.
        MyStr += " 0.00 AS PLACENO, "
        MyStr += " ISNULL(dbo.tblTenderiKupci.E_PNB_OPCA,N'') AS PNB_OPCA, ISNULL(dbo.tblTenderiKupci.E_PNB_POSEBNA,N'') AS PNB_POSEBNA, "
        ' NazivEng is aliased PNB_Z and is shown as the PNB text for rows whose VRSTA is 0.
        MyStr += " ISNULL(dbo.tblTenderiKupci.NazivEng,'') AS PNB_Z, dbo.tblTenderiKupci.VRSTA "
        MyStr += " FROM dbo.tblTenderiKupci INNER JOIN "
        MyStr += " dbo.tblProjects ON dbo.tblTenderiKupci.ProjectID = dbo.tblProjects.ProjectID LEFT OUTER JOIN "
        MyStr += " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID "

        ' Code, name, WB code and PNB match by prefix; project and partner match anywhere in the
        ' text. An empty box becomes "%", which matches every value.
        MyStr += " WHERE (CAST(dbo.tblTenderiKupci.TenderID AS nvarchar) LIKE @SIFRA) AND (dbo.tblProjects.ProjectShortName LIKE @PROJEKAT) AND  "
        MyStr += " (dbo.tblTenderiKupci.NazivLoc LIKE @NAZIV) AND (ISNULL(dbo.tblPartners.PartnerName, N'') LIKE @PARTNER) "
        MyStr += " AND ISNULL(dbo.tblTenderiKupci.WBCODE,N'') LIKE @WBCODE AND (ISNULL(dbo.tblTenderiKupci.E_PNB_OPCA,N'') LIKE @PNB OR ISNULL(dbo.tblTenderiKupci.E_PNB_POSEBNA,N'') LIKE @PNB) "
        ' When checked, only contracts whose Z_STATUS is one of the two listed texts are kept.
        If Me.chkIzdataRjesenja.Checked Then
            MyStr += " AND (ISNULL(Z_STATUS,'') IN ('Izdano rješenje o plaćanju','4. Izdato Rješenje o naknadi')) "
        End If
        MyStr += " ORDER BY CAST(dbo.tblTenderiKupci.TenderID AS nvarchar) "

        Cursor.Current = Cursors.WaitCursor
        SqlCmd = New SqlClient.SqlCommand(MyStr, AppGetDB())
        SqlCmd.CommandType = CommandType.Text
        Dim mySifra As New SqlClient.SqlParameter("@SIFRA", SqlDbType.NVarChar, 64)
        If Me.txtSifra.Text = "" Then
            mySifra.Value = "%"
        Else
            ' Prefix match: typing "12" sends "12%", which matches codes 12, 120 and 1234 but not
            ' 312.
            mySifra.Value = Me.txtSifra.Text + "%"
        End If
        SqlCmd.Parameters.Add(mySifra)
        Dim prmProjekat As New SqlClient.SqlParameter("@PROJEKAT", SqlDbType.NVarChar, 64)
        If Me.txtProjekat.Text = "" Then
            prmProjekat.Value = "%"
        Else
            ' Substring match: "ab" becomes "%ab%".
            prmProjekat.Value = "%" + Me.txtProjekat.Text + "%"
        End If
        SqlCmd.Parameters.Add(prmProjekat)

        Dim prmPartner As New SqlClient.SqlParameter("@PARTNER", SqlDbType.NVarChar, 64)
        If Me.txtPartner.Text = "" Then
            prmPartner.Value = "%"
        Else
            prmPartner.Value = "%" + Me.txtPartner.Text + "%"
        End If
        SqlCmd.Parameters.Add(prmPartner)

        Dim myNaziv As New SqlClient.SqlParameter("@NAZIV", SqlDbType.NVarChar, 64)
        If Me.txtNaziv.Text = "" Then
            myNaziv.Value = "%"
        Else
            myNaziv.Value = Me.txtNaziv.Text + "%"
        End If
        SqlCmd.Parameters.Add(myNaziv)
        Dim myWbCode As New SqlClient.SqlParameter("@WBCODE", SqlDbType.NVarChar, 64)
        If Me.txtWBCode.Text = "" Then
            myWbCode.Value = "%"
        Else
            myWbCode.Value = Me.txtWBCode.Text + "%"
        End If
        SqlCmd.Parameters.Add(myWbCode)

        Dim prmPNB As New SqlClient.SqlParameter("@PNB", SqlDbType.NVarChar, 64)
        If Me.txtPNB.Text = "" Then
            prmPNB.Value = "%"
        Else
            prmPNB.Value = Me.txtPNB.Text + "%"
        End If
        SqlCmd.Parameters.Add(prmPNB)

        One = New SqlClient.SqlDataAdapter(SqlCmd)
        rs = New DataTable
        One.Fill(rs)
        One.Dispose()
        SqlCmd.Dispose()

        ' Totals POTRAZUJE per UgovorID over ledger rows whose account has KontoTypeID 1. The
        ' totals are read once and then matched in memory against each contract.
        MyStr = "SELECT dbo.tblGkMaster.UgovorID, SUM(dbo.tblGkMaster.POTRAZUJE) AS Placanje " & vbNewLine
        MyStr = MyStr & " FROM dbo.tblGkMaster INNER JOIN " & vbNewLine
        MyStr = MyStr & " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto " & vbNewLine
        MyStr = MyStr & " WHERE (dbo.tblKonta.KontoTypeID = 1) "

        MyStr = MyStr & " GROUP BY dbo.tblGkMaster.UgovorID "
        SqlCmd = New SqlClient.SqlCommand(MyStr, AppGetDB())
        SqlCmd.CommandType = CommandType.Text
        One = New SqlClient.SqlDataAdapter(SqlCmd)
        Dim rsZaP As DataTable
        rsZaP = New DataTable
        One.Fill(rsZaP)
        One.Dispose()
        SqlCmd.Dispose()
        ' Sub-item order is project, partner, name, WB code, amount, payment, PNB. Prenesi relies
        ' on index 3 being the name.
        For MyJ = 0 To rs.Rows.Count - 1

            lvi = New ListViewItem()
            lvi.Text = rs.Rows(MyJ)("TenderID")
            lvi.SubItems.Add(NullToPrazno(rs.Rows(MyJ)("Project")))
            lvi.SubItems.Add(NullToPrazno(rs.Rows(MyJ)("Partner")))
            lvi.SubItems.Add(NullToPrazno(rs.Rows(MyJ)("Naziv")))
            lvi.SubItems.Add(NullToPrazno(rs.Rows(MyJ)("WBCode")))

            ' The amount column shows Ugovoreno. For one particular company short name it shows
            ' Z_KM_UKUPNO instead; both VRSTA branches add the same value.
            If SinglesStuff.MojaFirma.ShortName <> "BRITENEX" Then
                lvi.SubItems.Add(FormatNumber(NullToNula(rs.Rows(MyJ)("Ugovoreno")), 2))
            Else
                If NullToNula(rs.Rows(MyJ)("VRSTA")) = 0 Then
                    lvi.SubItems.Add(FormatNumber(NullToNula(rs.Rows(MyJ)("Z_KM_UKUPNO")), 2))
                Else
                    lvi.SubItems.Add(FormatNumber(NullToNula(rs.Rows(MyJ)("Z_KM_UKUPNO")), 2))
                End If
            End If
            Isplaceno = False
            ' Linear search of the totals, comparing the contract code as text with UgovorID
            ' converted to text. The first match is used.
            For tmpJ = 0 To rsZaP.Rows.Count - 1
                If rs.Rows(MyJ)("TenderID") = rsZaP.Rows(tmpJ)("UgovorID").ToString Then
                    lvi.SubItems.Add(FormatNumber(NullToNula(rsZaP.Rows(tmpJ)("PLACANJE")), 2))
                    Isplaceno = True
                    Exit For
                End If
            Next
            ' Without a ledger total the column shows the query's constant 0, formatted as 0.00.
            If Not Isplaceno Then
                lvi.SubItems.Add(FormatNumber(NullToNula(rs.Rows(MyJ)("PLACENO")), 2))
            End If

            MyPNB = ""
            ' For VRSTA other than 0, both PNB fields are joined with a space when both are
            ' filled. For example, "A1" and "B2" give "A1 B2"; only "B2" gives "B2"; both empty
            ' give "".
            If rs.Rows(MyJ)("VRSTA") = 0 Then
                MyPNB = rs.Rows(MyJ)("PNB_Z")
            Else
                If rs.Rows(MyJ)("PNB_OPCA") <> "" Then
                    MyPNB = rs.Rows(MyJ)("PNB_OPCA")
                End If
                If rs.Rows(MyJ)("PNB_POSEBNA") <> "" Then
                    If MyPNB = "" Then
                        MyPNB = rs.Rows(MyJ)("PNB_POSEBNA")
                    Else
                        MyPNB = MyPNB & " " & rs.Rows(MyJ)("PNB_POSEBNA")
                    End If
                End If
            End If
            lvi.SubItems.Add(MyPNB)
            LV.Items.Add(lvi)

        Next MyJ
        rs.Dispose()
        rsZaP.Dispose()
        ' Selecting the first row lets Enter or Accept work without a click.
        If LV.Items.Count > 0 Then
            LV.Items(0).Selected = True
        End If

        ' Create an instance of a ColumnHeader sorter object and assign it to
        ' the ListView control.
        lvwColumnSorter = New ListViewColumnSorter()
        ' A new sorter resets any column sort the user chose before this reload.
        Me.LV.ListViewItemSorter = lvwColumnSorter
        Cursor.Current = Cursors.Default
    End Sub
    
    Private Sub chkIzdataRjesenja_CheckedChanged(sender As Object, e As EventArgs) Handles chkIzdataRjesenja.CheckedChanged
        ' Skips the reload while Load is still running, since Load calls PopulateLV itself.
        If Not MyLoading Then
            PopulateLV()
        End If

    End Sub

    ''' <summary>
    ''' One handler for all six filter boxes, so every keystroke runs both queries again.
    ''' </summary>
    Private Sub txtAll_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        txtSifra.TextChanged, txtProjekat.TextChanged, txtPartner.TextChanged, _
        txtNaziv.TextChanged, txtWBCode.TextChanged, txtPNB.TextChanged
        If Not MyLoading Then
            PopulateLV()
        End If
    End Sub

    Private Sub cmdPrihvati_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrihvati.Click
        Call Prenesi()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click

        ' Leaving without a choice clears the contract fields on GKSingleForm.
        GKSingleForm.txtUgovor.Text = ""
        GKSingleForm.lbnUgovor.Text = ""

        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clicking the same column flips between ascending and descending; a new column starts
    ''' ascending. Afterwards the top row is selected and scrolled into view.
    ''' </summary>
    Private Sub LV_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LV.ColumnClick
        ' Determine whether the column is the same as the last column clicked.
        If e.Column = lvwColumnSorter.SortColumn Then
            ' Reverse the current sort direction for this column.
            If lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending Then
                ' Clicking the same column toggles between Ascending and Descending. A newly
                ' clicked column starts at Ascending.
                lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Descending
            Else
                lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending
            End If

        Else
            ' Set the column number that is to be sorted; default to ascending.
            lvwColumnSorter.SortColumn = e.Column
            lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending

        End If

        ' Perform the sort with these nev sort options.
        LV.Sort()
        If LV.Items.Count > 0 Then
            LV.Items(0).Selected = True
            LV.Items(0).EnsureVisible()
        End If
    End Sub

    Private Sub LV_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles LV.DoubleClick
        ' Ignored when nothing is selected, for example when clicking empty space.
        If LV.SelectedItems.Count <> 0 Then
            Call Prenesi()
        End If
    End Sub

    Private Sub LV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LV.KeyDown
        If LV.SelectedItems.Count <> 0 Then
            If e.KeyCode = Keys.Enter Then
                Call Prenesi()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies the selected row to GKSingleForm and closes the form. With nothing selected it closes
    ''' only when MyCancel is True; otherwise the form stays open and nothing changes.
    ''' </summary>
    Private Sub Prenesi(Optional ByVal MyCancel As Boolean = False)
        If LV.SelectedItems.Count = 0 Then
            If MyCancel Then
                Me.Close()
                Exit Sub
            End If
        Else
            ' Item text is the contract code and sub-item 3 is its name, per the column order
            ' built in PopulateLV.
            GKSingleForm.txtUgovor.Text = LV.SelectedItems(0).Text
            GKSingleForm.lbnUgovor.Text = LV.SelectedItems(0).SubItems(3).Text

            Sviraj("IZLAZ")
            Me.Close()
        End If

    End Sub

End Class
