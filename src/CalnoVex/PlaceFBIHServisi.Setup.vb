' Sets up a form that works on the row selected in the LB list of one of four other forms.
' MyPosiljalac and MojaFirma.Lokalizacija together pick that form. The year, month and part are
' read from SubItems 1 to 4 of the selected row. Load runs the initialisation, the wizard layout,
' the user list and the account lists in that order. It keeps bUcitavamSe True while they run.
' Resursi switches between a first step (gb0) and a second step whose group box depends on the
' checked radio button.
Imports System.Data.SqlClient

Partial Public Class PlaceFBIHServisi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Wizard step number. 0 shows gb0 and 1 shows one of gb1 to gb4; Resursi handles no other
    ''' value, so any other value leaves the layout as it was.
    ''' </summary>
    Private iPic As Integer = 0
    Private MyPeriod As String = ""
    Private MyPLZID As Integer = 0
    ''' <summary>
    ''' The value "Stari" reads from PlaceFBIH or PlaceRS; any other value reads from NewPlaceFBIH
    ''' or NewPlaceRS.
    ''' </summary>
    Private MyPosiljalac As String = "Stari"

    ''' <summary>
    ''' bUcitavamSe is True for the whole fill sequence and is set back to False only after
    ''' PopulateLVPlace returns.
    ''' </summary>
    Private Sub PlaceFBIHServisi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        bUcitavamSe = True

        Inicijalizacija()
        Resursi()
        PopulateLV()

        ' Lokalizacija 1 loads the FBIH account list; every other value loads the RS list and also
        ' shows cbAnaliticki.
        If MojaFirma.Lokalizacija = 1 Then
            PopulateLVKontaFBIH()
        Else
            PopulateLVKontaRS()
            cbAnaliticki.Visible = True
        End If
        PopulateCBOKonta()
        PopulateLVPlace()

        bUcitavamSe = False
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Sets the fixed size and localized captions, then builds the title and the date range from
    ''' the selected row of the source form. That form must have at least one selected item, or
    ''' SelectedItems.Item(0) throws.
    ''' </summary>
    Private Sub Inicijalizacija()
        Me.Size = New System.Drawing.Size(470, 400)
        Me.CancelButton = Me.cmdExit
        cmdExit.Text = LoadRes(45, -1)
        Me.cmdModify.Text = LoadRes(42, -1)
        Dim plaStr As String = ""
        ' The title suffix joins SubItems 1, 3 and 4, so the values "A", "B" and "3" give "A B
        ' (3)".
        If MyPosiljalac = "Stari" Then
            If MojaFirma.Lokalizacija = 1 Then
                plaStr = My.Forms.PlaceFBIH.LB.SelectedItems.Item(0).SubItems(1).Text
                plaStr = plaStr & " " & My.Forms.PlaceFBIH.LB.SelectedItems.Item(0).SubItems(3).Text
                plaStr = plaStr & " (" & My.Forms.PlaceFBIH.LB.SelectedItems.Item(0).SubItems(4).Text & ")"
            Else
                plaStr = My.Forms.PlaceRS.LB.SelectedItems.Item(0).SubItems(1).Text
                plaStr = plaStr & " " & My.Forms.PlaceRS.LB.SelectedItems.Item(0).SubItems(3).Text
                plaStr = plaStr & " (" & My.Forms.PlaceRS.LB.SelectedItems.Item(0).SubItems(4).Text & ")"
            End If
        Else
            If MojaFirma.Lokalizacija = 1 Then
                plaStr = My.Forms.NewPlaceFBIH.LB.SelectedItems.Item(0).SubItems(1).Text
                plaStr = plaStr & " " & My.Forms.NewPlaceFBIH.LB.SelectedItems.Item(0).SubItems(3).Text
                plaStr = plaStr & " (" & My.Forms.NewPlaceFBIH.LB.SelectedItems.Item(0).SubItems(4).Text & ")"
            Else
                plaStr = My.Forms.NewPlaceRS.LB.SelectedItems.Item(0).SubItems(1).Text
                plaStr = plaStr & " " & My.Forms.NewPlaceRS.LB.SelectedItems.Item(0).SubItems(3).Text
                plaStr = plaStr & " (" & My.Forms.NewPlaceRS.LB.SelectedItems.Item(0).SubItems(4).Text & ")"
            End If
        End If
        Me.Text = LoadRes(432, -1) & " - " & plaStr
        ' populate controls
        Me.ColumnHeader1.Text = " "
        Me.ColumnHeader2.Text = LoadRes(50, -1)
        Me.rb1.Text = LoadRes(433, -1)
        Me.rb2.Text = LoadRes(434, -1)
        Me.rb3.Text = LoadRes(435, -1)
        Me.rb4.Text = LoadRes(474, -1)
        Me.rbDod1.Text = LoadRes(441, -1) & " 1"
        Me.rbDod2.Text = LoadRes(441, -1) & " 2"
        Me.lblDodNaziv.Text = LoadRes(429, -1) & ":"
        Me.lblDodIznos.Text = LoadRes(295, -1) & ":"
        Me.txtDodIznos.Text = FormatNumber(0, 2)
        Me.ColumnHeader3.Text = LoadRes(444, -1)
        Me.ColumnHeader4.Text = LoadRes(85, -1)
        Me.ColumnHeader5.Text = LoadRes(71, -1)
        Me.ColumnHeader6.Text = "ID"
        Me.ColumnHeader7.Text = LoadRes(177, -1)
        Me.ColumnHeader8.Text = "Mjesec"
        Me.ColumnHeader9.Text = LoadRes(409, -1)
        Me.ColumnHeader10.Text = LoadRes(410, -1)
        Me.lblMjesto.Text = LoadRes(403, -1) & ":"
        Me.lblDatum.Text = LoadRes(90, -1) & ":"
        Me.lblOdDat.Text = LoadRes(223, -1) & ":"
        Me.lblDoDat.Text = LoadRes(224, -1) & ":"
        Me.txtMjesto.Text = MojaFirma.City
        Me.txtDatum.Text = FormatDateTime(Now, DateFormat.ShortDate)
        Me.cbObrisiPrethodno.Text = LoadRes(476, -1)

        ' Year and month come from SubItems 1 and 2; CInt throws if either text is not numeric.
        Dim nYear, nMonth As Integer
        nYear = 0
        nMonth = 0

        If MyPosiljalac = "Stari" Then
            If MojaFirma.Lokalizacija = 1 Then
                nYear = CInt(My.Forms.PlaceFBIH.LB.SelectedItems.Item(0).SubItems(1).Text)
                nMonth = CInt(My.Forms.PlaceFBIH.LB.SelectedItems.Item(0).SubItems(2).Text)
            Else
                nYear = CInt(My.Forms.PlaceRS.LB.SelectedItems.Item(0).SubItems(1).Text)
                nMonth = CInt(My.Forms.PlaceRS.LB.SelectedItems.Item(0).SubItems(2).Text)
            End If
        Else
            If MojaFirma.Lokalizacija = 1 Then
                nYear = CInt(My.Forms.NewPlaceFBIH.LB.SelectedItems.Item(0).SubItems(1).Text)
                nMonth = CInt(My.Forms.NewPlaceFBIH.LB.SelectedItems.Item(0).SubItems(2).Text)
            Else
                nYear = CInt(My.Forms.NewPlaceRS.LB.SelectedItems.Item(0).SubItems(1).Text)
                nMonth = CInt(My.Forms.NewPlaceRS.LB.SelectedItems.Item(0).SubItems(2).Text)
            End If
        End If

        ' Builds day/month/year strings for the first and last day of the month and parses them
        ' with CDate under the current culture. It then rewrites them in ShortDate form. For month
        ' 2 of a non-leap year, DaysInMonth returns 28, so the end string is "28/2/" plus the
        ' year.
        Try
            Me.txtOdDat.Text = "1/" & nMonth & "/" & nYear
            Me.txtOdDat.Text = FormatDateTime(CDate(Me.txtOdDat.Text), DateFormat.ShortDate)
            Me.txtDoDat.Text = Date.DaysInMonth(nYear, nMonth) & "/" & nMonth & "/" & nYear
            Me.txtDoDat.Text = FormatDateTime(CDate(Me.txtDoDat.Text), DateFormat.ShortDate)
        Catch ex As Exception
            Me.txtOdDat.Text = ""
            Me.txtDoDat.Text = ""
        End Try
    End Sub

    ''' <summary>
    ''' Lays out the current wizard step from iPic. Only the active group box is moved to (12, 70)
    ''' and made visible, and all the others are hidden.
    ''' </summary>
    Private Sub Resursi()
        cmdBack.Text = "<" & LoadRes(437, -1)
        Select Case iPic
            ' On the first step Back is disabled and Next carries an arrow caption.
            Case 0
                lblTip.Text = LoadRes(436, -1)
                gb0.Location = New System.Drawing.Point(12, 70)
                cmdNext.Text = LoadRes(219, -1) & ">"
                cmdBack.Enabled = False
                gb1.Visible = False
                gb2.Visible = False
                gb3.Visible = False
                gb4.Visible = False
                gb0.Visible = True
            Case 1
                ' On the second step Next takes a different caption and Back is enabled.
                cmdNext.Text = LoadRes(55, -1)
                cmdBack.Enabled = True
                ' rb1, rb2 and rb3 select gb1, gb2 and gb3; any other state, including rb4
                ' checked, falls through to gb4.
                If rb1.Checked Then
                    lblTip.Text = LoadRes(438, -1)
                    gb1.Location = New System.Drawing.Point(12, 70)
                    gb0.Visible = False
                    gb2.Visible = False
                    gb3.Visible = False
                    gb4.Visible = False
                    gb1.Visible = True
                ElseIf rb2.Checked Then
                    lblTip.Text = LoadRes(439, -1)
                    gb2.Location = New System.Drawing.Point(12, 70)
                    gb0.Visible = False
                    gb1.Visible = False
                    gb3.Visible = False
                    gb4.Visible = False
                    gb2.Visible = True
                ElseIf rb3.Checked Then
                    lblTip.Text = LoadRes(440, -1)
                    gb3.Location = New System.Drawing.Point(12, 70)
                    gb0.Visible = False
                    gb1.Visible = False
                    gb2.Visible = False
                    gb4.Visible = False
                    gb3.Visible = True
                Else
                    lblTip.Text = LoadRes(475, -1)
                    gb4.Location = New System.Drawing.Point(12, 70)
                    gb0.Visible = False
                    gb1.Visible = False
                    gb2.Visible = False
                    gb3.Visible = False
                    gb4.Visible = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Must be called before the form loads, because Inicijalizacija and PopulateLV read
    ''' MyPosiljalac during Load.
    ''' </summary>
    Friend Sub SetPosiljalac(ByVal Posiljalac As String)
        MyPosiljalac = Posiljalac
    End Sub

    ''' <summary>
    ''' Reads year, month and part (SubItems 4) from the same selected row that Inicijalizacija
    ''' uses. It passes them to a stored procedure and lists the returned users as ID and name rows
    ''' in LV.
    ''' </summary>
    Private Sub PopulateLV()
        ' get month and year
        Dim nMonth, nYear, nDio As Integer
        nYear = 0
        nMonth = 0
        nDio = 0
        If MyPosiljalac = "Stari" Then
            If MojaFirma.Lokalizacija = 1 Then
                nYear = CInt(My.Forms.PlaceFBIH.LB.SelectedItems.Item(0).SubItems(1).Text)
                nMonth = CInt(My.Forms.PlaceFBIH.LB.SelectedItems.Item(0).SubItems(2).Text)
                nDio = CInt(My.Forms.PlaceFBIH.LB.SelectedItems.Item(0).SubItems(4).Text)
            Else
                nYear = CInt(My.Forms.PlaceRS.LB.SelectedItems.Item(0).SubItems(1).Text)
                nMonth = CInt(My.Forms.PlaceRS.LB.SelectedItems.Item(0).SubItems(2).Text)
                nDio = CInt(My.Forms.PlaceRS.LB.SelectedItems.Item(0).SubItems(4).Text)
            End If
        Else
            If MojaFirma.Lokalizacija = 1 Then
                nYear = CInt(My.Forms.NewPlaceFBIH.LB.SelectedItems.Item(0).SubItems(1).Text)
                nMonth = CInt(My.Forms.NewPlaceFBIH.LB.SelectedItems.Item(0).SubItems(2).Text)
                nDio = CInt(My.Forms.NewPlaceFBIH.LB.SelectedItems.Item(0).SubItems(4).Text)
            Else
                nYear = CInt(My.Forms.NewPlaceRS.LB.SelectedItems.Item(0).SubItems(1).Text)
                nMonth = CInt(My.Forms.NewPlaceRS.LB.SelectedItems.Item(0).SubItems(2).Text)
                nDio = CInt(My.Forms.NewPlaceRS.LB.SelectedItems.Item(0).SubItems(4).Text)
            End If
        End If

        Dim cmd As SqlCommand
        Dim prm As SqlParameter
        Dim sStr As String = ""
        ' With "Stari" the FBIH procedure name is used whatever Lokalizacija is; otherwise
        ' Lokalizacija 1 picks the FBIH name and any other value the RS name.
        If MyPosiljalac = "Stari" Then
            sStr = "PlaceFBIH_Nedostajuci"
        ElseIf MojaFirma.Lokalizacija = 1 Then
            sStr = "NewPlaceFBIH_Nedostajuci"
        Else
            sStr = "NewPlaceRS_Nedostajuci"
        End If
        ' The command runs on the connection from AppGetDB, which must already be open for
        ' ExecuteReader to succeed.
        cmd = New SqlCommand(sStr, AppGetDB())
        cmd.CommandType = CommandType.StoredProcedure
        prm = New SqlParameter("@Godina", SqlDbType.Int)
        prm.Value = nYear
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@Mjesec", SqlDbType.Int)
        prm.Value = nMonth
        cmd.Parameters.Add(prm)
        prm = New SqlParameter("@Dio", SqlDbType.Int)
        prm.Value = nDio
        cmd.Parameters.Add(prm)
        Dim myReader As SqlDataReader
        myReader = cmd.ExecuteReader
        ' The reader stays readable after the command is disposed, because it is bound to the
        ' connection.
        cmd.Dispose()

        ' Then, loop through the returned rows.
        Me.LV.Items.Clear()
        ' Each row becomes one item: the UserID text followed by a UserName subitem. Only UserName
        ' goes through NullToPrazno, so the CStr call on UserID throws if that column is DBNull.
        Do While myReader.Read()
            Dim MyStringList As New System.Windows.Forms.ListViewItem
            MyStringList.Text = CStr(myReader.Item("UserID"))
            MyStringList.SubItems.Add(NullToPrazno(myReader.Item("UserName")))
            Me.LV.Items.Add(MyStringList)
        Loop
        myReader.Close()
        ' Selects the first user so the list has a selection whenever it is not empty; an empty
        ' result leaves nothing selected.
        If Me.LV.Items.Count > 0 Then Me.LV.Items.Item(0).Selected = True
    End Sub

End Class
