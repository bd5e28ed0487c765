<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FifoCalcFrom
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
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.LVKonta = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lblValuta = New System.Windows.Forms.Label()
        Me.GV = New System.Windows.Forms.DataGridView()
        Me.cboValuta = New CalnoVex.ELComboVS8()
        Me.GVPrihodi = New System.Windows.Forms.DataGridView()
        CType(Me.GV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GVPrihodi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdPrint.Location = New System.Drawing.Point(852, 252)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 64
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 251)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 63
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'LVKonta
        '
        Me.LVKonta.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.LVKonta.FullRowSelect = True
        Me.LVKonta.GridLines = True
        Me.LVKonta.HideSelection = False
        Me.LVKonta.Location = New System.Drawing.Point(12, 12)
        Me.LVKonta.MultiSelect = False
        Me.LVKonta.Name = "LVKonta"
        Me.LVKonta.Size = New System.Drawing.Size(926, 230)
        Me.LVKonta.TabIndex = 65
        Me.LVKonta.UseCompatibleStateImageBehavior = False
        Me.LVKonta.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 120
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Width = 770
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Width = 0
        '
        'lblValuta
        '
        Me.lblValuta.AutoSize = True
        Me.lblValuta.Location = New System.Drawing.Point(629, 259)
        Me.lblValuta.Name = "lblValuta"
        Me.lblValuta.Size = New System.Drawing.Size(47, 13)
        Me.lblValuta.TabIndex = 67
        Me.lblValuta.Text = "lblValuta"
        '
        'GV
        '
        Me.GV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GV.Location = New System.Drawing.Point(12, 447)
        Me.GV.Name = "GV"
        Me.GV.Size = New System.Drawing.Size(936, 174)
        Me.GV.TabIndex = 68
        '
        'cboValuta
        '
        Me.cboValuta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboValuta.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboValuta.FormattingEnabled = True
        Me.cboValuta.LeaveFocusColor = System.Drawing.Color.White
        Me.cboValuta.Location = New System.Drawing.Point(723, 256)
        Me.cboValuta.MaxDropDownItems = 16
        Me.cboValuta.Name = "cboValuta"
        Me.cboValuta.Size = New System.Drawing.Size(106, 21)
        Me.cboValuta.TabIndex = 66
        '
        'GVPrihodi
        '
        Me.GVPrihodi.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GVPrihodi.Location = New System.Drawing.Point(12, 284)
        Me.GVPrihodi.Name = "GVPrihodi"
        Me.GVPrihodi.Size = New System.Drawing.Size(936, 157)
        Me.GVPrihodi.TabIndex = 69
        '
        'FifoCalcFrom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(960, 633)
        Me.Controls.Add(Me.GVPrihodi)
        Me.Controls.Add(Me.GV)
        Me.Controls.Add(Me.lblValuta)
        Me.Controls.Add(Me.cboValuta)
        Me.Controls.Add(Me.LVKonta)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdExit)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FifoCalcFrom"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FIFO Calculator"
        CType(Me.GV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GVPrihodi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents LVKonta As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblValuta As System.Windows.Forms.Label
    Friend WithEvents cboValuta As CalnoVex.ELComboVS8
    Friend WithEvents GV As System.Windows.Forms.DataGridView
    Friend WithEvents GVPrihodi As System.Windows.Forms.DataGridView
End Class
