' Declares part of a Windows form: designer controls such as tab pages, list views with their
' column headers, a link label and a save-file dialog, plus two state flags and six column
' sorters. The constructor calls InitializeComponent, and Dispose frees the designer's component
' container before the base form's cleanup.
Imports CalnoVex.DB
Imports System.Data.SqlClient
Imports CalnoVex.Banking.Payment
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class VirmaniForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents so that event handlers elsewhere in the class can bind to these controls
    ''' with Handles clauses.
    ''' </summary>
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents LVUgovoriOD As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents LVOstalo2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader23 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader24 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader25 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents LVOstalo3 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader26 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader27 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader28 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader29 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader30 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' A LinkLabel rather than a plain Label, so it raises a LinkClicked event.
    ''' </summary>
    Friend WithEvents lblDobavljac As System.Windows.Forms.LinkLabel
    Friend WithEvents sfd As System.Windows.Forms.SaveFileDialog

    ''' <summary>
    ''' Both flags start False and nothing shown here changes them.
    ''' </summary>
    Private MyReadOnly As Boolean = False
    Private MyStillLoading As Boolean = False

    'vars for column sorting
    Private lvwColumnSorter As ListViewColumnSorter
    ''' <summary>
    ''' Separate sorter fields that nothing shown here assigns, so each stays Nothing until some
    ''' code sets it.
    ''' </summary>
    Private lvwColumnSorter2 As ListViewColumnSorter
    Private lvwColumnSorter3 As ListViewColumnSorter
    Private lvwColumnSorter4 As ListViewColumnSorter
    Private lvwColumnSorter5 As ListViewColumnSorter
    Private lvwColumnSorter6 As ListViewColumnSorter

    ''' <summary>
    ''' InitializeComponent is the only step, so the form's controls are built when construction
    ''' finishes.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block runs MyBase.Dispose even if disposing the components throws.
        Try
            ' When disposing is False, the call is from finalization, so the managed components
            ' are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
