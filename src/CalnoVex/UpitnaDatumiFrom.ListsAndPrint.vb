' Fills the form's combo boxes from the database or fixed lists, and sends the print command to a
' report routine. PopulateCBOIzvor and PopulateCBOIzvori_DPKategorijaTroska both refill cboIzvor,
' either with accounts, sources or cost groups. Which rows they load depends on MyPosiljalac and
' the project combo, and the user's language picks which name column is shown. Choosing a
' suggested period in cboDatum writes its start and end dates into the two date boxes. Print calls
' Defaults and then dispatches on MyPosiljalac, using radio buttons or the cboValuta index to pick
' between variants.
Partial Public Class UpitnaDatumiFrom
    Inherits System.Windows.Forms.Form

    Private Sub PopulateCBOIzvor()
        Dim Cmd As SqlClient.SqlCommand
        Dim Reader As SqlClient.SqlDataReader
        Dim SQL As String
        Dim TmpHolder As clsComboHolder
        Dim ProjectID As Object = Nothing

        ' Clearing first keeps repeated refills, such as one per project change, from stacking
        ' duplicate entries.
        cboIzvor.Items.Clear()
        SQL = ""

        ' The "%" entry is added before any rows, so selecting index 0 at the end always lands on
        ' it.
        TmpHolder = New clsComboHolder
        TmpHolder.ID = "%"
        TmpHolder.Naziv = JeziciStuff.LoadRes(183)
        cboIzvor.Items.Add(TmpHolder)

        ' For DospjeleObaveze the list holds accounts with KontoTypeID 2, and the project
        ' selection is ignored.
        If MyPosiljalac = "DospjeleObaveze" Then
            SQL = "SELECT * FROM dbo.tblKonta WHERE KontoTypeID=2 ORDER BY KONTO"
        Else
            ' With no project selected, or with the project combo's own "%" entry selected, every
            ' source is listed. Otherwise only sources of that project are listed.
            If cboProject.SelectedIndex >= 0 Then
                If cboProject.SelectedItem.ID = "%" Then
                    SQL = "SELECT * FROM dbo.tblIzvori"
                Else
                    SQL = "SELECT * FROM dbo.tblIzvori WHERE ProjectID=@ProjectID"
                    ProjectID = cboProject.SelectedItem.ID
                End If
            Else
                SQL = "SELECT * FROM dbo.tblIzvori"
            End If
        End If

        Cmd = New SqlClient.SqlCommand(SQL, AppGetDB())
        Cmd.CommandType = CommandType.Text
        ' ProjectID is set only in the branch whose SQL contains @ProjectID, so the parameter is
        ' added exactly when the query needs it.
        If ProjectID IsNot Nothing Then Cmd.Parameters.AddWithValue("@ProjectID", ProjectID)
        Reader = Cmd.ExecuteReader
        Cmd.Dispose()

        While Reader.Read
            TmpHolder = New clsComboHolder
            ' This branch mirrors the query choice above. For account rows the label joins the
            ' account and its name, so KONTO 1200 named Cash shows as "1200 - Cash".
            If MyPosiljalac = "DospjeleObaveze" Then
                TmpHolder.ID = Reader("KONTO")
                ' Any language other than "English" shows the local-name column.
                If UserStuff.CurrentUser.Language = "English" Then
                    TmpHolder.Naziv = Reader("KONTO") & " - " & NullToPrazno(Reader("KontoEng"))
                Else
                    TmpHolder.Naziv = Reader("KONTO") & " - " & NullToPrazno(Reader("KontoLoc"))
                End If
            Else
                TmpHolder.ID = Reader("IzvorID")
                If UserStuff.CurrentUser.Language = "English" Then
                    TmpHolder.Naziv = NullToPrazno(Reader("IzvorNazivEng"))
                Else
                    TmpHolder.Naziv = NullToPrazno(Reader("IzvorNazivLoc"))
                End If
            End If
            cboIzvor.Items.Add(TmpHolder)
        End While

        Reader.Close()
        cboIzvor.SelectedIndex = 0
    End Sub

    Private Sub PopulateCBOValuta_DPVrstaIzvjestaja()
        Dim TmpHolder As clsComboHolder


        cboValuta.Items.Clear()

        TmpHolder = New clsComboHolder
        TmpHolder.ID = "0"
        TmpHolder.Naziv = "Operativni troškovi"
        cboValuta.Items.Add(TmpHolder)
        TmpHolder = New clsComboHolder
        TmpHolder.ID = "1"
        TmpHolder.Naziv = "Fin.Podaci - Izvori"
        cboValuta.Items.Add(TmpHolder)
        TmpHolder = New clsComboHolder
        TmpHolder.ID = "2"
        TmpHolder.Naziv = "Fin.Podaci - Lokacija"
        cboValuta.Items.Add(TmpHolder)
        TmpHolder = New clsComboHolder
        TmpHolder.ID = "3"
        TmpHolder.Naziv = "Fin.Podaci - Struktura"
        cboValuta.Items.Add(TmpHolder)

        ' Index 0 here matches the first branch of the DPObrasci case in Print.
        If cboValuta.Items.Count > 0 Then cboValuta.SelectedIndex = 0
    End Sub

    Private Sub PopulateCBOIzvori_DPKategorijaTroska()
        Dim Cmd As SqlClient.SqlCommand
        Dim Reader As SqlClient.SqlDataReader
        Dim SQL As String
        Dim TmpHolder As clsComboHolder
        Dim ProjectID As Object = Nothing

        cboIzvor.Items.Clear()
        SQL = ""

        TmpHolder = New clsComboHolder
        TmpHolder.ID = "%"
        TmpHolder.Naziv = JeziciStuff.LoadRes(183)
        cboIzvor.Items.Add(TmpHolder)

        ' Unlike PopulateCBOIzvor, this tests <= 0, so index 0 of the project combo also means no
        ' filter. A chosen project also brings in groups stored with ProjectID -1.
        If cboProject.SelectedIndex <= 0 Then
            SQL = "SELECT * FROM dbo.tblTroskoviGrupe"
        Else
            SQL = "SELECT * FROM dbo.tblTroskoviGrupe WHERE ProjectID=-1 OR ProjectID=@ProjectID"
            ProjectID = cboProject.SelectedItem.ID
        End If

        Cmd = New SqlClient.SqlCommand(SQL, AppGetDB())
        Cmd.CommandType = CommandType.Text
        If ProjectID IsNot Nothing Then Cmd.Parameters.AddWithValue("@ProjectID", ProjectID)
        Reader = Cmd.ExecuteReader
        Cmd.Dispose()

        While Reader.Read
            TmpHolder = New clsComboHolder
            TmpHolder.ID = Reader("TrosakGrupaID")
            If UserStuff.CurrentUser.Language = "English" Then
                TmpHolder.Naziv = NullToPrazno(Reader("TrosakGrupaEng"))
            Else
                TmpHolder.Naziv = NullToPrazno(Reader("TrosakGrupaLoc"))
            End If

            cboIzvor.Items.Add(TmpHolder)
        End While

        Reader.Close()
        cboIzvor.SelectedIndex = 0
    End Sub

    Private Sub PopulateCBODatum()
        cboDatum.Items.Clear()
        cboDatum.Items.AddRange(DatumiPrijedlog_CBO())
    End Sub

    Private Sub cboDatum_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboDatum.SelectedIndexChanged
        Dim i As Integer

        ' The index is passed to DatumiPrijedlog_Vrati with 0 for the start date and 1 for the end
        ' date. It relies on the combo holding the list from DatumiPrijedlog_CBO in the same
        ' order.
        i = cboDatum.SelectedIndex

        txtOdDat.Text = FormatDateTime(DatumiPrijedlog_Vrati(i, 0), DateFormat.ShortDate)
        txtDoDat.Text = FormatDateTime(DatumiPrijedlog_Vrati(i, 1), DateFormat.ShortDate)
        cmdPrint.Focus()
    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        Print()
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    Private Sub Print()
        ' Defaults runs before any report routine, whatever MyPosiljalac holds.
        Call Defaults()

        ' There is no Case Else, so an unmatched MyPosiljalac prints nothing.
        Select Case MyPosiljalac
            Case "SourcesAndUsesOfFunds" : SourcesAndUsesOfFunds()
            Case "KUF" : KUF()
            Case "BalanceSheet" : BalanceSheet()
            ' Either radio button selects the standard contracts report. Otherwise the DALDERIA
            ' variant is printed.
            Case "Contracts" : If rbAna.Checked OrElse rbSin.Checked Then Contracts() Else Contracts_DALDERIA()
            Case "SOE" : SOE()
            Case "Evidencija" : Evidencija()
            Case "TEHAktivnosti" : TEHAktivnosti()
            Case "TEH_ProcPlan" : TEH_ProcPlan()
            Case "StalnaRekapitulacija" : StalnaRekapitulacija()
            ' Only rbAna selects the first variant, and any other radio state gives the second.
            Case "SME" : If rbAna.Checked Then SME01() Else SME02()
            Case "Krediti1" : If rbAna.Checked Then Krediti1() Else Krediti1_Izvori()
            Case "Raspored" : Raspored()
            Case "Projekcija" : Projekcija()
            ' A cboValuta index of 0 gives DPObrasci1, 1 gives variant "A" and 2 gives variant
            ' "B". Any other index, including -1, gives DPObrasci2C, matching the four entries
            ' PopulateCBOValuta_DPVrstaIzvjestaja adds.
            Case "DPObrasci"
                If cboValuta.SelectedIndex = 0 Then
                    DPObrasci1()
                ElseIf cboValuta.SelectedIndex = 1 Then
                    DPObrasci2("A")
                ElseIf cboValuta.SelectedIndex = 2 Then
                    DPObrasci2("B")
                Else
                    DPObrasci2C()
                End If
            Case "Nalozi" : Nalozi()
            Case "KreditiFMF" : FMF()
            Case "KreditiStanjeNaDan" : KreditiStanjeNaDan()
            Case "DospjeleObaveze" : DospjeleObaveze()
        End Select
    End Sub
End Class
