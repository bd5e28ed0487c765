' When the form loads, it sets its captions from LoadRes by numeric id, fills combo boxes, clears
' and then loads field values, runs Racunaj, and finally focuses the spouse name box. The same ids
' are reused across the group boxes, so matching columns in each group show the same text.
Partial Public Class PorezDetaljiForm
    Inherits System.Windows.Forms.Form

#Region " Global Declarations "
#End Region

    Private Sub PorezDetaljiForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Resursi()
        PopulateCBO()
        ClearFields()
        ' LoadFields runs after ClearFields, so fields it does not set keep their cleared values,
        ' and Racunaj runs last so it works on the loaded values.
        LoadFields()
        Racunaj()

        Me.ActiveControl = txtBD_PrezimeIme
    End Sub

    Private Sub Resursi()
        Me.Text = LoadRes(805, -1) + " - " + UserName
        ' Making cmdExit the CancelButton lets the Escape key trigger cmdExit's click.
        Me.CancelButton = cmdExit
        cmdSave.Text = LoadRes(55, 0)
        cmdExit.Text = LoadRes(22, 0)

        gbBracniDrug.Text = LoadRes(806, -1)
        lblBD_PrezimeIme.Text = LoadRes(807, -1)
        lblBD_JMB.Text = LoadRes(402, -1)
        lblBD_VlastitiPrihod.Text = LoadRes(808, -1)
        lblBD_UdioUIzdrzavanju.Text = LoadRes(809, -1)
        lblBD_KoefOdbitka.Text = LoadRes(810, -1)

        gbDjeca.Text = LoadRes(811, -1)
        lblD_PrezimeIme.Text = LoadRes(807, -1)
        lblD_JMB.Text = LoadRes(402, -1)
        lblD_VlastitiPrihod.Text = LoadRes(808, -1)
        lblD_UdioUIzdrzavanju.Text = LoadRes(809, -1)
        lblD_KoefOdbitka.Text = LoadRes(810, -1)
        ' Only the total labels get a trailing colon added to the resource text.
        lblD_Ukupno.Text = LoadRes(502, -1) + ":"

        gbClanoviPorodice.Text = LoadRes(812, -1)
        lblC_PrezimeIme.Text = LoadRes(807, -1)
        lblC_JMB.Text = LoadRes(402, -1)
        lblC_Srodstvo.Text = LoadRes(813, -1)
        lblC_VlastitiPrihod.Text = LoadRes(808, -1)
        lblC_UdioUIzdrzavanju.Text = LoadRes(809, -1)
        lblC_KoefOdbitka.Text = LoadRes(810, -1)
        lblC_Ukupno.Text = LoadRes(502, -1) + ":"

        gbInvalidi.Text = LoadRes(814, -1)
        lblI_PrezimeIme.Text = LoadRes(807, -1)
        lblI_JMB.Text = LoadRes(402, -1)
        lblI_Srodstvo.Text = LoadRes(813, -1)
        lblI_VlastitiPrihod.Text = LoadRes(808, -1)
        lblI_UdioUIzdrzavanju.Text = LoadRes(809, -1)
        lblI_KoefOdbitka.Text = LoadRes(810, -1)
        lblI_Ukupno.Text = LoadRes(502, -1) + ":"

        lblLO_Osnovni.Text = LoadRes(815, -1) + ":"
        lblKoefPorez.Text = LoadRes(816, -1) + ":"
    End Sub
End Class
