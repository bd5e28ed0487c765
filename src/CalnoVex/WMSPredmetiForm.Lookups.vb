' Fills the form's lookup combo boxes from database tables and from fixed year lists, loads two
' code tables into keyed DataTables for name lookups, formats codes with spaces, and routes
' toolbar clicks. The filter handlers re-run PopulateLV only when myLoading is false, so setup
' code can set control values without starting refreshes. Get_VONaziv and Get_NGNaziv search DT
' and DT_NG by primary key, so PripremiDTVrsteOtpada and PripremiDT_NG must run before them.
' Whether PNL is visible decides if the delete and exit buttons act on the list or on the edit
' panel.
Imports System.Data.SqlClient

Partial Public Class WMSPredmetiForm
    Inherits System.Windows.Forms.Form

    Private Sub PopulateCBOPartner()
        cboPartner.Items.Clear()
        ' The first item has ID "0" and empty text, giving a no-partner choice at index 0 ahead of
        ' the rows read from the table.
        Dim o As New clsComboHolder  'popuni combo
        o.ID = "0"
        o.Naziv = ""
        cboPartner.Items.Add(o)

        Dim cmd As New SqlCommand("SELECT * FROM dbo.tblPartners ORDER BY PartnerName", AppGetDB)

        cmd.CommandType = CommandType.Text

        Dim sqlrData As SqlDataReader = cmd.ExecuteReader()
        cmd.Dispose()

        While sqlrData.Read()
            o = New clsComboHolder
            o.ID = CStr(sqlrData.Item("PartnerID"))
            o.Naziv = NullToPrazno(sqlrData.Item("PartnerName"))
            ' Naziv2 holds the partner's city ID as text, passed through NullToNula before CStr.
            o.Naziv2 = CStr(NullToNula(sqlrData.Item("PartnerCityID")))
            cboPartner.Items.Add(o)
        End While
        sqlrData.Close()
    End Sub

    Private Sub PopulateCBODjelatnost()
        cboDjelatnost.Items.Clear()
        Dim o As New clsComboHolder  'popuni combo
        o.ID = "0"
        o.Naziv = ""
        cboDjelatnost.Items.Add(o)

        Dim cmd As New SqlCommand("SELECT * FROM dbo.wmsVrsteDjelatnosti ORDER BY VD_ID", AppGetDB)

        cmd.CommandType = CommandType.Text

        Dim sqlrData As SqlDataReader = cmd.ExecuteReader()
        cmd.Dispose()

        While sqlrData.Read()
            o = New clsComboHolder
            o.ID = CStr(sqlrData.Item("VD_ID"))
            ' The display text is the activity ID, then " - ", then its name, so users see the
            ' code next to the label.
            o.Naziv = NullToPrazno(sqlrData.Item("VD_ID")) + " - " + NullToPrazno(sqlrData.Item("VD_NAZIV"))
            cboDjelatnost.Items.Add(o)
        End While
        sqlrData.Close()
    End Sub

    Private Sub PopulateCBOFilterGodine()
        cboGodinaFilter.Items.Clear()
        ' The items here are strings with an empty first entry, unlike cboGodina, which holds
        ' integers and has no blank entry.
        cboGodinaFilter.Items.Add("")
        cboGodinaFilter.Items.Add(2011.ToString())
        cboGodinaFilter.Items.Add(2012.ToString())
        cboGodinaFilter.Items.Add(2013.ToString())
        cboGodinaFilter.Items.Add(2014.ToString())
        cboGodinaFilter.Items.Add(2015.ToString())
        cboGodinaFilter.Items.Add(2016.ToString())
        cboGodinaFilter.Items.Add(2017.ToString())
        cboGodinaFilter.Items.Add(2018.ToString())
        cboGodinaFilter.Items.Add(2019.ToString())
        cboGodinaFilter.Items.Add(2020.ToString())
        cboGodinaFilter.Items.Add(2021.ToString())
        cboGodinaFilter.Items.Add(2022.ToString())
        cboGodinaFilter.Items.Add(2023.ToString())
        cboGodinaFilter.Items.Add(2024.ToString())
        cboGodinaFilter.Items.Add(2025.ToString())
        cboGodinaFilter.Items.Add(2026.ToString())
    End Sub

    Private Sub PopulateCBOGodine()
        cboGodina.Items.Clear()
        cboGodina.Items.Add(2011)
        cboGodina.Items.Add(2012)
        cboGodina.Items.Add(2013)
        cboGodina.Items.Add(2014)
        cboGodina.Items.Add(2015)
        cboGodina.Items.Add(2016)
        cboGodina.Items.Add(2017)
        cboGodina.Items.Add(2018)
        cboGodina.Items.Add(2019)
        cboGodina.Items.Add(2020)
        cboGodina.Items.Add(2021)
        cboGodina.Items.Add(2022)
        cboGodina.Items.Add(2023)
        cboGodina.Items.Add(2024)
        cboGodina.Items.Add(2025)
        cboGodina.Items.Add(2026)
        Try
            ' The list starts at 2011, so the index is the year minus 2011; for example, 2024
            ' selects index 13. For a year outside 2011–2026 the index is out of range and the
            ' setter throws, and the empty Catch leaves the selection unchanged.
            cboGodina.SelectedIndex = Year(Now) - 2011
        Catch
        End Try
    End Sub

    Private Sub cboGodinaFilter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGodinaFilter.SelectedIndexChanged
        ' myLoading suppresses the list refresh while the form sets up its controls.
        If Not myLoading Then
            PopulateLV()
        End If
    End Sub

    Private Sub txtFilter_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFilter.TextChanged
        If Not myLoading Then
            PopulateLV()
        End If
    End Sub

    Private Sub PripremiDTVrsteOtpada()
        Dim sql As String = ""
        DT = New DataTable
        sql = "SELECT * FROM wmsVrsteOtpada ORDER BY VO_ID "
        Dim cmd As New SqlCommand(sql, AppGetDB)
        cmd.CommandType = CommandType.Text

        Dim DA As New SqlClient.SqlDataAdapter(cmd)

        DA.Fill(DT)
        DA.Dispose()
        cmd.Dispose()
        ' Setting VO_ID as the primary key is what lets Get_VONaziv call Rows.Find; without a
        ' primary key, Find throws.
        DT.PrimaryKey = New DataColumn() {DT.Columns("VO_ID")}
    End Sub

    Private Sub PripremiDT_NG()
        Dim sql As String = ""
        DT_NG = New DataTable
        sql = "SELECT * FROM wmsNomGrupe ORDER BY NG_SIFRA "
        Dim cmd As New SqlCommand(sql, AppGetDB)
        cmd.CommandType = CommandType.Text

        Dim DA As New SqlClient.SqlDataAdapter(cmd)

        DA.Fill(DT_NG)
        DA.Dispose()
        cmd.Dispose()
        DT_NG.PrimaryKey = New DataColumn() {DT_NG.Columns("NG_SIFRA")}
    End Sub

    Private Function Get_VONaziv(ByVal Sifra As String) As String
        Dim r As DataRow

        Get_VONaziv = ""
        ' Find returns Nothing when no row has this code, so the function then returns the empty
        ' string.
        r = DT.Rows.Find(Sifra)
        If r IsNot Nothing Then
            Get_VONaziv = CStr(r.Item("VO_NAZIV"))
        End If
    End Function

    Private Function Get_NGNaziv(ByVal Sifra As String) As String
        Dim r As DataRow

        Get_NGNaziv = ""
        ' Relies on DT_NG being keyed on NG_SIFRA by PripremiDT_NG.
        r = DT_NG.Rows.Find(Sifra)
        If r IsNot Nothing Then
            Get_NGNaziv = CStr(r.Item("NG_NAZIV"))
        End If
    End Function

    Private Function Provjeri(ByVal Sifra As String) As String
        Provjeri = ""
        ' The code is split into groups of two digits, with the last group taking three digits
        ' when the length is 7. For example, "123456" becomes "12 34 56" and "1234567" becomes "12
        ' 34 567". Any other length is returned unchanged.
        If Sifra.Length = 6 Then
            Provjeri = Sifra.Substring(0, 2) + " " + Sifra.Substring(2, 2) + " " + Sifra.Substring(4, 2)
        ElseIf Sifra.Length = 7 Then
            Provjeri = Sifra.Substring(0, 2) + " " + Sifra.Substring(2, 2) + " " + Sifra.Substring(4, 3)
        Else
            Provjeri = Sifra
        End If
    End Function

    ''' <summary>
    ''' Uses the same grouping rules as Provjeri.
    ''' </summary>
    Private Function Provjeri_NG(ByVal Sifra As String) As String
        Provjeri_NG = ""
        If Sifra.Length = 6 Then
            Provjeri_NG = Sifra.Substring(0, 2) + " " + Sifra.Substring(2, 2) + " " + Sifra.Substring(4, 2)
        ElseIf Sifra.Length = 7 Then
            Provjeri_NG = Sifra.Substring(0, 2) + " " + Sifra.Substring(2, 2) + " " + Sifra.Substring(4, 3)
        Else
            Provjeri_NG = Sifra
        End If
    End Function

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ClearFields()
        Lock(True)
        ' An ID of -1 marks the record as new rather than an existing one.
        myID = -1
        PNL.SelectedIndex = 0
        PostavkeTabova()
        txtPeriod.Focus()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        ' While the edit panel is hidden this button deletes the selected record; while the panel
        ' is shown it saves the edit instead.
        If Not PNL.Visible Then
            Delete()
        Else
            Save()
        End If
    End Sub

    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Modify()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' While the panel is open, exiting only unlocks the form through Lock(False); the form
        ' closes only when no edit is in progress.
        If PNL.Visible Then
            Lock(False)
        Else
            Me.Close()
        End If
    End Sub

End Class
