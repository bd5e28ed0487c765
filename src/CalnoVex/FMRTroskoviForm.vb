' Declares the fields and disposal logic for a Windows Forms dialog with filter inputs, link
' labels, a currency combo, refresh, print and info buttons, an Excel checkbox and a save-file
' dialog. The controls are WithEvents fields, so methods elsewhere in this partial class can bind
' to their events with Handles clauses. A SqlCommand field is kept as state shared by the class's
' methods.
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FMRTroskoviForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base Dispose run even if disposing the component container
        ' throws.
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone. The Nothing check covers a form whose container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new instance to a WithEvents field moves any Handles-bound handlers to that
    ''' instance.
    ''' </summary>
    Friend WithEvents txfVN As ELTextVS8
    Friend WithEvents gbFilter As System.Windows.Forms.GroupBox
    Friend WithEvents lbfNalog As System.Windows.Forms.Label
    Friend WithEvents lbfVN As System.Windows.Forms.Label
    Friend WithEvents txfPartner As ELTextVS8
    Friend WithEvents txfNalog As ELTextVS8
    Friend WithEvents cmdRefresh As Button
    Friend WithEvents txfProjekat As ELTextVS8
    Friend WithEvents txfAktivnost As ELTextVS8
    Friend WithEvents txfTrosak As ELTextVS8
    Friend WithEvents lbfTransakcija As Label
    Friend WithEvents txfUgovor As ELTextVS8
    Friend WithEvents txfIzvor As ELTextVS8
    Friend WithEvents txfTrans As ELTextVS8
    Friend WithEvents lbfOdDat As Label
    Friend WithEvents txfDoDat As ELTextVS8
    Friend WithEvents txfOdDat As ELTextVS8
    Friend WithEvents lbfDoDat As Label
    Friend WithEvents cmdPrint As Button
    Friend WithEvents cboValuta As ELComboVS8
    Friend WithEvents txfKonto As ELTextVS8
    Friend WithEvents cbExcel As CheckBox
    Friend WithEvents sfd As SaveFileDialog
    Friend WithEvents lbfPartner As LinkLabel
    Friend WithEvents lbfKonto As LinkLabel
    Friend WithEvents lbfTrosak As LinkLabel
    Friend WithEvents lbfAktivnost As LinkLabel
    Friend WithEvents lbfUgovor As LinkLabel
    Friend WithEvents lblObrJed As LinkLabel
    Friend WithEvents lbnObrJed As ELTextVS8
    Friend WithEvents txtObrJed As ELTextVS8
    Friend WithEvents ColumnHeader19 As ColumnHeader
    Friend WithEvents lbfObrJed As LinkLabel
    Friend WithEvents txfObrJed As ELTextVS8
    Friend WithEvents lbfIzvor As LinkLabel
    Friend WithEvents lbfProjekat As LinkLabel
    Friend WithEvents cmdPovrat As Button
    Friend WithEvents txtOpisEng As ELTextVS8
    Friend WithEvents lblOpisEng As Label
    Friend WithEvents ColumnHeader20 As ColumnHeader
    Friend WithEvents cmdInfo As Button

    ''' <summary>
    ''' This field is not declared WithEvents, so no Handles clause can attach to it.
    ''' </summary>
    Private CO As SqlCommand
End Class
