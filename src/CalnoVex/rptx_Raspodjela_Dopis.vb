' Builds the cover letter that goes with a distribution report. The constructor takes a region
' code, a period and a letter kind, and fills the designer-created labels with the recipient,
' reference number, subject and body. Kind 0 writes to a cantonal ministry and adds
' canton-specific wording. Any other kind produces a fixed letter to the federal finance ministry.
' All text is set once, after InitializeComponent has created the labels.
Imports DevExpress.XtraReports.UI


Public Class rptx_Raspodjela_Dopis

    ''' <summary>
    ''' Vrsta 0 selects the cantonal letter; every other value, including negatives, takes the
    ''' federal branch. OdDat and DoDat are only formatted, never checked for order.
    ''' </summary>
    Public Sub New(ByVal Regija As String, ByVal OdDat As Date, ByVal DoDat As Date, ByVal Vrsta As Integer)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Dim FBiH As String
        Dim Naslov As Object
        Dim Broj As String

        If Vrsta = 0 Then
            FBiH = ""

            Naslov = MojaFirma.Director

            lblDirektor.Text = Naslov

            lblKanton.Text = Regija
            lblMinistarstvo.Text = "Ministarstvo"
            lblMinistar.Text = "n/r g-dina ministra"
            ' The subject and body end with "godine za " so that the Select Case below can append
            ' the canton name with +=, which means these base assignments must come first.
            lblPredmet.Text = "Izvještaj o raspodjeli sredstava od naplaćenih i raspoređenih naknada za zaštitu okoliša za period od "
            ' ShortDate formatting follows the current culture, so the same period can print
            ' differently under different regional settings.
            lblPredmet.Text += FormatDateTime(OdDat, DateFormat.ShortDate) + " do "
            lblPredmet.Text += FormatDateTime(DoDat, DateFormat.ShortDate) + " godine za "

            lblVeza.Text = "Veza:"

            lblBody.Text = "U prilogu dopisa dostavljamo Vam Izvještaj o raspodjeli sredstava od naknada za zaštitu okoliša za fizička i pravna lica naplaćene u periodu od "
            lblBody.Text += FormatDateTime(OdDat, DateFormat.ShortDate) + " do "
            lblBody.Text += FormatDateTime(DoDat, DateFormat.ShortDate) + " godine za "

            lblDatum.Text = "Sarajevo, ______________ godine."
            lblBroj.Text = "Broj : 01-08-45-"
            Broj = Regija
            ' Only "SBK" and "Ze-Do" are matched. For any other Regija the labels keep the generic
            ' texts set above: lblKanton shows the raw code and nothing is appended to the subject
            ' or body.
            Select Case Broj
                Case "SBK"
                    FBiH = "Kanton Središnja Bosna/ Srednjobosanski kanton"
                    lblKanton.Text = FBiH
                    lblMinistarstvo.Text = "Ministarstvo prostornog uređenja, građenja,zaštite okoliša, povratka i stambenih poslova"
                    lblMinistar.Text = "n/r g-dina ministra"
                    lblPredmet.Text += FBiH
                    lblVeza.Text = "Veza: Zahtjev broj:07-11-4332/22"
                    lblBody.Text += " " + FBiH + " po općinama."

                Case "Ze-Do"
                    FBiH = "Zeničko-dobojski kanton"
                    lblKanton.Text = FBiH
                    lblMinistarstvo.Text = "MINISTARSTVO ZA PROSTORNO UREĐENJE,PROMET I KOMUNIKACIJE I ZAŠTITU OKOLIŠA"
                    lblMinistar.Text = "n/r g-dina ministra"
                    lblPredmet.Text += FBiH
                    ' Clears the generic "Veza:" line, while the SBK case replaces it with a
                    ' reference instead.
                    lblVeza.Text = ""
                    lblBody.Text += " " + FBiH + " po općinama."
            End Select
        Else

            Naslov = MojaFirma.Director
            FBiH = ""
            lblDirektor.Text = Naslov

            lblBroj.Text = "Broj : 01-08-20-"

            lblKanton.Text = "Federalno ministarstvo finansija/financija"
            lblMinistarstvo.Text = "71 000 Sarajevo, Mehmeda Spahe 5"
            lblMinistar.Text = ""
            lblPredmet.Text = "Izvještaj o ostvarenim prihodima Fonda za zaštitu okoliša FBiH i kantonalnih fondova za zaštitu okoliša – Obrazac 7 za period od " & FormatDateTime(OdDat, DateFormat.ShortDate) & " do " & FormatDateTime(DoDat, DateFormat.ShortDate) & " godine."
            lblVeza.Text = ""
            ' FBiH is reused here as a text buffer, starting from the empty string assigned above.
            ' The body mixes <b> and <br> tags into the text.
            FBiH = FBiH & "Na osnovu <b>Člana 11. Pravilnika o sadržaju, načinu i rokovima izvještavanja o "
            FBiH = FBiH & "prikupljenim i raspoređenim prihodima budžeta, vanbudžetskih fondova i ostalih "
            FBiH = FBiH & "korisnika javnih prihoda na teritoriji Federacije Bosne i Hercegovine </b>('Službene  "
            FBiH = FBiH & "novine Federacije BiH', br. 92/18) od 16.11.2018. godine, a vezano za dostavljanje "
            FBiH = FBiH & "Izvještaja o ostvarenim prihodima Fonda za zaštitu okoliša FBiH i kantonalnih fondova "
            FBiH = FBiH & "za zaštitu okoliša, dostavljamo Vam popunjen Obrazac 7 za period od "
            FBiH = FBiH & FormatDateTime(OdDat, DateFormat.ShortDate) & " do " & FormatDateTime(DoDat, DateFormat.ShortDate)
            FBiH = FBiH & " godine. <br> <br>"
            FBiH = FBiH & "Kontakt osoba: Lejla Begić, Rukovodilac sektora za finansije, "
            FBiH = FBiH & "kontakt tel. : 033 555 012. "
            lblBody.Text = FBiH

            ' lblPrilog is set only in this branch, and lblDatum only in the cantonal one, so each
            ' letter keeps the designer text for the other label.
            lblPrilog.Text = "Dostavljeno:<br>-Naslovu<br>-a/a"

        End If

    End Sub

End Class
