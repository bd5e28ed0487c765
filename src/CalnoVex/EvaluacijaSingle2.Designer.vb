<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EvaluacijaSingle2
    Inherits System.Windows.Forms.Form

    Friend MyID As Integer = -1
    Dim MyReadOnly As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents lblStatus As Label
    Friend WithEvents cboStatus As ELComboVS8
    Friend WithEvents lblKategorija As Label
    Friend WithEvents cboKategorija As ELComboVS8
    Friend WithEvents lblTip As Label
    Friend WithEvents cboTip As ELComboVS8
    Friend WithEvents lblGrad As Label
    Friend WithEvents lblPartner As Label
    Friend WithEvents cboGrad As ELComboVS8
    Friend WithEvents cboPartner As ELComboVS8
    Friend WithEvents lblTenderID As Label
    Friend WithEvents txtTenderID As ELTextVS8
    Friend WithEvents lblEvID As Label
    Friend WithEvents lblNaziv As Label
    Friend WithEvents txtNaziv As ELTextVS8
    Friend WithEvents lblProtokol As Label
    Friend WithEvents txtProtokol As ELTextVS8
    Friend WithEvents lblRBR As Label
    Friend WithEvents txtRBR As ELTextVS8
    Friend WithEvents lblProject As Label
    Friend WithEvents cboProject As ELComboVS8
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents Label1 As Label
    Friend WithEvents txtDOD1 As ELTextVS8
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents txtNapomena As ELTextVS8
    Friend WithEvents lblRBRList As Label
    Friend WithEvents cmdSnimiEval As Button
    Friend WithEvents Label40 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents txtEvaluator As ELTextVS8
    Friend WithEvents txtFTOTAL As ELTextVS8
    Friend WithEvents txtF5BOD As ELTextVS8
    Friend WithEvents txtF5PRO As ELTextVS8
    Friend WithEvents txtF5A As ELTextVS8
    Friend WithEvents txtF5MAX As ELTextVS8
    Friend WithEvents txtF4BOD As ELTextVS8
    Friend WithEvents txtF4PRO As ELTextVS8
    Friend WithEvents txtF4C As ELTextVS8
    Friend WithEvents txtF4B As ELTextVS8
    Friend WithEvents txtF4A As ELTextVS8
    Friend WithEvents txtF4MAX As ELTextVS8
    Friend WithEvents txtF3BOD As ELTextVS8
    Friend WithEvents txtF3PRO As ELTextVS8
    Friend WithEvents txtF3A As ELTextVS8
    Friend WithEvents txtF3MAX As ELTextVS8
    Friend WithEvents txtF2BOD As ELTextVS8
    Friend WithEvents txtF2PRO As ELTextVS8
    Friend WithEvents txtF2C As ELTextVS8
    Friend WithEvents txtF2B As ELTextVS8
    Friend WithEvents txtF2A As ELTextVS8
    Friend WithEvents txtF2MAX As ELTextVS8
    Friend WithEvents txtF1BOD As ELTextVS8
    Friend WithEvents txtF1PRO As ELTextVS8
    Friend WithEvents txtF1C As ELTextVS8
    Friend WithEvents txtF1B As ELTextVS8
    Friend WithEvents txtF1A As ELTextVS8
    Friend WithEvents txtF1MAX As ELTextVS8
    Friend WithEvents LV As ListView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents cmdExit As Button
    Friend WithEvents cmdSave As Button
    Friend WithEvents txtDOD9 As ELTextVS8
    Friend WithEvents txtDOD8 As ELTextVS8
    Friend WithEvents txtDOD7 As ELTextVS8
    Friend WithEvents txtDOD6 As ELTextVS8
    Friend WithEvents txtDOD5 As ELTextVS8
    Friend WithEvents txtDOD4 As ELTextVS8
    Friend WithEvents txtDOD3 As ELTextVS8
    Friend WithEvents txtDOD2 As ELTextVS8
    Friend WithEvents Label2 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents txtEvaluatorDOD As ELTextVS8
    Friend WithEvents lblNapomena As Label
    Friend WithEvents txtNapomenaOsnovno As ELTextVS8
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents cmdZoomOpis As Button
    Friend WithEvents cmdZoomZajednicki As Button
    Friend WithEvents lblOpisProjekta As Label
    Friend WithEvents lblZajednickiStav As Label
    Friend WithEvents txtOpisProjekta As ELTextVS8
    Friend WithEvents txtZajednickiStav As ELTextVS8
    Friend WithEvents lblNaziv2 As Label
    Friend WithEvents txtNaziv2 As ELTextVS8
End Class
