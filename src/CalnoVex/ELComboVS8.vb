Option Strict Off
Option Explicit On

''' <summary>
''' The combo box the forms place for every choice list. It takes EnterFocusColor while it has the
''' focus and LeaveFocusColor after, like ELTextVS8.
''' </summary>
Public Class ELComboVS8
    Inherits System.Windows.Forms.ComboBox

    Private _EnterFocusColor As Color = Color.FromArgb(181, 190, 214)
    Private _LeaveFocusColor As Color = Color.White

    Public Property EnterFocusColor() As Color
        Get
            Return _EnterFocusColor
        End Get
        Set(ByVal Value As Color)
            _EnterFocusColor = Value
        End Set
    End Property

    Public Property LeaveFocusColor() As Color
        Get
            Return _LeaveFocusColor
        End Get
        Set(ByVal Value As Color)
            _LeaveFocusColor = Value
        End Set
    End Property

    Protected Overrides Sub OnEnter(ByVal e As System.EventArgs)
        Me.BackColor = _EnterFocusColor
        MyBase.OnEnter(e)
    End Sub

    Protected Overrides Sub OnLeave(ByVal e As System.EventArgs)
        Me.BackColor = _LeaveFocusColor
        MyBase.OnLeave(e)
    End Sub

End Class
