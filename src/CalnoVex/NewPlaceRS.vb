' A Windows Forms dialog whose designer-generated part declares its labels and ELTextVS8 input
' fields, two Boolean flags and its construction and disposal. The control fields are declared
' WithEvents, so any Handles clause in the class's other parts binds to them, and reassigning a
' field moves those handlers to the new control. The constructor builds the layout through
' InitializeComponent, and Dispose releases the shared components container before handing off to
' the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class NewPlaceRS
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these are WithEvents fields, any event handler declared with Handles is attached to
    ''' whichever control the field currently holds.
    ''' </summary>
    Friend WithEvents txtPIOSta As ELTextVS8
    Friend WithEvents lblPIOSta As System.Windows.Forms.Label
    Friend WithEvents lblBruto As System.Windows.Forms.Label
    Friend WithEvents lblPorezSta As System.Windows.Forms.Label
    Friend WithEvents lblNezSta As System.Windows.Forms.Label
    Friend WithEvents lblZdrSta As System.Windows.Forms.Label
    Friend WithEvents txtBrutoII As ELTextVS8
    Friend WithEvents txtBruto As ELTextVS8
    Friend WithEvents txtDJESta As ELTextVS8
    Friend WithEvents txtPORSta As ELTextVS8
    Friend WithEvents txtNEZSta As ELTextVS8
    Friend WithEvents txtZDRSta As ELTextVS8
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
    Friend WithEvents lblLicniOdbitak As Label
    Friend WithEvents txtLicniOdbitak As ELTextVS8
    Friend WithEvents lblKoefPorez As Label

    ''' <summary>
    ''' Both flags start False, so a new instance starts with both of them off.
    ''' </summary>
    Private MyReadOnly As Boolean = False
    Private StariObracuni As Boolean = False

    ''' <summary>
    ''' InitializeComponent runs first so the designer-built controls exist before any other code in
    ''' the class uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees the base form is disposed even if disposing the container throws.
        Try
            ' When disposing is False, managed objects are left alone. The Nothing check covers a
            ' form that never created a components container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
