<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PivotForm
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PivotForm))
        Me.PG = New DevExpress.XtraPivotGrid.PivotGridControl
        Me.colPROJEKAT = New DevExpress.XtraPivotGrid.PivotGridField
        Me.colKATEGORIJA = New DevExpress.XtraPivotGrid.PivotGridField
        Me.colTROSAK = New DevExpress.XtraPivotGrid.PivotGridField
        Me.colKOMPONENTA = New DevExpress.XtraPivotGrid.PivotGridField
        Me.colAKTIVNOST = New DevExpress.XtraPivotGrid.PivotGridField
        Me.colPLAN = New DevExpress.XtraPivotGrid.PivotGridField
        Me.colUGOVORENO = New DevExpress.XtraPivotGrid.PivotGridField
        Me.colTENDER = New DevExpress.XtraPivotGrid.PivotGridField
        Me.colIZVOR = New DevExpress.XtraPivotGrid.PivotGridField
        Me.colPARTNER = New DevExpress.XtraPivotGrid.PivotGridField
        Me.colPOTPISAN = New DevExpress.XtraPivotGrid.PivotGridField
        Me.colOstalo1 = New DevExpress.XtraPivotGrid.PivotGridField
        Me.colOstalo2 = New DevExpress.XtraPivotGrid.PivotGridField
        Me.colOstalo3 = New DevExpress.XtraPivotGrid.PivotGridField
        Me.colStatus = New DevExpress.XtraPivotGrid.PivotGridField
        Me.colLokacija = New DevExpress.XtraPivotGrid.PivotGridField
        Me.colKanton = New DevExpress.XtraPivotGrid.PivotGridField
        Me.colZavMjesec = New DevExpress.XtraPivotGrid.PivotGridField
        Me.colZavGodina = New DevExpress.XtraPivotGrid.PivotGridField
        Me.cmdExit = New System.Windows.Forms.Button
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.PrintGControl = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.colObrJed = New DevExpress.XtraPivotGrid.PivotGridField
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
        Me.PG.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {Me.colPROJEKAT, Me.colKATEGORIJA, Me.colTROSAK, Me.colKOMPONENTA, Me.colAKTIVNOST, Me.colPLAN, Me.colUGOVORENO, Me.colTENDER, Me.colIZVOR, Me.colPARTNER, Me.colPOTPISAN, Me.colOstalo1, Me.colOstalo2, Me.colOstalo3, Me.colStatus, Me.colLokacija, Me.colKanton, Me.colZavMjesec, Me.colZavGodina, Me.colObrJed})
        Me.PG.Location = New System.Drawing.Point(12, 12)
        Me.PG.Name = "PG"
        Me.PG.Size = New System.Drawing.Size(768, 513)
        Me.PG.TabIndex = 0
        '
        'colPROJEKAT
        '
        Me.colPROJEKAT.AreaIndex = 4
        Me.colPROJEKAT.FieldName = "PROJEKAT"
        Me.colPROJEKAT.Name = "colPROJEKAT"
        Me.colPROJEKAT.Width = 178
        '
        'colKATEGORIJA
        '
        Me.colKATEGORIJA.AreaIndex = 0
        Me.colKATEGORIJA.FieldName = "KATEGORIJA"
        Me.colKATEGORIJA.Name = "colKATEGORIJA"
        '
        'colTROSAK
        '
        Me.colTROSAK.AreaIndex = 1
        Me.colTROSAK.FieldName = "TROSAK"
        Me.colTROSAK.Name = "colTROSAK"
        '
        'colKOMPONENTA
        '
        Me.colKOMPONENTA.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.colKOMPONENTA.AreaIndex = 0
        Me.colKOMPONENTA.FieldName = "KOMPONENTA"
        Me.colKOMPONENTA.Name = "colKOMPONENTA"
        '
        'colAKTIVNOST
        '
        Me.colAKTIVNOST.AreaIndex = 2
        Me.colAKTIVNOST.FieldName = "AKTIVNOST"
        Me.colAKTIVNOST.Name = "colAKTIVNOST"
        '
        'colPLAN
        '
        Me.colPLAN.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.colPLAN.AreaIndex = 0
        Me.colPLAN.CellFormat.FormatString = "n2"
        Me.colPLAN.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPLAN.FieldName = "PLAN"
        Me.colPLAN.Name = "colPLAN"
        '
        'colUGOVORENO
        '
        Me.colUGOVORENO.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.colUGOVORENO.AreaIndex = 1
        Me.colUGOVORENO.CellFormat.FormatString = "n2"
        Me.colUGOVORENO.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colUGOVORENO.FieldName = "UGOVORENO"
        Me.colUGOVORENO.Name = "colUGOVORENO"
        '
        'colTENDER
        '
        Me.colTENDER.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.colTENDER.AreaIndex = 1
        Me.colTENDER.CellFormat.FormatString = "n2"
        Me.colTENDER.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTENDER.FieldName = "TENDER"
        Me.colTENDER.Name = "colTENDER"
        '
        'colIZVOR
        '
        Me.colIZVOR.AreaIndex = 3
        Me.colIZVOR.FieldName = "IZVOR"
        Me.colIZVOR.Name = "colIZVOR"
        '
        'colPARTNER
        '
        Me.colPARTNER.AreaIndex = 5
        Me.colPARTNER.FieldName = "PARTNER"
        Me.colPARTNER.Name = "colPARTNER"
        '
        'colPOTPISAN
        '
        Me.colPOTPISAN.AreaIndex = 6
        Me.colPOTPISAN.FieldName = "POTPISAN"
        Me.colPOTPISAN.Name = "colPOTPISAN"
        '
        'colOstalo1
        '
        Me.colOstalo1.AreaIndex = 7
        Me.colOstalo1.FieldName = "OSTALO1"
        Me.colOstalo1.Name = "colOstalo1"
        '
        'colOstalo2
        '
        Me.colOstalo2.AreaIndex = 8
        Me.colOstalo2.FieldName = "OSTALO2"
        Me.colOstalo2.Name = "colOstalo2"
        '
        'colOstalo3
        '
        Me.colOstalo3.AreaIndex = 9
        Me.colOstalo3.FieldName = "OSTALO3"
        Me.colOstalo3.Name = "colOstalo3"
        '
        'colStatus
        '
        Me.colStatus.AreaIndex = 10
        Me.colStatus.FieldName = "STATUS"
        Me.colStatus.Name = "colStatus"
        '
        'colLokacija
        '
        Me.colLokacija.AreaIndex = 11
        Me.colLokacija.FieldName = "LOKACIJA"
        Me.colLokacija.Name = "colLokacija"
        '
        'colKanton
        '
        Me.colKanton.AreaIndex = 12
        Me.colKanton.FieldName = "KANTON"
        Me.colKanton.Name = "colKanton"
        '
        'colZavMjesec
        '
        Me.colZavMjesec.AreaIndex = 13
        Me.colZavMjesec.FieldName = "ZAV_MJESEC"
        Me.colZavMjesec.Name = "colZavMjesec"
        '
        'colZavGodina
        '
        Me.colZavGodina.AreaIndex = 14
        Me.colZavGodina.FieldName = "ZAV_GODINA"
        Me.colZavGodina.Name = "colZavGodina"
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 531)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 4
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.Location = New System.Drawing.Point(694, 531)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 3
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
        Me.colObrJed.AreaIndex = 15
        Me.colObrJed.FieldName = "OBRJEDINICA"
        Me.colObrJed.Name = "colObrJed"
        '
        'PivotForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.PG)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "PivotForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PivotForm"
        CType(Me.PG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintGControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintableComponentLink1.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PG As DevExpress.XtraPivotGrid.PivotGridControl
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents colPROJEKAT As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colKATEGORIJA As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colTROSAK As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colKOMPONENTA As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colAKTIVNOST As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colPLAN As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colUGOVORENO As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colTENDER As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colIZVOR As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PrintGControl As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents PrintableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents colPARTNER As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colPOTPISAN As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colOstalo1 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colOstalo2 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colOstalo3 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colStatus As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colLokacija As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colKanton As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colZavMjesec As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colZavGodina As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colObrJed As DevExpress.XtraPivotGrid.PivotGridField

End Class
