' Declares the control and data fields of a Windows Forms form, as one part of a partial class.
' The controls are budget text boxes, a quarter entry group of combos, an amount box and a save
' button beside a list view, document and photo combos on tab pages, two more list views with link
' labels, thirty check boxes plus a text box, and a context menu with two items and a save dialog.
' After the controls come assembly-visible fields, from dtDatumTranse to m_ValutaKredita: two
' arrays, Decimal and Short values, two dates and a string. Other parts of the class read and
' write these fields.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class TenderSingleForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control is declared WithEvents, so a Handles clause naming it stays attached whenever
    ''' the field is given a new instance, and setting the field to Nothing detaches those handlers.
    ''' </summary>
    Friend WithEvents cob_IznosVAL As ColumnHeader
    Friend WithEvents lblBudgetValuta As Label
    Friend WithEvents txtBudgetValuta As TextBox
    Friend WithEvents lblBudgetIznosKM As Label
    Friend WithEvents txtBudgetIznosKM As ELTextVS8
    Friend WithEvents lblBudgetGodina As Label
    Friend WithEvents txtBudgetGodina As TextBox
    Friend WithEvents lblBudgetIzvor As Label
    Friend WithEvents txtBudgetIzvor As TextBox
    Friend WithEvents lblBudgetIznosVal As Label
    Friend WithEvents txtBudgetIznosVAL As ELTextVS8
    Friend WithEvents cmdZoom As Button
    Friend WithEvents cmdZoom2 As Button
    Friend WithEvents txtZabiljeske2 As ELTextVS8
    Friend WithEvents LVKvartal As ListView
    Friend WithEvents ColumnHeader51 As ColumnHeader
    Friend WithEvents ColumnHeader52 As ColumnHeader
    Friend WithEvents ColumnHeader53 As ColumnHeader
    Friend WithEvents ColumnHeader54 As ColumnHeader
    Friend WithEvents ColumnHeader55 As ColumnHeader
    Friend WithEvents cmdModifyKvartal As LinkLabel
    Friend WithEvents lblNewKvartal As LinkLabel
    Friend WithEvents pnlKvartal As Panel
    Friend WithEvents cboKvartalKvartal As ELComboVS8
    Friend WithEvents cboKvartalIzvor As ELComboVS8
    Friend WithEvents Label6 As Label
    Friend WithEvents txtKvartalIznos As ELTextVS8
    Friend WithEvents cmdKvartalSave As Button
    Friend WithEvents cboKvartalGodina As ELComboVS8
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents txtBudgetKvartal As TextBox
    Friend WithEvents cob_Kvartal As ColumnHeader
    Friend WithEvents TabPage8 As TabPage
    Friend WithEvents txtPRA_DOKUZAPLIKACIJU As ELTextVS8
    Friend WithEvents Label10 As Label
    Friend WithEvents cboPRA_DOKUZAPLIKACIJU_STATUS As ELComboVS8
    Friend WithEvents Label9 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents cboPRA_FOTO_MEDIJ As ELComboVS8
    Friend WithEvents Label12 As Label
    Friend WithEvents cboPRA_FOTO_ARHIVA As ELComboVS8
    Friend WithEvents cboPRA_FOTO_STATUS As ELComboVS8
    Friend WithEvents Label13 As Label
    Friend WithEvents txtPRA_FOTO_NAPOMENA As ELTextVS8
    Friend WithEvents cboPRA_FOTO_KOMPLETNOST As ELComboVS8
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents LVFinansiraneAktivnosti As ListView
    Friend WithEvents ColumnHeader56 As ColumnHeader
    Friend WithEvents ColumnHeader57 As ColumnHeader
    Friend WithEvents ColumnHeader58 As ColumnHeader
    Friend WithEvents ColumnHeader59 As ColumnHeader
    Friend WithEvents ColumnHeader60 As ColumnHeader
    Friend WithEvents ColumnHeader61 As ColumnHeader
    Friend WithEvents ColumnHeader62 As ColumnHeader
    Friend WithEvents lnkNovaFinansiranaAktivnost As LinkLabel
    Friend WithEvents LVGodIzvjestaji As ListView
    Friend WithEvents ColumnHeader63 As ColumnHeader
    Friend WithEvents ColumnHeader64 As ColumnHeader
    Friend WithEvents ColumnHeader65 As ColumnHeader
    Friend WithEvents ColumnHeader66 As ColumnHeader
    Friend WithEvents lnkNoviGodIzvjestaj As LinkLabel
    Friend WithEvents TabPage9 As TabPage
    ''' <summary>
    ''' B01 to B30 are thirty separate fields listed in descending blocks. No array groups them, so
    ''' code that walks all of them must name each one or find them through a control collection.
    ''' </summary>
    Friend WithEvents B20 As CheckBox
    Friend WithEvents B19 As CheckBox
    Friend WithEvents B18 As CheckBox
    Friend WithEvents B17 As CheckBox
    Friend WithEvents B16 As CheckBox
    Friend WithEvents B15 As CheckBox
    Friend WithEvents B14 As CheckBox
    Friend WithEvents B13 As CheckBox
    Friend WithEvents B12 As CheckBox
    Friend WithEvents B11 As CheckBox
    Friend WithEvents B10 As CheckBox
    Friend WithEvents B09 As CheckBox
    Friend WithEvents B08 As CheckBox
    Friend WithEvents B07 As CheckBox
    Friend WithEvents B06 As CheckBox
    Friend WithEvents B05 As CheckBox
    Friend WithEvents B04 As CheckBox
    Friend WithEvents B03 As CheckBox
    Friend WithEvents B02 As CheckBox
    Friend WithEvents B01 As CheckBox
    Friend WithEvents B30 As CheckBox
    Friend WithEvents B29 As CheckBox
    Friend WithEvents B28 As CheckBox
    Friend WithEvents B27 As CheckBox
    Friend WithEvents B26 As CheckBox
    Friend WithEvents B25 As CheckBox
    Friend WithEvents B24 As CheckBox
    Friend WithEvents B23 As CheckBox
    Friend WithEvents B22 As CheckBox
    Friend WithEvents B21 As CheckBox
    Friend WithEvents B30Opis As ELTextVS8
    Friend WithEvents cm As ContextMenuStrip
    Friend WithEvents cm_excel As ToolStripMenuItem
    ''' <summary>
    ''' ShowDialog on this SaveFileDialog returns DialogResult.OK only when the user confirms a file
    ''' name, and FileName is meaningful only after that.
    ''' </summary>
    Friend WithEvents sfd As SaveFileDialog
    Friend WithEvents cm_CSV As ToolStripMenuItem

    ''' <summary>
    ''' Both arrays are declared without bounds, so they are Nothing until assigned or ReDim'd.
    ''' Reading Length or an element before then throws NullReferenceException.
    ''' </summary>
    Friend dtDatumTranse() As DateTime
    Friend dtIznosTranse() As Decimal
    ''' <summary>
    ''' Both are Decimal despite the dbl prefix, so arithmetic on them is exact base-10 with no
    ''' binary floating-point rounding. They start at 0.
    ''' </summary>
    Friend dblIznosZajma As Decimal
    Friend dblKamata As Decimal
    ''' <summary>
    ''' Short limits these values to -32768 through 32767. Assigning a larger Integer result throws
    ''' OverflowException under default overflow checking.
    ''' </summary>
    Friend intBrojRata As Short
    ''' <summary>
    ''' An unassigned DateTime field holds DateTime.MinValue rather than Nothing, so a test for "not
    ''' yet set" has to compare against that value.
    ''' </summary>
    Friend dtPrvaKamata As DateTime
    Friend dtPrvaGlavnica As DateTime
    Friend intPeriodObracuna As Short
    Friend intKamataPer As Short
    Friend intGlavnicaPer As Short
    Friend iDisb As Short

    ''' <summary>
    ''' The string is Nothing until assigned, so calling an instance method such as Trim on it
    ''' before then throws NullReferenceException.
    ''' </summary>
    Friend m_ValutaKredita As String

End Class
