' A Windows Forms form whose declaration holds only fields: controls declared WithEvents, a
' component container, and three state fields. Being Partial, these fields merge at compile time
' with any other Partial declaration of the same class.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class EvaluacijaEnergetskaSingle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stays Nothing until assigned, since reference fields start as Nothing.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means any handler in this class with a Handles clause on one of these fields is
    ''' attached automatically each time the field is assigned. Friend makes the controls reachable
    ''' from anywhere in the assembly.
    ''' </summary>
    Friend WithEvents cboJR31_OcekivaniVijek As ELComboVS8
    Friend WithEvents txtJR31_BB As ELTextVS8
    Friend WithEvents txtNapomenaJR As TextBox
    Friend WithEvents Label41 As Label
    Friend WithEvents txtJRU_PO As ELTextVS8
    Friend WithEvents txtJRU_BB As ELTextVS8
    Friend WithEvents ofd As OpenFileDialog
    Friend WithEvents lblEmisijaCO2 As Label
    Friend WithEvents lblPotrosnjaElEnergije As Label
    Friend WithEvents lblTroskoviElEnergije As Label
    Friend WithEvents txtEmisijaCO2 As ELTextVS8
    Friend WithEvents txtPotrosnjaElEnergije As ELTextVS8
    Friend WithEvents txtTroskoviElEnergije As ELTextVS8
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents txtJR4_PO As ELTextVS8
    Friend WithEvents txtJR4_BB As ELTextVS8
    Friend WithEvents txtJR41_PO As ELTextVS8
    Friend WithEvents cboJR41_PrimjenjenaRasvjeta As ELComboVS8
    Friend WithEvents txtJR41_BB As ELTextVS8
    Friend WithEvents Label37 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents txtJR5_PO As ELTextVS8
    Friend WithEvents txtJR5_BB As ELTextVS8
    Friend WithEvents txtJR51_PO As ELTextVS8
    Friend WithEvents cboJR51_Spremnost As ELComboVS8
    Friend WithEvents txtJR51_BB As ELTextVS8
    Friend WithEvents Label42 As Label
    Friend WithEvents cmdLinkDeleteObrazac2 As Button
    Friend WithEvents cmdLink2 As Button
    Friend WithEvents txtLink2 As ELTextVS8
    Friend WithEvents txtPrijedlogDirektora As ELTextVS8
    Friend WithEvents txtUcesceKorisnika As ELTextVS8
    Friend WithEvents txtPeriodPovrata As ELTextVS8
    Friend WithEvents txtPredvidjenaUsteda As ELTextVS8
    Friend WithEvents txtVrijednostProjekta As ELTextVS8
    Friend WithEvents Label47 As Label
    Friend WithEvents Label46 As Label
    Friend WithEvents Label45 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents Label43 As Label

    ''' <summary>
    ''' Friend, so code elsewhere in the assembly can set it; it starts at 0.
    ''' </summary>
    Friend MyID As Integer
    ''' <summary>
    ''' Both flags start False until code sets them.
    ''' </summary>
    Private MyReadOnly As Boolean
    Private MyLoading As Boolean
End Class
