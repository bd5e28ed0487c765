' Holds the form's per-instance state, builds its controls in the constructor, and releases
' designer components on disposal.
Partial Public Class TenderSingleForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim MyReadOnly As Boolean = False
    Dim MyID As Integer = 0
    Dim MyOstaloID As Integer = 0
    ''' <summary>
    ''' Initialized from resource 226 when the instance is created, before the constructor runs.
    ''' </summary>
    Dim MyNijeDefinirano As String = JeziciStuff.LoadRes(226)
    Dim MyPosiljalac As String = ""
    Dim MyIzbornik As Integer = 0
    Dim MyLoadingMonitoring As Boolean = True
    Dim MyImaSlika As Boolean = False
    Dim MyKNS As String = "<-KNS "
    Dim myIDKvartal As Integer = -1

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only when disposing is True.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Inside Finally, so base disposal runs even if releasing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
