<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InfoForm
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
        Me.LV = New System.Windows.Forms.ListView
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader
        Me.lnkDodaj = New System.Windows.Forms.LinkLabel
        Me.lnkRefresh = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'LV
        '
        Me.LV.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LV.BackColor = System.Drawing.SystemColors.Info
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader12})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(4, 4)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.ShowItemToolTips = True
        Me.LV.Size = New System.Drawing.Size(289, 431)
        Me.LV.TabIndex = 26
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Width = 252
        '
        'lnkDodaj
        '
        Me.lnkDodaj.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkDodaj.Location = New System.Drawing.Point(1, 438)
        Me.lnkDodaj.Name = "lnkDodaj"
        Me.lnkDodaj.Size = New System.Drawing.Size(103, 13)
        Me.lnkDodaj.TabIndex = 27
        Me.lnkDodaj.TabStop = True
        Me.lnkDodaj.Text = "lnkDodaj"
        '
        'lnkRefresh
        '
        Me.lnkRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkRefresh.Location = New System.Drawing.Point(248, 438)
        Me.lnkRefresh.Name = "lnkRefresh"
        Me.lnkRefresh.Size = New System.Drawing.Size(45, 13)
        Me.lnkRefresh.TabIndex = 28
        Me.lnkRefresh.TabStop = True
        Me.lnkRefresh.Text = "Refresh"
        Me.lnkRefresh.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'InfoForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(296, 456)
        Me.Controls.Add(Me.lnkRefresh)
        Me.Controls.Add(Me.lnkDodaj)
        Me.Controls.Add(Me.LV)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "InfoForm"
        Me.ShowInTaskbar = False
        Me.Text = "InfoForm"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lnkDodaj As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkRefresh As System.Windows.Forms.LinkLabel
End Class
