' Stand-in for Crystal Reports' CrystalDecisions.Windows.Forms (CrystalReportViewer, ToolPanelViewType): a plain
' control that shows its report source as text.
Namespace CrystalDecisions.Windows.Forms

    Public Enum ToolPanelViewType
        None
    End Enum

    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.UserControl

        Private WithEvents txt As New System.Windows.Forms.TextBox
        Private mReportSource As Object

        Public Sub New()
            txt.Multiline = True
            txt.ReadOnly = True
            txt.ScrollBars = System.Windows.Forms.ScrollBars.Both
            txt.Dock = System.Windows.Forms.DockStyle.Fill
            Controls.Add(txt)
        End Sub

        Public Property ActiveViewIndex As Integer
        Public Property EnableDrillDown As Boolean = True
        Public Property SelectionFormula As String = ""
        Public Property ViewTimeSelectionFormula As String = ""
        Public Property ShowCloseButton As Boolean = True
        Public Property ShowGotoPageButton As Boolean = True
        Public Property ShowRefreshButton As Boolean = True
        Public Property ToolPanelView As ToolPanelViewType

        ''' <summary>A report, a report wrapper or a file name; the viewer shows its text.</summary>
        Public Property ReportSource() As Object
            Get
                Return mReportSource
            End Get
            Set(ByVal value As Object)
                mReportSource = value
                Dim rpt As Object = value
                If TypeOf rpt Is CrystalDecisions.ReportSource.ICachedReport Then
                    rpt = CType(rpt, CrystalDecisions.ReportSource.ICachedReport).CreateReport
                End If
                If TypeOf rpt Is CrystalDecisions.CrystalReports.Engine.ReportDocument Then
                    txt.Text = CType(rpt, CrystalDecisions.CrystalReports.Engine.ReportDocument).PlainText
                ElseIf rpt Is Nothing Then
                    txt.Text = ""
                Else
                    ' A file name is only shown as its own text here. The Crystal Reports viewer
                    ' would load and render the report at that path.
                    txt.Text = rpt.ToString
                End If
                txt.Select(0, 0)
            End Set
        End Property
    End Class

End Namespace
