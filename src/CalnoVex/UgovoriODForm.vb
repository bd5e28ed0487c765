' Windows Form whose constructor builds its controls through InitializeComponent, and whose
' Dispose releases the designer's component container before the base form's own cleanup.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UgovoriODForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblTender As Label
    Friend WithEvents lbnUgovor As System.Windows.Forms.LinkLabel
    Friend WithEvents txtUgovor As CalnoVex.ELTextVS8
    Friend WithEvents cboGodina As CalnoVex.ELComboVS8
    Friend WithEvents cmdElektronski As Button
    Friend WithEvents sfd As SaveFileDialog

    Dim MyReadonly As Boolean = False
    Dim lvwColumnSorter As ListViewColumnSorter
    Dim DTRac1 As DataTable
    Dim MyLoading As Boolean = True

    ''' <summary>
    ''' Both start as empty strings rather than Nothing, so outside code that reads them before
    ''' assigning gets "".
    ''' </summary>
    Public VN As String = ""
    Public NAPOMENA As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only disposes the container on an explicit Dispose, not from the finalizer, and skips it
        ' when the container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
