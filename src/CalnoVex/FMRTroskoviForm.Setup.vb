' Builds the form: the constructor sizes it to almost fill the primary screen and centres
' GroupBox1 over LV's area, and Load then calls its setup helpers in a fixed order.
Partial Public Class FMRTroskoviForm
    Inherits System.Windows.Forms.Form

    Dim MyReadOnly As Boolean = False
    Dim MyPosiljalac As String = ""

    Private Sub FMRTroskoviForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Resursi()
        PopulateCBOSOE()
        UserRights()
        DefaultDates()
        PopulateCBOValuta()
    End Sub

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        PostaviVelicinuForme()

    End Sub

    Private Sub PostaviVelicinuForme()

        ' The size is taken from the working area, which excludes the taskbar, minus fixed margins
        ' of 40 and 100 pixels.
        Me.Width = Screen.PrimaryScreen.WorkingArea.Width - 40
        Me.Height = Screen.PrimaryScreen.WorkingArea.Height - 100

        Me.StartPosition = FormStartPosition.CenterScreen
        ' Offsets are half the size difference. With LV at 800x600 and GroupBox1 at 400x200, this
        ' gives (200, 200). CInt rounds halves to even, so 100.5 becomes 100.
        Dim XXX As Integer = LV.Width - GroupBox1.Width
        XXX = CInt(XXX / 2)
        Dim YYY As Integer = LV.Height - GroupBox1.Height
        YYY = CInt((YYY) / 2)
        Me.GroupBox1.Location = New Point(XXX, YYY)

    End Sub


End Class
