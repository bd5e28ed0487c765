' Builds a DevExpress report of contracts for a date range from a DataTable the caller passes in.
' The constructor copies that table into the report's dataset, then sets the title and column
' captions from integer option codes. It hides group and detail bands according to those codes and
' finally fills the footer.
Imports DevExpress.XtraReports.UI

Public Class rptx_PregledUgovora

	Sub New(ByVal DT As DataTable,
			ByVal OdDatuma As Date,
			ByVal DoDatuma As Date,
			ByVal VRSTA As Integer,
			ByVal NAZIV As Integer,
			ByVal OBRNUTO As Integer,
			ByVal GRUPA1 As Integer,
			ByVal GRUPA2 As Integer,
			ByVal DETALJI As Integer)

		MyBase.New()

		InitializeComponent()

		lblSubTitle.Text = "za period od " & FormatDateTime(OdDatuma, DateFormat.ShortDate) & " do " & FormatDateTime(DoDatuma, DateFormat.ShortDate)

		DS_IZVJESTAJIX1.Tables.Clear()
		' The table is copied before the caller's DataTable is disposed on the next line, so the
		' report keeps its own rows.
		DS_IZVJESTAJIX1.Tables.Add(DT.Copy)
		DT.Dispose()

		If NAZIV = 0 Then
			lblTitle.Text = "Pregled Ugovoreno"
		ElseIf NAZIV = 1 Then
			lblTitle.Text = "Pregled Realizacije"
		ElseIf NAZIV = 2 Then
			lblTitle.Text = "Pregled Plaćanja"
		ElseIf NAZIV = 3 Then
			lblTitle.Text = "Pregled Otkazanih Ugovora"
			lblDatumUgovora.Text = "DATUM PREKIDA"
		ElseIf NAZIV = 4 Then
			lblTitle.Text = "Pregled Završenih Ugovora"
			lblDatumUgovora.Text = "DATUM ZAVRŠETKA"
		End If


		' With no first grouping and no details, the summary column caption is chosen by VRSTA;
		' values outside 0–5 keep the designer text.
		If GRUPA1 = 0 Then
			GroupHeader1.Visible = False

			If DETALJI = 0 Then

				If VRSTA = 0 Then
					lblIzvodjac.Text = "Izvor"
				ElseIf VRSTA = 1 Then
					lblIzvodjac.Text = "Projekat"
				ElseIf VRSTA = 2 Then
					lblIzvodjac.Text = "Izvor"
				ElseIf VRSTA = 3 Then
					lblIzvodjac.Text = "Tip Korisnika"
				ElseIf VRSTA = 4 Then
					lblIzvodjac.Text = "Kanton"
				ElseIf VRSTA = 5 Then
					lblIzvodjac.Text = "Općina"
				End If
			End If

		End If

		If GRUPA2 = 0 Then
			GroupHeader2.Visible = False

			If DETALJI = 0 Then

				If VRSTA = 0 Then
					' A nonzero OBRNUTO swaps which level this caption names; for example, VRSTA 4
					' gives "Općina" normally and "Kanton" when reversed.
					If OBRNUTO = 0 Then
						lblNazivProjekta.Text = "Aktivnost"
					Else
						lblNazivProjekta.Text = ""
					End If
				ElseIf VRSTA = 1 Then
					If OBRNUTO = 0 Then
						lblNazivProjekta.Text = "Aktivnost"
					Else
						lblNazivProjekta.Text = "Projekat"
					End If
				ElseIf VRSTA = 2 Then
					If OBRNUTO = 0 Then
						lblNazivProjekta.Text = "Projekat"
					Else
						lblNazivProjekta.Text = "Izvor"
					End If
				ElseIf VRSTA = 3 Then
					If OBRNUTO = 0 Then
						lblNazivProjekta.Text = "Projekat"
					Else
						lblNazivProjekta.Text = "Tip Korisnika"
					End If
				ElseIf VRSTA = 4 Then
					If OBRNUTO = 0 Then
						lblNazivProjekta.Text = "Općina"
					Else
						lblNazivProjekta.Text = "Kanton"
					End If
				ElseIf VRSTA = 5 Then
					If OBRNUTO = 0 Then
						lblNazivProjekta.Text = "Projekat"
					Else
						lblNazivProjekta.Text = "Općina"
					End If
				End If
			End If

		End If

		If DETALJI = 0 Then
			' Summary mode hides detail rows and blanks their headers, overriding the date caption
			' set for NAZIV 3 or 4.
			Detail.Visible = False

			lblRBR.Text = ""
			lblBrojUgovora.Text = ""
			lblDatumUgovora.Text = ""

		End If


		' Only VRSTA 8 turns GroupHeader3 on; other values leave its designer visibility.
		If VRSTA = 8 Then
			GroupHeader3.Visible = True
		End If

		Footer()

	End Sub

	Private Sub Footer()

		txtCopyRight.Text = My.Application.Info.Copyright
		txtUser.Text = ShowUser(False, False)

	End Sub

End Class
