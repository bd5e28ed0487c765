<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BLPivotForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BLPivotForm))
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.PG = New DevExpress.XtraPivotGrid.PivotGridControl()
        Me.PrintGControl = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbBL2 = New System.Windows.Forms.RadioButton()
        Me.rbBL1 = New System.Windows.Forms.RadioButton()
        Me.lblNaDan = New System.Windows.Forms.Label()
        Me.cmdRefresh = New System.Windows.Forms.Button()
        Me.lblProject = New System.Windows.Forms.Label()
        Me.cboProject = New ELComboVS8()
        Me.txtNaDan = New ELTextVS8()
        Me.cboValuta = New ELComboVS8()
        Me.lblValuta = New System.Windows.Forms.Label()
        CType(Me.PG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintGControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintableComponentLink1.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 553)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 6
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.Location = New System.Drawing.Point(819, 553)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 5
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'PG
        '
        Me.PG.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PG.Location = New System.Drawing.Point(12, 51)
        Me.PG.Name = "PG"
        Me.PG.Size = New System.Drawing.Size(893, 496)
        Me.PG.TabIndex = 7
        '
        'PrintGControl
        '
        Me.PrintGControl.Links.AddRange(New Object() {Me.PrintableComponentLink1})
        '
        'PrintableComponentLink1
        '
        Me.PrintableComponentLink1.Component = Me.PG
        Me.PrintableComponentLink1.ImageCollection.ImageStream = CType(resources.GetObject("PrintableComponentLink1.ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.PrintableComponentLink1.Landscape = True
        Me.PrintableComponentLink1.Margins = New System.Drawing.Printing.Margins(40, 40, 40, 40)
        Me.PrintableComponentLink1.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PrintableComponentLink1.PrintingSystem = Me.PrintGControl
        Me.PrintableComponentLink1.PrintingSystemBase = Me.PrintGControl
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbBL2)
        Me.GroupBox1.Controls.Add(Me.rbBL1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(178, 42)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        '
        'rbBL2
        '
        Me.rbBL2.AutoSize = True
        Me.rbBL2.Location = New System.Drawing.Point(77, 17)
        Me.rbBL2.Name = "rbBL2"
        Me.rbBL2.Size = New System.Drawing.Size(46, 17)
        Me.rbBL2.TabIndex = 1
        Me.rbBL2.Text = "BL-2"
        Me.rbBL2.UseVisualStyleBackColor = True
        '
        'rbBL1
        '
        Me.rbBL1.AutoSize = True
        Me.rbBL1.Checked = True
        Me.rbBL1.Location = New System.Drawing.Point(14, 17)
        Me.rbBL1.Name = "rbBL1"
        Me.rbBL1.Size = New System.Drawing.Size(46, 17)
        Me.rbBL1.TabIndex = 0
        Me.rbBL1.TabStop = True
        Me.rbBL1.Text = "BL-1"
        Me.rbBL1.UseVisualStyleBackColor = True
        '
        'lblNaDan
        '
        Me.lblNaDan.AutoSize = True
        Me.lblNaDan.Location = New System.Drawing.Point(419, 18)
        Me.lblNaDan.Name = "lblNaDan"
        Me.lblNaDan.Size = New System.Drawing.Size(49, 13)
        Me.lblNaDan.TabIndex = 9
        Me.lblNaDan.Text = "lblNaDan"
        '
        'cmdRefresh
        '
        Me.cmdRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdRefresh.Location = New System.Drawing.Point(819, 15)
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.Size = New System.Drawing.Size(86, 26)
        Me.cmdRefresh.TabIndex = 11
        Me.cmdRefresh.Text = ">"
        Me.cmdRefresh.UseVisualStyleBackColor = True
        '
        'lblProject
        '
        Me.lblProject.AutoSize = True
        Me.lblProject.Location = New System.Drawing.Point(208, 18)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(51, 13)
        Me.lblProject.TabIndex = 12
        Me.lblProject.Text = "lblProject"
        '
        'cboProject
        '
        Me.cboProject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProject.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboProject.FormattingEnabled = True
        Me.cboProject.LeaveFocusColor = System.Drawing.Color.White
        Me.cboProject.Location = New System.Drawing.Point(274, 15)
        Me.cboProject.MaxDropDownItems = 16
        Me.cboProject.Name = "cboProject"
        Me.cboProject.Size = New System.Drawing.Size(115, 21)
        Me.cboProject.TabIndex = 13
        '
        'txtNaDan
        '
        Me.txtNaDan.DefaultNumber = CType(0.0R, Double)
        Me.txtNaDan.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNaDan.InputDataType = ELTextVS8.TipPodataka.Datum
        Me.txtNaDan.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNaDan.Location = New System.Drawing.Point(474, 16)
        Me.txtNaDan.MandatoryErrorText = Nothing
        Me.txtNaDan.MaxLength = 16
        Me.txtNaDan.Name = "txtNaDan"
        Me.txtNaDan.Size = New System.Drawing.Size(115, 21)
        Me.txtNaDan.TabIndex = 10
        Me.txtNaDan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboValuta
        '
        Me.cboValuta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboValuta.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboValuta.FormattingEnabled = True
        Me.cboValuta.LeaveFocusColor = System.Drawing.Color.White
        Me.cboValuta.Location = New System.Drawing.Point(685, 16)
        Me.cboValuta.MaxDropDownItems = 16
        Me.cboValuta.Name = "cboValuta"
        Me.cboValuta.Size = New System.Drawing.Size(93, 21)
        Me.cboValuta.TabIndex = 20
        '
        'lblValuta
        '
        Me.lblValuta.AutoSize = True
        Me.lblValuta.Location = New System.Drawing.Point(632, 18)
        Me.lblValuta.Name = "lblValuta"
        Me.lblValuta.Size = New System.Drawing.Size(47, 13)
        Me.lblValuta.TabIndex = 21
        Me.lblValuta.Text = "lblValuta"
        '
        'BLPivotForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(917, 591)
        Me.Controls.Add(Me.cboValuta)
        Me.Controls.Add(Me.lblValuta)
        Me.Controls.Add(Me.lblProject)
        Me.Controls.Add(Me.cboProject)
        Me.Controls.Add(Me.cmdRefresh)
        Me.Controls.Add(Me.lblNaDan)
        Me.Controls.Add(Me.txtNaDan)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PG)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BLPivotForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BLPivotForm"
        CType(Me.PG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintGControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintableComponentLink1.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents PG As DevExpress.XtraPivotGrid.PivotGridControl
    Friend WithEvents PrintGControl As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents PrintableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbBL2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbBL1 As System.Windows.Forms.RadioButton
    Friend WithEvents lblNaDan As Label
    Friend WithEvents txtNaDan As ELTextVS8
    Friend WithEvents cmdRefresh As Button
    Friend WithEvents lblProject As Label
    Friend WithEvents cboProject As ELComboVS8
    Friend WithEvents cboValuta As ELComboVS8
    Friend WithEvents lblValuta As Label
End Class
