' Declares the fields of a Windows Forms form in the designer-generated half of a partial class:
' its controls, a list view column sorter and two data tables. The controls come in repeating sets
' keyed by a two-part code (02_21 to 02_25). Each set has J, K and S text fields, an lbn S field,
' a label, and A, B and C fields split into K and P. Because the controls are Friend WithEvents,
' handlers elsewhere in the partial class can attach with Handles clauses, and assigning a new
' control to a field moves those handlers to it. No field is assigned here, so each one is Nothing
' until something sets it.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class WMSPredmetiForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The sets are not declared in numeric order: 23 comes first, then 22, 21, 25 and 24.
    ''' </summary>
    Friend WithEvents txtIII_02_23_B_P As ELTextVS8
    Friend WithEvents txtIII_02_23_B_K As ELTextVS8
    Friend WithEvents txtIII_02_23_A_P As ELTextVS8
    Friend WithEvents txtIII_02_23_A_K As ELTextVS8
    Friend WithEvents Label166 As Label
    ''' <summary>
    ''' Despite its lbn prefix, this field has the same ELTextVS8 type as the txt fields around it.
    ''' </summary>
    Friend WithEvents lbnIII_02_23_S As ELTextVS8
    Friend WithEvents txtIII_02_23_S As ELTextVS8
    Friend WithEvents txtIII_02_23_K As ELTextVS8
    Friend WithEvents txtIII_02_23_J As ELTextVS8
    Friend WithEvents txtIII_02_22_C_P As ELTextVS8
    Friend WithEvents txtIII_02_22_C_K As ELTextVS8
    Friend WithEvents txtIII_02_22_B_P As ELTextVS8
    Friend WithEvents txtIII_02_22_B_K As ELTextVS8
    Friend WithEvents txtIII_02_22_A_P As ELTextVS8
    Friend WithEvents txtIII_02_22_A_K As ELTextVS8
    Friend WithEvents Label165 As Label
    Friend WithEvents lbnIII_02_22_S As ELTextVS8
    Friend WithEvents txtIII_02_22_S As ELTextVS8
    Friend WithEvents txtIII_02_22_K As ELTextVS8
    Friend WithEvents txtIII_02_22_J As ELTextVS8
    Friend WithEvents txtIII_02_21_C_P As ELTextVS8
    Friend WithEvents txtIII_02_21_C_K As ELTextVS8
    Friend WithEvents txtIII_02_21_B_P As ELTextVS8
    Friend WithEvents txtIII_02_21_B_K As ELTextVS8
    Friend WithEvents txtIII_02_21_A_P As ELTextVS8
    Friend WithEvents txtIII_02_21_A_K As ELTextVS8
    Friend WithEvents Label164 As Label
    Friend WithEvents lbnIII_02_21_S As ELTextVS8
    Friend WithEvents txtIII_02_21_S As ELTextVS8
    Friend WithEvents txtIII_02_21_K As ELTextVS8
    Friend WithEvents txtIII_02_21_J As ELTextVS8
    Friend WithEvents txtIII_02_25_C_P As ELTextVS8
    Friend WithEvents txtIII_02_25_C_K As ELTextVS8
    Friend WithEvents txtIII_02_25_B_P As ELTextVS8
    Friend WithEvents txtIII_02_25_B_K As ELTextVS8
    Friend WithEvents txtIII_02_25_A_P As ELTextVS8
    Friend WithEvents txtIII_02_25_A_K As ELTextVS8
    Friend WithEvents Label168 As Label
    Friend WithEvents lbnIII_02_25_S As ELTextVS8
    Friend WithEvents txtIII_02_25_S As ELTextVS8
    Friend WithEvents txtIII_02_25_K As ELTextVS8
    Friend WithEvents txtIII_02_25_J As ELTextVS8
    Friend WithEvents txtIII_02_24_C_P As ELTextVS8
    Friend WithEvents txtIII_02_24_C_K As ELTextVS8
    Friend WithEvents txtIII_02_24_B_P As ELTextVS8
    Friend WithEvents txtIII_02_24_B_K As ELTextVS8
    Friend WithEvents txtIII_02_24_A_P As ELTextVS8
    Friend WithEvents txtIII_02_24_A_K As ELTextVS8
    Friend WithEvents Label167 As Label
    Friend WithEvents lbnIII_02_24_S As ELTextVS8
    Friend WithEvents txtIII_02_24_S As ELTextVS8
    Friend WithEvents txtIII_02_24_K As ELTextVS8
    Friend WithEvents txtIII_02_24_J As ELTextVS8

    ''' <summary>
    ''' As a form-level field it keeps one sorter instance between sorts, and it is Nothing until
    ''' assigned.
    ''' </summary>
    Private lvwColumnSorter As ListViewColumnSorter
    ''' <summary>
    ''' Dim at class level makes these DataTable fields Private to the form.
    ''' </summary>
    Dim DT As DataTable
    Dim DT_NG As DataTable
End Class
