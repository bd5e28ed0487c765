' Partial Windows Forms class holding the controls of a payment order form: labels, link labels,
' custom combo and text boxes, and list column headers, all declared WithEvents so Handles clauses
' can bind to their events. The constructor builds the controls via InitializeComponent, and
' Dispose releases the components container before the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PaymentOrders_MN
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblVN As System.Windows.Forms.Label
    Friend WithEvents cboVN As CalnoVex.ELComboVS8
    Friend WithEvents lblIzvor2 As System.Windows.Forms.Label
    Friend WithEvents cboIzvor2 As CalnoVex.ELComboVS8
    Friend WithEvents lblIzvor1 As System.Windows.Forms.Label
    Friend WithEvents cboIzvor1 As CalnoVex.ELComboVS8
    Friend WithEvents lblDatDok As System.Windows.Forms.Label
    Friend WithEvents lblDok As System.Windows.Forms.LinkLabel
    Friend WithEvents txtDatDok As CalnoVex.ELTextVS8
    Friend WithEvents txtDOK As CalnoVex.ELTextVS8
    Friend WithEvents lbnTrosak As System.Windows.Forms.Label
    Friend WithEvents txtTrosak As CalnoVex.ELTextVS8
    Friend WithEvents lbnKontoTroska As System.Windows.Forms.Label
    Friend WithEvents lblKontoTroska As System.Windows.Forms.LinkLabel
    Friend WithEvents txtKontoTroska As CalnoVex.ELTextVS8
    Friend WithEvents lbnAktivnost As System.Windows.Forms.Label
    Friend WithEvents txtAktivnost As CalnoVex.ELTextVS8
    Friend WithEvents lblAktivnost As System.Windows.Forms.LinkLabel
    Friend WithEvents lblTrosak As System.Windows.Forms.LinkLabel
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader

    ''' <summary>
    ''' Per-instance state that each new form starts as False and 0.
    ''' </summary>
    Private MyReadonly As Boolean = False
    Private MyKnjizeno As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally ensures MyBase.Dispose still runs if disposing the container throws.
        Try
            ' Managed components are released only on an explicit Dispose, not the finalizer path,
            ' and only when the container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
