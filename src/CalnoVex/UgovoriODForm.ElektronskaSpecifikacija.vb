Partial Public Class UgovoriODForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The payer's account for an order: the project's account (BrRacunSpec, as CheckProjectRacun
    ''' gives for Vrsta 0), read from DTRac1, which Virmani fills with every project before its
    ''' readers are opened. A project that is not found gives an empty account.
    ''' </summary>
    Private Function GetRac1(ByVal ProjectID As Object) As String
        Dim Red As DataRow
        For Each Red In DTRac1.Rows
            If NullToNula(Red("ProjectID")) = NullToNula(ProjectID) Then Return NullToPrazno(Red("BrRacunSpec"))
        Next
        Return ""
    End Function

    ''' <summary>
    ''' True when table Tabela has a column named Kolona.
    ''' </summary>
    Private Function DaLiPostojiKolona(ByVal Tabela As String, ByVal Kolona As String) As Boolean
        Dim cmd As New SqlClient.SqlCommand("SELECT COUNT(*) FROM sys.columns WHERE object_id = OBJECT_ID(@Tabela) AND name = @Kolona", AppGetDB)
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@Tabela", "dbo." & Tabela)
        cmd.Parameters.AddWithValue("@Kolona", Kolona)
        Dim Broj As Integer = CInt(cmd.ExecuteScalar)
        cmd.Dispose()
        Return Broj > 0
    End Function

    Private Sub Elektronski_FBIH()
        ElektronskaSpecifikacija("SpecifikacijaUgovoraFBiH")
    End Sub

    Private Sub Elektronski_RS()
        ElektronskaSpecifikacija("SpecifikacijaUgovoraRS")
    End Sub

    ''' <summary>
    ''' Writes the selected contracts to an XML file of the payer's tax specification: the payer
    ''' (JIB, name) once, then for each contract its recipient and the amounts stored with it.
    ''' </summary>
    Private Sub ElektronskaSpecifikacija(ByVal Obrazac As String)
        If LV.SelectedItems.Count = 0 Then Exit Sub

        sfd.DefaultExt = "XML"
        sfd.Filter = "XML Files (*.XML)|*.XML"
        sfd.Title = "Save XML File"
        sfd.AddExtension = True
        sfd.OverwritePrompt = True
        sfd.FileName = MojaFirma.JIB & ".xml"
        If sfd.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub

        Cursor.Current = Cursors.WaitCursor
        Dim i As Integer
        Dim objWriter As New System.Xml.XmlTextWriter(sfd.FileName, System.Text.Encoding.UTF8)
        With objWriter
            .Formatting = System.Xml.Formatting.Indented
            .WriteStartDocument()
            .WriteStartElement(Obrazac)
            .WriteStartElement("PodaciOIsplatiocu")
            .WriteElementString("JIBIsplatioca", MojaFirma.JIB)
            .WriteElementString("NazivIsplatioca", MojaFirma.Name)
            .WriteElementString("BrojUgovora", LV.SelectedItems.Count)
            .WriteElementString("DatumPodnosenja", XMLDatum(Now))
            .WriteEndElement()

            For i = 0 To LV.SelectedItems.Count - 1
                Dim cmd As New SqlClient.SqlCommand("SELECT dbo.tblUgovoriOD.*, dbo.tblPartners.PartnerName, dbo.tblPartners.PartnerJIB, dbo.tblPartners.PartnerAddress FROM dbo.tblUgovoriOD INNER JOIN dbo.tblPartners ON dbo.tblUgovoriOD.PartnerID = dbo.tblPartners.PartnerID WHERE dbo.tblUgovoriOD.UgovorID=@UgovorID", AppGetDB)
                cmd.CommandType = CommandType.Text
                cmd.Parameters.AddWithValue("@UgovorID", CInt(LV.SelectedItems(i).Text))
                Dim DR As SqlClient.SqlDataReader = cmd.ExecuteReader
                cmd.Dispose()
                While DR.Read
                    .WriteStartElement("Ugovor")
                    .WriteElementString("BrojUgovora", NullToPrazno(DR("BrojUgovora")))
                    .WriteElementString("VrstaUgovora", NullToNula(DR("Vrsta")))
                    .WriteElementString("Datum", XMLDatum(CDate(DR("Datum"))))
                    .WriteElementString("JIBPrimaoca", NullToPrazno(DR("PartnerJIB")))
                    .WriteElementString("NazivPrimaoca", NullToPrazno(DR("PartnerName")))
                    .WriteElementString("AdresaPrimaoca", NullToPrazno(DR("PartnerAddress")))
                    .WriteElementString("Bruto", BrojUString(FormatNumber(NullToNula(DR("Bruto")), 2)))
                    .WriteElementString("Olaksica", BrojUString(FormatNumber(NullToNula(DR("OlaksicaIznos")), 2)))
                    .WriteElementString("Osnovica", BrojUString(FormatNumber(NullToNula(DR("Osnovica")), 2)))
                    .WriteElementString("Zdravstvo", BrojUString(FormatNumber(NullToNula(DR("ZdravstvoIznos")), 2)))
                    .WriteElementString("OsnovicaPorez", BrojUString(FormatNumber(NullToNula(DR("OsnovicaPorez")), 2)))
                    .WriteElementString("Porez", BrojUString(FormatNumber(NullToNula(DR("PorezIznos")), 2)))
                    .WriteElementString("PIO", BrojUString(FormatNumber(NullToNula(DR("PIOIznos")), 2)))
                    .WriteElementString("Neto", BrojUString(FormatNumber(NullToNula(DR("Neto")), 2)))
                    .WriteEndElement()
                End While
                DR.Close()
            Next

            .WriteEndElement()
            .WriteEndDocument()
            .Close()
        End With
        Cursor.Current = Cursors.Default
        Sviraj("STAVKA")
    End Sub

    Private Sub cboGodina_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboGodina.SelectedIndexChanged
        If MyLoading Then Exit Sub
        PopulateLV()
    End Sub

    ''' <summary>
    ''' A change of the contract type recalculates the amounts shown in the edit panel.
    ''' </summary>
    Private Sub rbUgovor_CheckedChanged(sender As Object, e As EventArgs) Handles rbUgovorODjelu.CheckedChanged, rbUgovorAH.CheckedChanged, rbUgovorASD.CheckedChanged
        If MyLoading Or Not PN.Visible Or Not CType(sender, RadioButton).Checked Then Exit Sub
        Racunaj()
    End Sub

    ''' <summary>
    ''' A known tender code shows its name; an unknown one opens the tender lookup, which writes the
    ''' chosen code back here. Clearing the field clears the name.
    ''' </summary>
    Private Sub txtUgovor_Leave(sender As Object, e As EventArgs) Handles txtUgovor.Leave
        If txtUgovor.Text <> "" Then
            lbnUgovor.Text = CheckTender(txtUgovor.Text, False)
            If lbnUgovor.Text = "" Then
                Try
                    BrowseTenderi.Close()
                Catch ex As Exception
                End Try
                BrowseTenderi.Owner = Me
                BrowseTenderi.SetPosiljalac("UOD")
                BrowseTenderi.Show()
                BrowseTenderi.BringToFront()
            End If
        Else
            lbnUgovor.Text = ""
        End If
    End Sub

End Class
