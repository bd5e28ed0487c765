<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MultiPickForm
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
        Me.components = New System.ComponentModel.Container()
        Me.LV = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cm = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SelektirajgrupuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeselektirajgrupuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeselektirajsveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPrenesi = New System.Windows.Forms.Button()
        Me.cm.SuspendLayout()
        Me.SuspendLayout()
        '
        'LV
        '
        Me.LV.CheckBoxes = True
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.LV.ContextMenuStrip = Me.cm
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(12, 12)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(710, 452)
        Me.LV.TabIndex = 3
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 120
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 200
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 200
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 160
        '
        'cm
        '
        Me.cm.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelektirajgrupuToolStripMenuItem, Me.DeselektirajgrupuToolStripMenuItem, Me.DeselektirajsveToolStripMenuItem})
        Me.cm.Name = "cm"
        Me.cm.Size = New System.Drawing.Size(169, 70)
        '
        'SelektirajgrupuToolStripMenuItem
        '
        Me.SelektirajgrupuToolStripMenuItem.Name = "SelektirajgrupuToolStripMenuItem"
        Me.SelektirajgrupuToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.SelektirajgrupuToolStripMenuItem.Text = "selektirajgrupu"
        '
        'DeselektirajgrupuToolStripMenuItem
        '
        Me.DeselektirajgrupuToolStripMenuItem.Name = "DeselektirajgrupuToolStripMenuItem"
        Me.DeselektirajgrupuToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.DeselektirajgrupuToolStripMenuItem.Text = "deselektirajgrupu"
        '
        'DeselektirajsveToolStripMenuItem
        '
        Me.DeselektirajsveToolStripMenuItem.Name = "DeselektirajsveToolStripMenuItem"
        Me.DeselektirajsveToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.DeselektirajsveToolStripMenuItem.Text = "deselektirajsve"
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 470)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 17
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrenesi
        '
        Me.cmdPrenesi.Location = New System.Drawing.Point(636, 470)
        Me.cmdPrenesi.Name = "cmdPrenesi"
        Me.cmdPrenesi.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrenesi.TabIndex = 18
        Me.cmdPrenesi.Text = "prenesi"
        Me.cmdPrenesi.UseVisualStyleBackColor = True
        '
        'MultiPickForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(734, 508)
        Me.Controls.Add(Me.cmdPrenesi)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.LV)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MultiPickForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MultiPickForm"
        Me.cm.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrenesi As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cm As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SelektirajgrupuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeselektirajgrupuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeselektirajsveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
