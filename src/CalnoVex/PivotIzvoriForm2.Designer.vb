<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PivotIzvoriForm2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PivotIzvoriForm2))
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.PG = New DevExpress.XtraPivotGrid.PivotGridControl()
        Me.colCATEGORY = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colEXPENDITURE = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colCOMPONENT = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colACTIVITY = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colAMOUNT = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colSource = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colYear = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PrintGControl = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.colPROJECT = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colAmountEUR = New DevExpress.XtraPivotGrid.PivotGridField()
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
        Me.cmdExit.TabIndex = 9
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.Location = New System.Drawing.Point(694, 530)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 8
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'PG
        '
        Me.PG.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PG.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {Me.colCATEGORY, Me.colEXPENDITURE, Me.colCOMPONENT, Me.colACTIVITY, Me.colAMOUNT, Me.colSource, Me.colYear, Me.colPROJECT, Me.colAmountEUR})
        Me.PG.Location = New System.Drawing.Point(12, 11)
        Me.PG.Name = "PG"
        Me.PG.Size = New System.Drawing.Size(768, 513)
        Me.PG.TabIndex = 7
        '
        'colCATEGORY
        '
        Me.colCATEGORY.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.colCATEGORY.AreaIndex = 0
        Me.colCATEGORY.Caption = "Category"
        Me.colCATEGORY.FieldName = "CATEGORY"
        Me.colCATEGORY.Name = "colCATEGORY"
        Me.colCATEGORY.Width = 178
        '
        'colEXPENDITURE
        '
        Me.colEXPENDITURE.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.colEXPENDITURE.AreaIndex = 1
        Me.colEXPENDITURE.Caption = "Expenditure"
        Me.colEXPENDITURE.FieldName = "EXPENDITURE"
        Me.colEXPENDITURE.Name = "colEXPENDITURE"
        '
        'colCOMPONENT
        '
        Me.colCOMPONENT.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.colCOMPONENT.AreaIndex = 2
        Me.colCOMPONENT.Caption = "Component"
        Me.colCOMPONENT.FieldName = "COMPONENT"
        Me.colCOMPONENT.Name = "colCOMPONENT"
        '
        'colACTIVITY
        '
        Me.colACTIVITY.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.colACTIVITY.AreaIndex = 3
        Me.colACTIVITY.Caption = "Activity"
        Me.colACTIVITY.FieldName = "ACTIVITY"
        Me.colACTIVITY.Name = "colACTIVITY"
        '
        'colAMOUNT
        '
        Me.colAMOUNT.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.colAMOUNT.AreaIndex = 0
        Me.colAMOUNT.Caption = "BAM"
        Me.colAMOUNT.CellFormat.FormatString = "n2"
        Me.colAMOUNT.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAMOUNT.FieldName = "AMOUNT_KM"
        Me.colAMOUNT.Name = "colAMOUNT"
        '
        'colSource
        '
        Me.colSource.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.colSource.AreaIndex = 0
        Me.colSource.Caption = "Source"
        Me.colSource.FieldName = "SOURCE"
        Me.colSource.Name = "colSource"
        '
        'colYear
        '
        Me.colYear.AreaIndex = 0
        Me.colYear.Caption = "Year"
        Me.colYear.FieldName = "YEAR"
        Me.colYear.Name = "colYear"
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
        'colPROJECT
        '
        Me.colPROJECT.AreaIndex = 1
        Me.colPROJECT.Caption = "Project"
        Me.colPROJECT.FieldName = "PROJECT"
        Me.colPROJECT.Name = "colPROJECT"
        '
        'colAmountEUR
        '
        Me.colAmountEUR.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.colAmountEUR.AreaIndex = 1
        Me.colAmountEUR.Caption = "EUR"
        Me.colAmountEUR.CellFormat.FormatString = "n2"
        Me.colAmountEUR.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAmountEUR.FieldName = "AMOUNT_EUR"
        Me.colAmountEUR.Name = "colAmountEUR"
        '
        'PivotIzvoriForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.PG)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PivotIzvoriForm2"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PivotIzvoriForm2"
        CType(Me.PG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintGControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintableComponentLink1.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents PG As DevExpress.XtraPivotGrid.PivotGridControl
    Friend WithEvents colCATEGORY As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colEXPENDITURE As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colCOMPONENT As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colACTIVITY As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colAMOUNT As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colSource As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colYear As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PrintGControl As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents PrintableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents colPROJECT As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colAmountEUR As DevExpress.XtraPivotGrid.PivotGridField
End Class
