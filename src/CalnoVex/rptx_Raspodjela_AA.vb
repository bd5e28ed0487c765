''' <summary>
''' Shows a report over a table passed in by the caller, with headings built from a date range, a
''' report kind and a transfer amount. The constructor replaces the report's dataset tables with a
''' copy of that table. It then fills the subtitle and note for kinds 2 and 3, sets the company
''' name, and finishes with the footer labels. MjesecGod appends a month-name and year suffix to the
''' subtitle.
''' </summary>
Public Class rptx_Raspodjela_AA


    Public Sub New(ByVal DT As DataTable, OdDat As Date, DoDat As Date, PreOd As Date, Predo As Date, Vrsta As Integer, IznosVirmana As Decimal)
        ' This call is required by the designer.
        InitializeComponent()
        ' Clearing first leaves only the copy in the dataset. A copy is needed because the
        ' caller's table is disposed right after.
        Me.DS_IZVJESTAJIX3.Tables.Clear()
        Me.DS_IZVJESTAJIX3.Tables.Add(DT.Copy)
        DT.Dispose()
        ' Only kinds 2 and 3 set the subtitle and note; any other value leaves those labels
        ' unchanged.
        Select Case Vrsta
            Case 2
                lblSubTitle.Text = " a na teret depozitnog TR za ambalažni otpad za period od " & FormatDateTime(OdDat, DateFormat.ShortDate) & " do " & FormatDateTime(DoDat, DateFormat.ShortDate) & MjesecGod(DoDat)

                lblNapomena.Text = "Virmanski iznos KM " & FormatNumber(IznosVirmana, 2) & "  u korist Glavnog TR, a na teret depozitnog TR Ambalaža i amb.otpad."
            Case 3
                lblSubTitle.Text = " a na teret depozitnog TR za elektronski i elektronički otpad za period od " & FormatDateTime(OdDat, DateFormat.ShortDate) & " do " & FormatDateTime(DoDat, DateFormat.ShortDate) & MjesecGod(DoDat)
                lblNapomena.Text = "Virmanski iznos KM " & FormatNumber(IznosVirmana, 2) & "  u korist Glavnog TR, a na teret depozitnog TR Elektronski i elektron.otpad."
        End Select
        lblFirma.Text = SinglesStuff.MojaFirma.Name

        Footer()

    End Sub


    Private Sub Footer()
        txtCopyRight.Text = My.Application.Info.Copyright
        txtUser.Text = ShowUser(False, True)
        lblDirektor.Text = SinglesStuff.MojaFirma.Director
        ' The second user field shows the same text as the first, so ShowUser is called only once.
        txtUser2.Text = txtUser.Text
        lblKontrola.Text = "Rukovodilac sektora za finansije, Jasmina Delić"
    End Sub

    Private Function MjesecGod(ByVal Ulaz As System.DateTime) As String
        Dim vMjesec As String = Month(Ulaz)
        Dim vGodina As String = Year(Ulaz)

        Dim tmpStr As String = ""
        Select Case vMjesec
            Case 1
                tmpStr = "Januar"
            Case 2
                tmpStr = "Februar"
            Case 3
                tmpStr = "Mart"
            Case 4
                tmpStr = "April"
            Case 5
                tmpStr = "Maj"
            Case 6
                tmpStr = "Juni"
            Case 7
                tmpStr = "Juli"
            Case 8
                tmpStr = "August"
            Case 9
                tmpStr = "Septembar"
            Case 10
                tmpStr = "Oktobar"
            Case 11
                tmpStr = "Novembar"
            Case 12
                tmpStr = "Decembar"
            Case Else
                tmpStr = ""
        End Select

        ' A March date yields " (Mart/<year>) ", with spaces around it so it can be joined
        ' directly to the period text.
        tmpStr = " (" & tmpStr & "/" & vGodina & ") "

        Return tmpStr

    End Function


End Class
