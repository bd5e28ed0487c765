' A Windows Forms dialog marked as designer-generated, holding list views with their column
' headers, text boxes, a label and a CalnoVex.ELTextVS8 field, plus eight counters and a loading
' flag. The constructor builds the controls through InitializeComponent, and Dispose releases the
' components container before the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PravnaWizardForm
  Inherits System.Windows.Forms.Form

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  ''' <summary>
  ''' These controls are declared WithEvents so methods with Handles clauses attach to their events,
  ''' and assigning a new control to a field moves those handlers to it.
  ''' </summary>
  Friend WithEvents LVDatumUplatePoOpomeni As System.Windows.Forms.ListView
  Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
  Friend WithEvents colDatumUplatePoOpomeni As System.Windows.Forms.ColumnHeader
  Friend WithEvents LVKamata As System.Windows.Forms.ListView
  Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
  Friend WithEvents colKamata As System.Windows.Forms.ColumnHeader
  Friend WithEvents LVDatumDostavePrijedloga As System.Windows.Forms.ListView
  Friend WithEvents ColumnHeader22 As System.Windows.Forms.ColumnHeader
  Friend WithEvents colDatumDostavePrijedloga As System.Windows.Forms.ColumnHeader
  Friend WithEvents LVIznosGlavniceKamate As System.Windows.Forms.ListView
  Friend WithEvents ColumnHeader23 As System.Windows.Forms.ColumnHeader
  Friend WithEvents colIznosGlavniceKamate As System.Windows.Forms.ColumnHeader
  Friend WithEvents LVIshod As System.Windows.Forms.ListView
  Friend WithEvents ColumnHeader24 As System.Windows.Forms.ColumnHeader
  Friend WithEvents LVNapomena As System.Windows.Forms.ListView
  Friend WithEvents ColumnHeader25 As System.Windows.Forms.ColumnHeader
  Friend WithEvents txtDatumIzdavanjaRjesenja As System.Windows.Forms.TextBox
  Friend WithEvents txtDatumUplate As System.Windows.Forms.TextBox
  Friend WithEvents lblOdDat As System.Windows.Forms.Label
  Friend WithEvents txtStanjeNaDan As CalnoVex.ELTextVS8
  Friend WithEvents txtIznosPotrazivanja As System.Windows.Forms.TextBox
  Friend WithEvents txtUplaceniIznos As System.Windows.Forms.TextBox
  Friend WithEvents txtOstaloZaNaplatu As System.Windows.Forms.TextBox
  Friend WithEvents txtObracunKamate As System.Windows.Forms.TextBox

  ''' <summary>
  ''' MyPozivalac is Friend with a default of 0, so other code in the assembly can set it after
  ''' construction.
  ''' </summary>
  Friend MyPozivalac As Integer = 0
  ''' <summary>
  ''' The counters all start at -1 rather than 0, so an untouched counter can be told apart from a
  ''' count of zero.
  ''' </summary>
  Dim iCountBrojRjesenja As Integer = -1
  Dim iCountObveznik As Integer = -1
  Dim iCountDatumIzdavanjaRjesenja As Integer = -1
  Dim iCountDatumUplate As Integer = -1
  Dim iCountIznosPotrazivanja As Integer = -1
  Dim iCountUplaceniIznos As Integer = -1
  Dim iCountOstaloZaNaplatu As Integer = -1
  Dim iCountObracunKamate As Integer = -1
  ''' <summary>
  ''' myLoading is True from the moment the form instance is created.
  ''' </summary>
  Private myLoading As Boolean = True

  ''' <summary>
  ''' InitializeComponent must run before anything uses the WithEvents fields, which stay Nothing
  ''' until it creates the controls.
  ''' </summary>
  Public Sub New()
    InitializeComponent()
  End Sub

  'Form overrides dispose to clean up the component list.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    ' The Finally block makes sure MyBase.Dispose still runs if disposing the container throws.
    Try
      ' The container is disposed only on an explicit Dispose call (disposing True), not from the
      ' finalizer, and only when it was created.
      If disposing AndAlso components IsNot Nothing Then
        components.Dispose()
      End If
    Finally
      MyBase.Dispose(disposing)
    End Try
  End Sub
End Class
