' The designer half of a Windows Form that holds many input fields and their captions, all
' declared here as WithEvents fields so that event handlers can be attached with Handles clauses.
' The fields are Nothing until the constructor runs InitializeComponent. Dispose then releases the
' shared components container before handing off to the base Form. The two Boolean flags are only
' declared and initialised to False here.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NewPlaceFBIH
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblTitleSati As System.Windows.Forms.Label
    ''' <summary>
    ''' Most inputs use the ELTextVS8 control type rather than a standard TextBox, so changing a
    ''' field's type here also changes which members and events its handlers can rely on.
    ''' </summary>
    Friend WithEvents txtOstStopa As ELTextVS8
    Friend WithEvents txtOstIznos As ELTextVS8
    Friend WithEvents txtOstSati As ELTextVS8
    Friend WithEvents txtOstNaziv As ELTextVS8
    Friend WithEvents txtPIOFSta As ELTextVS8
    Friend WithEvents txtPIORSta As ELTextVS8
    Friend WithEvents lblPIOSta As System.Windows.Forms.Label
    Friend WithEvents lblBruto As System.Windows.Forms.Label
    Friend WithEvents lblPorezSta As System.Windows.Forms.Label
    Friend WithEvents lblNezSta As System.Windows.Forms.Label
    Friend WithEvents lblZdrSta As System.Windows.Forms.Label
    Friend WithEvents txtBrutoII As ELTextVS8
    Friend WithEvents txtBruto As ELTextVS8
    Friend WithEvents txtPorezNSta As ELTextVS8
    Friend WithEvents txtPorezSta As ELTextVS8
    Friend WithEvents txtNEZFSta As ELTextVS8
    Friend WithEvents txtNEZRSta As ELTextVS8
    Friend WithEvents txtZDRFSta As ELTextVS8
    Friend WithEvents txtZDRRSta As ELTextVS8
    ''' <summary>
    ''' The OB1, OB2 and OB3 groups repeat the same five suffixes (Iznos, Naziv, PNB, Racun, Banka),
    ''' so an edit to one group's set of fields usually needs the same edit in the other two.
    ''' </summary>
    Friend WithEvents txtOB1Iznos As ELTextVS8
    Friend WithEvents txtOB1Naziv As ELTextVS8
    Friend WithEvents txtOB1PNB As ELTextVS8
    Friend WithEvents txtOB1Racun As ELTextVS8
    Friend WithEvents txtOB1Banka As ELTextVS8
    Friend WithEvents lblObRata As System.Windows.Forms.Label
    Friend WithEvents lblObNaziv As System.Windows.Forms.Label
    Friend WithEvents lblObPNB As System.Windows.Forms.Label
    Friend WithEvents lblObRacun As System.Windows.Forms.Label
    Friend WithEvents lblObBanka As System.Windows.Forms.Label
    Friend WithEvents txtOB2Naziv As ELTextVS8
    ''' <summary>
    ''' DOD1 and DOD2 follow the same pattern with two fields each, Naziv and Iznos.
    ''' </summary>
    Friend WithEvents txtDOD2Iznos As ELTextVS8
    Friend WithEvents txtDOD2Naziv As ELTextVS8
    Friend WithEvents lblDodIznos As System.Windows.Forms.Label
    Friend WithEvents txtDOD1Iznos As ELTextVS8
    Friend WithEvents txtDOD1Naziv As ELTextVS8
    Friend WithEvents lblDodNaziv As System.Windows.Forms.Label
    Friend WithEvents txtOB3PNB As ELTextVS8
    Friend WithEvents txtOB3Racun As ELTextVS8
    Friend WithEvents txtOB3Banka As ELTextVS8
    Friend WithEvents txtOB3Iznos As ELTextVS8
    Friend WithEvents txtOB3Naziv As ELTextVS8
    Friend WithEvents txtOB2PNB As ELTextVS8
    Friend WithEvents txtOB2Racun As ELTextVS8
    Friend WithEvents txtOB2Banka As ELTextVS8
    Friend WithEvents txtOB2Iznos As ELTextVS8
    Friend WithEvents lblCash As System.Windows.Forms.Label
    Friend WithEvents txtCash As ELTextVS8
    Friend WithEvents txtMasa As ELTextVS8
    Friend WithEvents lblMasa As System.Windows.Forms.Label
    Friend WithEvents lblKoef As System.Windows.Forms.Label
    Friend WithEvents lblUserID As System.Windows.Forms.Label
    Friend WithEvents lblPorezV As System.Windows.Forms.Label
    Friend WithEvents txtPorezV As ELTextVS8
    Friend WithEvents txtPorezVSta As ELTextVS8
    Friend WithEvents lblLicniOdbitak As System.Windows.Forms.Label
    Friend WithEvents txtLicniOdbitak As ELTextVS8
    Friend WithEvents lblKoefPorez As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtMinuli As ELTextVS8
    Friend WithEvents lblGodine As System.Windows.Forms.Label

    Private MyReadOnly As Boolean = False
    Private StariObracuni As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first, because every control field stays Nothing until it does.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Form is still disposed even if disposing the container
        ' throws.
        Try
            ' When disposing is False, other managed objects must not be touched. components can
            ' be Nothing if no container was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
