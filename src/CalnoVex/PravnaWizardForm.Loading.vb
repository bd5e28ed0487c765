' Fills the wizard's filter lists from the database when the form loads. The Load handler first
' calls Resursi to set up captions, hidden columns and filter-syntax tooltips, then calls one
' Populate routine per list. Each routine runs a query on the connection from
' modDatabase.AppGetDB, reads it row by row into a ListView, checks every item and selects the
' first one. The partner and decision-number lists can be narrowed by text boxes, and the first
' fill records its item count in a shared counter. The myLoading flag is True for the whole
' sequence.
Partial Public Class PravnaWizardForm
    Inherits System.Windows.Forms.Form

    Private Sub PravnaWizardForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Raised before any list is filled, so it stays True while every Populate call below adds
        ' and checks items.
        myLoading = True

        ' Resursi runs first so that hidden columns, the caption and the tooltips are in place
        ' before any list holds data.
        Call Resursi()
        Call PopulateLVGodine()
        Call PopulateLVVrste()
        Call PopulateLVProjekti()
        Call PopulateLVObveznici()
        Call PopulateLVPolugodista()
        Call PopulateLVBrojRjesenja()

        Call PopulateLVDatumIzdavanjaRjesenja()
        Call PopulateLVDatumPrijemaRjesenja()
        Call PopulateLVIznosPotrazivanja()
        Call PopulateLVUplaceniIznos()
        Call PopulateLVOstaloZaNaplatu()
        Call PopulateLVDatumUplate()
        Call PopulateLVZalbaNaRjesenje()
        Call PopulateLVOdluka2Stepenog()
        Call PopulateLVDatumPodanjaUDocniju()

        Call PopulateLVDatumIzdavanjaOpomene()
        Call PopulateLVDatumPrijemaOpomene()
        Call PopulateLVDatumUplatePoOpomeni()

        Call PopulateLVKamate()
        Call PopulateLVDatumDostavePrijedloga()
        Call PopulateLVIznosGlavniceKamate()

        Call PopulateLVIshod()
        Call PopulateLVNapomena()

        ' Cleared only after the last list has been filled.
        myLoading = False

    End Sub

    Private Sub Resursi()

        ' Each column below gets zero width, so it is hidden from view but still exists on the
        ' ListView.
        Me.Text = "Pravna Služba - Wizard"
        Me.colDatumIzdavanjaRjesenja.Width = 0
        Me.colDatumPrijemaRjesenja.Width = 0
        Me.colIznosPotrazivanja.Width = 0
        Me.colUplaceniIznos.Width = 0
        Me.colOstaloZaNaplatu.Width = 0
        Me.colDatumUplate.Width = 0
        Me.colZalbaNaRjesenje.Width = 0
        Me.colOdluka2Stepenog.Width = 0
        Me.colDatumPodanjaUDocniju.Width = 0
        Me.colDatumIzdavanjaOpomene.Width = 0
        Me.colDatumPrijemaOpomene.Width = 0
        Me.colDatumUplatePoOpomeni.Width = 0
        Me.colKamata.Width = 0
        Me.colDatumDostavePrijedloga.Width = 0
        Me.colIznosGlavniceKamate.Width = 0

        ' Defaults the as-of date to today, written as a short date in the current culture's
        ' format.
        Me.txtStanjeNaDan.Text = FormatDateTime(Now, DateFormat.ShortDate)


        Dim myToolTip As New ToolTip
        Dim sTemp As String = ""

        ' Shared help text for the amount filter boxes: ">x" keeps greater values, "<x" keeps
        ' smaller ones, and "x/y" keeps values between the two. The examples use a comma as the
        ' decimal separator.
        sTemp = "Pravila Filtriranja:" & Chr(13) & Chr(10)
        sTemp = sTemp & ">25,67 - Sve vrijednosti veće od navedene" & Chr(13) & Chr(10)
        sTemp = sTemp & "<25,67 - Sve vrijednosti manje od navedene" & Chr(13) & Chr(10)
        sTemp = sTemp & "25,67/100,98 - Sve vrijednosti između navedenih vrijednosti" & Chr(13) & Chr(10)

        ' One ToolTip instance carries the same text for all four amount boxes.
        myToolTip.SetToolTip(txtIznosPotrazivanja, sTemp)
        myToolTip.SetToolTip(txtUplaceniIznos, sTemp)
        myToolTip.SetToolTip(txtOstaloZaNaplatu, sTemp)
        myToolTip.SetToolTip(txtObracunKamate, sTemp)

        ' A second ToolTip gives the same three filter forms for dates, attached to the two date
        ' boxes.
        Dim myToolTipDate As New ToolTip
        sTemp = "Pravila Filtriranja:" & Chr(13) & Chr(10)
        sTemp = sTemp & ">28.03.2012 - Svi datumi veći od navedenog" & Chr(13) & Chr(10)
        sTemp = sTemp & "<05.06.2012 - Svi datumi manji od navedenog" & Chr(13) & Chr(10)
        sTemp = sTemp & "28.03.2012/05.06.2012 - Svi datumi između navedenih vrijednosti" & Chr(13) & Chr(10)
        myToolTipDate.SetToolTip(txtDatumIzdavanjaRjesenja, sTemp)
        myToolTipDate.SetToolTip(txtDatumUplate, sTemp)

    End Sub

    Private Sub PopulateLVGodine()

        Dim myCommand As SqlClient.SqlCommand
        Dim myReader As SqlClient.SqlDataReader

        Dim lvItem As ListViewItem

        Cursor.Current = Cursors.WaitCursor

        ' Distinct WBCode values, sorted, become one checked item each.
        myCommand = New SqlClient.SqlCommand("SELECT DISTINCT WBCode FROM dbo.tblTenderiKupci ORDER BY WBCode", modDatabase.AppGetDB)
        myCommand.CommandType = CommandType.Text

        myReader = myCommand.ExecuteReader
        myCommand.Dispose()

        LVGodine.Items.Clear()
        While myReader.Read()
            lvItem = New ListViewItem
            lvItem.Text = NullToPrazno(myReader.Item("WBCode"))
            lvItem.Checked = True
            LVGodine.Items.Add(lvItem)
        End While

        myReader.Close()

        ' The first item is selected only when the query returned rows, because an empty list has
        ' no item 0.
        If LVGodine.Items.Count > 0 Then
            LVGodine.Items.Item(0).Selected = True
        End If

        Cursor.Current = Cursors.Default

    End Sub

    Private Sub PopulateLVVrste()

        Dim myCommand As SqlClient.SqlCommand
        Dim myReader As SqlClient.SqlDataReader

        Dim lvItem As ListViewItem

        Cursor.Current = Cursors.WaitCursor

        ' Each row adds Z_NACIN when VRSTA is 0 and A_KAT_OTPAD otherwise. A NULL VRSTA does not
        ' equal 0, so it takes the ELSE branch. ORDER BY repeats the same CASE expression, so the
        ' sort key matches the distinct output column.
        myCommand = New SqlClient.SqlCommand("SELECT DISTINCT CASE WHEN VRSTA=0 THEN Z_NACIN ELSE A_KAT_OTPAD END AS VRSTA FROM dbo.tblTenderiKupci ORDER BY CASE WHEN VRSTA=0 THEN Z_NACIN ELSE A_KAT_OTPAD END", modDatabase.AppGetDB)
        myCommand.CommandType = CommandType.Text

        myReader = myCommand.ExecuteReader
        myCommand.Dispose()

        LVVrste.Items.Clear()
        While myReader.Read()
            lvItem = New ListViewItem
            lvItem.Text = NullToPrazno(myReader.Item("VRSTA"))
            lvItem.Checked = True
            LVVrste.Items.Add(lvItem)
        End While

        myReader.Close()

        If LVVrste.Items.Count > 0 Then
            LVVrste.Items.Item(0).Selected = True
        End If

        Cursor.Current = Cursors.Default

    End Sub

    Private Sub PopulateLVProjekti()

        Dim myCommand As SqlClient.SqlCommand
        Dim myReader As SqlClient.SqlDataReader

        Dim lvItem As ListViewItem

        Cursor.Current = Cursors.WaitCursor

        myCommand = New SqlClient.SqlCommand("SELECT ProjectID, ProjectShortName FROM dbo.tblProjects ORDER BY ProjectID ", modDatabase.AppGetDB)
        myCommand.CommandType = CommandType.Text

        myReader = myCommand.ExecuteReader
        myCommand.Dispose()

        LVProjekti.Items.Clear()
        While myReader.Read()
            lvItem = New ListViewItem
            ' The ProjectID goes in the item text, and the short name goes in the second column.
            lvItem.Text = CStr(myReader.Item("ProjectID"))
            lvItem.SubItems.Add(NullToPrazno(myReader.Item("ProjectShortName")))
            lvItem.Checked = True
            LVProjekti.Items.Add(lvItem)
        End While

        myReader.Close()

        If LVProjekti.Items.Count > 0 Then
            LVProjekti.Items.Item(0).Selected = True
        End If

        Cursor.Current = Cursors.Default

    End Sub

    Private Sub PopulateLVObveznici()

        Dim iCount As Integer
        iCount = 0

        Dim myCommand As SqlClient.SqlCommand
        Dim myReader As SqlClient.SqlDataReader

        Dim lvItem As ListViewItem

        Cursor.Current = Cursors.WaitCursor

        Dim myQuery As String = ""
        myQuery = "SELECT DISTINCT dbo.tblPartners.PartnerID, dbo.tblPartners.PartnerName " & Chr(13) & Chr(10)
        myQuery = myQuery & " FROM dbo.tblTenderiKupci INNER JOIN " & Chr(13) & Chr(10)
        myQuery = myQuery & " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID " & Chr(13) & Chr(10)
        ' The WHERE clause and the @Obveznik parameter are added under the same test. If one is
        ' changed, the other must change with it. The LIKE pattern wraps the text in %, so "d.o"
        ' matches any partner name containing it. Any % or _ typed in the box acts as a wildcard.
        If txtObveznik.Text <> "" Then
            myQuery = myQuery & " WHERE dbo.tblPartners.PartnerName LIKE '%' + @Obveznik + '%' "
        End If
        myQuery = myQuery & " ORDER BY dbo.tblPartners.PartnerName " & Chr(13) & Chr(10)

        myCommand = New SqlClient.SqlCommand(myQuery, modDatabase.AppGetDB)
        myCommand.CommandType = CommandType.Text
        If txtObveznik.Text <> "" Then
            myCommand.Parameters.AddWithValue("@Obveznik", txtObveznik.Text)
        End If

        myReader = myCommand.ExecuteReader
        myCommand.Dispose()

        ' BeginUpdate/EndUpdate hold repainting while a possibly long partner list is rebuilt.
        LVObveznici.BeginUpdate()
        LVObveznici.Items.Clear()
        While myReader.Read()
            lvItem = New ListViewItem
            lvItem.Text = CStr(myReader.Item("PartnerID"))
            lvItem.SubItems.Add(NullToPrazno(myReader.Item("PartnerName")))
            lvItem.Checked = True
            LVObveznici.Items.Add(lvItem)
            iCount = iCount + 1
        End While
        LVObveznici.EndUpdate()

        ' The count is stored only while iCountObveznik is -1. The first fill made with it at -1
        ' fixes the value, and later filtered refills do not overwrite it.
        If iCountObveznik = -1 Then
            iCountObveznik = iCount
        End If

        myReader.Close()

        If LVObveznici.Items.Count > 0 Then
            LVObveznici.Items.Item(0).Selected = True
        End If

        Cursor.Current = Cursors.Default

    End Sub

    Private Sub PopulateLVPolugodista()

        Dim myCommand As SqlClient.SqlCommand
        Dim myReader As SqlClient.SqlDataReader

        Dim lvItem As ListViewItem

        Cursor.Current = Cursors.WaitCursor

        myCommand = New SqlClient.SqlCommand("SELECT DISTINCT E_POLUGOD FROM dbo.tblTenderiKupci ORDER BY E_POLUGOD", modDatabase.AppGetDB)
        myCommand.CommandType = CommandType.Text

        myReader = myCommand.ExecuteReader
        myCommand.Dispose()

        LVPolugodista.Items.Clear()
        While myReader.Read()
            lvItem = New ListViewItem
            lvItem.Text = NullToPrazno(myReader.Item("E_POLUGOD"))
            lvItem.Checked = True
            LVPolugodista.Items.Add(lvItem)
        End While

        myReader.Close()

        If LVPolugodista.Items.Count > 0 Then
            LVPolugodista.Items.Item(0).Selected = True
        End If

        Cursor.Current = Cursors.Default

    End Sub

    Private Sub PopulateLVBrojRjesenja()

        Dim iCount As Integer
        iCount = 0

        Dim sItem As String
        sItem = ""

        Dim myCommand As SqlClient.SqlCommand
        Dim myReader As SqlClient.SqlDataReader

        Dim lvItem As ListViewItem

        Cursor.Current = Cursors.WaitCursor

        Dim myQuery As String = ""

        ' ISNULL makes NULL numbers into empty strings, so NULL and '' collapse into a single
        ' distinct entry. Both the filter and the sort use the same expression.
        myQuery = "SELECT DISTINCT ISNULL(Z_BROJ,'') AS Z_BROJ "
        myQuery = myQuery & " FROM dbo.tblTenderiKupci "
        If txtBrojRjesenja.Text <> "" Then
            myQuery = myQuery & " WHERE ISNULL(Z_BROJ,'') LIKE '%' + @BrojRjesenja + '%' "
        End If
        myQuery = myQuery & " ORDER BY ISNULL(Z_BROJ,'') "

        myCommand = New SqlClient.SqlCommand(myQuery, modDatabase.AppGetDB)
        myCommand.CommandType = CommandType.Text
        ' The parameter is added only when the WHERE clause above was added, so the two conditions
        ' must stay identical.
        If txtBrojRjesenja.Text <> "" Then
            myCommand.Parameters.AddWithValue("@BrojRjesenja", txtBrojRjesenja.Text)
        End If

        myReader = myCommand.ExecuteReader
        myCommand.Dispose()

        LVBrojRjesenja.BeginUpdate()
        LVBrojRjesenja.Items.Clear()
        While myReader.Read()

            ' The prefix test uses the trimmed value, but the item text below keeps the untrimmed
            ' one.
            sItem = NullToPrazno(myReader.Item("Z_BROJ")).Trim

            ' Numbers starting with "01-04" or "01-06" are skipped. Values shorter than five
            ' characters are always kept, and the OrElse stops Substring from running on them,
            ' where it would throw. Examples: "01-04-17" is dropped, "01-05-3" is kept, and "01"
            ' is kept.
            If sItem.Length < 5 OrElse Not (sItem.Substring(0, 5) = "01-04" Or sItem.Substring(0, 5) = "01-06") Then
                lvItem = New ListViewItem
                lvItem.Text = NullToPrazno(myReader.Item("Z_BROJ"))
                lvItem.Checked = True
                LVBrojRjesenja.Items.Add(lvItem)
                ' Only items actually added are counted, so skipped prefixes do not raise iCount.
                iCount = iCount + 1
            End If

        End While
        LVBrojRjesenja.EndUpdate()

        ' Same pattern as the partner list: iCountBrojRjesenja takes the count only while it is
        ' still -1.
        If iCountBrojRjesenja = -1 Then
            iCountBrojRjesenja = iCount
        End If

        myReader.Close()

        If LVBrojRjesenja.Items.Count > 0 Then
            LVBrojRjesenja.Items.Item(0).Selected = True
        End If

        Cursor.Current = Cursors.Default

    End Sub


End Class
