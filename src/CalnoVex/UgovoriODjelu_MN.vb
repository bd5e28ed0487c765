<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UgovoriODjelu_MN
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblKontoNaloga As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cboIzvor2 As ELComboVS8

    Private MyReadOnly As Boolean = False
    Private MyKnjizeno As Integer = 0

    ''' <summary>
    ''' Every control field stays Nothing until InitializeComponent runs, so any code that touches a
    ''' control must come after this call.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form still releases its window handle and child
        ' controls even if disposing the component container throws.
        Try
            ' components is Nothing when no designer-added component needed a container. disposing
            ' is False on the finalizer path, where other managed objects must not be touched, so
            ' only an explicit Dispose releases them.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
