Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraPrinting
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PivotPartneri
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PivotPartneri))
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.PG = New DevExpress.XtraPivotGrid.PivotGridControl()
        Me.colPartner = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colKonto = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colValue = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.lblDoDat = New System.Windows.Forms.Label()
        Me.lblOdDat = New System.Windows.Forms.Label()
        Me.cmdGenerate = New System.Windows.Forms.Button()
        Me.PrintGControl = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.cboDatum = New CalnoVex.ELComboVS8()
        Me.txtDoDat = New CalnoVex.ELTextVS8()
        Me.txtOdDat = New CalnoVex.ELTextVS8()
        Me.chkWithDnevna = New System.Windows.Forms.CheckBox()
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
        Me.cmdExit.TabIndex = 6
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.Location = New System.Drawing.Point(694, 530)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 5
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'PG
        '
        Me.PG.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PG.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {Me.colPartner, Me.colKonto, Me.colValue})
        Me.PG.Location = New System.Drawing.Point(12, 66)
        Me.PG.Name = "PG"
        Me.PG.Size = New System.Drawing.Size(768, 459)
        Me.PG.TabIndex = 7
        '
        'colPartner
        '
        Me.colPartner.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.colPartner.AreaIndex = 0
        Me.colPartner.FieldName = "Partner"
        Me.colPartner.Name = "colPartner"
        Me.colPartner.Width = 178
        '
        'colKonto
        '
        Me.colKonto.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.colKonto.AreaIndex = 0
        Me.colKonto.FieldName = "Konto"
        Me.colKonto.Name = "colKonto"
        Me.colKonto.Width = 83
        '
        'colValue
        '
        Me.colValue.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.colValue.AreaIndex = 0
        Me.colValue.CellFormat.FormatString = "n2"
        Me.colValue.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colValue.FieldName = "StanjeKM"
        Me.colValue.Name = "colValue"
        '
        'lblDoDat
        '
        Me.lblDoDat.AutoSize = True
        Me.lblDoDat.Location = New System.Drawing.Point(11, 18)
        Me.lblDoDat.Name = "lblDoDat"
        Me.lblDoDat.Size = New System.Drawing.Size(47, 13)
        Me.lblDoDat.TabIndex = 38
        Me.lblDoDat.Text = "lblDoDat"
        '
        'lblOdDat
        '
        Me.lblOdDat.AutoSize = True
        Me.lblOdDat.Location = New System.Drawing.Point(460, 15)
        Me.lblOdDat.Name = "lblOdDat"
        Me.lblOdDat.Size = New System.Drawing.Size(48, 13)
        Me.lblOdDat.TabIndex = 36
        Me.lblOdDat.Text = "lblOdDat"
        Me.lblOdDat.Visible = False
        '
        'cmdGenerate
        '
        Me.cmdGenerate.Location = New System.Drawing.Point(292, 12)
        Me.cmdGenerate.Name = "cmdGenerate"
        Me.cmdGenerate.Size = New System.Drawing.Size(104, 48)
        Me.cmdGenerate.TabIndex = 41
        Me.cmdGenerate.Text = ">"
        Me.cmdGenerate.UseVisualStyleBackColor = True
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
        Me.PrintableComponentLink1.Margins = New System.Drawing.Printing.Margins(30, 30, 50, 50)
        Me.PrintableComponentLink1.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PrintableComponentLink1.PrintingSystem = Me.PrintGControl
        Me.PrintableComponentLink1.PrintingSystemBase = Me.PrintGControl
        '
        'cboDatum
        '
        Me.cboDatum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDatum.DropDownWidth = 200
        Me.cboDatum.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboDatum.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboDatum.FormattingEnabled = True
        Me.cboDatum.LeaveFocusColor = System.Drawing.Color.White
        Me.cboDatum.Location = New System.Drawing.Point(698, 12)
        Me.cboDatum.Name = "cboDatum"
        Me.cboDatum.Size = New System.Drawing.Size(18, 21)
        Me.cboDatum.TabIndex = 40
        Me.cboDatum.Visible = False
        '
        'txtDoDat
        '
        Me.txtDoDat.DefaultNumber = 0.0R
        Me.txtDoDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDoDat.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDoDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDoDat.Location = New System.Drawing.Point(129, 15)
        Me.txtDoDat.MandatoryErrorText = Nothing
        Me.txtDoDat.MaxLength = 16
        Me.txtDoDat.Name = "txtDoDat"
        Me.txtDoDat.Size = New System.Drawing.Size(115, 21)
        Me.txtDoDat.TabIndex = 39
        Me.txtDoDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOdDat
        '
        Me.txtOdDat.DefaultNumber = 0.0R
        Me.txtOdDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOdDat.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtOdDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOdDat.Location = New System.Drawing.Point(577, 12)
        Me.txtOdDat.MandatoryErrorText = Nothing
        Me.txtOdDat.MaxLength = 16
        Me.txtOdDat.Name = "txtOdDat"
        Me.txtOdDat.Size = New System.Drawing.Size(115, 21)
        Me.txtOdDat.TabIndex = 37
        Me.txtOdDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtOdDat.Visible = False
        '
        'chkWithDnevna
        '
        Me.chkWithDnevna.AutoSize = True
        Me.chkWithDnevna.Location = New System.Drawing.Point(12, 43)
        Me.chkWithDnevna.Name = "chkWithDnevna"
        Me.chkWithDnevna.Size = New System.Drawing.Size(156, 17)
        Me.chkWithDnevna.TabIndex = 42
        Me.chkWithDnevna.Text = "Sa neproknjiženim nalozima"
        Me.chkWithDnevna.UseVisualStyleBackColor = True
        '
        'PivotPartneri
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(794, 568)
        Me.Controls.Add(Me.chkWithDnevna)
        Me.Controls.Add(Me.cmdGenerate)
        Me.Controls.Add(Me.cboDatum)
        Me.Controls.Add(Me.lblDoDat)
        Me.Controls.Add(Me.lblOdDat)
        Me.Controls.Add(Me.txtDoDat)
        Me.Controls.Add(Me.txtOdDat)
        Me.Controls.Add(Me.PG)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PivotPartneri"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PivotPartneri"
        CType(Me.PG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintGControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintableComponentLink1.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents cmdExit As Button
    Friend WithEvents cmdPrint As Button
    Friend WithEvents PG As PivotGridControl
    Friend WithEvents colPartner As PivotGridField
    Friend WithEvents colKonto As PivotGridField
    Friend WithEvents colValue As PivotGridField
    Friend WithEvents cboDatum As ELComboVS8
    Friend WithEvents lblDoDat As Label
    Friend WithEvents lblOdDat As Label
    Friend WithEvents txtDoDat As ELTextVS8
    Friend WithEvents txtOdDat As ELTextVS8
    Friend WithEvents cmdGenerate As Button
    Friend WithEvents PrintGControl As PrintingSystem
    Friend WithEvents PrintableComponentLink1 As PrintableComponentLink
    Friend WithEvents chkWithDnevna As CheckBox
End Class
