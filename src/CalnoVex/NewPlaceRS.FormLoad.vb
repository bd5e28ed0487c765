' On load, the form takes its captions from LoadRes resource numbers, applies the user's rights,
' fills the year, month and part combo boxes, and then lists the payroll headers from
' tblNewPlaZag_RS in LB. PopulateLB runs before LoadZag and PopulateLV, and it leaves the newest
' header selected when any exist. UserRights sets the shared MyReadOnly flag and hides the edit
' buttons for restricted users.
Imports System.Data.SqlClient

Partial Public Class NewPlaceRS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Captions and rights are applied before any data is loaded, so the lists fill a form that is
    ''' already localized and restricted.
    ''' </summary>
    Private Sub PlaceFBIH_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Resursi()
        UserRights()

        PopulateCBOGodine()
        PopulateCBOMjesec()
        PopulateCBODio()

        PopulateLB()
        LoadZag()
        PopulateLV()
    End Sub

    ''' <summary>
    ''' F1 calls CallHelp with topic 0 for this form, and every other key is ignored.
    ''' </summary>
    Private Sub OvaForma_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                CallHelp(0, Me)
            Case Else
        End Select
    End Sub

    Private Sub Resursi()
        ' The title is resource 766 followed by the fixed suffix " (RS)".
        Me.Text = JeziciStuff.LoadRes(766, -1) & " (" & "RS" & ")"

        ' Pressing Esc triggers cmdExit because it is set as the form's CancelButton.
        Me.CancelButton = Me.cmdExit

        Me.cmdNewZag.Text = LoadRes(41, 0)
        Me.cmdModifyZag.Text = LoadRes(42, 0)


        Me.cmdNewSta.Text = LoadRes(218, 0)
        ' Both modify buttons use the same caption, resource 42.
        Me.cmdModifySta.Text = LoadRes(42, 0)

        Me.cmdPrint.Text = LoadRes(44, 0)
        Me.cmdExit.Text = LoadRes(22, 0)

        Me.ColumnHeader1.Text = "ID"
        Me.ColumnHeader2.Text = LoadRes(177, -1)
        Me.ColumnHeader3.Text = "Mjesec"
        Me.ColumnHeader4.Text = LoadRes(409, -1)
        Me.ColumnHeader5.Text = LoadRes(410, -1)

        Me.ColumnHeader6.Text = "ID"
        Me.ColumnHeader7.Text = LoadRes(50, -1)
        Me.ColumnHeader8.Text = LoadRes(377, -1)
        Me.ColumnHeader9.Text = LoadRes(411, -1)
        Me.ColumnHeader10.Text = LoadRes(412, -1)

        Me.lblGodina.Text = LoadRes(177, -1) & ":"
        Me.lblMjesec.Text = LoadRes(409, -1) & ":"
        Me.lblDio.Text = LoadRes(410, -1) & ":"
        Me.lblFondSati.Text = LoadRes(413, -1) & ":"

        Me.lblOsnovica.Text = LoadRes(414, -1) & ":"
        Me.lblZdr.Text = LoadRes(415, -1) & ":"
        Me.lblPIO.Text = LoadRes(416, -1) & ":"
        Me.lblNez.Text = LoadRes(417, -1) & ":"
        Me.lblPor.Text = LoadRes(418, -1) & ":"
        Me.lblDje.Text = LoadRes(676, -1) & ":"
        Me.lblLicniOdbitak.Text = LoadRes(767, -1)

        Me.lblTitleSati.Text = LoadRes(377, -1)
        Me.lblTitleStopa.Text = LoadRes(199, -1)
        Me.lblTitleIznos.Text = LoadRes(295, -1)

        Me.lblRed.Text = LoadRes(422, -1) & ":"
        Me.lblVan.Text = LoadRes(423, -1) & ":"
        Me.lblBol.Text = LoadRes(424, -1) & ":"

        ' The caption joins two resources and a fixed suffix, giving the form "text411/text425
        ' II:".
        Me.lblUkupno.Text = LoadRes(411, -1) & "/" & LoadRes(425, -1) & " " & "II" & ":"

        Me.lblPIOSta.Text = LoadRes(416, -1) & ":"
        Me.lblZdrSta.Text = LoadRes(415, -1) & ":"
        Me.lblNezSta.Text = LoadRes(417, -1) & ":"
        Me.lblPorezSta.Text = LoadRes(418, -1) & "/" & LoadRes(676, -1) & ":"
        Me.lblBruto.Text = LoadRes(377, -1) & "/" & LoadRes(425, -1) & ":"

        Me.lblObNaziv.Text = LoadRes(426, -1)
        Me.lblObRata.Text = LoadRes(427, -1)
        Me.lblObBanka.Text = LoadRes(251, -1)
        Me.lblObRacun.Text = LoadRes(253, -1)
        Me.lblObPNB.Text = LoadRes(428, -1)

        Me.lblDodNaziv.Text = LoadRes(429, -1)
        Me.lblDodIznos.Text = LoadRes(295, -1)

        Me.lblMasa.Text = LoadRes(430, -1) & ":"
        Me.lblCash.Text = LoadRes(412, -1) & ":"

    End Sub

    Private Sub UserRights()
        ' Only PL = 1 makes the form read-only and hides all four new/modify buttons. Any other
        ' value leaves the buttons visible and does not change MyReadOnly.
        If CurrentUser.PL = 1 Then
            MyReadOnly = True
            Me.cmdNewZag.Visible = False
            Me.cmdModifyZag.Visible = False
            Me.cmdNewSta.Visible = False
            Me.cmdModifySta.Visible = False

        End If
    End Sub

    Private Sub PopulateLB()
        Dim cmdL As SqlCommand
        Dim drL As SqlDataReader
        Dim sSQLL As String

        Dim Item As ListViewItem

        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        sSQLL = ""

        ' Rows are sorted newest first by year, then month, then part, so row 0 is the latest
        ' header.
        sSQLL = "SELECT PLZID, GODINA, MJESEC, DIO "
        sSQLL &= "FROM dbo.tblNewPlaZag_RS "
        sSQLL &= "ORDER BY GODINA DESC, MJESEC DESC, DIO DESC "

        cmdL = New SqlCommand(sSQLL, AppGetDB)
        cmdL.CommandType = CommandType.Text
        drL = cmdL.ExecuteReader
        cmdL.Dispose()

        Me.LB.Items.Clear()
        Do While drL.Read
            Item = New ListViewItem
            Item.Text = drL.Item("PLZID")
            ' NullToNula is applied to each database column before it is shown.
            Item.SubItems.Add(NullToNula(drL.Item("Godina")))
            Item.SubItems.Add(NullToNula(drL.Item("Mjesec")))
            ' The month number appears twice: once as a raw number and once as the text returned
            ' by Mjesec.
            Item.SubItems.Add(Mjesec(NullToNula(drL.Item("Mjesec"))))
            Item.SubItems.Add(NullToNula(drL.Item("Dio")))

            ' Tag keeps the month number so other code can read it without parsing the subitems.
            Item.Tag = NullToNula(drL.Item("Mjesec"))
            Me.LB.Items.Add(Item)
        Loop
        drL.Close()

        ' If the table is empty, nothing is selected. Otherwise the newest header is selected.
        If Me.LB.Items.Count > 0 Then
            Me.LB.Items.Item(0).Selected = True
        End If

        Cursor.Current = System.Windows.Forms.Cursors.Default

    End Sub


End Class
