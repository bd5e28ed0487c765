' Builds the evaluation form's captions and selection lists on load, then either shows an existing
' evaluation or prepares a blank one. The Load handler runs a fixed sequence: captions and rights
' first, then every combo box, then a branch on MyID. A value of -1 starts a new record and any
' other value loads an existing one. Lookup lists come from SQL Server tables through readers on
' the connection returned by AppGetDB. Fixed-choice lists are built from literals whose list
' position equals their ID, and every entry is a clsComboHolder. The form-level myLoading flag
' stays True for the whole sequence.
Imports System.Math
Imports System.Data.SqlClient
Imports System.Convert
Imports CalnoVex.modPomocneFunkcije
Imports System.Data

Partial Public Class EvaluacijaSingleForm
    Inherits System.Windows.Forms.Form

    Private Sub EvaluacijaSingleForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Cursor.Current is set here and reset at the end, but PopulateLV also resets it to
        ' Default when it finishes, so on the existing-record path the wait cursor ends before
        ' DynamicTabs runs.
        Cursor.Current = Cursors.WaitCursor

        ' Stays True across every population and loading step and is cleared only after
        ' DynamicTabs.
        myLoading = True

        Call Resursi()
        Call UserRights()
        ' All combo lists are filled before the MyID branch, so the load and default steps that
        ' follow work against fully populated combo boxes.
        Call PopulateCBOProject()
        Call PopulateCBOGrad()
        Call PopulateCBOPartner()
        Call PopulateCBOPRE()
        Call PopulateCBOKategorija()
        Call PopulateCBONacin()
        Call PopulateCBOIzvor()
        Call PopulateCBOMetodologija()
        Call PopulateCBONovaPredKvalifikacija()

        ' MyID -1 marks a new evaluation; any other value is treated as the key of a saved record.
        If MyID <> -1 Then
            Call LoadFields()
            Call PopulateLV()
        Else
            ' A new record has no evaluation sheets, so PopulateLV is skipped and the Evaluacije
            ' tab (TabPage3) is removed instead of being shown empty.
            Call DefaultTextPRE()
            Me.TabControl1.TabPages.Remove(TabPage3)
            Call Nova_Defaults()
        End If
        Call DynamicTabs()

        myLoading = False

        Cursor.Current = Cursors.Default

    End Sub
    Private Sub Resursi()
        Me.Text = "Evaluacija"
        ' Making cmdExit the CancelButton lets the Escape key trigger the same action as clicking
        ' it.
        Me.CancelButton = cmdExit
        cmdExit.Text = JeziciStuff.LoadRes(22, 0) 'Close
        Me.cmdSave.Text = JeziciStuff.LoadRes(55, 0) 'Save

        Me.TabPage1.Text = "Osnovni Podaci"
        Me.TabPage2.Text = "Pred-kvalifikacija"
        Me.TabPage3.Text = "Evaluacije"
        Me.TabPage4.Text = "Napomene"


        ' Cleared at load; no ID is shown until something else fills it in.
        Me.lblEvID.Text = ""

        Me.lblProject.Text = JeziciStuff.LoadRes(53, -1) + ":"
        Me.lblRBR.Text = "Program-Rbr:"
        Me.lblProtokol.Text = "Protokol:"
        Me.lblNaziv.Text = JeziciStuff.LoadRes(71, -1) + ":"
        Me.lblTenderID.Text = "Tender:"
        Me.lblListBroj.Text = "List Broj:"
        Me.lblPartner.Text = JeziciStuff.LoadRes(86, -1) + ":"
        Me.lblGrad.Text = JeziciStuff.LoadRes(73, -1) + ":"
        Me.lblZajednickiStav.Text = "Zajednički stav:"
        Me.lblOpisProjekta.Text = "Opis projekta:"
        Me.lblSufinansiranje.Text = "Finansijsko učešće aplikanta:"
        Me.lblDrugiDonatori.Text = "Drugi donatori:"
        Me.lblKontakt.Text = "Kontakt:"

        Me.lblIzvor.Text = "Izvor:"

        Me.lblVrijednost.Text = "Vrijednost Projekta:"
        Me.lblTrazenaVrijednost.Text = "Iznos traženih sredstava:"
        Me.lblPrijedlog.Text = "Prijedlog direktora:"

        Me.lblKategorija.Text = "Kategorija korisnika:"
        Me.lblNacin.Text = "Način finansiranja"

        Me.ColumnHeader1.Text = "Evaluator"
        Me.ColumnHeader2.Text = "Ime i prezime"

    End Sub

    Private Sub PopulateCBOPRE()
        ' One holder object is created per choice and the same instance is added to all eighteen
        ' PRE combos. Every combo therefore holds references to the same four objects, with IDs
        ' "0" to "3" at list positions 0 to 3.
        Dim tempItem As New clsComboHolder
        tempItem.ID = CStr(0)
        tempItem.Naziv = "N/A"
        Me.cboPRE01.Items.Add(tempItem)
        Me.cboPRE02.Items.Add(tempItem)
        Me.cboPRE03.Items.Add(tempItem)
        Me.cboPRE04.Items.Add(tempItem)
        Me.cboPRE05A.Items.Add(tempItem)
        Me.cboPRE06A.Items.Add(tempItem)
        Me.cboPRE06B.Items.Add(tempItem)
        Me.cboPRE07A.Items.Add(tempItem)
        Me.cboPRE07B.Items.Add(tempItem)
        Me.cboPRE08.Items.Add(tempItem)
        Me.cboPRE09.Items.Add(tempItem)
        Me.cboPRE10A.Items.Add(tempItem)
        Me.cboPRE11.Items.Add(tempItem)
        Me.cboPRE12.Items.Add(tempItem)
        Me.cboPRE12B.Items.Add(tempItem)
        Me.cboPRE13.Items.Add(tempItem)
        Me.cboPRE14A.Items.Add(tempItem)
        Me.cboPRE14M.Items.Add(tempItem)

        ' Index 1 / ID "1" is DA in every PRE combo.
        tempItem = New clsComboHolder
        tempItem.ID = CStr(1)
        tempItem.Naziv = "DA"
        Me.cboPRE01.Items.Add(tempItem)
        Me.cboPRE02.Items.Add(tempItem)
        Me.cboPRE03.Items.Add(tempItem)
        Me.cboPRE04.Items.Add(tempItem)
        Me.cboPRE05A.Items.Add(tempItem)
        Me.cboPRE06A.Items.Add(tempItem)
        Me.cboPRE06B.Items.Add(tempItem)
        Me.cboPRE07A.Items.Add(tempItem)
        Me.cboPRE07B.Items.Add(tempItem)
        Me.cboPRE08.Items.Add(tempItem)
        Me.cboPRE09.Items.Add(tempItem)
        Me.cboPRE10A.Items.Add(tempItem)
        Me.cboPRE11.Items.Add(tempItem)
        Me.cboPRE12.Items.Add(tempItem)
        Me.cboPRE12B.Items.Add(tempItem)
        Me.cboPRE13.Items.Add(tempItem)
        Me.cboPRE14A.Items.Add(tempItem)
        Me.cboPRE14M.Items.Add(tempItem)

        tempItem = New clsComboHolder
        tempItem.ID = CStr(2)
        tempItem.Naziv = "NE"
        Me.cboPRE01.Items.Add(tempItem)
        Me.cboPRE02.Items.Add(tempItem)
        Me.cboPRE03.Items.Add(tempItem)
        Me.cboPRE04.Items.Add(tempItem)
        Me.cboPRE05A.Items.Add(tempItem)
        Me.cboPRE06A.Items.Add(tempItem)
        Me.cboPRE06B.Items.Add(tempItem)
        Me.cboPRE07A.Items.Add(tempItem)
        Me.cboPRE07B.Items.Add(tempItem)
        Me.cboPRE08.Items.Add(tempItem)
        Me.cboPRE09.Items.Add(tempItem)
        Me.cboPRE10A.Items.Add(tempItem)
        Me.cboPRE11.Items.Add(tempItem)
        Me.cboPRE12.Items.Add(tempItem)
        Me.cboPRE12B.Items.Add(tempItem)
        Me.cboPRE13.Items.Add(tempItem)
        Me.cboPRE14A.Items.Add(tempItem)
        Me.cboPRE14M.Items.Add(tempItem)

        tempItem = New clsComboHolder
        tempItem.ID = CStr(3)
        tempItem.Naziv = "*"
        Me.cboPRE01.Items.Add(tempItem)
        Me.cboPRE02.Items.Add(tempItem)
        Me.cboPRE03.Items.Add(tempItem)
        Me.cboPRE04.Items.Add(tempItem)
        Me.cboPRE05A.Items.Add(tempItem)
        Me.cboPRE06A.Items.Add(tempItem)
        Me.cboPRE06B.Items.Add(tempItem)
        Me.cboPRE07A.Items.Add(tempItem)
        Me.cboPRE07B.Items.Add(tempItem)
        Me.cboPRE08.Items.Add(tempItem)
        Me.cboPRE09.Items.Add(tempItem)
        Me.cboPRE10A.Items.Add(tempItem)
        Me.cboPRE11.Items.Add(tempItem)
        Me.cboPRE12.Items.Add(tempItem)
        Me.cboPRE12B.Items.Add(tempItem)
        Me.cboPRE13.Items.Add(tempItem)
        Me.cboPRE14A.Items.Add(tempItem)
        Me.cboPRE14M.Items.Add(tempItem)

        ' Index 0 is the N/A item, so each PRE combo starts at ID "0". Items are appended without
        ' clearing, so a second call would leave the combos with duplicate entries.
        Me.cboPRE01.SelectedIndex = 0
        Me.cboPRE02.SelectedIndex = 0
        Me.cboPRE03.SelectedIndex = 0
        Me.cboPRE04.SelectedIndex = 0
        Me.cboPRE05A.SelectedIndex = 0
        Me.cboPRE06A.SelectedIndex = 0
        Me.cboPRE06B.SelectedIndex = 0
        Me.cboPRE07A.SelectedIndex = 0
        Me.cboPRE07B.SelectedIndex = 0
        Me.cboPRE08.SelectedIndex = 0
        Me.cboPRE09.SelectedIndex = 0
        Me.cboPRE10A.SelectedIndex = 0
        Me.cboPRE11.SelectedIndex = 0
        Me.cboPRE12.SelectedIndex = 0
        Me.cboPRE12B.SelectedIndex = 0
        Me.cboPRE13.SelectedIndex = 0
        Me.cboPRE14A.SelectedIndex = 0
        Me.cboPRE14M.SelectedIndex = 0

    End Sub
    Private Sub PopulateCBOProject()
        Me.cboProject.Items.Clear()
        ' Unlike the city, partner and source lists, no blank entry is added here, and no item is
        ' selected after filling.
        Dim SQL As String = "SELECT * FROM dbo.tblProjects ORDER BY ProjectShortName"
        Dim DBc As New SqlCommand(SQL, AppGetDB)
        DBc.CommandType = CommandType.Text
        Dim DBRead As SqlDataReader
        DBRead = DBc.ExecuteReader
        ' Disposing the command right after ExecuteReader leaves the reader open; rows are still
        ' read below and the reader is closed at the end.
        DBc.Dispose()
        Do While DBRead.Read
            Dim tempItem As New clsComboHolder
            tempItem.ID = DBRead.Item("ProjectID")
            tempItem.Naziv = NullToPrazno(DBRead.Item("ProjectShortName"))
            Me.cboProject.Items.Add(tempItem)
        Loop

        DBRead.Close()

    End Sub
    Private Sub PopulateCBOGrad()
        Me.cboGrad.Items.Clear()
        ' A blank item with ID "0" goes first, so index 0 means no city is chosen. Real cities
        ' follow in name order.
        Dim tempItem As New clsComboHolder
        tempItem.ID = "0"
        tempItem.Naziv = ""
        Me.cboGrad.Items.Add(tempItem)

        Dim SQL As String = "SELECT * FROM dbo.tblGradovi ORDER BY GradNaziv"
        Dim DBc As New SqlCommand(SQL, AppGetDB)
        DBc.CommandType = CommandType.Text
        Dim DBRead As SqlDataReader
        DBRead = DBc.ExecuteReader
        DBc.Dispose()

        Do While DBRead.Read
            tempItem = New clsComboHolder
            tempItem.ID = DBRead.Item("GradID")
            tempItem.Naziv = NullToPrazno(DBRead.Item("GradNaziv"))
            Me.cboGrad.Items.Add(tempItem)
        Loop

        DBRead.Close()

    End Sub
    Private Sub PopulateCBOIzvor()
        Me.cboIzvor.Items.Clear()
        Dim tempItem As clsComboHolder
        Dim SQL As String = ""

        tempItem = New clsComboHolder
        tempItem.ID = "0"
        tempItem.Naziv = ""
        Me.cboIzvor.Items.Add(tempItem)
        '----------------------------------------

        SQL = "SELECT dbo.tblIzvori.IzvorID, dbo.tblIzvori.IzvorNazivLoc, dbo.tblProjects.ProjectID, dbo.tblProjects.ProjectShortName "
        ' The inner join leaves out any source whose ProjectID has no matching project row, so
        ' such sources never appear in this list.
        SQL &= " FROM dbo.tblIzvori INNER JOIN dbo.tblProjects ON dbo.tblIzvori.ProjectID=dbo.tblProjects.ProjectID "
        ' Ordered by source ID, not by the displayed name.
        SQL &= " ORDER BY dbo.tblIzvori.IzvorID "

        Dim DBc As New SqlCommand(SQL, AppGetDB)
        DBc.CommandType = CommandType.Text
        Dim DBRead As SqlDataReader
        DBRead = DBc.ExecuteReader
        DBc.Dispose()

        Do While DBRead.Read
            tempItem = New clsComboHolder
            tempItem.ID = DBRead.Item("IzvorID")
            ' Each label combines the source name with its project short name. For example, a
            ' source "A" on project "P" is shown as "A (P)".
            tempItem.Naziv = NullToPrazno(DBRead.Item("IzvorNazivLoc")) + " (" + NullToPrazno(DBRead.Item("ProjectShortName")) + ")"
            ' Naziv2 holds the source's project ID as a second key. The blank first item never has
            ' Naziv2 set.
            tempItem.Naziv2 = NullToNula(DBRead.Item("ProjectID"))
            Me.cboIzvor.Items.Add(tempItem)
        Loop

        DBRead.Close()

    End Sub
    Private Sub PopulateCBOPartner()
        Me.cboPartner.Items.Clear()
        Dim tempItem As New clsComboHolder
        ' Blank ID "0" at index 0 stands for no partner; partners follow sorted by name.
        tempItem.ID = "0"
        tempItem.Naziv = ""
        Me.cboPartner.Items.Add(tempItem)

        Dim SQL As String = "SELECT * FROM dbo.tblPartners ORDER BY PartnerName"
        Dim DBc As New SqlCommand(SQL, AppGetDB)
        DBc.CommandType = CommandType.Text
        Dim DBRead As SqlDataReader
        DBRead = DBc.ExecuteReader
        DBc.Dispose()

        Do While DBRead.Read
            tempItem = New clsComboHolder
            tempItem.ID = DBRead.Item("PartnerID")
            tempItem.Naziv = NullToPrazno(DBRead.Item("PartnerName"))
            Me.cboPartner.Items.Add(tempItem)
        Loop

        DBRead.Close()

    End Sub
    Private Sub PopulateLV()
        Dim SQL As String = ""

        ' MyID is concatenated straight into the SQL text, so it must be a numeric key; sheets
        ' come back in RBR order.
        SQL = "SELECT ID, RBR, EVALUATOR FROM dbo.tblEvaluacijaListovi WHERE EVID=" & MyID & " ORDER BY RBR "
        Dim DBc As New SqlCommand(SQL, AppGetDB)
        DBc.CommandType = CommandType.Text
        Dim DBRead As SqlDataReader
        DBRead = DBc.ExecuteReader
        DBc.Dispose()

        Dim LitItem As ListViewItem

        Me.LV.Items.Clear()
        Cursor.Current = Cursors.WaitCursor

        Do While DBRead.Read
            LitItem = New ListViewItem
            ' The RBR number becomes the item text and the evaluator the first subitem. The row ID
            ' goes into Tag, so later code can find the sheet's record from the selected item.
            LitItem.Text = NullToNula(DBRead.Item("RBR"))
            LitItem.SubItems.Add(NullToPrazno(DBRead.Item("EVALUATOR")))
            LitItem.Tag = DBRead.Item("ID")
            Me.LV.Items.Add(LitItem)
        Loop
        ' The reader is closed before LoadEval runs, so the AppGetDB connection has no reader
        ' still open when that method is called.
        DBRead.Close()

        ' With at least one sheet, the first one is selected and loaded right away. With none,
        ' LoadEval is not called and the list stays empty.
        If Me.LV.Items.Count > 0 Then
            Dim lvItem As ListViewItem
            lvItem = Me.LV.Items(0)
            lvItem.Selected = True
            LoadEval()
        End If
        Cursor.Current = Cursors.Default

    End Sub
    Private Sub PopulateCBOKategorija()
        Dim tempItem As clsComboHolder

        ' Seven fixed categories with IDs "0" to "6" sit at matching positions, so SelectedIndex
        ' equals the stored ID. For example, index 4 is "4. Nevladine organizacije" with ID "4".
        tempItem = New clsComboHolder
        tempItem.ID = CStr(0)
        tempItem.Naziv = "N/A"
        Me.cboKategorija.Items.Add(tempItem)

        tempItem = New clsComboHolder
        tempItem.ID = CStr(1)
        tempItem.Naziv = "1. Organi, tjela i ustanove  državne uprave"
        Me.cboKategorija.Items.Add(tempItem)

        tempItem = New clsComboHolder
        tempItem.ID = CStr(2)
        tempItem.Naziv = "2. Jedinice lokalne samouprave"
        Me.cboKategorija.Items.Add(tempItem)

        tempItem = New clsComboHolder
        tempItem.ID = CStr(3)
        tempItem.Naziv = "3. Privredna društva"
        Me.cboKategorija.Items.Add(tempItem)

        tempItem = New clsComboHolder
        tempItem.ID = CStr(4)
        tempItem.Naziv = "4. Nevladine organizacije"
        Me.cboKategorija.Items.Add(tempItem)

        tempItem = New clsComboHolder
        tempItem.ID = CStr(5)
        tempItem.Naziv = "5. Druge pravne  osobe"
        Me.cboKategorija.Items.Add(tempItem)

        tempItem = New clsComboHolder
        tempItem.ID = CStr(6)
        tempItem.Naziv = "6. Fizičke osobe"
        Me.cboKategorija.Items.Add(tempItem)

        Me.cboKategorija.SelectedIndex = 0

    End Sub
    Private Sub PopulateCBONacin()
        Dim tempItem As clsComboHolder

        ' Six fixed financing types, IDs "0" to "5" at matching positions; index 0 (N/A) is the
        ' default.
        tempItem = New clsComboHolder
        tempItem.ID = CStr(0)
        tempItem.Naziv = "N/A"
        Me.cboNacin.Items.Add(tempItem)

        tempItem = New clsComboHolder
        tempItem.ID = CStr(1)
        tempItem.Naziv = "1. Finansijska pomoć"
        Me.cboNacin.Items.Add(tempItem)

        tempItem = New clsComboHolder
        tempItem.ID = CStr(2)
        tempItem.Naziv = "2. Subvencija"
        Me.cboNacin.Items.Add(tempItem)

        tempItem = New clsComboHolder
        tempItem.ID = CStr(3)
        tempItem.Naziv = "3. Zajam"
        Me.cboNacin.Items.Add(tempItem)

        tempItem = New clsComboHolder
        tempItem.ID = CStr(4)
        tempItem.Naziv = "4. Pozajmnica"
        Me.cboNacin.Items.Add(tempItem)

        tempItem = New clsComboHolder
        tempItem.ID = CStr(5)
        tempItem.Naziv = "5. Donacija"
        Me.cboNacin.Items.Add(tempItem)

        Me.cboNacin.SelectedIndex = 0

    End Sub
    Private Sub PopulateCBOMetodologija()

        Dim tempItem As clsComboHolder

        ' Two choices: ID "0" "Stara" at index 0 and ID "1" "Nova" at index 1. A new form starts
        ' on "Stara".
        tempItem = New clsComboHolder
        tempItem.ID = CStr(0)
        tempItem.Naziv = "Stara"
        Me.cboMetodologija.Items.Add(tempItem)

        tempItem = New clsComboHolder
        tempItem.ID = CStr(1)
        tempItem.Naziv = "Nova"
        Me.cboMetodologija.Items.Add(tempItem)

        Me.cboMetodologija.SelectedIndex = 0

    End Sub

    Private Sub PopulateCBONovaPredKvalifikacija()

        ' No items are added to these combos here, so each must already hold at least one item
        ' when this runs. Setting SelectedIndex to 0 on an empty ComboBox throws
        ' ArgumentOutOfRangeException.
        Me.cboN_PRE_01.SelectedIndex = 0
        Me.cboN_PRE_02.SelectedIndex = 0
        Me.cboN_PRE_03.SelectedIndex = 0
        Me.cboN_PRE_04.SelectedIndex = 0
        Me.cboN_PRE_05.SelectedIndex = 0
        Me.cboN_PRE_06.SelectedIndex = 0
        Me.cboN_PRE_07.SelectedIndex = 0
        Me.cboN_PRE_08.SelectedIndex = 0
        Me.cboN_PRE_09.SelectedIndex = 0
        Me.cboN_PRE_10A.SelectedIndex = 0
        Me.cboN_PRE_10B.SelectedIndex = 0
        Me.cboN_PRE_11.SelectedIndex = 0
        Me.cboN_PRE_12.SelectedIndex = 0
        Me.cboN_PRE_13A.SelectedIndex = 0
        Me.cboN_PRE_13B.SelectedIndex = 0
        Me.cboN_PRE_14.SelectedIndex = 0
        Me.cboN_PRE_15.SelectedIndex = 0
        Me.cboN_PRE_16.SelectedIndex = 0

        Me.cboN_MIN_01.SelectedIndex = 0
        Me.cboN_MIN_02.SelectedIndex = 0
        Me.cboN_MIN_03.SelectedIndex = 0
        Me.cboN_MIN_04.SelectedIndex = 0

    End Sub

    Private Sub DefaultTextPRE()
        Dim SQL As String
        ' Runs only for new records. It copies the PRE07N to PRE12N note texts from the evaluation
        ' with the highest EvID, so a new form starts with the most recent note texts.
        SQL = "SELECT TOP 1 PRE07N, PRE08N, PRE09N, PRE10N, PRE11N, PRE12N FROM dbo.tblEvaluacija ORDER BY EvID DESC "
        Dim DBc As New SqlCommand(SQL, AppGetDB)
        DBc.CommandType = CommandType.Text
        Dim DBRead As SqlDataReader
        DBRead = DBc.ExecuteReader
        ' TOP 1 means the loop body runs at most once. On an empty table it never runs and the six
        ' text boxes keep their current text.
        Do While DBRead.Read
            Me.txtPre07N.Text = NullToPrazno(DBRead.Item("PRE07N"))
            Me.txtPre08N.Text = NullToPrazno(DBRead.Item("PRE08N"))
            Me.txtPre09N.Text = NullToPrazno(DBRead.Item("PRE09N"))
            Me.txtPre10N.Text = NullToPrazno(DBRead.Item("PRE10N"))
            Me.txtPre11N.Text = NullToPrazno(DBRead.Item("PRE11N"))
            Me.txtPre12N.Text = NullToPrazno(DBRead.Item("PRE12N"))
        Loop
        ' Here the reader is closed before the command is disposed, the reverse of the order used
        ' in the other loaders.
        DBRead.Close()
        DBc.Dispose()
    End Sub
End Class
