' Designer-generated partial form: the constructor builds its controls, and Dispose releases the
' component container before the base form cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MojaFirmaForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtODKontoPORNO As ELTextVS8
    Friend WithEvents chkOstaviKonto As System.Windows.Forms.CheckBox
    Friend WithEvents chkDodOpis As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' The WithEvents fields stay Nothing until InitializeComponent runs here.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only dispose the container when it exists, and only during explicit disposal.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
