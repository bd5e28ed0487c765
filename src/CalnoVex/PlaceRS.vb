' Declares the controls of a Windows Forms dialog and handles how it is built and torn down. The
' fields form groups of entry boxes: net and tax figures, three obligation rows with the same five
' parts each, two additional rows of name and amount, and cash and masa boxes. The constructor
' must run InitializeComponent before any of these fields are touched, because WithEvents fields
' start out as Nothing. Dispose releases the components container first and then always passes on
' to the base form.
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PlaceRS
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets handler methods declared with Handles bind to these controls, and
    ''' lets other code in the same assembly read them.
    ''' </summary>
    Friend WithEvents lblPIOSta As System.Windows.Forms.Label
    Friend WithEvents lblNeto As System.Windows.Forms.Label
    Friend WithEvents lblPorezSta As System.Windows.Forms.Label
    Friend WithEvents lblNezSta As System.Windows.Forms.Label
    Friend WithEvents lblZdrSta As System.Windows.Forms.Label
    Friend WithEvents txtNeto As CalnoVex.ELTextVS8
    Friend WithEvents txtPorezSta As CalnoVex.ELTextVS8
    Friend WithEvents txtNEZRSta As CalnoVex.ELTextVS8
    Friend WithEvents txtZDRRSta As CalnoVex.ELTextVS8
    ''' <summary>
    ''' OB1, OB2 and OB3 each repeat the same five boxes: Iznos, Naziv, PNB, Racun and Banka.
    ''' </summary>
    Friend WithEvents txtOB1Iznos As CalnoVex.ELTextVS8
    Friend WithEvents txtOB1Naziv As CalnoVex.ELTextVS8
    Friend WithEvents txtOB1PNB As CalnoVex.ELTextVS8
    Friend WithEvents txtOB1Racun As CalnoVex.ELTextVS8
    Friend WithEvents txtOB1Banka As CalnoVex.ELTextVS8
    Friend WithEvents lblObRata As System.Windows.Forms.Label
    Friend WithEvents lblObNaziv As System.Windows.Forms.Label
    Friend WithEvents lblObPNB As System.Windows.Forms.Label
    Friend WithEvents lblObRacun As System.Windows.Forms.Label
    Friend WithEvents lblObBanka As System.Windows.Forms.Label
    Friend WithEvents txtOB2Naziv As CalnoVex.ELTextVS8
    ''' <summary>
    ''' The DOD rows carry only Naziv and Iznos, for two rows in all.
    ''' </summary>
    Friend WithEvents txtDOD2Iznos As CalnoVex.ELTextVS8
    Friend WithEvents txtDOD2Naziv As CalnoVex.ELTextVS8
    Friend WithEvents lblDodIznos As System.Windows.Forms.Label
    Friend WithEvents txtDOD1Iznos As CalnoVex.ELTextVS8
    Friend WithEvents txtDOD1Naziv As CalnoVex.ELTextVS8
    Friend WithEvents lblDodNaziv As System.Windows.Forms.Label
    Friend WithEvents txtOB3PNB As CalnoVex.ELTextVS8
    Friend WithEvents txtOB3Racun As CalnoVex.ELTextVS8
    Friend WithEvents txtOB3Banka As CalnoVex.ELTextVS8
    Friend WithEvents txtOB3Iznos As CalnoVex.ELTextVS8
    Friend WithEvents txtOB3Naziv As CalnoVex.ELTextVS8
    Friend WithEvents txtOB2PNB As CalnoVex.ELTextVS8
    Friend WithEvents txtOB2Racun As CalnoVex.ELTextVS8
    Friend WithEvents txtOB2Banka As CalnoVex.ELTextVS8
    Friend WithEvents txtOB2Iznos As CalnoVex.ELTextVS8
    Friend WithEvents lblCash As System.Windows.Forms.Label
    Friend WithEvents txtCash As CalnoVex.ELTextVS8
    Friend WithEvents txtMasa As CalnoVex.ELTextVS8
    Friend WithEvents lblMasa As System.Windows.Forms.Label
    Friend WithEvents lblKoef As System.Windows.Forms.Label
    Friend WithEvents lblUserID As System.Windows.Forms.Label
    Friend WithEvents txtPorezNSta As CalnoVex.ELTextVS8
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' From here on the types use short names. They resolve to the same Windows Forms and CalnoVex
    ''' types as the fully qualified declarations above.
    ''' </summary>
    Friend WithEvents lblPorezV As Label
    Friend WithEvents txtPorezV As ELTextVS8
    Friend WithEvents txtPorezVSta As ELTextVS8
    Friend WithEvents lblNEZF As Label
    Friend WithEvents lblPIOF As Label
    Friend WithEvents lblZdrF As Label
    Friend WithEvents txtNEZF As ELTextVS8
    Friend WithEvents txtPIOF As ELTextVS8
    Friend WithEvents txtZDRF As ELTextVS8

    ''' <summary>
    ''' A class-level Dim is Private, so only this form sees the flag, and it starts False.
    ''' </summary>
    Dim MyReadOnly As Boolean = False

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is disposed even if disposing the components
        ' throws.
        Try
            ' When disposing is False the call comes from finalization, so other managed objects
            ' are left alone and only the base cleanup runs.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
