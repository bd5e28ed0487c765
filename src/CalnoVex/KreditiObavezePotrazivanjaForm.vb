''' <summary>
''' Form that posts loan liabilities and receivables for a chosen date and two order numbers,
''' filling any blank field with a default before showing and again before posting.
''' </summary>
Public Class KreditiObavezePotrazivanjaForm

  Private Sub KreditiObavezePotrazivanjaForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
    Resursi()
    Defaults()
  End Sub

  Private Sub Resursi()
    Text = JeziciStuff.LoadRes(881, -1)
    ' Pressing Esc clicks cmdExit, so it plays the exit sound and closes the form.
    CancelButton = cmdExit
    lblNalogObaveza.Text = JeziciStuff.LoadRes(882, -1) & ":"
    lblNalogPotrazivanja.Text = JeziciStuff.LoadRes(883, -1) & ":"
    lblDatum.Text = JeziciStuff.LoadRes(135, -1) & ":"
    cmdExit.Text = JeziciStuff.LoadRes(22, -1)
    cmdPost.Text = JeziciStuff.LoadRes(129, -1)
  End Sub

  Private Sub Defaults()
    ' Only empty fields get a default, so values the user typed are kept.
    If txtDatum.Text = "" Then
      txtDatum.Text = FormatDateTime(Now, DateFormat.ShortDate)
    End If
    If txtNalogObaveza.Text = "" Then
      txtNalogObaveza.Text = PredloziSljedeciBrojNaloga(SinglesStuff.MojaFirma.KR_VNObaveze)
    End If
    If txtNalogPotrazivanja.Text = "" Then
      txtNalogPotrazivanja.Text = PredloziSljedeciBrojNaloga(SinglesStuff.MojaFirma.KR_VNPotrazivanja)
    End If
  End Sub

  Private Sub cmdExit_Click(sender As System.Object, e As System.EventArgs) Handles cmdExit.Click
    Sviraj("IZLAZ")
    Close()
  End Sub

  Private Sub cmdPost_Click(sender As System.Object, e As System.EventArgs) Handles cmdPost.Click
    Knjizi()
  End Sub

  Private Sub Knjizi()
    ' A field the user cleared is refilled before posting, rather than sent as empty text.
    Defaults()

    ' If CDate or CInt cannot convert the text, they throw and the Close below is skipped.
    Krediti_Obaveze_Potrazivanja(CDate(txtDatum.Text), CInt(txtNalogObaveza.Text), CInt(txtNalogPotrazivanja.Text))

    Close()
  End Sub

End Class
