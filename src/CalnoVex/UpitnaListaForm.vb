' Lists the employees who appear in payroll tables and, for the selected one, builds a dataset and
' opens a report. The caller sets the sender key with SetPosiljalac before the form loads. That
' key picks the employee query in PopulateLV, the captions in Resursi and the routine the print
' button runs. Both print routines read the period bounds from the combo boxes on
' PlaceFBIHGodisnji, so that form must hold selections when printing.
Imports CalnoVex.JeziciStuff
Imports CalnoVex.modDatabase
Imports CalnoVex.modReports
Imports CalnoVex.modPomocneFunkcije
Imports CalnoVex.SinglesStuff
Imports System.Data.SqlClient

Public Class UpitnaListaForm
    ''' <summary>
    ''' Sender key. Only "Zaposleni", "ZaposleniNew" and "1024" lead to a query and a report.
    ''' </summary>
    Private MyPosiljalac As String = ""
    ''' <summary>
    ''' Passed unchanged to the 1024 report as its third OpenReport argument. The caller sets it,
    ''' since nothing in this form assigns it.
    ''' </summary>
    Friend MyPeriod As String = ""
    Private Sub UpitnaListaForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call Resursi()
    End Sub

    Private Sub Resursi()

        ' Mapping Esc to cmdExit means pressing Esc runs the same exit sound and close as clicking
        ' the button.
        Me.CancelButton = Me.cmdExit

        Me.cmdPrint.Text = LoadRes(44, 0)
        Me.cmdExit.Text = LoadRes(22, 0)

        ' The list is filled before the captions are set, and both depend on MyPosiljalac already
        ' being set.
        Call PopulateLV()

        Select Case MyPosiljalac


            Case "Zaposleni", "ZaposleniNew"
                ' "Zaposleni" and "ZaposleniNew" share one title. The 1024 case differs only in
                ' its fixed title text.
                Me.Text = LoadRes(470, -1)
                Me.ColumnHeader1.Text = LoadRes(118, -1)
                Me.ColumnHeader2.Text = LoadRes(50, -1)
            Case "PNPDV"
            Case "1024"
                Me.Text = "Obrazac 1024"
                Me.ColumnHeader1.Text = LoadRes(118, -1)
                Me.ColumnHeader2.Text = LoadRes(50, -1)

        End Select

    End Sub

    ''' <summary>
    ''' Must be called before the form is shown, because Load reads the key immediately. The
    ''' parameter is untyped and is assigned to a String field.
    ''' </summary>
    Friend Sub SetPosiljalac(ByVal Posiljalac)
        Me.MyPosiljalac = Posiljalac
    End Sub

    Private Sub PopulateLV()

        Dim Sql As String = ""
        Dim Dr As SqlDataReader
        Dim Item As ListViewItem

        Select Case Me.MyPosiljalac
            Case "Zaposleni"
                Sql = "SELECT UserID AS SIFRA, UserName AS NAZIV FROM dbo.tblUsers "
                Sql = Sql & "WHERE (UserID IN "
                Sql = Sql & "(SELECT ZAPOSLENIID FROM tblPlaSta_FBIH)) "
            Case "ZaposleniNew", "1024"
                ' Lokalizacija 1 selects the FBIH table and any other value selects the RS table.
                ' The older "Zaposleni" key always uses tblPlaSta_FBIH.
                If MojaFirma.Lokalizacija = 1 Then
                    Sql = "SELECT UserID AS SIFRA, UserName AS NAZIV FROM dbo.tblUsers "
                    Sql = Sql & "WHERE (UserID IN "
                    Sql = Sql & "(SELECT ZAPOSLENIID FROM tblNewPlaSta_FBIH)) "
                Else
                    Sql = "SELECT UserID AS SIFRA, UserName AS NAZIV FROM dbo.tblUsers "
                    Sql = Sql & "WHERE (UserID IN "
                    Sql = Sql & "(SELECT ZAPOSLENIID FROM tblNewPlaSta_RS)) "
                End If
        End Select

        Dim cmd As New SqlCommand(Sql, AppGetDB)
        cmd.CommandType = CommandType.Text

        Dr = cmd.ExecuteReader()
        cmd.Dispose()

        LV.Items.Clear()

        Do While Dr.Read
            Item = New ListViewItem
            ' SIFRA is the UserID. The print routines send this text as the employee ID parameter,
            ' so the first column must stay the plain ID.
            Item.Text = Dr.Item("SIFRA")
            Item.SubItems.Add(NullToPrazno(Dr.Item("NAZIV")))
            LV.Items.Add(Item)
        Loop
        Dr.Close()

        ' Preselecting the first row lets Print work without a click. When the list is empty
        ' nothing is selected, and both print routines exit early.
        If LV.Items.Count > 0 Then
            LV.Items(0).Selected = True
        End If

    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Select Case Me.MyPosiljalac
            Case "Zaposleni", "ZaposleniNew"
                Call Zaposleni()
            Case "PNPDV"
            Case "1024"
                Call Obrazac1024()
        End Select
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Call Sviraj("IZLAZ")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs a yearly per-employee stored procedure for the selected row over the chosen period and
    ''' shows the result.
    ''' </summary>
    Private Sub Zaposleni()

        If LV.SelectedItems.Count = 0 Then Exit Sub

        Dim Sql As String = ""
        Dim cmd As SqlCommand
        Dim Prm As SqlParameter
        Dim Da As SqlDataAdapter
        Dim Ds As New DataSet

        Dim OdPeriod As Integer
        Dim DoPeriod As Integer

        ' Each bound is encoded as year*100+month, so integer order matches calendar order. For
        ' example, IDs 2019 and 12 give 201912, which is below 202001.
        OdPeriod = PlaceFBIHGodisnji.cboOdGodina.SelectedItem.ID * 100 + PlaceFBIHGodisnji.cboOdMjesec.SelectedItem.ID
        DoPeriod = PlaceFBIHGodisnji.cboDoGodina.SelectedItem.ID * 100 + PlaceFBIHGodisnji.cboDoMjesec.SelectedItem.ID

        Cursor.Current = Cursors.WaitCursor

        ' Only the two Zaposleni keys reach this routine. Lokalizacija again chooses between the
        ' FBIH and RS procedure.
        If Me.MyPosiljalac = "Zaposleni" Then
            Sql = "PlaceFBIH_God_Pojedinacni"
        ElseIf Me.MyPosiljalac = "ZaposleniNew" Then
            If MojaFirma.Lokalizacija = 1 Then
                Sql = "NewPlaceFBIH_God_Pojedinacni"
            Else
                Sql = "NewPlaceRS_God_Pojedinacni"
            End If
        End If

        cmd = New SqlCommand(Sql, AppGetDB)
        cmd.CommandType = CommandType.StoredProcedure

        Prm = New SqlParameter("@OdPeriod", SqlDbType.Int)
        Prm.Value = OdPeriod
        cmd.Parameters.Add(Prm)

        Prm = New SqlParameter("@DoPeriod", SqlDbType.Int)
        Prm.Value = DoPeriod
        cmd.Parameters.Add(Prm)

        Prm = New SqlParameter("@UserID", SqlDbType.Int)
        ' Item text is a string and is converted to Int when the command executes.
        Prm.Value = LV.SelectedItems(0).Text
        cmd.Parameters.Add(Prm)

        Da = New SqlDataAdapter(cmd)
        Da.Fill(Ds)
        Da.Dispose()

        ' All three procedures feed the same report name, so their result sets share one report
        ' layout.
        Call OpenReport("PlaceFBIH_God_Pojedinacni", Ds, "", "", "", "", "", "", "", "", "", "", "")
        Ds.Dispose()

    End Sub

    ''' <summary>
    ''' Builds a monthly summary of the selected employee's payroll for the 1024 report, then fills
    ''' in derived columns in code.
    ''' </summary>
    Private Sub Obrazac1024()

        If LV.SelectedItems.Count = 0 Then Exit Sub

        Dim Sql As String = ""
        Dim cmd As SqlCommand
        Dim Prm As SqlParameter
        Dim Da As SqlDataAdapter
        Dim Ds As New DataSet
        Dim OdPeriod As Integer
        Dim DoPeriod As Integer
        Dim i As Integer

        OdPeriod = PlaceFBIHGodisnji.cboOdGodina.SelectedItem.ID * 100 + PlaceFBIHGodisnji.cboOdMjesec.SelectedItem.ID
        DoPeriod = PlaceFBIHGodisnji.cboDoGodina.SelectedItem.ID * 100 + PlaceFBIHGodisnji.cboDoMjesec.SelectedItem.ID

        Cursor.Current = Cursors.WaitCursor

        ' Each row is one month of the FBIH payroll tables, which are used whatever Lokalizacija
        ' is. Columns returned as 0.00 or N'-' exist so the report finds them; some of them are
        ' filled in the loop below. T25–T27 carry the employer-side contribution sums to copy into
        ' F25–F27.
        Sql = "SELECT      dbo.tblNewPlaZag_FBIH.MJESEC AS ID, 1 AS F02_VRSTAISPLATE, dbo.tblUsers.JMB AS F03_JMB, dbo.tblGradovi.PLACE_SIFOPCINE AS F04_OPCINA, " _
        & "                        MAX(dbo.tblNewPlaZag_FBIH.DATUM_ISPLATE) AS F05_DATUM_ISPLATE, SUM(dbo.tblNewPlaSta_FBIH.SATI) AS F06_SATI, SUM(dbo.tblNewPlaSta_FBIH.BOL_SATI) AS F07_BOLOVANJE, " _
        & "                        SUM(dbo.tblNewPlaSta_FBIH.BRUTO) AS F08_BRUTO, 0.00 AS F09_KORISTI, SUM(dbo.tblNewPlaSta_FBIH.BRUTO) AS F10_UKUPAN_PRIHOD, SUM(dbo.tblNewPlaSta_FBIH.PIOR_IZNOS) " _
        & "                        AS F11_PIO, dbo.tblUsers.UserName AS F12_IME_PREZIME, SUM(dbo.tblNewPlaSta_FBIH.ZDRR_IZNOS) AS F13_ZDR, SUM(dbo.tblNewPlaSta_FBIH.NEZR_IZNOS) AS F14_NEZ, " _
        & "                        SUM(dbo.tblNewPlaSta_FBIH.PIOR_IZNOS + dbo.tblNewPlaSta_FBIH.ZDRR_IZNOS + dbo.tblNewPlaSta_FBIH.NEZR_IZNOS) AS F15_DOPRINOSI, " _
        & "                        SUM(dbo.tblNewPlaSta_FBIH.BRUTO - dbo.tblNewPlaSta_FBIH.PIOR_IZNOS - dbo.tblNewPlaSta_FBIH.ZDRR_IZNOS - dbo.tblNewPlaSta_FBIH.NEZR_IZNOS) AS F16_PRIHOD_UMANJEN, " _
        & "                        MAX(dbo.tblUsers.KoefPorez) AS F17_FAKTOR, SUM(dbo.tblNewPlaSta_FBIH.KoefPorez * dbo.tblNewPlaZag_FBIH.LICNIODBITAK) AS F18_LICNI_ODBITAK, 0.00 AS F19_OSNOVICA, " _
        & "                        SUM(dbo.tblNewPlaSta_FBIH.POR_IZNOS) AS F20_POREZ, 0.00 AS F21_SATI_UVECANI, 0.00 AS F22_STEPEN_UVECANJA, N'-' AS F23_SIFRA_RADNOG_MJESTA, 0.00 AS F24_PIO_UVECANI, " _
        & "                        0.00 AS F25_PIO, 0.00 AS F26_ZDR, 0.00 AS F27_NEZ, 0.00 AS F28_DOD_ZDR, SUM(dbo.tblNewPlaSta_FBIH.PIOF_IZNOS) AS T25, SUM(dbo.tblNewPlaSta_FBIH.ZDRF_IZNOS) AS T26, " _
        & "                        SUM(dbo.tblNewPlaSta_FBIH.NEZF_IZNOS) AS T27, CAST(dbo.tblNewPlaZag_FBIH.MJESEC AS nvarchar) AS MJESEC, dbo.tblNewPlaZag_FBIH.GODINA "
        Sql = Sql & "FROM          dbo.tblNewPlaZag_FBIH INNER JOIN " _
     & "                        dbo.tblNewPlaSta_FBIH ON dbo.tblNewPlaZag_FBIH.PLZID = dbo.tblNewPlaSta_FBIH.PLZID INNER JOIN " _
     & "                        dbo.tblUsers ON dbo.tblNewPlaSta_FBIH.ZaposleniID = dbo.tblUsers.UserID LEFT OUTER JOIN " _
     & "                        dbo.tblGradovi ON dbo.tblUsers.GradID = dbo.tblGradovi.GradID "
        Sql = Sql & " WHERE        (dbo.tblNewPlaSta_FBIH.ZaposleniID = @ZaposleniID)  "
        ' MJESEC appears twice in GROUP BY, which is harmless. GODINA is grouped so HAVING can
        ' filter on it.
        Sql = Sql & "GROUP BY dbo.tblNewPlaZag_FBIH.MJESEC, dbo.tblUsers.JMB, dbo.tblGradovi.PLACE_SIFOPCINE, dbo.tblUsers.UserName, " _
        & "                        CAST(dbo.tblNewPlaZag_FBIH.MJESEC AS nvarchar), dbo.tblNewPlaZag_FBIH.GODINA, dbo.tblNewPlaZag_FBIH.MJESEC " _
        & "HAVING  (dbo.tblNewPlaZag_FBIH.GODINA * 100 + dbo.tblNewPlaZag_FBIH.MJESEC BETWEEN @OdPeriod AND @DoPeriod) " _
        & "ORDER BY dbo.tblNewPlaZag_FBIH.GODINA, dbo.tblNewPlaZag_FBIH.MJESEC "

        cmd = New SqlCommand(Sql, AppGetDB)
        cmd.CommandType = CommandType.Text

        Prm = New SqlParameter("@ZaposleniID", SqlDbType.Int)
        Prm.Value = LV.SelectedItems(0).Text
        cmd.Parameters.Add(Prm)

        Prm = New SqlParameter("@OdPeriod", SqlDbType.Int)
        Prm.Value = OdPeriod
        cmd.Parameters.Add(Prm)

        Prm = New SqlParameter("@DoPeriod", SqlDbType.Int)
        Prm.Value = DoPeriod
        cmd.Parameters.Add(Prm)

        Da = New SqlDataAdapter(cmd)
        Da.Fill(Ds)
        Da.Dispose()

        ' Copies the employer contributions into the report columns and computes the tax base as
        ' reduced income minus the personal deduction. For example, F16 1000 and F18 300 give F19
        ' 700.
        For i = 0 To Ds.Tables(0).Rows.Count - 1
            Ds.Tables(0).Rows(i).Item("F25_PIO") = Ds.Tables(0).Rows(i).Item("T25")
            Ds.Tables(0).Rows(i).Item("F26_ZDR") = Ds.Tables(0).Rows(i).Item("T26")
            Ds.Tables(0).Rows(i).Item("F27_NEZ") = Ds.Tables(0).Rows(i).Item("T27")
            Ds.Tables(0).Rows(i).Item("F19_OSNOVICA") = Ds.Tables(0).Rows(i).Item("F16_PRIHOD_UMANJEN") - Ds.Tables(0).Rows(i).Item("F18_LICNI_ODBITAK")
        Next

        For i = 0 To Ds.Tables(0).Rows.Count - 1
            ' Payment type becomes 3 when sick hours exceed the remaining hours, meaning more than
            ' half of all hours. For example, SATI 160 and BOLOVANJE 90 give 90 > 70, so the type
            ' is 3. Otherwise it stays 1.
            If Ds.Tables(0).Rows(i).Item("F07_BOLOVANJE") > Ds.Tables(0).Rows(i).Item("F06_SATI") - Ds.Tables(0).Rows(i).Item("F07_BOLOVANJE") Then
                Ds.Tables(0).Rows(i).Item("F02_VRSTAISPLATE") = 3
            End If
        Next

        ' MyPeriod goes to the report as its period argument, and the other parameters are left
        ' empty.
        Call OpenReport("NewPlaceFBIH_1024", Ds, Me.MyPeriod, "", "", "", "", "", "", "", "", "", "")


    End Sub

End Class
