' Books the contracts selected in LV into one ledger order. Each routine asks for confirmation,
' requires PovratNalogaForm to return OK, takes the next order number for VN, loads the chosen
' contracts by ID, writes paired postings through SnimiStavku, then stamps each contract with VN
' and the order number and reloads the list. Knjizi posts net per contract but health, pension and
' tax per project, and MojaFirma.Lokalizacija chooses between a solidarity pair and the
' Nepogode/Voda levies. Knjizi_RS posts every amount per contract, tagged with a source number the
' user types, and drops solidarity when the first selected item is dated on or after the cutoff.
Imports System.Data.SqlClient

Partial Public Class UgovoriODForm
    Inherits System.Windows.Forms.Form

#Region "LV"
#End Region

#Region "Knjizi"
    ''' <summary>
    ''' Posts all selected contracts to one order. When Lokalizacija is 3, the net lines become net
    ''' minus SOL and a single solidarity pair replaces the per-project Nepogode/Voda levies.
    ''' </summary>
    Private Sub Knjizi()
        Dim BrojNaloga As Integer
        Dim SQL As String
        Dim i As Integer
        Dim n As Integer

        Dim DT As DataTable
        Dim DTProject As DataTable
        Dim DTSingles As DataTable
        Dim solidarnost As Decimal
        Dim k As Integer

        Dim Parameters As String

        Dim take As Boolean

        Dim Datum As Date

        take = False
        i = 0

        ' With an empty selection the routine jumps to the end label, so nothing is asked or
        ' written.
        If LV.SelectedItems.Count = 0 Then GoTo Golaruka

        ' Sets take when any selected item has text in column 7. This only decides which
        ' confirmation message resource is shown.
        For n = 0 To LV.SelectedItems.Count - 1
            If LV.SelectedItems(n).SubItems.Item(7).Text <> "" Then
                take = True
            End If
        Next

        If take = True Then
            ' A No answer ends the routine in both branches. Exit Sub and the jump to Golaruka
            ' have the same effect, since nothing follows the label.
            ShowYesNo(LoadRes(920), LoadRes(527), LoadRes(133))
            If gYesNo = enuYesNo.No Then Exit Sub
        Else
            ShowYesNo(LoadRes(917), LoadRes(527), LoadRes(133))
            If gYesNo = enuYesNo.No Then GoTo Golaruka
        End If

        Dim f As PovratNalogaForm = New PovratNalogaForm
        f.Owner = Me
        f.SetPosiljalac("UgovoriOD")
        ' Posting continues only when this dialog returns OK. Any other result leaves the database
        ' untouched.
        f.ShowDialog()

        If f.DialogResult <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        ' The proposed number becomes the order number on every posting and on each contract
        ' update below.
        BrojNaloga = PredloziSljedeciBrojNaloga(VN)

        SQL = ""

        DT = New DataTable
        DTProject = New DataTable
        DTSingles = New DataTable

        Parameters = ""

        solidarnost = 0

        ' This is only a start value. The loop below overwrites it with the first selected item's
        ' date, so it never survives when anything is selected.
        Datum = "2016-12-31"

        ' Builds the comma-separated ID list for the IN clauses and keeps the latest column-3
        ' date. For example, items 12 (earlier date) and 7 (later date) give Parameters "12,7" and
        ' Datum the later date. CLng throws on a non-numeric first column before any query runs.
        For n = 0 To LV.SelectedItems.Count - 1
            If Parameters = "" Then
                Parameters = CLng(LV.SelectedItems.Item(n).Text).ToString
                Datum = LV.SelectedItems.Item(n).SubItems.Item(3).Text
            Else
                Parameters = Parameters & "," & CLng(LV.SelectedItems.Item(n).Text)
                If LV.SelectedItems.Item(n).SubItems.Item(3).Text > Datum Then
                    Datum = LV.SelectedItems.Item(n).SubItems.Item(3).Text
                End If
            End If
            'SNIMIMO DATUME

        Next

        ' SOL is 0.4 percent of Neto, rounded to two decimals, and only applies above 500. Neto
        ' 1000 gives 4.00, while Neto exactly 500 gives 0.00.
        SQL = "SELECT dbo.tblUgovoriOD.*, dbo.tblPartners.PartnerName, CASE WHEN Neto>500 THEN CAST(Neto * 0.004 AS DECIMAL(18,2)) ELSE 0.00 END AS SOL "
        SQL = SQL & " FROM dbo.tblUgovoriOD INNER JOIN "
        SQL = SQL & " dbo.tblPartners ON dbo.tblUgovoriOD.PartnerID = dbo.tblPartners.PartnerID "
        SQL = SQL & " WHERE dbo.tblUgovoriOD.UgovorID IN (" & Parameters & ")"

        Dim Command As New SqlCommand(SQL, AppGetDB)
        Command.CommandType = Data.CommandType.Text
        Dim Adapter As New SqlDataAdapter(Command)
        ' Yields one row per contract. The inner join drops any contract whose PartnerID has no
        ' tblPartners row, so that contract is neither posted nor stamped.
        Adapter.Fill(DT)
        Command.Dispose()
        Adapter.Dispose()

        'SOL
        For k = 0 To DT.Rows.Count - 1
            ' This sums the rounded SOL of each contract, so solidarnost is the total of the same
            ' amounts deducted from net. It is used only when Lokalizacija is 3.
            If DT.Rows(k).Item("Neto") > 500D Then
                solidarnost = solidarnost + DT.Rows(k).Item("SOL")
            End If
        Next

        ' Sums the contributions per ProjectID, so health, pension and tax below are posted once
        ' per project. For example, two contracts on project 5 with Neto 1000 and 600 give one row
        ' with NETO 1600.
        SQL = "SELECT SUM(ZdravstvoIznos) AS ZDR, SUM(PorezIznos) AS POREZ, SUM(PIOIznos) AS PIO, SUM(Neto) AS NETO, ProjectID as ProjectID "
        SQL = SQL & " FROM dbo.tblUgovoriOD "
        SQL = SQL & " WHERE dbo.tblUgovoriOD.UgovorID IN (" & Parameters & ") "
        SQL = SQL & " GROUP BY dbo.tblUgovoriOD.ProjectID "
        Command = New SqlCommand(SQL, AppGetDB)
        Command.CommandType = Data.CommandType.Text
        Adapter = New SqlDataAdapter(Command)
        Adapter.Fill(DTProject)
        Command.Dispose()
        Adapter.Dispose()

        SQL = "SELECT * FROM dbo.tblSingles "
        Command = New SqlCommand(SQL, AppGetDB)
        Command.CommandType = Data.CommandType.Text
        Adapter = New SqlDataAdapter(Command)
        Adapter.Fill(DTSingles)
        Command.Dispose()
        Adapter.Dispose()

        ' Net goes to ODKontoTrosak and ODKonto as one pair per contract. Each pair carries the
        ' partner, project, tender and the contract's own Datum alongside the latest selected
        ' date.
        For k = 0 To DT.Rows.Count - 1

            'NETO

            If MojaFirma.Lokalizacija <> 3 Then

                SnimiStavku(BrojNaloga, MojaFirma.ODKontoTrosak, DT.Rows(k).Item("Neto"), 0, DT.Rows(k).Item("PartnerID"), DT.Rows(k).Item("ProjectID"), DT.Rows(k).Item("Datum"), Datum, NullToNula(DT.Rows(k).Item("TenderID")), "Neto", "", 0)
                SnimiStavku(BrojNaloga, MojaFirma.ODKonto, 0, DT.Rows(k).Item("Neto"), DT.Rows(k).Item("PartnerID"), DT.Rows(k).Item("ProjectID"), DT.Rows(k).Item("Datum"), Datum, NullToNula(DT.Rows(k).Item("TenderID")), "Neto", "", 0)

            Else

                ' Net is reduced by the contract's SOL on both sides, so Neto 1000 posts 996.00.
                SnimiStavku(BrojNaloga, MojaFirma.ODKontoTrosak, DT.Rows(k).Item("Neto") - DT.Rows(k).Item("SOL"), 0, DT.Rows(k).Item("PartnerID"), DT.Rows(k).Item("ProjectID"), DT.Rows(k).Item("Datum"), Datum, NullToNula(DT.Rows(k).Item("TenderID")), "Neto", "", 0)
                SnimiStavku(BrojNaloga, MojaFirma.ODKonto, 0, DT.Rows(k).Item("Neto") - DT.Rows(k).Item("SOL"), DT.Rows(k).Item("PartnerID"), DT.Rows(k).Item("ProjectID"), DT.Rows(k).Item("Datum"), Datum, NullToNula(DT.Rows(k).Item("TenderID")), "Neto", "", 0)

            End If

        Next

        ' For each project, every contribution posts its amount in the first amount position on
        ' the ...T account and in the second on the ...O account. Partner and tender are 0, and
        ' both date arguments are the latest date.
        For k = 0 To DTProject.Rows.Count - 1
            'ZDRAVSTVENO
            SnimiStavku(BrojNaloga, MojaFirma.ODKontoZDRT, DTProject.Rows(k).Item("ZDR"), 0, 0, DTProject.Rows(k).Item("ProjectID"), Datum, Datum, 0, "Zdravstvo", "", 0)
            SnimiStavku(BrojNaloga, MojaFirma.ODKontoZDRO, 0, DTProject.Rows(k).Item("ZDR"), 0, DTProject.Rows(k).Item("ProjectID"), Datum, Datum, 0, "Zdravstvo", "", 0)

            'PIO
            SnimiStavku(BrojNaloga, MojaFirma.ODKontoPIOT, DTProject.Rows(k).Item("PIO"), 0, 0, DTProject.Rows(k).Item("ProjectID"), Datum, Datum, 0, "PIO", "", 0)
            SnimiStavku(BrojNaloga, MojaFirma.ODKontoPIOO, 0, DTProject.Rows(k).Item("PIO"), 0, DTProject.Rows(k).Item("ProjectID"), Datum, Datum, 0, "PIO", "", 0)

            'POREZ
            SnimiStavku(BrojNaloga, MojaFirma.ODKontoPorezT, DTProject.Rows(k).Item("POREZ"), 0, 0, DTProject.Rows(k).Item("ProjectID"), Datum, Datum, 0, "Porez", "", 0)
            SnimiStavku(BrojNaloga, MojaFirma.ODKontoPorezO, 0, DTProject.Rows(k).Item("POREZ"), 0, DTProject.Rows(k).Item("ProjectID"), Datum, Datum, 0, "Porez", "", 0)

            If MojaFirma.Lokalizacija <> 3 Then

                'SOL
                SnimiStavku(BrojNaloga, MojaFirma.ODKontoPORNT, DTProject.Rows(k).Item("NETO") * 0.005, 0, 0, DTProject.Rows(k).Item("ProjectID"), Datum, Datum, 0, "Nepogode", "", 0)
                SnimiStavku(BrojNaloga, MojaFirma.ODKontoPORNO, 0, DTProject.Rows(k).Item("NETO") * 0.005, 0, DTProject.Rows(k).Item("ProjectID"), Datum, Datum, 0, "Nepogode", "", 0)
                ' The Voda pair is skipped only when OnLineFirma equals this literal. For any
                ' other value, including a null one passed through NullToPrazno, it is posted.
                If NullToPrazno(MojaFirma.OnLineFirma) <> "BEEPFBH" Then
                    SnimiStavku(BrojNaloga, MojaFirma.ODKontoPORVT, DTProject.Rows(k).Item("NETO") * 0.005, 0, 0, DTProject.Rows(k).Item("ProjectID"), Datum, Datum, 0, "Voda", "", 0)
                    SnimiStavku(BrojNaloga, MojaFirma.ODKontoPORVO, 0, DTProject.Rows(k).Item("NETO") * 0.005, 0, DTProject.Rows(k).Item("ProjectID"), Datum, Datum, 0, "Voda", "", 0)
                End If

            End If

        Next


        ' solidarnost adds up the rounded per-contract SOL, so this pair matches exactly what was
        ' cut from the net lines. It is booked once, against the ProjectID of the first grouped
        ' row.
        If MojaFirma.Lokalizacija = 3 Then
            If solidarnost > 0 Then
                SnimiStavku(BrojNaloga, MojaFirma.ODKontoPORNT, solidarnost, 0, 0, DTProject.Rows(0).Item("ProjectID"), Datum, Datum, 0, "Solidarnost", "", 0)
                SnimiStavku(BrojNaloga, MojaFirma.ODKontoPORNO, 0, solidarnost, 0, DTProject.Rows(0).Item("ProjectID"), Datum, Datum, 0, "Solidarnost", "", 0)
            End If
        End If

        'kraj solidarnost

        For k = 0 To DT.Rows.Count - 1
            ' Contracts are stamped only after all postings are written. Each gets VN (empty when
            ' VN is Nothing) and the order number.
            SQL = "UPDATE dbo.tblUgovoriOD "
            SQL = SQL & "SET VNID =@VNID, NALOG= " & BrojNaloga & " "
            SQL = SQL & "WHERE UgovorID=" & DT.Rows(k).Item("UgovorID")
            Command = New SqlCommand(SQL, AppGetDB)
            Command.CommandType = Data.CommandType.Text
            Command.Parameters.AddWithValue("@VNID", If(VN, ""))
            Command.ExecuteNonQuery()
            Command.Dispose()
        Next

        DT.Dispose()
        DTProject.Dispose()
        DTSingles.Dispose()
        ' Reloads LV so the new stamps are visible before the completion message.
        PopulateLV()

        MsgBox(LoadRes(918))

Golaruka:
    End Sub
#End Region

#Region "knjizi na troskove RS"
    ''' <summary>
    ''' Variant that posts every amount per contract rather than per project. Each line carries
    ''' NAPOMENA and a source number entered by the user.
    ''' </summary>
    Private Sub Knjizi_RS()
        Dim BrojNaloga As Integer
        Dim SQL As String
        Dim i As Integer
        Dim n As Integer
        Dim k As Integer

        Dim DT As DataTable
        Dim DTSingles As DataTable

        Dim Parameters As String

        Dim take As Boolean

        Dim Datum As Date
        'na osnovu tog datuma ne uzimamo izvor
        Dim PocetakIzvora As Date
        Dim DatumUPocetaku As Boolean

        take = False
        i = 0
        If LV.SelectedItems.Count = 0 Then GoTo Golaruka
        ' Only the first selected item's column-3 date decides the solidarity rule for the whole
        ' batch, because i is still 0 here.
        PocetakIzvora = LV.SelectedItems.Item(i).SubItems.Item(3).Text
        Datum = "2016-12-31"
        DatumUPocetaku = False

        ' On or after the cutoff held in Datum, SOL is forced to 0.00 for every contract. In that
        ' case net is not reduced and no solidarity pair is posted.
        If PocetakIzvora >= Datum Then
            DatumUPocetaku = True
        End If

        For n = 0 To LV.SelectedItems.Count - 1
            If LV.SelectedItems(n).SubItems.Item(7).Text <> "" Then
                take = True
            End If
        Next

        If take = True Then
            ShowYesNo(LoadRes(920), LoadRes(527), LoadRes(133))
            If gYesNo = enuYesNo.No Then Exit Sub
        Else
            ShowYesNo(LoadRes(917), LoadRes(527), LoadRes(133))
            If gYesNo = enuYesNo.No Then GoTo Golaruka
        End If

        Dim f As PovratNalogaForm = New PovratNalogaForm
        f.Owner = Me
        f.SetPosiljalac("UgovoriOD")
        f.ShowDialog()

        If f.DialogResult <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        BrojNaloga = PredloziSljedeciBrojNaloga(VN)

        SQL = ""

        DT = New DataTable
        DTSingles = New DataTable

        Parameters = ""

        ' Uses the same ID list and latest-date logic as Knjizi. The cutoff value in Datum is
        ' replaced here, after DatumUPocetaku has already been decided.
        For n = 0 To LV.SelectedItems.Count - 1
            If Parameters = "" Then
                Parameters = CLng(LV.SelectedItems.Item(n).Text).ToString
                Datum = LV.SelectedItems.Item(n).SubItems.Item(3).Text
            Else
                Parameters = Parameters & "," & CLng(LV.SelectedItems.Item(n).Text)
                If LV.SelectedItems.Item(n).SubItems.Item(3).Text > Datum Then
                    Datum = LV.SelectedItems.Item(n).SubItems.Item(3).Text
                End If
            End If
        Next

        'bez solidarnosti
        If DatumUPocetaku = False Then
            ' Before the cutoff, SOL follows the same rule as in Knjizi: 0.4 percent of Neto, only
            ' above 500.
            SQL = "SELECT dbo.tblUgovoriOD.*, dbo.tblPartners.PartnerName, CASE WHEN Neto>500 THEN CAST(Neto * 0.004 AS DECIMAL(18,2)) ELSE 0.00 END AS SOL "
        Else
            SQL = "SELECT dbo.tblUgovoriOD.*, dbo.tblPartners.PartnerName, 0.00 AS SOL "
        End If

        SQL = SQL & " FROM dbo.tblUgovoriOD INNER JOIN "
        SQL = SQL & " dbo.tblPartners ON dbo.tblUgovoriOD.PartnerID = dbo.tblPartners.PartnerID "
        SQL = SQL & " WHERE dbo.tblUgovoriOD.UgovorID IN (" & Parameters & ")"

        Dim Command As New SqlCommand(SQL, AppGetDB)
        Command.CommandType = Data.CommandType.Text
        Dim Adapter As New SqlDataAdapter(Command)
        Adapter.Fill(DT)
        Command.Dispose()
        Adapter.Dispose()

        SQL = "SELECT * FROM dbo.tblSingles "
        Command = New SqlCommand(SQL, AppGetDB)
        Command.CommandType = Data.CommandType.Text
        Adapter = New SqlDataAdapter(Command)
        Adapter.Fill(DTSingles)
        Command.Dispose()
        Adapter.Dispose()

        Dim ProjectIDunos As Integer
        ProjectIDunos = 0
        ' The user is asked for the source number after the data is loaded but before anything is
        ' posted. A non-integer entry, including the empty string from Cancel, exits with no
        ' postings and no stamps. The prompt states that 0 means automatic.
        Dim IzvorUnos As String = InputBox("Upišite Šifru Izvora (0 da preuzme automatski iz Tendera):", "Izvor", "0")
        If Not Integer.TryParse(IzvorUnos, ProjectIDunos) Then Exit Sub

        ' For each contract this posts net minus SOL, then health, pension and tax, each as a pair
        ' carrying partner, tender, NAPOMENA and the entered source number. Net uses the
        ' contract's own date, and the other lines use the latest selected date.
        For k = 0 To DT.Rows.Count - 1

            'NETO

            'Ovdje mislim da ovako vec nije vise potreba da se dijeli.

            SnimiStavku(BrojNaloga, MojaFirma.ODKontoTrosak, DT.Rows(k).Item("Neto") - DT.Rows(k).Item("SOL"), 0, DT.Rows(k).Item("PartnerID"), DT.Rows(k).Item("ProjectID"), DT.Rows(k).Item("Datum"), Datum, NullToNula(DT.Rows(k).Item("TenderID")), "Neto", NAPOMENA, ProjectIDunos)
            SnimiStavku(BrojNaloga, MojaFirma.ODKonto, 0, DT.Rows(k).Item("Neto") - DT.Rows(k).Item("SOL"), DT.Rows(k).Item("PartnerID"), DT.Rows(k).Item("ProjectID"), DT.Rows(k).Item("Datum"), Datum, NullToNula(DT.Rows(k).Item("TenderID")), "Neto", NAPOMENA, ProjectIDunos)

            'Zamjenjeno za RS
            'ZDRAVSTVENO
            SnimiStavku(BrojNaloga, MojaFirma.ODKontoZDRT, DT.Rows(k).Item("ZdravstvoIznos"), 0, DT.Rows(k).Item("PartnerID"), DT.Rows(k).Item("ProjectID"), Datum, Datum, NullToNula(DT.Rows(k).Item("TenderID")), "Zdravstvo", NAPOMENA, ProjectIDunos)
            SnimiStavku(BrojNaloga, MojaFirma.ODKontoZDRO, 0, DT.Rows(k).Item("ZdravstvoIznos"), DT.Rows(k).Item("PartnerID"), DT.Rows(k).Item("ProjectID"), Datum, Datum, NullToNula(DT.Rows(k).Item("TenderID")), "Zdravstvo", NAPOMENA, ProjectIDunos)

            'PIO
            SnimiStavku(BrojNaloga, MojaFirma.ODKontoPIOT, DT.Rows(k).Item("PIOIznos"), 0, DT.Rows(k).Item("PartnerID"), DT.Rows(k).Item("ProjectID"), Datum, Datum, NullToNula(DT.Rows(k).Item("TenderID")), "PIO", NAPOMENA, ProjectIDunos)
            SnimiStavku(BrojNaloga, MojaFirma.ODKontoPIOO, 0, DT.Rows(k).Item("PIOIznos"), DT.Rows(k).Item("PartnerID"), DT.Rows(k).Item("ProjectID"), Datum, Datum, NullToNula(DT.Rows(k).Item("TenderID")), "PIO", NAPOMENA, ProjectIDunos)

            'POREZ
            SnimiStavku(BrojNaloga, MojaFirma.ODKontoPorezT, DT.Rows(k).Item("PorezIznos"), 0, DT.Rows(k).Item("PartnerID"), DT.Rows(k).Item("ProjectID"), Datum, Datum, NullToNula(DT.Rows(k).Item("TenderID")), "Porez", NAPOMENA, ProjectIDunos)
            SnimiStavku(BrojNaloga, MojaFirma.ODKontoPorezO, 0, DT.Rows(k).Item("PorezIznos"), DT.Rows(k).Item("PartnerID"), DT.Rows(k).Item("ProjectID"), Datum, Datum, NullToNula(DT.Rows(k).Item("TenderID")), "Porez", NAPOMENA, ProjectIDunos)

            ' A solidarity pair appears only for contracts with SOL above zero, which means Neto
            ' above 500 in a batch dated before the cutoff.
            If DT.Rows(k).Item("SOL") > 0 Then

                'SOL
                SnimiStavku(BrojNaloga, MojaFirma.ODKontoPORNT, DT.Rows(k).Item("SOL"), 0, DT.Rows(k).Item("PartnerID"), DT.Rows(k).Item("ProjectID"), Datum, Datum, NullToNula(DT.Rows(k).Item("TenderID")), "Solidarnost", NAPOMENA, ProjectIDunos)
                SnimiStavku(BrojNaloga, MojaFirma.ODKontoPORNO, 0, DT.Rows(k).Item("SOL"), DT.Rows(k).Item("PartnerID"), DT.Rows(k).Item("ProjectID"), Datum, Datum, NullToNula(DT.Rows(k).Item("TenderID")), "Solidarnost", NAPOMENA, ProjectIDunos)

            End If

        Next


        For k = 0 To DT.Rows.Count - 1
            ' Stamps each contract with VN and the order number, exactly as in Knjizi, after all
            ' its postings exist.
            SQL = "UPDATE dbo.tblUgovoriOD "
            SQL = SQL & "SET VNID =@VNID, NALOG= " & BrojNaloga & " "
            SQL = SQL & "WHERE UgovorID=" & DT.Rows(k).Item("UgovorID")
            Command = New SqlCommand(SQL, AppGetDB)
            Command.CommandType = Data.CommandType.Text
            Command.Parameters.AddWithValue("@VNID", If(VN, ""))
            Command.ExecuteNonQuery()
            Command.Dispose()
        Next

        DT.Dispose()
        DTSingles.Dispose()
        ' Reloads LV so the stamped contracts show their order before the completion message.
        PopulateLV()

        MsgBox(LoadRes(918))

Golaruka:
    End Sub
#End Region

End Class
