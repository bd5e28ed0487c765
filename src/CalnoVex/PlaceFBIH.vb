' Declares a designer-generated Windows Form that serves as a screen of labels and ELTextVS8 input
' fields, and manages its lifetime. The constructor builds the controls through
' InitializeComponent, and the control fields are held WithEvents so handlers in other parts of
' this partial class can attach with Handles clauses. Dispose releases the shared components
' container before handing off to the base Form.
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PlaceFBIH
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Many text fields repeat one column set per numbered row: OB1, OB2 and OB3 each have Naziv,
    ''' Iznos, PNB, Racun and Banka, and DOD1 and DOD2 each have Naziv and Iznos. Adding a row means
    ''' adding the whole set of fields.
    ''' </summary>
    Friend WithEvents lblTitleSati As System.Windows.Forms.Label
    Friend WithEvents txtOstStopa As CalnoVex.ELTextVS8
    Friend WithEvents txtOstIznos As CalnoVex.ELTextVS8
    Friend WithEvents txtOstSati As CalnoVex.ELTextVS8
    Friend WithEvents txtOstNaziv As CalnoVex.ELTextVS8
    Friend WithEvents txtPIOFSta As CalnoVex.ELTextVS8
    Friend WithEvents txtPIORSta As CalnoVex.ELTextVS8
    Friend WithEvents lblPIOSta As System.Windows.Forms.Label
    Friend WithEvents lblBruto As System.Windows.Forms.Label
    Friend WithEvents lblPorezSta As System.Windows.Forms.Label
    Friend WithEvents lblNezSta As System.Windows.Forms.Label
    Friend WithEvents lblZdrSta As System.Windows.Forms.Label
    Friend WithEvents txtBrutoII As CalnoVex.ELTextVS8
    Friend WithEvents txtBruto As CalnoVex.ELTextVS8
    Friend WithEvents txtPorezNSta As CalnoVex.ELTextVS8
    Friend WithEvents txtPorezSta As CalnoVex.ELTextVS8
    Friend WithEvents txtNEZFSta As CalnoVex.ELTextVS8
    Friend WithEvents txtNEZRSta As CalnoVex.ELTextVS8
    Friend WithEvents txtZDRFSta As CalnoVex.ELTextVS8
    Friend WithEvents txtZDRRSta As CalnoVex.ELTextVS8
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
    Friend WithEvents lblPorezV As System.Windows.Forms.Label
    Friend WithEvents txtPorezV As CalnoVex.ELTextVS8
    Friend WithEvents txtPorezVSta As CalnoVex.ELTextVS8

    ''' <summary>
    ''' Plain form-level flag, separate from the controls, that starts as False for every new
    ''' instance.
    ''' </summary>
    Dim MyReadOnly As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents field stays Nothing until it is
    ''' assigned there.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Form is always disposed, even if disposing the
        ' container throws.
        Try
            ' The container is released only on an explicit Dispose, when disposing is True.
            ' During finalization, other managed objects may already be gone. The container is
            ' Nothing if no component was ever placed in it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base call releases the form's window handle and its child controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
