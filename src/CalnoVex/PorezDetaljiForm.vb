' A partial Windows Forms dialog whose part declares the controls that the designer wires up:
' repeated rows of combo and text inputs (name, JMB, relationship, own income, share and
' coefficient), totals fields and a coefficient field. The constructor builds these controls.
' Dispose releases the shared component container before the base form tears itself down.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PorezDetaljiForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each row prefix (C2, C3, I1, I2) repeats the same kinds of inputs. WithEvents lets handlers
    ''' attach to any of them through Handles clauses.
    ''' </summary>
    Friend WithEvents CBOC3_Srodstvo As CalnoVex.ELComboVS8
    Friend WithEvents txtC3_JMB As CalnoVex.ELTextVS8
    Friend WithEvents txtC3_PrezimeIme As CalnoVex.ELTextVS8
    Friend WithEvents txtC2_KoefOdbitka As CalnoVex.ELTextVS8
    Friend WithEvents txtC2_UdioUIzdrzavanju As CalnoVex.ELTextVS8
    Friend WithEvents txtC2_VlastitiPrihod As CalnoVex.ELTextVS8
    Friend WithEvents CBOC2_Srodstvo As CalnoVex.ELComboVS8
    Friend WithEvents txtC2_JMB As CalnoVex.ELTextVS8
    Friend WithEvents txtC2_PrezimeIme As CalnoVex.ELTextVS8
    Friend WithEvents gbInvalidi As System.Windows.Forms.GroupBox
    Friend WithEvents lblI_KoefOdbitka As System.Windows.Forms.Label
    Friend WithEvents lblI_UdioUIzdrzavanju As System.Windows.Forms.Label
    Friend WithEvents lblI_VlastitiPrihod As System.Windows.Forms.Label
    Friend WithEvents lblI_Srodstvo As System.Windows.Forms.Label
    Friend WithEvents lblI_JMB As System.Windows.Forms.Label
    Friend WithEvents txtI1_KoefOdbitka As CalnoVex.ELTextVS8
    Friend WithEvents txtI1_UdioUIzdrzavanju As CalnoVex.ELTextVS8
    Friend WithEvents txtI1_VlastitiPrihod As CalnoVex.ELTextVS8
    Friend WithEvents CBOI1_Srodstvo As CalnoVex.ELComboVS8
    Friend WithEvents txtI1_JMB As CalnoVex.ELTextVS8
    Friend WithEvents txtI1_PrezimeIme As CalnoVex.ELTextVS8
    Friend WithEvents lblI_PrezimeIme As System.Windows.Forms.Label
    Friend WithEvents txtI2_KoefOdbitka As CalnoVex.ELTextVS8
    Friend WithEvents txtI2_UdioUIzdrzavanju As CalnoVex.ELTextVS8
    Friend WithEvents txtI2_VlastitiPrihod As CalnoVex.ELTextVS8
    Friend WithEvents CBOI2_Srodstvo As CalnoVex.ELComboVS8
    Friend WithEvents txtI2_JMB As CalnoVex.ELTextVS8
    Friend WithEvents txtI2_PrezimeIme As CalnoVex.ELTextVS8
    Friend WithEvents txtLO_Invalidi As CalnoVex.ELTextVS8
    Friend WithEvents lblI_Ukupno As System.Windows.Forms.Label
    Friend WithEvents lblLO_Osnovni As System.Windows.Forms.Label
    Friend WithEvents txtLO_Osnovni As CalnoVex.ELTextVS8
    Friend WithEvents lblKoefPorez As System.Windows.Forms.Label
    ''' <summary>
    ''' The bare ELTextVS8 name resolves because this class is declared inside the CalnoVex namespace.
    ''' </summary>
    Friend WithEvents txtKoefPorez As ELTextVS8

    ''' <summary>
    ''' These are Friend, so other code in the assembly can set them before showing the form. Until
    ''' then they hold zero and an empty string.
    ''' </summary>
    Friend UserID As Integer = 0
    Friend UserName As String = ""

    ''' <summary>
    ''' InitializeComponent must run first. Without it, every WithEvents control field stays Nothing
    ''' and any handler or access would fail.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container can be Nothing when no designer components need it. When disposing is
        ' False, as during finalization, managed objects are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, so the form's own resources are always released.
        MyBase.Dispose(disposing)
    End Sub

End Class
