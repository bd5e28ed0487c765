<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportCreatorPrint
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportCreatorPrint))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbSin = New System.Windows.Forms.RadioButton()
        Me.rbAna = New System.Windows.Forms.RadioButton()
        Me.lblOdDat = New System.Windows.Forms.Label()
        Me.lblDoDat = New System.Windows.Forms.Label()
        Me.cmdDown = New System.Windows.Forms.Button()
        Me.cmdUp = New System.Windows.Forms.Button()
        Me.LVGrupe = New System.Windows.Forms.ListView()
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtOdDat = New ELTextVS8()
        Me.txtDoDat = New ELTextVS8()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbSin)
        Me.GroupBox2.Controls.Add(Me.rbAna)
        Me.GroupBox2.Location = New System.Drawing.Point(247, 165)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(104, 77)
        Me.GroupBox2.TabIndex = 25
        Me.GroupBox2.TabStop = False
        '
        'rbSin
        '
        Me.rbSin.AutoSize = True
        Me.rbSin.Location = New System.Drawing.Point(16, 43)
        Me.rbSin.Name = "rbSin"
        Me.rbSin.Size = New System.Drawing.Size(49, 17)
        Me.rbSin.TabIndex = 1
        Me.rbSin.Text = "rbSin"
        Me.rbSin.UseVisualStyleBackColor = True
        '
        'rbAna
        '
        Me.rbAna.AutoSize = True
        Me.rbAna.Checked = True
        Me.rbAna.Location = New System.Drawing.Point(16, 20)
        Me.rbAna.Name = "rbAna"
        Me.rbAna.Size = New System.Drawing.Size(54, 17)
        Me.rbAna.TabIndex = 0
        Me.rbAna.TabStop = True
        Me.rbAna.Text = "rbAna"
        Me.rbAna.UseVisualStyleBackColor = True
        '
        'lblOdDat
        '
        Me.lblOdDat.AutoSize = True
        Me.lblOdDat.Location = New System.Drawing.Point(72, 23)
        Me.lblOdDat.Name = "lblOdDat"
        Me.lblOdDat.Size = New System.Drawing.Size(48, 13)
        Me.lblOdDat.TabIndex = 21
        Me.lblOdDat.Text = "lblOdDat"
        '
        'lblDoDat
        '
        Me.lblDoDat.AutoSize = True
        Me.lblDoDat.Location = New System.Drawing.Point(72, 50)
        Me.lblDoDat.Name = "lblDoDat"
        Me.lblDoDat.Size = New System.Drawing.Size(47, 13)
        Me.lblDoDat.TabIndex = 23
        Me.lblDoDat.Text = "lblDoDat"
        '
        'cmdDown
        '
        Me.cmdDown.Image = CType(resources.GetObject("cmdDown.Image"), System.Drawing.Image)
        Me.cmdDown.Location = New System.Drawing.Point(151, 218)
        Me.cmdDown.Name = "cmdDown"
        Me.cmdDown.Size = New System.Drawing.Size(22, 23)
        Me.cmdDown.TabIndex = 29
        Me.cmdDown.Text = "-"
        Me.cmdDown.UseVisualStyleBackColor = True
        '
        'cmdUp
        '
        Me.cmdUp.Enabled = False
        Me.cmdUp.Image = CType(resources.GetObject("cmdUp.Image"), System.Drawing.Image)
        Me.cmdUp.Location = New System.Drawing.Point(151, 189)
        Me.cmdUp.Name = "cmdUp"
        Me.cmdUp.Size = New System.Drawing.Size(22, 23)
        Me.cmdUp.TabIndex = 28
        Me.cmdUp.Text = "-"
        Me.cmdUp.UseVisualStyleBackColor = True
        '
        'LVGrupe
        '
        Me.LVGrupe.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LVGrupe.CheckBoxes = True
        Me.LVGrupe.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader9, Me.ColumnHeader10})
        Me.LVGrupe.FullRowSelect = True
        Me.LVGrupe.GridLines = True
        Me.LVGrupe.HideSelection = False
        Me.LVGrupe.Location = New System.Drawing.Point(15, 98)
        Me.LVGrupe.MultiSelect = False
        Me.LVGrupe.Name = "LVGrupe"
        Me.LVGrupe.Size = New System.Drawing.Size(134, 144)
        Me.LVGrupe.TabIndex = 27
        Me.LVGrupe.UseCompatibleStateImageBehavior = False
        Me.LVGrupe.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Width = 20
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Width = 90
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 278)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 30
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(296, 278)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 31
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtOdDat)
        Me.GroupBox1.Controls.Add(Me.lblDoDat)
        Me.GroupBox1.Controls.Add(Me.lblOdDat)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.cmdDown)
        Me.GroupBox1.Controls.Add(Me.txtDoDat)
        Me.GroupBox1.Controls.Add(Me.cmdUp)
        Me.GroupBox1.Controls.Add(Me.LVGrupe)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(370, 260)
        Me.GroupBox1.TabIndex = 32
        Me.GroupBox1.TabStop = False
        '
        'txtOdDat
        '
        Me.txtOdDat.DefaultNumber = 0R
        Me.txtOdDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOdDat.InputDataType = ELTextVS8.TipPodataka.Datum
        Me.txtOdDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOdDat.Location = New System.Drawing.Point(151, 20)
        Me.txtOdDat.MandatoryErrorText = Nothing
        Me.txtOdDat.MaxLength = 16
        Me.txtOdDat.Name = "txtOdDat"
        Me.txtOdDat.Size = New System.Drawing.Size(93, 21)
        Me.txtOdDat.TabIndex = 22
        Me.txtOdDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDoDat
        '
        Me.txtDoDat.DefaultNumber = 0R
        Me.txtDoDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDoDat.InputDataType = ELTextVS8.TipPodataka.Datum
        Me.txtDoDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDoDat.Location = New System.Drawing.Point(151, 47)
        Me.txtDoDat.MandatoryErrorText = Nothing
        Me.txtDoDat.MaxLength = 16
        Me.txtDoDat.Name = "txtDoDat"
        Me.txtDoDat.Size = New System.Drawing.Size(93, 21)
        Me.txtDoDat.TabIndex = 24
        Me.txtDoDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ReportCreatorPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(394, 313)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdExit)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ReportCreatorPrint"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ReportCreatorPrint"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbSin As System.Windows.Forms.RadioButton
    Friend WithEvents rbAna As System.Windows.Forms.RadioButton
    Friend WithEvents txtOdDat As ELTextVS8
    Friend WithEvents txtDoDat As ELTextVS8
    Friend WithEvents lblOdDat As System.Windows.Forms.Label
    Friend WithEvents lblDoDat As System.Windows.Forms.Label
    Friend WithEvents cmdDown As System.Windows.Forms.Button
    Friend WithEvents cmdUp As System.Windows.Forms.Button
    Friend WithEvents LVGrupe As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
