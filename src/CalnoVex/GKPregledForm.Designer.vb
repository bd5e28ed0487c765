<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GKPregledForm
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
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbfDoDat = New System.Windows.Forms.Label()
        Me.lbfOdDat = New System.Windows.Forms.Label()
        Me.cmdTrazi = New System.Windows.Forms.Button()
        Me.txfDoDat = New ELTextVS8()
        Me.txfOdDat = New ELTextVS8()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DG
        '
        Me.DG.AllowUserToAddRows = False
        Me.DG.AllowUserToDeleteRows = False
        Me.DG.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Location = New System.Drawing.Point(12, 81)
        Me.DG.MultiSelect = False
        Me.DG.Name = "DG"
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(710, 415)
        Me.DG.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.cmdTrazi)
        Me.GroupBox1.Controls.Add(Me.lbfDoDat)
        Me.GroupBox1.Controls.Add(Me.lbfOdDat)
        Me.GroupBox1.Controls.Add(Me.txfDoDat)
        Me.GroupBox1.Controls.Add(Me.txfOdDat)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(710, 71)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'lbfDoDat
        '
        Me.lbfDoDat.AutoSize = True
        Me.lbfDoDat.Location = New System.Drawing.Point(18, 46)
        Me.lbfDoDat.Name = "lbfDoDat"
        Me.lbfDoDat.Size = New System.Drawing.Size(49, 13)
        Me.lbfDoDat.TabIndex = 54
        Me.lbfDoDat.Text = "lbfDoDat"
        '
        'lbfOdDat
        '
        Me.lbfOdDat.AutoSize = True
        Me.lbfOdDat.Location = New System.Drawing.Point(18, 18)
        Me.lbfOdDat.Name = "lbfOdDat"
        Me.lbfOdDat.Size = New System.Drawing.Size(50, 13)
        Me.lbfOdDat.TabIndex = 53
        Me.lbfOdDat.Text = "lbfOdDat"
        '
        'cmdTrazi
        '
        Me.cmdTrazi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdTrazi.Location = New System.Drawing.Point(619, 21)
        Me.cmdTrazi.Name = "cmdTrazi"
        Me.cmdTrazi.Size = New System.Drawing.Size(75, 38)
        Me.cmdTrazi.TabIndex = 55
        Me.cmdTrazi.Text = ">"
        Me.cmdTrazi.UseVisualStyleBackColor = True
        '
        'txfDoDat
        '
        Me.txfDoDat.DefaultNumber = 0R
        Me.txfDoDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txfDoDat.InputDataType = ELTextVS8.TipPodataka.Datum
        Me.txfDoDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txfDoDat.Location = New System.Drawing.Point(102, 43)
        Me.txfDoDat.MandatoryErrorText = Nothing
        Me.txfDoDat.MaxLength = 64
        Me.txfDoDat.Name = "txfDoDat"
        Me.txfDoDat.Size = New System.Drawing.Size(132, 21)
        Me.txfDoDat.TabIndex = 52
        Me.txfDoDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txfOdDat
        '
        Me.txfOdDat.DefaultNumber = 0R
        Me.txfOdDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txfOdDat.InputDataType = ELTextVS8.TipPodataka.Datum
        Me.txfOdDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txfOdDat.Location = New System.Drawing.Point(102, 15)
        Me.txfOdDat.MandatoryErrorText = Nothing
        Me.txfOdDat.MaxLength = 64
        Me.txfOdDat.Name = "txfOdDat"
        Me.txfOdDat.Size = New System.Drawing.Size(132, 21)
        Me.txfOdDat.TabIndex = 51
        Me.txfOdDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GKPregledForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(734, 508)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.DG)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GKPregledForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GKPregledForm"
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DG As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbfDoDat As System.Windows.Forms.Label
    Friend WithEvents lbfOdDat As System.Windows.Forms.Label
    Friend WithEvents txfDoDat As CalnoVex.ELTextVS8
    Friend WithEvents txfOdDat As CalnoVex.ELTextVS8
    Friend WithEvents cmdTrazi As System.Windows.Forms.Button
End Class
