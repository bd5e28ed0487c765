' Gives the wizard's list views and filter text boxes their mouse and keyboard shortcuts, plus the
' exit and print buttons. Clicking any column header of one of these ListViews inverts the check
' mark of every item in that list, so a user can flip a whole selection in one step. Pressing
' Enter in a filter text box calls the matching Populate routine to refill its list, but only
' while the shared myLoading flag is False, which keeps a refill from starting during loading.
Partial Public Class PravnaWizardForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Inverts rather than sets, so items A checked, B unchecked, C checked end as A unchecked, B
    ''' checked, C unchecked. e.Column is never read, so every header of the list does the same
    ''' thing.
    ''' </summary>
    Private Sub LVDatumPrijemaRjesenja_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LVDatumPrijemaRjesenja.ColumnClick
        ' An empty list gives an upper bound of -1, so the loop body never runs. Each Checked
        ' assignment raises the list's ItemCheck and ItemChecked events once per item.
        For i As Integer = 0 To LVDatumPrijemaRjesenja.Items.Count - 1
            LVDatumPrijemaRjesenja.Items(i).Checked = Not LVDatumPrijemaRjesenja.Items(i).Checked
        Next
    End Sub
    ''' <summary>
    ''' This handler and the ones for LVDatumPrijemaRjesenja, LVUplaceniIznos and LVOstaloZaNaplatu
    ''' toggle without suspending drawing. The handlers from LVDatumUplate onward wrap the same loop
    ''' in BeginUpdate and EndUpdate.
    ''' </summary>
    Private Sub LVIznosPotrazivanja_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LVIznosPotrazivanja.ColumnClick
        For i As Integer = 0 To LVIznosPotrazivanja.Items.Count - 1
            LVIznosPotrazivanja.Items(i).Checked = Not LVIznosPotrazivanja.Items(i).Checked
        Next
    End Sub
    Private Sub LVUplaceniIznos_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LVUplaceniIznos.ColumnClick
        For i As Integer = 0 To LVUplaceniIznos.Items.Count - 1
            LVUplaceniIznos.Items(i).Checked = Not LVUplaceniIznos.Items(i).Checked
        Next
    End Sub
    ''' <summary>
    ''' Clicking a header twice restores the original checks, since inverting twice gives back the
    ''' starting state.
    ''' </summary>
    Private Sub LVOstaloZaNaplatu_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LVOstaloZaNaplatu.ColumnClick
        For i As Integer = 0 To LVOstaloZaNaplatu.Items.Count - 1
            LVOstaloZaNaplatu.Items(i).Checked = Not LVOstaloZaNaplatu.Items(i).Checked
        Next

    End Sub
    Private Sub LVDatumUplate_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LVDatumUplate.ColumnClick
        ' Suspends painting so the list is redrawn once after the loop instead of after each
        ' changed item. BeginUpdate and EndUpdate must stay paired, or the list stays frozen.
        LVDatumUplate.BeginUpdate()
        For i As Integer = 0 To LVDatumUplate.Items.Count - 1
            LVDatumUplate.Items(i).Checked = Not LVDatumUplate.Items(i).Checked
        Next
        LVDatumUplate.EndUpdate()
    End Sub
    ''' <summary>
    ''' Same pattern as LVDatumUplate: suspend drawing, invert every item's check, then resume
    ''' drawing.
    ''' </summary>
    Private Sub LVZalbaNaRjesenje_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LVZalbaNaRjesenje.ColumnClick
        LVZalbaNaRjesenje.BeginUpdate()
        For i As Integer = 0 To LVZalbaNaRjesenje.Items.Count - 1
            LVZalbaNaRjesenje.Items(i).Checked = Not LVZalbaNaRjesenje.Items(i).Checked
        Next
        LVZalbaNaRjesenje.EndUpdate()
    End Sub
    Private Sub LVOdluka2Stepenog_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LVOdluka2Stepenog.ColumnClick
        LVOdluka2Stepenog.BeginUpdate()
        For i As Integer = 0 To LVOdluka2Stepenog.Items.Count - 1
            LVOdluka2Stepenog.Items(i).Checked = Not LVOdluka2Stepenog.Items(i).Checked
        Next
        LVOdluka2Stepenog.EndUpdate()
    End Sub
    ''' <summary>
    ''' The same inversion repeats for each list from here down to LVNapomena. Each handler touches
    ''' only its own list, so toggling one list never changes the checks in another.
    ''' </summary>
    Private Sub LVDatumPadanjaUDocniju_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles LVDatumPadanjaUDocniju.ColumnClick
        LVDatumPadanjaUDocniju.BeginUpdate()
        For i As Integer = 0 To LVDatumPadanjaUDocniju.Items.Count - 1
            LVDatumPadanjaUDocniju.Items(i).Checked = Not LVDatumPadanjaUDocniju.Items(i).Checked
        Next
        LVDatumPadanjaUDocniju.EndUpdate()
    End Sub
    Private Sub LVDatumIzdavanjaOpomene_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles LVDatumIzdavanjaOpomene.ColumnClick
        LVDatumIzdavanjaOpomene.BeginUpdate()
        For i As Integer = 0 To LVDatumIzdavanjaOpomene.Items.Count - 1
            LVDatumIzdavanjaOpomene.Items(i).Checked = Not LVDatumIzdavanjaOpomene.Items(i).Checked
        Next
        LVDatumIzdavanjaOpomene.EndUpdate()
    End Sub
    Private Sub LVDatumPrijemaOpomene_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles LVDatumPrijemaOpomene.ColumnClick
        LVDatumPrijemaOpomene.BeginUpdate()
        For i As Integer = 0 To LVDatumPrijemaOpomene.Items.Count - 1
            LVDatumPrijemaOpomene.Items(i).Checked = Not LVDatumPrijemaOpomene.Items(i).Checked
        Next
        LVDatumPrijemaOpomene.EndUpdate()
    End Sub
    Private Sub LVDatumUplatePoOpomeni_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles LVDatumUplatePoOpomeni.ColumnClick
        LVDatumUplatePoOpomeni.BeginUpdate()
        For i As Integer = 0 To LVDatumUplatePoOpomeni.Items.Count - 1
            LVDatumUplatePoOpomeni.Items(i).Checked = Not LVDatumUplatePoOpomeni.Items(i).Checked
        Next
        LVDatumUplatePoOpomeni.EndUpdate()
    End Sub
    Private Sub LVKamata_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles LVKamata.ColumnClick
        LVKamata.BeginUpdate()
        For i As Integer = 0 To LVKamata.Items.Count - 1
            LVKamata.Items(i).Checked = Not LVKamata.Items(i).Checked
        Next
        LVKamata.EndUpdate()
    End Sub
    Private Sub LVDatumDostavePrijedloga_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles LVDatumDostavePrijedloga.ColumnClick
        LVDatumDostavePrijedloga.BeginUpdate()
        For i As Integer = 0 To LVDatumDostavePrijedloga.Items.Count - 1
            LVDatumDostavePrijedloga.Items(i).Checked = Not LVDatumDostavePrijedloga.Items(i).Checked
        Next
        LVDatumDostavePrijedloga.EndUpdate()
    End Sub
    Private Sub LVIznosGlavniceKamate_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles LVIznosGlavniceKamate.ColumnClick
        LVIznosGlavniceKamate.BeginUpdate()
        For i As Integer = 0 To LVIznosGlavniceKamate.Items.Count - 1
            LVIznosGlavniceKamate.Items(i).Checked = Not LVIznosGlavniceKamate.Items(i).Checked
        Next
        LVIznosGlavniceKamate.EndUpdate()
    End Sub
    Private Sub LVIshod_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles LVIshod.ColumnClick
        LVIshod.BeginUpdate()
        For i As Integer = 0 To LVIshod.Items.Count - 1
            LVIshod.Items(i).Checked = Not LVIshod.Items(i).Checked
        Next
        LVIshod.EndUpdate()
    End Sub
    Private Sub LVNapomena_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles LVNapomena.ColumnClick
        LVNapomena.BeginUpdate()
        For i As Integer = 0 To LVNapomena.Items.Count - 1
            LVNapomena.Items(i).Checked = Not LVNapomena.Items(i).Checked
        Next
        LVNapomena.EndUpdate()
    End Sub

    ''' <summary>
    ''' Only Enter does anything here, and other keys are ignored. e.Handled is never set, so the
    ''' text box still processes the Enter key after the refill call returns.
    ''' </summary>
    Private Sub txtBrojRjesenja_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBrojRjesenja.KeyPress
        ' 13 is the carriage return that the Enter key produces.
        If CShort(Asc(e.KeyChar)) = 13 Then
            ' Skips the refill whenever myLoading is True, so pressing Enter during loading does
            ' nothing. Every Enter handler below checks the same flag.
            If myLoading = False Then
                PopulateLVBrojRjesenja()
            End If
        End If
    End Sub
    Private Sub txtObveznik_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtObveznik.KeyPress
        If CShort(Asc(e.KeyChar)) = 13 Then
            If myLoading = False Then
                PopulateLVObveznici()
            End If
        End If
    End Sub
    Private Sub txtDatumIzdavanjaRjesenja_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDatumIzdavanjaRjesenja.KeyPress
        If CShort(Asc(e.KeyChar)) = 13 Then
            If myLoading = False Then
                PopulateLVDatumIzdavanjaRjesenja()
            End If
        End If
    End Sub
    Private Sub txtDatumUplate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDatumUplate.KeyPress
        If CShort(Asc(e.KeyChar)) = 13 Then
            If myLoading = False Then
                PopulateLVDatumUplate()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Nothing here reads or validates the typed text. The populate routine is called with no
    ''' arguments, so any use of the box's contents happens inside it.
    ''' </summary>
    Private Sub txtIznosPotrazivanja_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIznosPotrazivanja.KeyPress
        If CShort(Asc(e.KeyChar)) = 13 Then
            If myLoading = False Then
                PopulateLVIznosPotrazivanja()
            End If
        End If
    End Sub
    Private Sub txtUplaceniIznos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUplaceniIznos.KeyPress
        If CShort(Asc(e.KeyChar)) = 13 Then
            If myLoading = False Then
                PopulateLVUplaceniIznos()
            End If
        End If
    End Sub
    Private Sub txtOstaloZaNaplatu_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOstaloZaNaplatu.KeyPress
        If CShort(Asc(e.KeyChar)) = 13 Then
            If myLoading = False Then
                PopulateLVOstaloZaNaplatu()
            End If
        End If
    End Sub
    ''' <summary>
    ''' This box's refill routine is PopulateLVKamate, a name not built from the box name as the
    ''' others are, so search for that name when tracing it.
    ''' </summary>
    Private Sub txtObracunKamate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtObracunKamate.KeyPress
        If CShort(Asc(e.KeyChar)) = 13 Then
            If myLoading = False Then
                PopulateLVKamate()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Close raises FormClosing, so a handler for that event can still cancel the exit.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Printing is left entirely to Printaj, and this button adds no checks of its own.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Printaj()
    End Sub

End Class
