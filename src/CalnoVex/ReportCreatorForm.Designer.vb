<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportCreatorForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportCreatorForm))
        Me.LV = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdModify = New System.Windows.Forms.Button()
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.TV = New System.Windows.Forms.TreeView()
        Me.cm = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NewrecapToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewgroupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewkontoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ModifyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PN = New System.Windows.Forms.Panel()
        Me.lblHelp = New System.Windows.Forms.Label()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.lblReportName = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.txtReportName = New CalnoVex.ELTextVS8()
        Me.cm.SuspendLayout()
        Me.PN.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LV
        '
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(12, 12)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(605, 478)
        Me.LV.TabIndex = 3
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 575
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(636, 462)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 21
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(636, 430)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 20
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdDelete.Location = New System.Drawing.Point(636, 387)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(86, 26)
        Me.cmdDelete.TabIndex = 19
        Me.cmdDelete.Text = "delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdModify
        '
        Me.cmdModify.Location = New System.Drawing.Point(636, 355)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(86, 26)
        Me.cmdModify.TabIndex = 18
        Me.cmdModify.Text = "modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Location = New System.Drawing.Point(636, 323)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(86, 26)
        Me.cmdNew.TabIndex = 17
        Me.cmdNew.Text = "new"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'TV
        '
        Me.TV.ContextMenuStrip = Me.cm
        Me.TV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TV.HideSelection = False
        Me.TV.LabelEdit = True
        Me.TV.Location = New System.Drawing.Point(3, 36)
        Me.TV.Name = "TV"
        Me.TV.Size = New System.Drawing.Size(597, 417)
        Me.TV.TabIndex = 22
        '
        'cm
        '
        Me.cm.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewrecapToolStripMenuItem, Me.NewgroupToolStripMenuItem, Me.NewkontoToolStripMenuItem, Me.ToolStripMenuItem1, Me.ModifyToolStripMenuItem, Me.ToolStripMenuItem2, Me.DeleteToolStripMenuItem})
        Me.cm.Name = "cm"
        Me.cm.Size = New System.Drawing.Size(134, 126)
        '
        'NewrecapToolStripMenuItem
        '
        Me.NewrecapToolStripMenuItem.Image = CType(resources.GetObject("NewrecapToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NewrecapToolStripMenuItem.Name = "NewrecapToolStripMenuItem"
        Me.NewrecapToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.NewrecapToolStripMenuItem.Text = "newrecap"
        '
        'NewgroupToolStripMenuItem
        '
        Me.NewgroupToolStripMenuItem.Image = CType(resources.GetObject("NewgroupToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NewgroupToolStripMenuItem.Name = "NewgroupToolStripMenuItem"
        Me.NewgroupToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.NewgroupToolStripMenuItem.Text = "newgroup"
        '
        'NewkontoToolStripMenuItem
        '
        Me.NewkontoToolStripMenuItem.Image = CType(resources.GetObject("NewkontoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NewkontoToolStripMenuItem.Name = "NewkontoToolStripMenuItem"
        Me.NewkontoToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.NewkontoToolStripMenuItem.Text = "newkonto"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(130, 6)
        '
        'ModifyToolStripMenuItem
        '
        Me.ModifyToolStripMenuItem.Image = CType(resources.GetObject("ModifyToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ModifyToolStripMenuItem.Name = "ModifyToolStripMenuItem"
        Me.ModifyToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.ModifyToolStripMenuItem.Text = "modify"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(130, 6)
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Image = CType(resources.GetObject("DeleteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.DeleteToolStripMenuItem.Text = "delete"
        '
        'PN
        '
        Me.PN.Controls.Add(Me.lblHelp)
        Me.PN.Controls.Add(Me.lblCode)
        Me.PN.Controls.Add(Me.TV)
        Me.PN.Controls.Add(Me.lblReportName)
        Me.PN.Controls.Add(Me.txtReportName)
        Me.PN.Location = New System.Drawing.Point(2, 107)
        Me.PN.Name = "PN"
        Me.PN.Size = New System.Drawing.Size(605, 478)
        Me.PN.TabIndex = 23
        Me.PN.Visible = False
        '
        'lblHelp
        '
        Me.lblHelp.AutoSize = True
        Me.lblHelp.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblHelp.Location = New System.Drawing.Point(6, 459)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(38, 13)
        Me.lblHelp.TabIndex = 23
        Me.lblHelp.Text = "lblHelp"
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblCode.Location = New System.Drawing.Point(532, 12)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(42, 13)
        Me.lblCode.TabIndex = 3
        Me.lblCode.Text = "lblCode"
        Me.lblCode.Visible = False
        '
        'lblReportName
        '
        Me.lblReportName.AutoSize = True
        Me.lblReportName.Location = New System.Drawing.Point(3, 12)
        Me.lblReportName.Name = "lblReportName"
        Me.lblReportName.Size = New System.Drawing.Size(77, 13)
        Me.lblReportName.TabIndex = 0
        Me.lblReportName.Text = "lblReportName"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.ImageLocation = ""
        Me.PictureBox1.Location = New System.Drawing.Point(654, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 24
        Me.PictureBox1.TabStop = False
        '
        'txtReportName
        '
        Me.txtReportName.DefaultNumber = 0R
        Me.txtReportName.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtReportName.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtReportName.LeaveFocusColor = System.Drawing.Color.White
        Me.txtReportName.Location = New System.Drawing.Point(109, 9)
        Me.txtReportName.MandatoryErrorText = Nothing
        Me.txtReportName.MaxLength = 128
        Me.txtReportName.Name = "txtReportName"
        Me.txtReportName.Size = New System.Drawing.Size(491, 21)
        Me.txtReportName.TabIndex = 1
        '
        'ReportCreatorForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(734, 508)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.PN)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdModify)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.LV)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ReportCreatorForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ReportCreatorForm"
        Me.cm.ResumeLayout(False)
        Me.PN.ResumeLayout(False)
        Me.PN.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdModify As System.Windows.Forms.Button
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents TV As System.Windows.Forms.TreeView
    Friend WithEvents PN As System.Windows.Forms.Panel
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents lblReportName As System.Windows.Forms.Label
    Friend WithEvents txtReportName As CalnoVex.ELTextVS8
    Friend WithEvents cm As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NewrecapToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ModifyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewgroupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewkontoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblHelp As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As PictureBox
End Class
