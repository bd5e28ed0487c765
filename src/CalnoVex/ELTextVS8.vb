Option Strict Off
Option Explicit On

''' <summary>
''' The text box the forms place for every entry field. InputDataType says what it holds: free
''' text, a number or a date. A number is shown with Decimals places (FormatNumber), and empty or
''' non-numeric input becomes DefaultNumber. A date is shown as a short date, and text that is no
''' date is cleared. The box takes EnterFocusColor while it has the focus and LeaveFocusColor after.
''' </summary>
Public Class ELTextVS8
    Inherits System.Windows.Forms.TextBox

    Public Enum TipPodataka
        Tekst = 0
        Brojevi = 1
        Datum = 2
    End Enum

    Private _InputDataType As TipPodataka = TipPodataka.Tekst
    Private _Decimals As Integer = 0
    Private _DefaultNumber As Double = 0
    Private _EnterFocusColor As Color = Color.FromArgb(181, 190, 214)
    Private _LeaveFocusColor As Color = Color.White
    Private _MandatoryErrorText As String = Nothing

    Public Property InputDataType() As TipPodataka
        Get
            Return _InputDataType
        End Get
        Set(ByVal Value As TipPodataka)
            _InputDataType = Value
        End Set
    End Property

    ''' <summary>
    ''' Decimal places of a number; 0 unless the designer sets it.
    ''' </summary>
    <System.ComponentModel.DefaultValue(0)> _
    Public Property Decimals() As Integer
        Get
            Return _Decimals
        End Get
        Set(ByVal Value As Integer)
            _Decimals = Value
        End Set
    End Property

    ''' <summary>
    ''' The number that empty or non-numeric input becomes.
    ''' </summary>
    Public Property DefaultNumber() As Double
        Get
            Return _DefaultNumber
        End Get
        Set(ByVal Value As Double)
            _DefaultNumber = Value
        End Set
    End Property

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

    ''' <summary>
    ''' When set, the box cannot be left empty: this text is shown and the focus stays.
    ''' </summary>
    Public Property MandatoryErrorText() As String
        Get
            Return _MandatoryErrorText
        End Get
        Set(ByVal Value As String)
            _MandatoryErrorText = Value
        End Set
    End Property

    Protected Overrides Sub OnEnter(ByVal e As System.EventArgs)
        Me.BackColor = _EnterFocusColor
        MyBase.OnEnter(e)
    End Sub

    ' Focus can go by LostFocus before Leave (mouse) or after it (keyboard), so both format the
    ' text before the form's own handlers run.
    Protected Overrides Sub OnLeave(ByVal e As System.EventArgs)
        Formatiraj()
        Me.BackColor = _LeaveFocusColor
        MyBase.OnLeave(e)
    End Sub

    Protected Overrides Sub OnLostFocus(ByVal e As System.EventArgs)
        Formatiraj()
        MyBase.OnLostFocus(e)
    End Sub

    Protected Overrides Sub OnValidating(ByVal e As System.ComponentModel.CancelEventArgs)
        If Not String.IsNullOrEmpty(_MandatoryErrorText) And Me.Text.Trim = "" Then
            MsgBox(_MandatoryErrorText, MsgBoxStyle.Exclamation)
            e.Cancel = True
        End If
        MyBase.OnValidating(e)
    End Sub

    ''' <summary>
    ''' A number box takes digits, signs and separators only; a date box digits and separators.
    ''' </summary>
    Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Not Char.IsControl(e.KeyChar) And Not Char.IsDigit(e.KeyChar) Then
            Select Case _InputDataType
                Case TipPodataka.Brojevi
                    If InStr("-+.,", e.KeyChar) = 0 Then e.Handled = True
                Case TipPodataka.Datum
                    If InStr("./-", e.KeyChar) = 0 Then e.Handled = True
            End Select
        End If
        MyBase.OnKeyPress(e)
    End Sub

    Private Sub Formatiraj()
        Select Case _InputDataType
            Case TipPodataka.Brojevi
                If Me.Text.Trim = "" Or Not IsNumeric(Me.Text) Then
                    Me.Text = FormatNumber(_DefaultNumber, _Decimals)
                Else
                    Me.Text = FormatNumber(CDbl(Me.Text), _Decimals)
                End If
            Case TipPodataka.Datum
                If Me.Text.Trim = "" Then
                    Me.Text = ""
                ElseIf IsDate(Me.Text) Then
                    Me.Text = FormatDateTime(CDate(Me.Text), DateFormat.ShortDate)
                Else
                    Beep()
                    Me.Text = ""
                End If
        End Select
    End Sub

End Class
