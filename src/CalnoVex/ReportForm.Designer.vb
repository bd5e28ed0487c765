<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cw = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.cmdDirectPrint = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'cw
        '
        Me.cw.ActiveViewIndex = -1
        Me.cw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cw.Cursor = System.Windows.Forms.Cursors.Default
        Me.cw.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cw.EnableDrillDown = False
        Me.cw.Location = New System.Drawing.Point(0, 0)
        Me.cw.Name = "cw"
        Me.cw.SelectionFormula = ""
        Me.cw.ShowCloseButton = False
        Me.cw.ShowGotoPageButton = False
        Me.cw.ShowRefreshButton = False
        Me.cw.Size = New System.Drawing.Size(812, 653)
        Me.cw.TabIndex = 0
        Me.cw.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
        Me.cw.ViewTimeSelectionFormula = ""
        '
        'Button1
        '
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.Location = New System.Drawing.Point(492, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(58, 20)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "izlaz"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'cmdDirectPrint
        '
        Me.cmdDirectPrint.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdDirectPrint.Location = New System.Drawing.Point(392, 5)
        Me.cmdDirectPrint.Name = "cmdDirectPrint"
        Me.cmdDirectPrint.Size = New System.Drawing.Size(82, 20)
        Me.cmdDirectPrint.TabIndex = 2
        Me.cmdDirectPrint.Text = "Direct Print"
        Me.cmdDirectPrint.UseVisualStyleBackColor = True
        '
        'ReportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Button1
        Me.ClientSize = New System.Drawing.Size(812, 653)
        Me.Controls.Add(Me.cmdDirectPrint)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.cw)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.MinimizeBox = False
        Me.Name = "ReportForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Izvještaji"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cw As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cmdDirectPrint As System.Windows.Forms.Button
End Class
