<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PreknjizavanjeForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LVSa = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.lblSa = New System.Windows.Forms.Label
        Me.LVNa = New System.Windows.Forms.ListView
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.lblNa = New System.Windows.Forms.Label
        Me.cmdExit = New System.Windows.Forms.Button
        Me.cmdSave = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'LVSa
        '
        Me.LVSa.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.LVSa.FullRowSelect = True
        Me.LVSa.GridLines = True
        Me.LVSa.HideSelection = False
        Me.LVSa.Location = New System.Drawing.Point(12, 25)
        Me.LVSa.MultiSelect = False
        Me.LVSa.Name = "LVSa"
        Me.LVSa.Size = New System.Drawing.Size(608, 205)
        Me.LVSa.TabIndex = 3
        Me.LVSa.UseCompatibleStateImageBehavior = False
        Me.LVSa.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 240
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 240
        '
        'lblSa
        '
        Me.lblSa.AutoSize = True
        Me.lblSa.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblSa.Location = New System.Drawing.Point(12, 9)
        Me.lblSa.Name = "lblSa"
        Me.lblSa.Size = New System.Drawing.Size(34, 13)
        Me.lblSa.TabIndex = 4
        Me.lblSa.Text = "lblSa"
        '
        'LVNa
        '
        Me.LVNa.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.LVNa.FullRowSelect = True
        Me.LVNa.GridLines = True
        Me.LVNa.HideSelection = False
        Me.LVNa.Location = New System.Drawing.Point(12, 265)
        Me.LVNa.MultiSelect = False
        Me.LVNa.Name = "LVNa"
        Me.LVNa.Size = New System.Drawing.Size(608, 205)
        Me.LVNa.TabIndex = 5
        Me.LVNa.UseCompatibleStateImageBehavior = False
        Me.LVNa.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 100
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Width = 240
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Width = 240
        '
        'lblNa
        '
        Me.lblNa.AutoSize = True
        Me.lblNa.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblNa.Location = New System.Drawing.Point(12, 249)
        Me.lblNa.Name = "lblNa"
        Me.lblNa.Size = New System.Drawing.Size(34, 13)
        Me.lblNa.TabIndex = 6
        Me.lblNa.Text = "lblNa"
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(15, 479)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 17
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(534, 479)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(86, 26)
        Me.cmdSave.TabIndex = 18
        Me.cmdSave.Text = "save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'PreknjizavanjeForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(632, 517)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.lblNa)
        Me.Controls.Add(Me.LVNa)
        Me.Controls.Add(Me.lblSa)
        Me.Controls.Add(Me.LVSa)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PreknjizavanjeForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PreknjizavanjeForm"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LVSa As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblSa As System.Windows.Forms.Label
    Friend WithEvents LVNa As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblNa As System.Windows.Forms.Label
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
End Class
