' Lists evaluation records that are not yet linked to a tender and turns a selected one into a new
' tender record. MyTip selects the source table, either tblEvaluacija or tblEvaluacija2, and the
' column captions, so it must be set before the form loads; only the values 1 and 2 have branches.
' On load, Resursi sets the captions, PopulateLV fills the list and UserRights may hide the
' transfer button, while myLoading stops the search box from reloading during that sequence.
' Prebaci reads the full source row, calls the TenderNew procedure, writes the returned TenderID
' back to the evaluation, runs the DYNAMIC_ routines and reloads the list.
Imports System.Data.SqlClient
Imports CalnoVex.ModDatabase

Public Class EvidencijaPrebacivanjeForm


    ''' <summary>
    ''' Default 1 selects tblEvaluacija and 2 selects tblEvaluacija2; Friend so the opening code can
    ''' set it before Show, because Load, PopulateLV and Prebaci all branch on it.
    ''' </summary>
    Friend MyTip As Integer = 1

    ''' <summary>
    ''' Replaced with a fresh instance at the end of every PopulateLV, so the sort column and order
    ''' reset to their defaults after each reload or transfer.
    ''' </summary>
    Private lvwColumnSorter As ListViewColumnSorter

    ''' <summary>
    ''' Starts True so that txfTrazi_TextChanged exits instead of querying while Load is still
    ''' running; Load clears it only after the first PopulateLV.
    ''' </summary>
    Private myLoading As Boolean = True


    ''' <summary>
    ''' Wraps the initial setup in myLoading so that the only query during load is the explicit
    ''' PopulateLV call.
    ''' </summary>
    Private Sub EvidencijaPrebacivanjeForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        myLoading = True

        Resursi()
        PopulateLV()
        UserRights()

        myLoading = False

    End Sub


    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    Private Sub cmdPrebaci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrebaci.Click

        Call Prebaci()

    End Sub

    Private Sub UserRights()
        ' When CurrentUser.EV equals 1 the button is hidden, and since cmdPrebaci_Click is the
        ' only caller of Prebaci here, such users cannot start a transfer from this form.
        If CurrentUser.EV = 1 Then cmdPrebaci.Visible = False

    End Sub

    Private Sub Resursi()

        ' Maps the Esc key to cmdExit, so closing by keyboard also goes through cmdExit_Click.
        Me.CancelButton = cmdExit
        cmdExit.Text = LoadRes(22, 0)

        cmdPrebaci.Text = "Prebaci"


        ' Both branches label the same SQL columns; for MyTip 2 only the captions of columns 3, 6
        ' and 7 change, while the data still comes from RedniBroj, PartnerName and GradNaziv.
        Select Case MyTip
            Case 1
                Me.Text = "Evaluacije - Prebacivanje u Tehničku Bazu"
                ColumnHeader1.Text = "ID"
                ColumnHeader2.Text = LoadRes(53, -1)
                ColumnHeader3.Text = "RBr"
                ColumnHeader4.Text = "Protokol"
                ColumnHeader5.Text = LoadRes(71, -1)
                ColumnHeader6.Text = "Partner"
                ColumnHeader7.Text = "Grad"
            Case 2

                Me.Text = "Evaluacije II - Prebacivanje u Tehničku Bazu (PIPELINE)"
                ColumnHeader1.Text = "ID"
                ColumnHeader2.Text = LoadRes(53, -1)
                ColumnHeader3.Text = "Registar"
                ColumnHeader4.Text = "Protokol"
                ColumnHeader5.Text = LoadRes(71, -1)
                ColumnHeader6.Text = "Aplikant"
                ColumnHeader7.Text = "Lokacija"
        End Select

    End Sub


    ''' <summary>
    ''' Rebuilds the whole list from the database: one item per row, with EvID as the item text,
    ''' ProjectID in Tag and sub-items added in the same order as the column headers. Prebaci later
    ''' reads that item text as the key of the record, so the text must stay the raw EvID.
    ''' </summary>
    Friend Sub PopulateLV()

        Dim itmX As ListViewItem
        Dim cmdCommand As SqlCommand
        Dim drReader As SqlDataReader

        ' The sorter is detached while items are cleared and added so that rows are not re-sorted
        ' during the fill; a new one is attached at the end.
        LV.ListViewItemSorter = Nothing

        Cursor.Current = Cursors.WaitCursor

        LV.BeginUpdate()

        LV.Items.Clear()


        Dim cmdSQL As String = ""


        Select Case MyTip
            Case 1
                ' The WHERE clause keeps only rows whose TenderID is NULL or 0, that is, rows that
                ' have not been transferred. The INNER JOIN drops evaluations whose ProjectID has
                ' no project row, while the LEFT JOINs keep rows with no partner or city and
                ' return NULL for those names.
                cmdSQL = "SELECT dbo.tblEvaluacija.EvID, dbo.tblEvaluacija.TenderID, dbo.tblEvaluacija.ProjectID, dbo.tblProjects.ProjectShortName, dbo.tblEvaluacija.RedniBroj, dbo.tblEvaluacija.BrojProtokola, dbo.tblEvaluacija.Naziv,  "
                cmdSQL = cmdSQL + " dbo.tblPartners.PartnerName, dbo.tblGradovi.GradNaziv, CASE WHEN dbo.tblEvaluacija.Metodologija=0 THEN 'Stara' ELSE 'Nova' END AS METODOLOGIJA "
                cmdSQL = cmdSQL + " FROM dbo.tblEvaluacija INNER JOIN "
                cmdSQL = cmdSQL + " dbo.tblProjects ON dbo.tblEvaluacija.ProjectID = dbo.tblProjects.ProjectID LEFT OUTER JOIN "
                cmdSQL = cmdSQL + " dbo.tblGradovi ON dbo.tblEvaluacija.LokacijaID = dbo.tblGradovi.GradID LEFT OUTER JOIN "
                cmdSQL = cmdSQL + " dbo.tblPartners ON dbo.tblEvaluacija.PartnerID = dbo.tblPartners.PartnerID "
                cmdSQL = cmdSQL + " WHERE ISNULL(dbo.tblEvaluacija.TenderID,0)=0 "

                ' The search text goes in as @Trazi and is wrapped in % on the server, so it
                ' matches a substring of the title, the partner name or the city name. The
                ' parentheses keep the ORs inside the TenderID filter; for example, "Tuzla" finds
                ' an untransferred row whose city contains it even if the title does not.
                If txfTrazi.Text <> "" Then

                    cmdSQL = cmdSQL + " AND (dbo.tblEvaluacija.Naziv LIKE '%' + @Trazi + '%' "
                    cmdSQL = cmdSQL + " OR dbo.tblPartners.PartnerName LIKE '%' + @Trazi + '%' "
                    cmdSQL = cmdSQL + " OR dbo.tblGradovi.GradNaziv LIKE '%' + @Trazi + '%' "
                    cmdSQL = cmdSQL + " )"

                End If

            Case 2

                cmdSQL = "SELECT dbo.tblEvaluacija2.EvID, dbo.tblEvaluacija2.TenderID, dbo.tblEvaluacija2.ProjectID, dbo.tblProjects.ProjectShortName, dbo.tblEvaluacija2.RedniBroj, dbo.tblEvaluacija2.BrojProtokola, dbo.tblEvaluacija2.Naziv,  "
                ' tblEvaluacija2 has no methodology value here, so a constant empty METODOLOGIJA
                ' column gives the reader the same column set and lets both tips share one fill
                ' loop.
                cmdSQL = cmdSQL + " dbo.tblPartners.PartnerName, dbo.tblGradovi.GradNaziv, '' AS METODOLOGIJA "
                cmdSQL = cmdSQL + " FROM dbo.tblEvaluacija2 INNER JOIN "
                cmdSQL = cmdSQL + " dbo.tblProjects ON dbo.tblEvaluacija2.ProjectID = dbo.tblProjects.ProjectID LEFT OUTER JOIN "
                cmdSQL = cmdSQL + " dbo.tblGradovi ON dbo.tblEvaluacija2.LokacijaID = dbo.tblGradovi.GradID LEFT OUTER JOIN "
                cmdSQL = cmdSQL + " dbo.tblPartners ON dbo.tblEvaluacija2.PartnerID = dbo.tblPartners.PartnerID "
                cmdSQL = cmdSQL + " WHERE ISNULL(dbo.tblEvaluacija2.TenderID,0)=0 "

                If txfTrazi.Text <> "" Then

                    cmdSQL = cmdSQL + " AND (dbo.tblEvaluacija2.Naziv LIKE '%' + @Trazi + '%' "
                    cmdSQL = cmdSQL + " OR dbo.tblPartners.PartnerName LIKE '%' + @Trazi + '%' "
                    cmdSQL = cmdSQL + " OR dbo.tblGradovi.GradNaziv LIKE '%' + @Trazi + '%' "
                    cmdSQL = cmdSQL + " )"

                End If


        End Select

        cmdCommand = New SqlCommand(cmdSQL, AppGetDB)
        cmdCommand.CommandType = CommandType.Text
        ' The parameter is added under the same txfTrazi.Text <> "" test that put @Trazi into the
        ' SQL, so the text and the parameter list always agree.
        If txfTrazi.Text <> "" Then cmdCommand.Parameters.AddWithValue("@Trazi", txfTrazi.Text)

        drReader = cmdCommand.ExecuteReader
        cmdCommand.Dispose()

        Do While drReader.Read


            itmX = New ListViewItem

            ' This text is later concatenated into Prebaci's SELECT and UPDATE statements as the
            ' EVID value.
            itmX.Text = CStr(drReader.Item("EvID"))
            itmX.Tag = drReader.Item("ProjectID")

            itmX.SubItems.Add(NullToPrazno(drReader.Item("ProjectShortName")))
            itmX.SubItems.Add(NullToPrazno(drReader.Item("RedniBroj")))
            itmX.SubItems.Add(NullToPrazno(drReader.Item("BrojProtokola")))
            itmX.SubItems.Add(NullToPrazno(drReader.Item("Naziv")))
            itmX.SubItems.Add(NullToPrazno(drReader.Item("PartnerName")))
            itmX.SubItems.Add(NullToPrazno(drReader.Item("GradNaziv")))
            ' The name Metodologija differs only in case from the alias METODOLOGIJA; the reader's
            ' name lookup falls back to a case-insensitive match, so both tips resolve it.
            itmX.SubItems.Add(NullToPrazno(drReader.Item("Metodologija")))

            If NullToNula(drReader.Item("TenderID")) <> 0 Then
                itmX.Font = New System.Drawing.Font("Tahoma", 8, System.Drawing.FontStyle.Bold)
            Else
                itmX.Font = New System.Drawing.Font("Tahoma", 8, System.Drawing.FontStyle.Regular)
            End If

            LV.Items.Add(itmX)

        Loop

        drReader.Close()

        ' Pre-selects the top row so that Prebaci has a target without a click; an empty result
        ' leaves nothing selected, and Prebaci then exits at once.
        If LV.Items.Count > 0 Then
            LV.Items(0).Selected = True
        End If


        Cursor.Current = Cursors.Default
        LV.EndUpdate()

        ' Attaching a new sorter resets the sort column and order after every reload.
        lvwColumnSorter = New ListViewColumnSorter()
        LV.ListViewItemSorter = lvwColumnSorter

    End Sub

    Private Sub LV_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LV.ColumnClick

        If LV.Items.Count > 0 Then
            ' The sort type is read from the Tag of the clicked column's sub-item in the first
            ' row; this is skipped for an empty list, which has no row to read.
            lvwColumnSorter.SetType = CStr(LV.Items.Item(0).SubItems.Item(e.Column).Tag)
        End If

        ' Determine if clicked column is already the column that is being sorted.
        If (e.Column = lvwColumnSorter.SortColumn) Then
            ' Reverse the current sort direction for this column.
            If (lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Descending) Then
                lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending
            Else
                lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Descending
            End If
        Else
            ' Set the column number that is to be sorted; default to ascending.
            lvwColumnSorter.SortColumn = e.Column
            lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending
        End If

        ' Perform the sort with these new sort options.
        LV.Sort()

        ' After sorting, the new top row is selected and scrolled into view so that the visible
        ' selection follows the new order.
        If LV.Items.Count > 0 Then
            LV.Items(0).Selected = True
            LV.Items(0).EnsureVisible()
        End If

    End Sub

    ''' <summary>
    ''' Runs the transfer for the first selected item as separate commands on AppGetDB, in this
    ''' order: read the source row, create the tender, write back the link, run the DYNAMIC_
    ''' routines, set the plan value (MyTip 1 only) and reload. An exception at any step stops
    ''' everything after it.
    ''' </summary>
    Private Sub Prebaci()

        If LV.SelectedItems.Count = 0 Then Exit Sub

        Dim cmdSQL As String = ""

        Dim cmdCommand As SqlCommand
        Dim cmdParam As SqlParameter
        Dim TendDT As New DataTable
        Dim myNewTendID As Integer = 0

        Select Case MyTip
            Case 1

                ' SELECT * is used because the steps below read columns that the list does not
                ' show, such as PartnerID, LokacijaID, IzvorID, the N_ note columns, PRE_14 and
                ' PRIJEDLOG. A column missing from the table makes the Item lookup throw.
                cmdSQL = "SELECT * FROM dbo.tblEvaluacija WHERE EVID=" & LV.SelectedItems(0).Text

            Case 2
                ' tblEvaluacija2 gets PRE_14 as an empty string and PRIJEDLOG as 0.00 as
                ' constants, so the shared parameter code below finds these columns for both tips.
                cmdSQL = "SELECT *, '' AS PRE_14, 0.00 AS PRIJEDLOG FROM dbo.tblEvaluacija2 WHERE EVID=" & LV.SelectedItems(0).Text

        End Select

        cmdCommand = New SqlCommand(cmdSQL, AppGetDB)
        cmdCommand.CommandType = CommandType.Text

        Dim daTend As New SqlDataAdapter(cmdCommand)
        daTend.Fill(TendDT)
        daTend.Dispose()
        cmdCommand.Dispose()

        ' If the EvID no longer matches a row, the method leaves before anything is written.
        If TendDT.Rows.Count = 0 Then Exit Sub

        cmdSQL = "TenderNew"
        cmdCommand = New SqlCommand(cmdSQL, AppGetDB)
        cmdCommand.CommandType = CommandType.StoredProcedure

        'insert data
        cmdParam = New SqlParameter("@TenderID", SqlDbType.Int)
        ' The procedure returns the new tender id through this output parameter, which is read
        ' back after ExecuteNonQuery.
        cmdParam.Direction = ParameterDirection.Output
        cmdCommand.Parameters.Add(cmdParam)

        cmdParam = New SqlParameter("@ProjectID", SqlDbType.Int)
        cmdParam.Value = TendDT.Rows(0).Item("ProjectID")
        cmdCommand.Parameters.Add(cmdParam)

        cmdParam = New SqlParameter("@WBCode", SqlDbType.NVarChar, 64)
        ' Joins the two source fields with a space; for example, RedniBroj "12" and BrojProtokola
        ' "P-7" give "12 P-7".
        cmdParam.Value = NullToPrazno(TendDT.Rows(0).Item("RedniBroj")) & " " & NullToPrazno(TendDT.Rows(0).Item("BrojProtokola"))
        cmdCommand.Parameters.Add(cmdParam)

        cmdParam = New SqlParameter("@NazivEng", SqlDbType.NVarChar, 512)
        ' For MyTip 1, @NazivEng gets the same Naziv value as @NazivLoc; for MyTip 2 it comes from
        ' the separate Naziv2 column.
        If MyTip = 1 Then
            cmdParam.Value = NullToPrazno(TendDT.Rows(0).Item("Naziv"))
        Else
            cmdParam.Value = NullToPrazno(TendDT.Rows(0).Item("Naziv2"))
        End If
        cmdCommand.Parameters.Add(cmdParam)

        cmdParam = New SqlParameter("@NazivLoc", SqlDbType.NVarChar, 512)
        cmdParam.Value = NullToPrazno(TendDT.Rows(0).Item("Naziv"))
        cmdCommand.Parameters.Add(cmdParam)

        cmdParam = New SqlParameter("@PartnerID", SqlDbType.Int)
        cmdParam.Value = TendDT.Rows(0).Item("PartnerID")
        cmdCommand.Parameters.Add(cmdParam)

        cmdParam = New SqlParameter("@GradID", SqlDbType.Int)
        cmdParam.Value = TendDT.Rows(0).Item("LokacijaID")
        cmdCommand.Parameters.Add(cmdParam)

        cmdParam = New SqlParameter("@TrosakID", SqlDbType.Int)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)

        cmdParam = New SqlParameter("@AktivnostID", SqlDbType.Int)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)

        cmdParam = New SqlParameter("@Received", SqlDbType.SmallDateTime)
        ' Sends today's date with the time part dropped.
        cmdParam.Value = FormatDateTime(Now, DateFormat.ShortDate)
        cmdCommand.Parameters.Add(cmdParam)

        cmdParam = New SqlParameter("@SignedOn", SqlDbType.SmallDateTime)
        ' A Value of Nothing sends no value, so the procedure's own default applies. This differs
        ' from DBNull.Value, used for @DatumEuriBor below, which sends an explicit SQL NULL.
        cmdParam.Value = Nothing
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@NODate", SqlDbType.SmallDateTime)
        cmdParam.Value = Nothing
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@Archive", SqlDbType.SmallDateTime)
        cmdParam.Value = Nothing
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@Completed", SqlDbType.SmallDateTime)
        cmdParam.Value = Nothing
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@Zabiljeske", SqlDbType.NVarChar, 4000)
        ' Filled from PRE_14, which for MyTip 2 is always the empty constant from the SELECT.
        cmdParam.Value = NullToPrazno(TendDT.Rows(0).Item("PRE_14"))
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@Ugovoreno", SqlDbType.Float)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@Aneks", SqlDbType.Float)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@TipUgovorID", SqlDbType.Int)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@JM", SqlDbType.NVarChar, 4)
        cmdParam.Value = ""
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@KOL", SqlDbType.Float)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@TMPCurrentStatus", SqlDbType.Int)
        cmdParam.Value = 162
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@ObrJedID", SqlDbType.Int)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@DefaultSOE", SqlDbType.Int)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@PL_USER", SqlDbType.Int)
        ' Records the logged-in user's UserID against the new tender.
        cmdParam.Value = CurrentUser.UserID
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@PL_FOND", SqlDbType.Float)
        ' Takes PRIJEDLOG, which is always 0 for MyTip 2 because of the constant in the SELECT.
        cmdParam.Value = NullToNula(TendDT.Rows(0).Item("PRIJEDLOG"))
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@ReceivedPlan", SqlDbType.SmallDateTime)
        cmdParam.Value = Nothing
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@SignedOnPlan", SqlDbType.SmallDateTime)
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@NODatePlan", SqlDbType.SmallDateTime)
        cmdParam.Value = Nothing
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@ArchivePlan", SqlDbType.SmallDateTime)
        cmdParam.Value = Nothing
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@CompletedPlan", SqlDbType.SmallDateTime)
        cmdParam.Value = Nothing
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@Canceled", SqlDbType.SmallDateTime)
        cmdParam.Value = Nothing
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@Upozorenje", SqlDbType.NVarChar, 128)
        cmdParam.Value = ""
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@OpisLoc", SqlDbType.NVarChar, 4000)

        ' For MyTip 1, the first non-empty value among N_DIR_NAPOMENA, N_NAPOMENA2 and
        ' N_MIN_NAPOMENA is used, trimmed; for example, an empty N_DIR_NAPOMENA and "  x " in
        ' N_NAPOMENA2 give "x". MyTip 2 sends an empty string.
        If MyTip = "1" Then

            If NullToPrazno(TendDT.Rows(0).Item("N_DIR_NAPOMENA")) <> "" Then
                cmdParam.Value = TendDT.Rows(0).Item("N_DIR_NAPOMENA").ToString.Trim
            ElseIf NullToPrazno(TendDT.Rows(0).Item("N_NAPOMENA2")) <> "" Then
                cmdParam.Value = TendDT.Rows(0).Item("N_NAPOMENA2").ToString.Trim
            Else
                cmdParam.Value = NullToPrazno(TendDT.Rows(0).Item("N_MIN_NAPOMENA")).Trim
            End If

        Else
            cmdParam.Value = ""
        End If

        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@OpisEng", SqlDbType.NVarChar, 4000)
        cmdParam.Value = ""
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@KR_METOD", SqlDbType.Int)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@KR_VRSTAOBRACUNA", SqlDbType.Int)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@KR_NOPAYMENTS", SqlDbType.Int)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@KR_KAMATA", SqlDbType.Float)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@KR_EURBOR", SqlDbType.Float)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@KR_PRVAGLAVNICA", SqlDbType.SmallDateTime)
        cmdParam.Value = Nothing
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@KR_PRVAKAMATA", SqlDbType.SmallDateTime)
        cmdParam.Value = Nothing
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@KR_PRIVREMENI", SqlDbType.SmallInt)
        cmdParam.Value = 1
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@KR_TRAJANJE", SqlDbType.Int)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@DatumEuriBor", SqlDbType.SmallDateTime)
        cmdParam.Value = DBNull.Value
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@EurBorOld", SqlDbType.Float)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@Kofinansiranje", SqlDbType.Float)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@Zabiljeske2", SqlDbType.NVarChar, 100)
        cmdParam.Value = ""
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@PRA_DOKUZAPLIKACIJU", SqlDbType.NVarChar, 500)
        cmdParam.Value = ""
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@PRA_DOKUZAPLIKACIJU_STATUS", SqlDbType.NVarChar, 100)
        cmdParam.Value = ""
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@PRA_FOTO_MEDIJ", SqlDbType.NVarChar, 100)
        cmdParam.Value = ""
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@PRA_FOTO_ARHIVA", SqlDbType.NVarChar, 100)
        cmdParam.Value = ""
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@PRA_FOTO_STATUS", SqlDbType.NVarChar, 100)
        cmdParam.Value = ""
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@PRA_FOTO_KOMPLETNOST", SqlDbType.NVarChar, 100)
        cmdParam.Value = ""
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@PRA_FOTO_NAPOMENA", SqlDbType.NVarChar, 500)
        cmdParam.Value = ""
        cmdCommand.Parameters.Add(cmdParam)
        '----- 2025
        cmdParam = New SqlParameter("@B01", SqlDbType.Bit)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@B02", SqlDbType.Bit)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@B03", SqlDbType.Bit)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@B04", SqlDbType.Bit)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@B05", SqlDbType.Bit)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@B06", SqlDbType.Bit)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@B07", SqlDbType.Bit)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@B08", SqlDbType.Bit)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@B09", SqlDbType.Bit)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@B10", SqlDbType.Bit)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@B11", SqlDbType.Bit)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@B12", SqlDbType.Bit)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@B13", SqlDbType.Bit)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@B14", SqlDbType.Bit)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@B15", SqlDbType.Bit)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@B16", SqlDbType.Bit)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@B17", SqlDbType.Bit)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@B18", SqlDbType.Bit)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@B19", SqlDbType.Bit)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@B20", SqlDbType.Bit)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)

        cmdParam = New SqlParameter("@B21", SqlDbType.Bit)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)

        cmdParam = New SqlParameter("@B22", SqlDbType.Bit)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)

        cmdParam = New SqlParameter("@B23", SqlDbType.Bit)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)

        cmdParam = New SqlParameter("@B24", SqlDbType.Bit)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)

        cmdParam = New SqlParameter("@B25", SqlDbType.Bit)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)

        cmdParam = New SqlParameter("@B26", SqlDbType.Bit)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)

        cmdParam = New SqlParameter("@B27", SqlDbType.Bit)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)

        cmdParam = New SqlParameter("@B28", SqlDbType.Bit)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)

        cmdParam = New SqlParameter("@B29", SqlDbType.Bit)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)

        cmdParam = New SqlParameter("@B30", SqlDbType.Bit)
        cmdParam.Value = 0
        cmdCommand.Parameters.Add(cmdParam)

        cmdParam = New SqlParameter("@B30Opis", SqlDbType.NVarChar, 200)
        cmdParam.Value = ""
        cmdCommand.Parameters.Add(cmdParam)


        ' If the procedure raises an error, execution stops here and the evaluation keeps TenderID
        ' 0 or NULL, so it stays in the list.
        cmdCommand.ExecuteNonQuery()

        ' If the procedure leaves the output NULL, CInt throws here, before the write-back.
        myNewTendID = CInt(cmdCommand.Parameters.Item("@TenderID").Value)
        cmdCommand.Dispose()

        'UPDATE Mapiranje
        Select Case MyTip
            Case 1
                ' Writing the new id into TenderID takes the row out of PopulateLV's TenderID = 0
                ' filter, so it drops from the list on reload.
                cmdSQL = "UPDATE dbo.tblEvaluacija SET TenderID=" & myNewTendID & " WHERE EVID=" & LV.SelectedItems(0).Text
            Case 2
                cmdSQL = "UPDATE dbo.tblEvaluacija2 SET TenderID=" & myNewTendID & " WHERE EVID=" & LV.SelectedItems(0).Text

        End Select

        cmdCommand = New SqlCommand(cmdSQL, AppGetDB)
        cmdCommand.CommandType = CommandType.Text
        cmdCommand.ExecuteNonQuery()
        cmdCommand.Dispose()

        'sredjivanje kadrova
        If myNewTendID = -1 Then


            Call DYNAMIC_TENDERI(CInt(TendDT.Rows(0).Item("ProjectID")))
            Call DYNAMIC_TENDERI_POSTO()

        Else

            Call DYNAMIC_TENDERI(CInt(TendDT.Rows(0).Item("ProjectID")))
            Call DYNAMIC_TENDERI_POSTO()

            Call DYNAMIC_TENDERI_POSTO_DELETE(myNewTendID, CInt(TendDT.Rows(0).Item("ProjectID")))

            Call DYNAMIC_TENDERI_OSTALO_DELETE(myNewTendID, CInt(TendDT.Rows(0).Item("ProjectID")))

        End If

        ' These two calls run for every transfer, whichever branch was taken above.
        Call DYNAMIC_UGOVORI_GK(myNewTendID)
        Call DYNAMIC_TENDERI_IZVORI()

        'ovo je zato sto salje 0 u planu treba dodati update tenderiposto plana
        If MyTip = 1 Then

            ' Sets Plan on the tblTenderiPosto row that matches the new tender and the
            ' evaluation's IzvorID, using PRIJEDLOG as a typed parameter. It runs after the
            ' DYNAMIC_ routines so that it acts on rows as they stand after those calls; if no row
            ' matches, nothing changes and no error is raised.
            cmdSQL = "UPDATE dbo.tblTenderiPosto SET [Plan]=@Plan WHERE TenderID=" & myNewTendID & " "
            cmdSQL = cmdSQL & " AND IzvorID=" & TendDT.Rows(0).Item("IzvorID") & " "

            cmdCommand = New SqlCommand(cmdSQL, AppGetDB)
            cmdCommand.CommandType = CommandType.Text

            cmdParam = New SqlParameter("@Plan", SqlDbType.Float)
            cmdParam.Value = NullToNula(TendDT.Rows(0).Item("PRIJEDLOG"))
            cmdCommand.Parameters.Add(cmdParam)

            cmdCommand.ExecuteNonQuery()
            cmdCommand.Dispose()

        End If

        TendDT.Dispose()

        ' Reloading removes the transferred evaluation from the list, reselects the top row and
        ' resets the sorting.
        Call PopulateLV()

    End Sub

    Private Sub txfTrazi_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txfTrazi.TextChanged
        ' Every edit of the search text re-runs the query, except while Load is still in progress.
        If myLoading Then Exit Sub

        Call PopulateLV()

    End Sub
End Class
