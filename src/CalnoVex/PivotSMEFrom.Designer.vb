<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PivotSMEFrom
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PivotSMEFrom))
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.PG = New DevExpress.XtraPivotGrid.PivotGridControl()
        Me.colContract = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colType = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colValue = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PrintGControl = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.cmdEUR = New System.Windows.Forms.Button()
        CType(Me.PG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintGControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintableComponentLink1.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 530)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 7
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.Location = New System.Drawing.Point(694, 530)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 6
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'PG
        '
        Me.PG.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PG.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {Me.colContract, Me.colType, Me.colValue})
        Me.PG.Location = New System.Drawing.Point(12, 11)
        Me.PG.Name = "PG"
        Me.PG.Size = New System.Drawing.Size(768, 513)
        Me.PG.TabIndex = 5
        '
        'colContract
        '
        Me.colContract.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.colContract.AreaIndex = 0
        Me.colContract.FieldName = "Contract"
        Me.colContract.Name = "colContract"
        Me.colContract.Width = 178
        '
        'colType
        '
        Me.colType.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.colType.AreaIndex = 0
        Me.colType.FieldName = "Type"
        Me.colType.Name = "colType"
        '
        'colValue
        '
        Me.colValue.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.colValue.AreaIndex = 0
        Me.colValue.CellFormat.FormatString = "n2"
        Me.colValue.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colValue.FieldName = "Value"
        Me.colValue.Name = "colValue"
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
        'cmdEUR
        '
        Me.cmdEUR.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdEUR.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdEUR.Location = New System.Drawing.Point(104, 530)
        Me.cmdEUR.Name = "cmdEUR"
        Me.cmdEUR.Size = New System.Drawing.Size(86, 26)
        Me.cmdEUR.TabIndex = 8
        Me.cmdEUR.Text = "EUR"
        Me.cmdEUR.UseVisualStyleBackColor = True
        '
        'PivotSMEFrom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.cmdEUR)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.PG)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PivotSMEFrom"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "PivotSMEFrom"
        CType(Me.PG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintGControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintableComponentLink1.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents cmdExit As Button
    Friend WithEvents cmdPrint As Button
    Friend WithEvents PG As DevExpress.XtraPivotGrid.PivotGridControl
    Friend WithEvents colContract As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colType As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colValue As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PrintGControl As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents PrintableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents cmdEUR As Button
End Class
