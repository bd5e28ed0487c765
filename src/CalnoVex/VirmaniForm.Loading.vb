' Sets up the form when it loads and reads rows of dbo.tblVirmani into several tabbed list views.
' The Load handler runs in a fixed order: it fills the captions, applies user rights, fills each
' list, then attaches a column sorter to every list. Each shown populate routine selects one Vrsta
' value, clears its list and adds one item per row. The shared MyStillLoading flag is held True
' while a list is being filled. F1 opens help and F5 runs CopyPaste.
Option Explicit On
Imports System.Data.SqlClient

Partial Public Class VirmaniForm
    Inherits System.Windows.Forms.Form

    Private Sub VirmaniForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Captions come first, so each list's headers are set before any rows appear under them.
        Resursi()
        ' User rights are applied before the lists fill. When CurrentUser.TL is 1, the form is
        ' read-only before any row is shown.
        UserRights()
        PopulateLV()
        PopulateLVPlace()
        PopulateLVOstalo()
        PopulateLVUgovoriOD()
        PopulateLVOstalo2()
        PopulateLVOstalo3()

        'Set the ListViewItemSorter property to a new ListViewItemSorter
        'object.                                                        
        lvwColumnSorter = New ListViewColumnSorter()
        ' The sorters are attached only after every list is filled. Rows are therefore added in
        ' the ID order that each query returns.
        Me.LV.ListViewItemSorter = lvwColumnSorter

        lvwColumnSorter2 = New ListViewColumnSorter()
        Me.LVPlace.ListViewItemSorter = lvwColumnSorter2

        lvwColumnSorter3 = New ListViewColumnSorter()
        Me.LVOstalo.ListViewItemSorter = lvwColumnSorter3

        lvwColumnSorter4 = New ListViewColumnSorter()
        Me.LVUgovoriOD.ListViewItemSorter = lvwColumnSorter4

        Me.lvwColumnSorter5 = New ListViewColumnSorter()
        Me.LVOstalo2.ListViewItemSorter = lvwColumnSorter5

        Me.lvwColumnSorter6 = New ListViewColumnSorter()
        Me.LVOstalo3.ListViewItemSorter = lvwColumnSorter6

    End Sub

    Private Sub OvaForma_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' The key code is compared as an Integer against the Keys values. Any key other than F1 or
        ' F5 is ignored.
        Dim KeyCode As Integer = eventArgs.KeyCode
        Select Case KeyCode

            Case Keys.F1
                ' Help is requested with context 0 and this form as the owner.
                Call CallHelp(0, Me)

            Case Keys.F5
                CopyPaste()

        End Select
    End Sub
    Private Sub Resursi()
        Me.Text = "Virman"
        Me.CancelButton = cmdExit
        '****kolone za prvi tab****
        ColumnHeader1.Text = " "
        ' The four resource texts are used in the same order on every tab. This order matches the
        ' order in which the populate routines add subitems: Uplatio, Svrha, Primalac, then Iznos.
        ' The first header stays blank because that column holds the row ID.
        ColumnHeader2.Text = LoadRes(364, -1)  'uplatio
        ColumnHeader3.Text = LoadRes(365, -1)  'svrha
        ColumnHeader4.Text = LoadRes(366, -1)  'primalac
        ColumnHeader5.Text = LoadRes(295, -1)  'iznos
        '****kolone za drugi tab****
        ColumnHeader6.Text = " "
        ColumnHeader7.Text = LoadRes(364, -1)
        ColumnHeader8.Text = LoadRes(365, -1)
        ColumnHeader9.Text = LoadRes(366, -1)
        ColumnHeader10.Text = LoadRes(295, -1)
        '****kolone za treci tab****
        ColumnHeader11.Text = " "
        ColumnHeader12.Text = LoadRes(364, -1)
        ColumnHeader13.Text = LoadRes(365, -1)
        ColumnHeader14.Text = LoadRes(366, -1)
        ColumnHeader15.Text = LoadRes(295, -1)
        '****kolone za cetvrti tab****
        ColumnHeader16.Text = " "
        ColumnHeader17.Text = LoadRes(364, -1)
        ColumnHeader18.Text = LoadRes(365, -1)
        ColumnHeader19.Text = LoadRes(366, -1)
        ColumnHeader20.Text = LoadRes(295, -1)
        '****kolone za peti tab****
        ColumnHeader21.Text = " "
        ColumnHeader22.Text = LoadRes(364, -1)
        ColumnHeader23.Text = LoadRes(365, -1)
        ColumnHeader24.Text = LoadRes(366, -1)
        ColumnHeader25.Text = LoadRes(295, -1)
        '****kolone za sesti tab****
        ColumnHeader26.Text = " "
        ColumnHeader27.Text = LoadRes(364, -1)
        ColumnHeader28.Text = LoadRes(365, -1)
        ColumnHeader29.Text = LoadRes(366, -1)
        ColumnHeader30.Text = LoadRes(295, -1)

        '****tabovi****
        TabPage1.Text = LoadRes(37, -1)
        TabPage2.Text = LoadRes(372, -1)
        TabPage3.Text = LoadRes(507, -1)
        TabPage4.Text = LoadRes(663, -1)
        ' Tabs 5 and 6 reuse resource 507 and add " 2" and " 3" so the three tabs can be told
        ' apart.
        TabPage5.Text = LoadRes(507, -1) + " 2"
        TabPage6.Text = LoadRes(507, -1) + " 3"

        '****dugmad****
        cmdNew.Text = LoadRes(41, 0)
        cmdModify.Text = LoadRes(42, 0)
        cmdDelete.Text = LoadRes(43, 0)
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)

        '****labele****
        lblUplatio.Text = "Uplatio je (Ime, adresa, telefon):"
        lblSvrha.Text = "Svrha doznake:"
        lblPrimalac.Text = "Primalac/Primatelj:"
        lblMjesto.Text = "Mjesto:"
        lblDatum.Text = "Datum:"
        lblRac1.Text = "Račun Pošiljaoca/Pošiljatelja:"
        lblRac2.Text = "Račun Primaoca/Primatelja:"
        lblIznos.Text = "KM:"
        lblHitno.Text = "Hitno"

        lblBPO.Text = "Broj Poreznog Obveznika:"
        lblVrstaUplate.Text = "Vrsta Uplate"
        lblVrstaPrihoda.Text = "Vrsta Prihoda:"
        lblOpcina.Text = LoadRes(401, -1) + ":"
        lblBO.Text = "Budžetska Organizacija:"
        lblPNB.Text = "Poziv na Broj:"
        lblOdDat.Text = "Od Datuma:"
        lblDoDat.Text = "Do Datuma:"
        ' The two labels are taken out of the tab order so that focus skips them.
        lblUplatio.TabStop = False
        lblPrimalac.TabStop = False
    End Sub

    Private Sub UserRights()
        If CurrentUser.TL = 1 Then
            ' MyReadOnly is set and the New, Modify and Delete buttons are hidden. For any other
            ' CurrentUser.TL value, nothing here changes.
            MyReadOnly = True
            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False
        End If
    End Sub
    Private Sub PopulateLV()
        ' The flag stays True until after the first item is selected, so that selection happens
        ' while the flag is still set.
        MyStillLoading = True
        Dim rs As SqlDataReader
        ' This list holds only rows with Vrsta = 0. The other lists use the same query with Vrsta
        ' = 1 and Vrsta = 2.
        Dim command As SqlCommand = New SqlCommand("SELECT * FROM dbo.tblVirmani WHERE Vrsta=0 ORDER BY ID", AppGetDB())
        command.CommandType = CommandType.Text

        rs = command.ExecuteReader
        ' The command is disposed at once. The reader is kept until the Finally block closes it.
        command.Dispose()
        Try
        ' The list is cleared inside Try, so the reader is closed even if clearing or reading a
        ' row throws.
        LV.Items.Clear()

        While rs.Read()
            Dim L As New ListViewItem
            L.Text = rs("ID")
            L.SubItems.Add(NullToPrazno(rs("Uplatio")))
            L.SubItems.Add(NullToPrazno(rs("Svrha")))
            L.SubItems.Add(NullToPrazno(rs("Primalac")))
            ' A null amount becomes zero, and FormatNumber then gives two decimals. For example,
            ' 1234.5 shows as 1,234.50 under a culture that uses a comma to group thousands.
            L.SubItems.Add(FormatNumber(NullToNula(rs("Iznos")), 2))

            ' An IDE of zero leaves the item unchecked, and any other value checks it.
            If rs("IDE") = 0 Then
                L.Checked = False
            Else
                L.Checked = True
            End If
            LV.Items.Add(L)

        End While
        Finally
            rs.Close()
        End Try
        ' An empty result leaves nothing selected. Otherwise, the first item (the lowest ID) is
        ' selected.
        If LV.Items.Count > 0 Then LV.Items(0).Selected = True
        MyStillLoading = False
    End Sub

    Private Sub PopulateLVPlace()
        ' Unlike PopulateLV, this routine shows a wait cursor while it fills the list and restores
        ' the default cursor at the end.
        Cursor.Current = Cursors.WaitCursor
        MyStillLoading = True
        Dim rs As SqlDataReader
        Dim command As SqlCommand = New SqlCommand("SELECT * FROM dbo.tblVirmani WHERE Vrsta=1 ORDER BY ID", AppGetDB())
        command.CommandType = CommandType.Text

        rs = command.ExecuteReader
        command.Dispose()
        Try
        LVPlace.Items.Clear()

        While rs.Read()
            Dim L As New ListViewItem
            L.Text = rs("ID")
            L.SubItems.Add(NullToPrazno(rs("Uplatio")))
            L.SubItems.Add(NullToPrazno(rs("Svrha")))
            L.SubItems.Add(NullToPrazno(rs("Primalac")))
            L.SubItems.Add(FormatNumber(NullToNula(rs("Iznos")), 2))
            If rs("IDE") = 0 Then
                L.Checked = False
            Else
                L.Checked = True
            End If
            ' The items keep the column order of PopulateLV, so the headers set in Resursi line up
            ' with this list too.
            LVPlace.Items.Add(L)
        End While
        Finally
            rs.Close()
        End Try
        If LVPlace.Items.Count > 0 Then LVPlace.Items(0).Selected = True
        MyStillLoading = False
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub PopulateLVOstalo()
        Cursor.Current = Cursors.WaitCursor
        MyStillLoading = True
        Dim rs As SqlDataReader
        ' Only rows with Vrsta = 2 go to the LVOstalo tab.
        Dim command As SqlCommand = New SqlCommand("SELECT * FROM dbo.tblVirmani WHERE Vrsta=2 ORDER BY ID", AppGetDB())
        command.CommandType = CommandType.Text

        rs = command.ExecuteReader
        command.Dispose()
        Try
        LVOstalo.Items.Clear()

        While rs.Read()
            Dim L As New ListViewItem
            L.Text = rs("ID")
            L.SubItems.Add(NullToPrazno(rs("Uplatio")))
            L.SubItems.Add(NullToPrazno(rs("Svrha")))
            L.SubItems.Add(NullToPrazno(rs("Primalac")))
            L.SubItems.Add(FormatNumber(NullToNula(rs("Iznos")), 2))
            If rs("IDE") = 0 Then
                L.Checked = False
            Else
                L.Checked = True
            End If
            LVOstalo.Items.Add(L)
        End While
        Finally
            rs.Close()
        End Try
        ' As in the other lists, the first item is selected only when at least one row came back.
        If LVOstalo.Items.Count > 0 Then LVOstalo.Items(0).Selected = True
        MyStillLoading = False
        Cursor.Current = Cursors.Default
    End Sub

End Class
