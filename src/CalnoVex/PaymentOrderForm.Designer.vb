<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PaymentOrderForm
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
        Me.LV = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.PN = New System.Windows.Forms.Panel()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.lblDatum = New System.Windows.Forms.Label()
        Me.txtDatum = New CalnoVex.ELTextVS8()
        Me.lblPartner = New System.Windows.Forms.LinkLabel()
        Me.txtPartner = New CalnoVex.ELTextVS8()
        Me.lbnPartner = New System.Windows.Forms.Label()
        Me.lblDetails = New System.Windows.Forms.LinkLabel()
        Me.txtDetails = New CalnoVex.ELTextVS8()
        Me.lblMinistar = New System.Windows.Forms.Label()
        Me.txtMinistar = New CalnoVex.ELTextVS8()
        Me.lblIznos = New System.Windows.Forms.Label()
        Me.txtIznos = New CalnoVex.ELTextVS8()
        Me.lblFaktura = New System.Windows.Forms.LinkLabel()
        Me.lblValuta = New System.Windows.Forms.Label()
        Me.txtValuta = New CalnoVex.ELTextVS8()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdModify = New System.Windows.Forms.Button()
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.PN.SuspendLayout()
        Me.SuspendLayout()
        '
        'LV
        '
        Me.LV.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(12, 12)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(800, 400)
        Me.LV.TabIndex = 0
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "ColumnHeader1"
        Me.ColumnHeader1.Width = 60
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "ColumnHeader2"
        Me.ColumnHeader2.Width = 80
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "ColumnHeader3"
        Me.ColumnHeader3.Width = 200
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "ColumnHeader4"
        Me.ColumnHeader4.Width = 260
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "ColumnHeader5"
        Me.ColumnHeader5.Width = 100
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "ColumnHeader6"
        Me.ColumnHeader6.Width = 60
        '
        'PN
        '
        Me.PN.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PN.Controls.Add(Me.lblCode)
        Me.PN.Controls.Add(Me.lblDatum)
        Me.PN.Controls.Add(Me.txtDatum)
        Me.PN.Controls.Add(Me.lblPartner)
        Me.PN.Controls.Add(Me.txtPartner)
        Me.PN.Controls.Add(Me.lbnPartner)
        Me.PN.Controls.Add(Me.lblDetails)
        Me.PN.Controls.Add(Me.txtDetails)
        Me.PN.Controls.Add(Me.lblMinistar)
        Me.PN.Controls.Add(Me.txtMinistar)
        Me.PN.Controls.Add(Me.lblIznos)
        Me.PN.Controls.Add(Me.txtIznos)
        Me.PN.Controls.Add(Me.lblFaktura)
        Me.PN.Controls.Add(Me.lblValuta)
        Me.PN.Controls.Add(Me.txtValuta)
        Me.PN.Location = New System.Drawing.Point(12, 12)
        Me.PN.Name = "PN"
        Me.PN.Size = New System.Drawing.Size(800, 400)
        Me.PN.TabIndex = 1
        Me.PN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PN.Visible = False
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.Location = New System.Drawing.Point(700, 12)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(20, 13)
        Me.lblCode.TabIndex = 2
        Me.lblCode.Text = ""
        '
        'lblDatum
        '
        Me.lblDatum.AutoSize = True
        Me.lblDatum.Location = New System.Drawing.Point(12, 23)
        Me.lblDatum.Name = "lblDatum"
        Me.lblDatum.Size = New System.Drawing.Size(100, 13)
        Me.lblDatum.TabIndex = 3
        Me.lblDatum.Text = "lblDatum"
        '
        'txtDatum
        '
        Me.txtDatum.DefaultNumber = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDatum.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDatum.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDatum.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDatum.Location = New System.Drawing.Point(140, 20)
        Me.txtDatum.Name = "txtDatum"
        Me.txtDatum.Size = New System.Drawing.Size(100, 21)
        Me.txtDatum.TabIndex = 4
        '
        'lblPartner
        '
        Me.lblPartner.AutoSize = True
        Me.lblPartner.Location = New System.Drawing.Point(12, 50)
        Me.lblPartner.Name = "lblPartner"
        Me.lblPartner.Size = New System.Drawing.Size(100, 13)
        Me.lblPartner.TabIndex = 5
        Me.lblPartner.Text = "lblPartner"
        '
        'txtPartner
        '
        Me.txtPartner.DefaultNumber = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPartner.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPartner.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtPartner.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPartner.Location = New System.Drawing.Point(140, 47)
        Me.txtPartner.MaxLength = 10
        Me.txtPartner.Name = "txtPartner"
        Me.txtPartner.Size = New System.Drawing.Size(80, 21)
        Me.txtPartner.TabIndex = 6
        '
        'lbnPartner
        '
        Me.lbnPartner.AutoSize = True
        Me.lbnPartner.Location = New System.Drawing.Point(226, 50)
        Me.lbnPartner.Name = "lbnPartner"
        Me.lbnPartner.Size = New System.Drawing.Size(400, 13)
        Me.lbnPartner.TabIndex = 7
        Me.lbnPartner.Text = ""
        '
        'lblDetails
        '
        Me.lblDetails.AutoSize = True
        Me.lblDetails.Location = New System.Drawing.Point(12, 77)
        Me.lblDetails.Name = "lblDetails"
        Me.lblDetails.Size = New System.Drawing.Size(100, 13)
        Me.lblDetails.TabIndex = 8
        Me.lblDetails.Text = "lblDetails"
        '
        'txtDetails
        '
        Me.txtDetails.DefaultNumber = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDetails.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDetails.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtDetails.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDetails.Location = New System.Drawing.Point(140, 74)
        Me.txtDetails.MaxLength = 255
        Me.txtDetails.Name = "txtDetails"
        Me.txtDetails.Size = New System.Drawing.Size(480, 21)
        Me.txtDetails.TabIndex = 9
        '
        'lblMinistar
        '
        Me.lblMinistar.AutoSize = True
        Me.lblMinistar.Location = New System.Drawing.Point(12, 104)
        Me.lblMinistar.Name = "lblMinistar"
        Me.lblMinistar.Size = New System.Drawing.Size(100, 13)
        Me.lblMinistar.TabIndex = 10
        Me.lblMinistar.Text = "lblMinistar"
        '
        'txtMinistar
        '
        Me.txtMinistar.DefaultNumber = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtMinistar.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtMinistar.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtMinistar.LeaveFocusColor = System.Drawing.Color.White
        Me.txtMinistar.Location = New System.Drawing.Point(140, 101)
        Me.txtMinistar.MaxLength = 128
        Me.txtMinistar.Name = "txtMinistar"
        Me.txtMinistar.Size = New System.Drawing.Size(300, 21)
        Me.txtMinistar.TabIndex = 11
        '
        'lblIznos
        '
        Me.lblIznos.AutoSize = True
        Me.lblIznos.Location = New System.Drawing.Point(12, 131)
        Me.lblIznos.Name = "lblIznos"
        Me.lblIznos.Size = New System.Drawing.Size(100, 13)
        Me.lblIznos.TabIndex = 12
        Me.lblIznos.Text = "lblIznos"
        '
        'txtIznos
        '
        Me.txtIznos.Decimals = 2
        Me.txtIznos.DefaultNumber = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtIznos.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIznos.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtIznos.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIznos.Location = New System.Drawing.Point(140, 128)
        Me.txtIznos.Name = "txtIznos"
        Me.txtIznos.Size = New System.Drawing.Size(120, 21)
        Me.txtIznos.TabIndex = 13
        '
        'lblFaktura
        '
        Me.lblFaktura.AutoSize = True
        Me.lblFaktura.Location = New System.Drawing.Point(266, 131)
        Me.lblFaktura.Name = "lblFaktura"
        Me.lblFaktura.Size = New System.Drawing.Size(100, 13)
        Me.lblFaktura.TabIndex = 14
        Me.lblFaktura.Text = "lblFaktura"
        '
        'lblValuta
        '
        Me.lblValuta.AutoSize = True
        Me.lblValuta.Location = New System.Drawing.Point(12, 158)
        Me.lblValuta.Name = "lblValuta"
        Me.lblValuta.Size = New System.Drawing.Size(100, 13)
        Me.lblValuta.TabIndex = 15
        Me.lblValuta.Text = "lblValuta"
        '
        'txtValuta
        '
        Me.txtValuta.DefaultNumber = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtValuta.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtValuta.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtValuta.LeaveFocusColor = System.Drawing.Color.White
        Me.txtValuta.Location = New System.Drawing.Point(140, 155)
        Me.txtValuta.MaxLength = 4
        Me.txtValuta.Name = "txtValuta"
        Me.txtValuta.Size = New System.Drawing.Size(60, 21)
        Me.txtValuta.TabIndex = 16
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 422)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 17
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDelete.Location = New System.Drawing.Point(542, 422)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(86, 26)
        Me.cmdDelete.TabIndex = 18
        Me.cmdDelete.Text = "delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdModify
        '
        Me.cmdModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdModify.Location = New System.Drawing.Point(634, 422)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(86, 26)
        Me.cmdModify.TabIndex = 19
        Me.cmdModify.Text = "modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdNew.Location = New System.Drawing.Point(726, 422)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(86, 26)
        Me.cmdNew.TabIndex = 20
        Me.cmdNew.Text = "new"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.Location = New System.Drawing.Point(450, 422)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 21
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'PaymentOrderForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(824, 460)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.cmdModify)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.PN)
        Me.Controls.Add(Me.LV)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.KeyPreview = True
        Me.Name = "PaymentOrderForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PaymentOrderForm"
        Me.PN.ResumeLayout(False)
        Me.PN.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PN As System.Windows.Forms.Panel
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents lblDatum As System.Windows.Forms.Label
    Friend WithEvents txtDatum As CalnoVex.ELTextVS8
    Friend WithEvents lblPartner As System.Windows.Forms.LinkLabel
    Friend WithEvents txtPartner As CalnoVex.ELTextVS8
    Friend WithEvents lbnPartner As System.Windows.Forms.Label
    Friend WithEvents lblDetails As System.Windows.Forms.LinkLabel
    Friend WithEvents txtDetails As CalnoVex.ELTextVS8
    Friend WithEvents lblMinistar As System.Windows.Forms.Label
    Friend WithEvents txtMinistar As CalnoVex.ELTextVS8
    Friend WithEvents lblIznos As System.Windows.Forms.Label
    Friend WithEvents txtIznos As CalnoVex.ELTextVS8
    Friend WithEvents lblFaktura As System.Windows.Forms.LinkLabel
    Friend WithEvents lblValuta As System.Windows.Forms.Label
    Friend WithEvents txtValuta As CalnoVex.ELTextVS8
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdModify As System.Windows.Forms.Button
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
End Class
