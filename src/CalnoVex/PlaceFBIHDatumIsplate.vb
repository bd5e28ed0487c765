''' <summary>
''' Lists rows of year, month, month name, part, date and ID from a stored procedure, and lets the
''' user set or clear the date on the selected row. On load it sets captions, hides cmdNew for users
''' whose SA flag is 1, then fills the list. cmdNew toggles an edit mode: the first press shows the
''' date box filled from the selected row, and the second press calls Kreiraj to save it. cmdExit
''' either leaves edit mode or closes the form. Both the list query and the save pick their stored
''' procedure from MojaFirma.Lokalizacija and MyPosiljalac.
''' </summary>
Public Class PlaceFBIHDatumIsplate


    Dim MyReadOnly As Boolean = False
    ''' <summary>
    ''' The default "Stari" selects the plain FBIH procedures under localization 1, and any other
    ''' value selects the _New variants.
    ''' </summary>
    Dim MyPosiljalac As String = "Stari"


    Private Sub PlaceFBIHDatumIsplate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Resursi()
        UserRights()
        PopulateLV()
    End Sub

    Private Sub Resursi()
        Text = LoadRes(516, -1)
        CancelButton = Me.cmdExit
        cmdNew.Text = LoadRes(42, 0)
        cmdExit.Text = LoadRes(22, 0)
        lblDatum.Text = LoadRes(516, -1) & ":"
        ColumnHeader1.Text = LoadRes(177, -1)
        ColumnHeader2.Text = LoadRes(409, -1)
        ColumnHeader3.Text = LoadRes(409, -1)
        ColumnHeader4.Text = LoadRes(410, -1)
        ColumnHeader5.Text = LoadRes(516, -1)
        ColumnHeader6.Text = "ZAGID"
    End Sub

    ''' <summary>
    ''' Call this before the form loads, because PopulateLV reads MyPosiljalac during Load and
    ''' Kreiraj reads it on each save.
    ''' </summary>
    Friend Sub SetPosiljalac(ByVal Posiljalac As String)
        MyPosiljalac = Posiljalac
    End Sub

    Private Sub UserRights()
        If CurrentUser.SA = 1 Then
            MyReadOnly = True
            cmdNew.Visible = False
        End If
    End Sub

    Private Sub PopulateLV()
        Dim StoredProcedure As String = ""
        ' Localization 1 chooses by sender, and 3 uses the RS procedure whatever the sender is.
        ' Any other value leaves the name empty.
        If MojaFirma.Lokalizacija = 1 Then
            If MyPosiljalac = "Stari" Then
                StoredProcedure = "PlaceFBIH_DatumIsplateLV"
            Else
                StoredProcedure = "PlaceFBIH_DatumIsplateLV_New"
            End If
        ElseIf MojaFirma.Lokalizacija = 3 Then
            StoredProcedure = "PlaceRS_DatumIsplateLV_New"
        End If
        Dim Cmd As New SqlClient.SqlCommand(StoredProcedure, AppGetDB())
        Cmd.CommandType = CommandType.StoredProcedure
        Dim Reader As SqlClient.SqlDataReader = Cmd.ExecuteReader
        ' Disposing the command leaves the reader open until Reader.Close below.
        Cmd.Dispose()
        LV.Items.Clear()
        Do While Reader.Read
            Dim li As New ListViewItem
            ' The column order fixes the subitem indexes used elsewhere: index 4 holds the date
            ' text, and index 5 holds the PLZID that Kreiraj sends.
            li.Text = Reader.Item("GODINA")
            li.SubItems.Add(Reader.Item("MJESEC"))
            li.SubItems.Add(Mjesec(Reader.Item("MJESEC")))
            li.SubItems.Add(Reader.Item("DIO"))
            li.SubItems.Add(NullToPrazno(Reader.Item("DATUM_ISPLATE")))
            li.SubItems.Add(Reader.Item("PLZID"))

            LV.Items.Add(li)
        Loop
        Reader.Close()
        ' Preselecting the first row lets cmdNew work at once, since Odradi does nothing without a
        ' selection.
        If LV.Items.Count > 0 Then LV.Items(0).Selected = True
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        Odradi()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' The visibility of lblDatum serves as the edit-mode flag that Odradi and Kreiraj also
        ' test.
        If lblDatum.Visible = False Then
            Sviraj("IZLAZ")
            Close()
        Else
            lblDatum.Visible = False
            txtDatum.Visible = False

            cmdNew.Text = LoadRes(42, 0)
            cmdExit.Text = LoadRes(22, 0)
            LV.Focus()
            Sviraj("OTKAZ")
        End If
    End Sub

    Private Sub Odradi()
        ' On entering edit mode, stored date text is parsed with CDate and shown again as a short
        ' date. Empty text leaves the box blank.
        If lblDatum.Visible = False Then
            If LV.SelectedItems.Count <> 0 Then
                lblDatum.Visible = True
                txtDatum.Visible = True

                cmdNew.Text = LoadRes(55, 0)
                cmdExit.Text = LoadRes(45, 0)
                If LV.SelectedItems(0).SubItems(4).Text = "" Then
                    txtDatum.Text = ""
                Else
                    txtDatum.Text = FormatDateTime(CDate(LV.SelectedItems(0).SubItems(4).Text), DateFormat.ShortDate)
                End If
                txtDatum.Focus()
            End If
        Else
            Kreiraj()
        End If
    End Sub


    Private Sub Kreiraj()
        If LV.SelectedItems.Count <> 0 Then

            Dim StoredProcedure As String = ""
            Dim PARAM As SqlClient.SqlParameter
            Dim PLZID As Integer

            ' The ID text in subitem 5 is converted implicitly to Integer.
            PLZID = LV.SelectedItems(0).SubItems(5).Text

            If MojaFirma.Lokalizacija = 1 Then
                If MyPosiljalac = "Stari" Then
                    StoredProcedure = "PlaceFBIH_DatumIsplate"
                Else
                    StoredProcedure = "PlaceFBIH_DatumIsplate_New"
                End If
            ElseIf MojaFirma.Lokalizacija = 3 Then
                StoredProcedure = "PlaceRS_DatumIsplate_New"
            End If
            Dim Cmd As New SqlClient.SqlCommand(StoredProcedure, AppGetDB())
            Cmd.CommandType = CommandType.StoredProcedure

            PARAM = New SqlClient.SqlParameter("@PLZID", SqlDbType.Int)
            PARAM.Value = PLZID
            Cmd.Parameters.Add(PARAM)

            PARAM = New SqlClient.SqlParameter("@DATUM_ISPLATE", SqlDbType.SmallDateTime)
            ' Empty text sends DBNull and so clears the date. Other text is converted with CType,
            ' which throws on text that is not a date, and the form then stays in edit mode.
            If txtDatum.Text = "" Then
                PARAM.Value = DBNull.Value
            Else
                PARAM.Value = CType(txtDatum.Text, Date)
            End If
            Cmd.Parameters.Add(PARAM)

            Cmd.ExecuteNonQuery()
            Cmd.Dispose()

            ' The row is updated with the typed text instead of being reloaded, so it shows
            ' exactly what the user entered.
            LV.SelectedItems(0).SubItems(4).Text = txtDatum.Text

            Sviraj("STAVKA")
            lblDatum.Visible = False
            txtDatum.Visible = False

            cmdNew.Text = LoadRes(42, 0)
            cmdExit.Text = LoadRes(22, 0)
            LV.Focus()

        End If

    End Sub
End Class
