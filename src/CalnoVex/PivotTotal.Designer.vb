<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PivotTotal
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PivotTotal))
        Me.PG = New DevExpress.XtraPivotGrid.PivotGridControl()
        Me.colPROJEKAT = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colKATEGORIJA = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colTROSAK = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colKOMPONENTA = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colAKTIVNOST = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colPlanirano = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colUGOVORENO = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colAneks = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colUkupno = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colFakturirano = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colPlaceno = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colTENDER = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colPARTNER = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colPOTPISAN = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colOstalo1 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colOstalo2 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colOstalo3 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colStatus = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colLokacija = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colKanton = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colZavMjesec = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colZavGodina = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colObrJedinica = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.PrintGControl = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.cboValuta = New CalnoVex.ELComboVS8()
        Me.lblValuta = New System.Windows.Forms.Label()
        Me.cmdRefresh = New System.Windows.Forms.Button()
        Me.lblNaDan = New System.Windows.Forms.Label()
        Me.txtNaDan = New CalnoVex.ELTextVS8()
        Me.chkDC = New System.Windows.Forms.CheckBox()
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
        Me.PG.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {Me.colPROJEKAT, Me.colKATEGORIJA, Me.colTROSAK, Me.colKOMPONENTA, Me.colAKTIVNOST, Me.colPlanirano, Me.colUGOVORENO, Me.colAneks, Me.colUkupno, Me.colFakturirano, Me.colPlaceno, Me.colTENDER, Me.colPARTNER, Me.colPOTPISAN, Me.colOstalo1, Me.colOstalo2, Me.colOstalo3, Me.colStatus, Me.colLokacija, Me.colKanton, Me.colZavMjesec, Me.colZavGodina, Me.colObrJedinica})
        Me.PG.Location = New System.Drawing.Point(12, 38)
        Me.PG.Name = "PG"
        Me.PG.Size = New System.Drawing.Size(768, 487)
        Me.PG.TabIndex = 1
        '
        'colPROJEKAT
        '
        Me.colPROJEKAT.AreaIndex = 3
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
        'colPlanirano
        '
        Me.colPlanirano.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.colPlanirano.AreaIndex = 0
        Me.colPlanirano.CellFormat.FormatString = "n2"
        Me.colPlanirano.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPlanirano.FieldName = "PLANIRANO"
        Me.colPlanirano.Name = "colPlanirano"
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
        'colAneks
        '
        Me.colAneks.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.colAneks.AreaIndex = 2
        Me.colAneks.CellFormat.FormatString = "n2"
        Me.colAneks.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAneks.FieldName = "ANEKS"
        Me.colAneks.Name = "colAneks"
        '
        'colUkupno
        '
        Me.colUkupno.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.colUkupno.AreaIndex = 3
        Me.colUkupno.CellFormat.FormatString = "n2"
        Me.colUkupno.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colUkupno.FieldName = "UKUPNO"
        Me.colUkupno.Name = "colUkupno"
        '
        'colFakturirano
        '
        Me.colFakturirano.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.colFakturirano.AreaIndex = 4
        Me.colFakturirano.CellFormat.FormatString = "n2"
        Me.colFakturirano.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colFakturirano.FieldName = "FAKTURIRANO"
        Me.colFakturirano.Name = "colFakturirano"
        '
        'colPlaceno
        '
        Me.colPlaceno.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.colPlaceno.AreaIndex = 5
        Me.colPlaceno.CellFormat.FormatString = "n2"
        Me.colPlaceno.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPlaceno.FieldName = "PLACENO"
        Me.colPlaceno.Name = "colPlaceno"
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
        'colPARTNER
        '
        Me.colPARTNER.AreaIndex = 4
        Me.colPARTNER.FieldName = "PARTNER"
        Me.colPARTNER.Name = "colPARTNER"
        '
        'colPOTPISAN
        '
        Me.colPOTPISAN.AreaIndex = 5
        Me.colPOTPISAN.FieldName = "POTPISAN"
        Me.colPOTPISAN.Name = "colPOTPISAN"
        '
        'colOstalo1
        '
        Me.colOstalo1.AreaIndex = 6
        Me.colOstalo1.FieldName = "OSTALO1"
        Me.colOstalo1.Name = "colOstalo1"
        '
        'colOstalo2
        '
        Me.colOstalo2.AreaIndex = 7
        Me.colOstalo2.FieldName = "OSTALO2"
        Me.colOstalo2.Name = "colOstalo2"
        '
        'colOstalo3
        '
        Me.colOstalo3.AreaIndex = 8
        Me.colOstalo3.FieldName = "OSTALO3"
        Me.colOstalo3.Name = "colOstalo3"
        '
        'colStatus
        '
        Me.colStatus.AreaIndex = 9
        Me.colStatus.FieldName = "STATUS"
        Me.colStatus.Name = "colStatus"
        '
        'colLokacija
        '
        Me.colLokacija.AreaIndex = 10
        Me.colLokacija.FieldName = "LOKACIJA"
        Me.colLokacija.Name = "colLokacija"
        '
        'colKanton
        '
        Me.colKanton.AreaIndex = 11
        Me.colKanton.FieldName = "KANTON"
        Me.colKanton.Name = "colKanton"
        '
        'colZavMjesec
        '
        Me.colZavMjesec.AreaIndex = 12
        Me.colZavMjesec.FieldName = "ZAV_MJESEC"
        Me.colZavMjesec.Name = "colZavMjesec"
        '
        'colZavGodina
        '
        Me.colZavGodina.AreaIndex = 13
        Me.colZavGodina.FieldName = "ZAV_GODINA"
        Me.colZavGodina.Name = "colZavGodina"
        '
        'colObrJedinica
        '
        Me.colObrJedinica.AreaIndex = 14
        Me.colObrJedinica.FieldName = "OBRJEDINICA"
        Me.colObrJedinica.Name = "colObrJedinica"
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
        'PrintGControl
        '
        Me.PrintGControl.Links.AddRange(New Object() {Me.PrintableComponentLink1})
        '
        'PrintableComponentLink1
        '
        Me.PrintableComponentLink1.Component = Me.PG
        '
        '
        '
        Me.PrintableComponentLink1.ImageCollection.ImageStream = CType(resources.GetObject("PrintableComponentLink1.ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.PrintableComponentLink1.Landscape = True
        Me.PrintableComponentLink1.Margins = New System.Drawing.Printing.Margins(40, 40, 40, 40)
        Me.PrintableComponentLink1.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PrintableComponentLink1.PrintingSystem = Me.PrintGControl
        Me.PrintableComponentLink1.PrintingSystemBase = Me.PrintGControl
        '
        'cboValuta
        '
        Me.cboValuta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboValuta.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboValuta.FormattingEnabled = True
        Me.cboValuta.LeaveFocusColor = System.Drawing.Color.White
        Me.cboValuta.Location = New System.Drawing.Point(278, 11)
        Me.cboValuta.MaxDropDownItems = 16
        Me.cboValuta.Name = "cboValuta"
        Me.cboValuta.Size = New System.Drawing.Size(93, 21)
        Me.cboValuta.TabIndex = 25
        '
        'lblValuta
        '
        Me.lblValuta.AutoSize = True
        Me.lblValuta.Location = New System.Drawing.Point(225, 14)
        Me.lblValuta.Name = "lblValuta"
        Me.lblValuta.Size = New System.Drawing.Size(47, 13)
        Me.lblValuta.TabIndex = 26
        Me.lblValuta.Text = "lblValuta"
        '
        'cmdRefresh
        '
        Me.cmdRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdRefresh.Location = New System.Drawing.Point(694, 7)
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.Size = New System.Drawing.Size(86, 26)
        Me.cmdRefresh.TabIndex = 24
        Me.cmdRefresh.Text = ">"
        Me.cmdRefresh.UseVisualStyleBackColor = True
        '
        'lblNaDan
        '
        Me.lblNaDan.AutoSize = True
        Me.lblNaDan.Location = New System.Drawing.Point(12, 14)
        Me.lblNaDan.Name = "lblNaDan"
        Me.lblNaDan.Size = New System.Drawing.Size(51, 13)
        Me.lblNaDan.TabIndex = 22
        Me.lblNaDan.Text = "lblNaDan"
        '
        'txtNaDan
        '
        Me.txtNaDan.DefaultNumber = 0R
        Me.txtNaDan.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNaDan.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtNaDan.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNaDan.Location = New System.Drawing.Point(69, 11)
        Me.txtNaDan.MandatoryErrorText = Nothing
        Me.txtNaDan.MaxLength = 16
        Me.txtNaDan.Name = "txtNaDan"
        Me.txtNaDan.Size = New System.Drawing.Size(115, 20)
        Me.txtNaDan.TabIndex = 23
        Me.txtNaDan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkDC
        '
        Me.chkDC.AutoSize = True
        Me.chkDC.Location = New System.Drawing.Point(378, 14)
        Me.chkDC.Name = "chkDC"
        Me.chkDC.Size = New System.Drawing.Size(162, 17)
        Me.chkDC.TabIndex = 27
        Me.chkDC.Text = "Sa Direktnim Plaćanima (DC)"
        Me.chkDC.UseVisualStyleBackColor = True
        '
        'PivotTotal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(794, 568)
        Me.Controls.Add(Me.chkDC)
        Me.Controls.Add(Me.cboValuta)
        Me.Controls.Add(Me.lblValuta)
        Me.Controls.Add(Me.cmdRefresh)
        Me.Controls.Add(Me.lblNaDan)
        Me.Controls.Add(Me.txtNaDan)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.PG)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PivotTotal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PivotTotal"
        CType(Me.PG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintGControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintableComponentLink1.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PG As DevExpress.XtraPivotGrid.PivotGridControl
    Friend WithEvents colPROJEKAT As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colKATEGORIJA As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colTROSAK As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colKOMPONENTA As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colAKTIVNOST As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colUGOVORENO As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colTENDER As DevExpress.XtraPivotGrid.PivotGridField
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
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents PrintGControl As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents PrintableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents colAneks As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colUkupno As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colPlanirano As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colFakturirano As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colPlaceno As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents colObrJedinica As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents cboValuta As CalnoVex.ELComboVS8
    Friend WithEvents lblValuta As System.Windows.Forms.Label
    Friend WithEvents cmdRefresh As System.Windows.Forms.Button
    Friend WithEvents lblNaDan As System.Windows.Forms.Label
    Friend WithEvents txtNaDan As CalnoVex.ELTextVS8
    Friend WithEvents chkDC As CheckBox
End Class
