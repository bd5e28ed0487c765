<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PivotIzvoriForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PivotIzvoriForm))
        Me.PG = New DevExpress.XtraPivotGrid.PivotGridControl()
        Me.colPROJEKAT = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colUGOVORENO = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colTENDERID = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colIZVOR = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colPARTNER = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colStatus = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colLokacija = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colNAZIV = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colPLACENO = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colRAZLIKA = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colKANTON = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colFond = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colDatum = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colGODINA = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.PrintGControl = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.colObrJed = New DevExpress.XtraPivotGrid.PivotGridField()
        CType(Me.PG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintGControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintableComponentLink1.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PG
        '
        Me.PG.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PG.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {Me.colPROJEKAT, Me.colUGOVORENO, Me.colTENDERID, Me.colIZVOR, Me.colPARTNER, Me.colStatus, Me.colLokacija, Me.colNAZIV, Me.colPLACENO, Me.colRAZLIKA, Me.colKANTON, Me.colFond, Me.colDatum, Me.colGODINA, Me.colObrJed})
        Me.PG.Location = New System.Drawing.Point(12, 12)
        Me.PG.Name = "PG"
        Me.PG.Size = New System.Drawing.Size(768, 513)
        Me.PG.TabIndex = 1
        '
        'colPROJEKAT
        '
        Me.colPROJEKAT.AreaIndex = 0
        Me.colPROJEKAT.FieldName = "PROJEKAT"
        Me.colPROJEKAT.Name = "colPROJEKAT"
        Me.colPROJEKAT.Width = 178
        '
        'colUGOVORENO
        '
        Me.colUGOVORENO.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.colUGOVORENO.AreaIndex = 0
        Me.colUGOVORENO.CellFormat.FormatString = "n2"
        Me.colUGOVORENO.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colUGOVORENO.FieldName = "UGOVORENO"
        Me.colUGOVORENO.Name = "colUGOVORENO"
        '
        'colTENDERID
        '
        Me.colTENDERID.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.colTENDERID.AreaIndex = 0
        Me.colTENDERID.CellFormat.FormatString = "n2"
        Me.colTENDERID.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTENDERID.FieldName = "TENDERID"
        Me.colTENDERID.Name = "colTENDERID"
        '
        'colIZVOR
        '
        Me.colIZVOR.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.colIZVOR.AreaIndex = 0
        Me.colIZVOR.FieldName = "IZVOR"
        Me.colIZVOR.Name = "colIZVOR"
        '
        'colPARTNER
        '
        Me.colPARTNER.AreaIndex = 1
        Me.colPARTNER.FieldName = "PARTNER"
        Me.colPARTNER.Name = "colPARTNER"
        '
        'colStatus
        '
        Me.colStatus.AreaIndex = 2
        Me.colStatus.FieldName = "STATUS"
        Me.colStatus.Name = "colStatus"
        '
        'colLokacija
        '
        Me.colLokacija.AreaIndex = 4
        Me.colLokacija.FieldName = "LOKACIJA"
        Me.colLokacija.Name = "colLokacija"
        '
        'colNAZIV
        '
        Me.colNAZIV.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.colNAZIV.AreaIndex = 1
        Me.colNAZIV.FieldName = "NAZIV"
        Me.colNAZIV.Name = "colNAZIV"
        '
        'colPLACENO
        '
        Me.colPLACENO.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.colPLACENO.AreaIndex = 1
        Me.colPLACENO.CellFormat.FormatString = "n2"
        Me.colPLACENO.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPLACENO.FieldName = "PLACENO"
        Me.colPLACENO.Name = "colPLACENO"
        '
        'colRAZLIKA
        '
        Me.colRAZLIKA.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.colRAZLIKA.AreaIndex = 2
        Me.colRAZLIKA.CellFormat.FormatString = "n2"
        Me.colRAZLIKA.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colRAZLIKA.FieldName = "RAZLIKA"
        Me.colRAZLIKA.Name = "colRAZLIKA"
        '
        'colKANTON
        '
        Me.colKANTON.AreaIndex = 3
        Me.colKANTON.FieldName = "KANTON"
        Me.colKANTON.Name = "colKANTON"
        '
        'colFond
        '
        Me.colFond.AreaIndex = 5
        Me.colFond.FieldName = "FOND"
        Me.colFond.Name = "colFond"
        '
        'colDatum
        '
        Me.colDatum.AreaIndex = 6
        Me.colDatum.FieldName = "DATUM"
        Me.colDatum.Name = "colDatum"
        '
        'colGODINA
        '
        Me.colGODINA.AreaIndex = 7
        Me.colGODINA.FieldName = "GODINA"
        Me.colGODINA.Name = "colGODINA"
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 531)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 6
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.Location = New System.Drawing.Point(694, 531)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 5
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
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
        'colObrJed
        '
        Me.colObrJed.AreaIndex = 8
        Me.colObrJed.FieldName = "OBRJEDINICA"
        Me.colObrJed.Name = "colObrJed"
        '
        'PivotIzvoriForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.PG)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PivotIzvoriForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PivotIzvoriForm"
        CType(Me.PG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintGControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintableComponentLink1.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PG As DevExpress.XtraPivotGrid.PivotGridControl
    Friend WithEvents colPROJEKAT As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colUGOVORENO As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colTENDERID As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colIZVOR As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colPARTNER As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colStatus As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colLokacija As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents PrintGControl As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents PrintableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents colNAZIV As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colPLACENO As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colRAZLIKA As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colKANTON As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colFond As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colDatum As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colGODINA As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colObrJed As DevExpress.XtraPivotGrid.PivotGridField
End Class
