' Windows Forms dialog declaring its designer-placed controls: two radio buttons, a group box,
' labels, project-specific text and combo inputs, two list views with column headers, and two
' check boxes. It also holds a loading flag and disposes the designer's component container.
' Because the fields are WithEvents, handlers attached with Handles clauses elsewhere in this
' partial class are connected to a control whenever its field is assigned.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class PlaceFBIHServisi
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents rbDod1 As System.Windows.Forms.RadioButton
    Friend WithEvents lblDodIznos As System.Windows.Forms.Label
    Friend WithEvents lblDodNaziv As System.Windows.Forms.Label
    Friend WithEvents txtDodIznos As CalnoVex.ELTextVS8
    Friend WithEvents cmdModify As System.Windows.Forms.Button
    Friend WithEvents LVKonta As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cboKonto As CalnoVex.ELComboVS8
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents rb4 As System.Windows.Forms.RadioButton
    Friend WithEvents gb4 As System.Windows.Forms.GroupBox
    Friend WithEvents LVPlace As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtMjesto As CalnoVex.ELTextVS8
    Friend WithEvents lblDoDat As System.Windows.Forms.Label
    Friend WithEvents lblOdDat As System.Windows.Forms.Label
    Friend WithEvents lblDatum As System.Windows.Forms.Label
    Friend WithEvents lblMjesto As System.Windows.Forms.Label
    Friend WithEvents txtDoDat As CalnoVex.ELTextVS8
    Friend WithEvents txtOdDat As CalnoVex.ELTextVS8
    Friend WithEvents txtDatum As CalnoVex.ELTextVS8
    Friend WithEvents cbObrisiPrethodno As System.Windows.Forms.CheckBox
    Friend WithEvents cbAnaliticki As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' A class-level Dim is Private, and a Boolean starts as False, so any handler that checks this
    ''' flag runs normally until the flag is set to True.
    ''' </summary>
    Dim bUcitavamSe As Boolean   'tu cu cuvati true samo za vrijeme Initialize-a, onda cu sve handlere eventima uslovljavati false-om

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Form cleanup still runs if disposing the component
        ' container throws.
        Try
            ' When disposing is False the call comes from the finalizer, where other managed
            ' objects must not be touched. The Nothing check covers a container that was never
            ' created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
