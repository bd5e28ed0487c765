' Designer-generated half of a Windows Forms form that declares its child controls: ELTextVS8 text
' boxes and Label fields, each declared WithEvents so its events can be bound with Handles
' clauses, and Friend so code in the same assembly can reach it. It also holds a Friend integer
' MyID, which starts at 0, and two private Boolean flags, MyReadOnly and myLoading, which start as
' False.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EvaluacijaSingleForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtN_EV7_02B As ELTextVS8
    Friend WithEvents txtN_EV7_02A As ELTextVS8
    Friend WithEvents Label237 As Label
    Friend WithEvents txtN_EV7_02MAX As ELTextVS8
    Friend WithEvents txtN_EV7_01BODOVI As ELTextVS8
    Friend WithEvents txtN_EV7_01PROS As ELTextVS8
    Friend WithEvents Label238 As Label
    Friend WithEvents txtN_EV7_01D As ELTextVS8
    Friend WithEvents Label239 As Label
    Friend WithEvents Label240 As Label
    Friend WithEvents Label241 As Label
    Friend WithEvents txtN_EV7_01C As ELTextVS8
    Friend WithEvents txtN_EV7_01B As ELTextVS8
    Friend WithEvents txtN_EV7_01A As ELTextVS8
    Friend WithEvents Label242 As Label
    Friend WithEvents txtN_EV7_01MAX As ELTextVS8
    Friend WithEvents txtN_PRE_NAPOMENA As ELTextVS8

    Friend MyID As Integer
    Private MyReadOnly As Boolean
    Private myLoading As Boolean
End Class
