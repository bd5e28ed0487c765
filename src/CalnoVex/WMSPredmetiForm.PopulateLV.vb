' Shows waste-management cases in the list LV, joining each case to its partner and the partner's
' city. Rows can be filtered by an optional year and by a text match on the partner or city name.
' Load fills the combo boxes and prepares the tables before PopulateLV runs, and myLoading stays
' True for that whole sequence. The constructor sizes the form to the screen's working area and
' spreads the extra list width across the columns.
Imports System.Data.SqlClient

Partial Public Class WMSPredmetiForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set back to False only after the whole Load sequence, including the first PopulateLV, has
    ''' finished.
    ''' </summary>
    Private myLoading As Boolean = True
    Private myTitle As Object = "WMS - Upravljanje Otpadom"
    Private myID As Integer = 0

    Private Sub WMSPredmetiForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.myLoading = True

        Me.Resursi()
        Me.PopulateCBOFilterGodine()
        Me.PopulateCBOGodine()
        Me.PopulateCBOPartner()
        Me.PopulateCBODjelatnost()
        Me.PripremiDTVrsteOtpada()
        Me.PripremiDT_NG()

        Me.PopulateLV()

        Me.myLoading = False

    End Sub

    Public Sub New()

        Me.InitializeComponent()

        Call PostaviVelicinuForme()

    End Sub
    Private Sub PostaviVelicinuForme()

        ' The form is 40 pixels narrower and 100 pixels shorter than the primary screen's working
        ' area, and it is centred on screen.
        Width = Screen.PrimaryScreen().WorkingArea.Width - 40
        Height = Screen.PrimaryScreen().WorkingArea.Height - 100
        StartPosition = FormStartPosition.CenterScreen

        Dim mySirina As Integer
        Dim myPocetnaSirina As Integer

        Dim i As Integer

        'pocetna sirina = naslovna sirina - sve one nepromjenjive s lijeve strane
        mySirina = LV.Width - 732 - 40

        ' The spare width is shared out only when it exceeds 100 pixels. For example, an LV.Width
        ' of 1272 leaves 500, and with 10 columns each column gains 50.
        If mySirina > 100 Then

            'pocetna sirina unutar liste = lista koju treba podijeliti / broj kolona
            myPocetnaSirina = mySirina / LV.Columns.Count

            'Proširivanje aktivnih kolona....
            For i = 0 To LV.Columns.Count - 1
                ' Every column, fixed ones included, gets the same increment.
                LV.Columns(i).Width = LV.Columns(i).Width + myPocetnaSirina
            Next i
        End If

    End Sub

    Private Sub Resursi()

        Me.Text = myTitle
        Me.CancelButton = Me.cmdExit
        Me.cmdNew.Text = LoadRes(41)
        Me.cmdModify.Text = LoadRes(42)
        Me.cmdDelete.Text = LoadRes(43)
        Me.cmdExit.Text = LoadRes(22)

    End Sub

    Private Sub PopulateLV()

        Cursor.Current = Cursors.WaitCursor

        ' The sorter is detached while items are added and reattached once the list is filled.
        LV.ListViewItemSorter = Nothing

        LV.Items.Clear()

        Dim myQuery As String = ""
        Dim i As Integer = 0

        myQuery = "SELECT dbo.wmsPredmeti.ID, dbo.wmsPredmeti.GODINA AS Godina, dbo.tblPartners.PartnerName, dbo.tblGradovi.GradNaziv, dbo.tblGradovi.Regija, dbo.wmsPredmeti.F2A, dbo.wmsPredmeti.F2B, dbo.wmsPredmeti.F2C " & vbCrLf
        myQuery &= " FROM dbo.wmsPredmeti INNER JOIN " & vbCrLf
        myQuery &= " dbo.tblPartners ON dbo.wmsPredmeti.PARTNERID = dbo.tblPartners.PartnerID INNER JOIN " & vbCrLf
        myQuery &= " dbo.tblGradovi ON dbo.tblPartners.PartnerCityID = dbo.tblGradovi.GradID " & vbCrLf
        myQuery &= " WHERE 1=1 "

        ' Index 0 adds no year condition, so only a later selection narrows the query.
        If Me.cboGodinaFilter.SelectedIndex > 0 Then
            myQuery &= " AND dbo.wmsPredmeti.GODINA=@Godina "
        End If

        If Me.txtFilter.Text <> "" Then

            myQuery &= " AND ( "

            ' The text is passed as a parameter, but any % or _ it contains still acts as a LIKE
            ' wildcard.
            myQuery &= " PartnerName LIKE '%' + @Filter + '%' "
            myQuery &= " OR "
            myQuery &= " GradNaziv LIKE '%' + @Filter + '%' "

            myQuery &= " ) "

        End If

        Dim cmd As New SqlCommand(myQuery, AppGetDB())
        cmd.CommandType = CommandType.Text
        If Me.cboGodinaFilter.SelectedIndex > 0 Then
            cmd.Parameters.AddWithValue("@Godina", Me.cboGodinaFilter.Text)
        End If
        If Me.txtFilter.Text <> "" Then
            cmd.Parameters.AddWithValue("@Filter", Me.txtFilter.Text)
        End If
        Dim dr As SqlDataReader = cmd.ExecuteReader

        cmd.Dispose()

        Dim myitem As ListViewItem

        ' BeginUpdate stops LV from redrawing while the rows are added, until EndUpdate.
        LV.BeginUpdate()

        While dr.Read()

            myitem = New ListViewItem()
            myitem.Text = dr("ID")
            myitem.Tag = dr("ID")
            myitem.SubItems.Add(NullToNula(dr("GODINA")))
            myitem.SubItems.Add(NullToPrazno(dr("PartnerName")))
            myitem.SubItems.Add(NullToPrazno(dr("GradNaziv")))
            myitem.SubItems.Add(NullToPrazno(dr("Regija")))

            ' For F2A, F2B and F2C, a null or 0 shows "Ne" and any other value shows "Da".
            If CInt(NullToNula(dr("F2A"))) = 0 Then
                myitem.SubItems.Add("Ne")
            Else
                myitem.SubItems.Add("Da")
            End If

            If CInt(NullToNula(dr("F2B"))) = 0 Then
                myitem.SubItems.Add("Ne")
            Else
                myitem.SubItems.Add("Da")
            End If

            If CInt(NullToNula(dr("F2C"))) = 0 Then
                myitem.SubItems.Add("Ne")
            Else
                myitem.SubItems.Add("Da")
            End If

            LV.Items.Add(myitem)

            ' Counts the rows read. It matches the items added and appears in the caption, e.g.
            ' "(12)".
            i += 1

        End While

        LV.EndUpdate()
        dr.Close()

        ' The first row is selected only if the query returned any rows.
        If LV.Items.Count > 0 Then
            LV.Items(0).Selected = True
        End If

        LV.ListViewItemSorter = lvwColumnSorter

        Me.Text = myTitle & " (" & i & ")"

        Cursor.Current = Cursors.Default

    End Sub


End Class
