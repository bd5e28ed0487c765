<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WebOglasiForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WebOglasiForm))
        Me.LB = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LV = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdModify = New System.Windows.Forms.Button()
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PN = New System.Windows.Forms.Panel()
        Me.lblObjavljenU = New System.Windows.Forms.Label()
        Me.txtObjavljenU = New ELTextVS8()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.cmdBlue = New System.Windows.Forms.Button()
        Me.cmdRed = New System.Windows.Forms.Button()
        Me.cmdGreen = New System.Windows.Forms.Button()
        Me.cmdX = New System.Windows.Forms.Button()
        Me.cmdU = New System.Windows.Forms.Button()
        Me.cmdI = New System.Windows.Forms.Button()
        Me.cmdB = New System.Windows.Forms.Button()
        Me.txtTekstLoc = New System.Windows.Forms.RichTextBox()
        Me.txtTekstEng = New System.Windows.Forms.RichTextBox()
        Me.lblTekstLoc = New System.Windows.Forms.Label()
        Me.lblTekstEng = New System.Windows.Forms.Label()
        Me.lblTraje = New System.Windows.Forms.Label()
        Me.txtTraje = New ELTextVS8()
        Me.lblTitleLoc = New System.Windows.Forms.Label()
        Me.lblTitleEng = New System.Windows.Forms.Label()
        Me.lblDatum = New System.Windows.Forms.Label()
        Me.txtTitleLoc = New ELTextVS8()
        Me.txtTitleEng = New ELTextVS8()
        Me.txtDatum = New ELTextVS8()
        Me.lblProject = New System.Windows.Forms.Label()
        Me.txtProject = New ELTextVS8()
        Me.lblCode = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PN.SuspendLayout()
        Me.SuspendLayout()
        '
        'LB
        '
        Me.LB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LB.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.LB.FullRowSelect = True
        Me.LB.GridLines = True
        Me.LB.HideSelection = False
        Me.LB.Location = New System.Drawing.Point(12, 12)
        Me.LB.MultiSelect = False
        Me.LB.Name = "LB"
        Me.LB.Size = New System.Drawing.Size(105, 684)
        Me.LB.TabIndex = 25
        Me.LB.UseCompatibleStateImageBehavior = False
        Me.LB.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 80
        '
        'LV
        '
        Me.LV.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(123, 12)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(747, 684)
        Me.LV.TabIndex = 31
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 0
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 80
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Width = 280
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Width = 280
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader7.Width = 80
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(876, 670)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 36
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.Location = New System.Drawing.Point(876, 638)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 35
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDelete.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdDelete.Location = New System.Drawing.Point(876, 595)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(86, 26)
        Me.cmdDelete.TabIndex = 34
        Me.cmdDelete.Text = "delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdModify
        '
        Me.cmdModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdModify.Location = New System.Drawing.Point(876, 563)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(86, 26)
        Me.cmdModify.TabIndex = 33
        Me.cmdModify.Text = "modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdNew.Location = New System.Drawing.Point(876, 531)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(86, 26)
        Me.cmdNew.TabIndex = 32
        Me.cmdNew.Text = "new"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.ImageLocation = ""
        Me.PictureBox1.Location = New System.Drawing.Point(897, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 37
        Me.PictureBox1.TabStop = False
        '
        'PN
        '
        Me.PN.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PN.Controls.Add(Me.lblObjavljenU)
        Me.PN.Controls.Add(Me.txtObjavljenU)
        Me.PN.Controls.Add(Me.Button3)
        Me.PN.Controls.Add(Me.cmdBlue)
        Me.PN.Controls.Add(Me.cmdRed)
        Me.PN.Controls.Add(Me.cmdGreen)
        Me.PN.Controls.Add(Me.cmdX)
        Me.PN.Controls.Add(Me.cmdU)
        Me.PN.Controls.Add(Me.cmdI)
        Me.PN.Controls.Add(Me.cmdB)
        Me.PN.Controls.Add(Me.txtTekstLoc)
        Me.PN.Controls.Add(Me.txtTekstEng)
        Me.PN.Controls.Add(Me.lblTekstLoc)
        Me.PN.Controls.Add(Me.lblTekstEng)
        Me.PN.Controls.Add(Me.lblTraje)
        Me.PN.Controls.Add(Me.txtTraje)
        Me.PN.Controls.Add(Me.lblTitleLoc)
        Me.PN.Controls.Add(Me.lblTitleEng)
        Me.PN.Controls.Add(Me.lblDatum)
        Me.PN.Controls.Add(Me.txtTitleLoc)
        Me.PN.Controls.Add(Me.txtTitleEng)
        Me.PN.Controls.Add(Me.txtDatum)
        Me.PN.Controls.Add(Me.lblProject)
        Me.PN.Controls.Add(Me.txtProject)
        Me.PN.Controls.Add(Me.lblCode)
        Me.PN.Location = New System.Drawing.Point(58, 12)
        Me.PN.Name = "PN"
        Me.PN.Size = New System.Drawing.Size(858, 684)
        Me.PN.TabIndex = 38
        Me.PN.Visible = False
        '
        'lblObjavljenU
        '
        Me.lblObjavljenU.AutoSize = True
        Me.lblObjavljenU.Location = New System.Drawing.Point(136, 148)
        Me.lblObjavljenU.Name = "lblObjavljenU"
        Me.lblObjavljenU.Size = New System.Drawing.Size(70, 13)
        Me.lblObjavljenU.TabIndex = 47
        Me.lblObjavljenU.Text = "lblObjavljenU"
        '
        'txtObjavljenU
        '
        Me.txtObjavljenU.DefaultNumber = 0.0R
        Me.txtObjavljenU.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtObjavljenU.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtObjavljenU.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtObjavljenU.LeaveFocusColor = System.Drawing.Color.White
        Me.txtObjavljenU.Location = New System.Drawing.Point(263, 145)
        Me.txtObjavljenU.MandatoryErrorText = Nothing
        Me.txtObjavljenU.MaxLength = 256
        Me.txtObjavljenU.Name = "txtObjavljenU"
        Me.txtObjavljenU.Size = New System.Drawing.Size(409, 21)
        Me.txtObjavljenU.TabIndex = 25
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Location = New System.Drawing.Point(788, 197)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(48, 26)
        Me.Button3.TabIndex = 45
        Me.Button3.Text = "A"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'cmdBlue
        '
        Me.cmdBlue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdBlue.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdBlue.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdBlue.ForeColor = System.Drawing.Color.Blue
        Me.cmdBlue.Location = New System.Drawing.Point(734, 197)
        Me.cmdBlue.Name = "cmdBlue"
        Me.cmdBlue.Size = New System.Drawing.Size(48, 26)
        Me.cmdBlue.TabIndex = 44
        Me.cmdBlue.Text = "A"
        Me.cmdBlue.UseVisualStyleBackColor = True
        '
        'cmdRed
        '
        Me.cmdRed.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdRed.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdRed.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdRed.ForeColor = System.Drawing.Color.Red
        Me.cmdRed.Location = New System.Drawing.Point(626, 197)
        Me.cmdRed.Name = "cmdRed"
        Me.cmdRed.Size = New System.Drawing.Size(48, 26)
        Me.cmdRed.TabIndex = 43
        Me.cmdRed.Text = "A"
        Me.cmdRed.UseVisualStyleBackColor = True
        '
        'cmdGreen
        '
        Me.cmdGreen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdGreen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdGreen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdGreen.ForeColor = System.Drawing.Color.Green
        Me.cmdGreen.Location = New System.Drawing.Point(680, 197)
        Me.cmdGreen.Name = "cmdGreen"
        Me.cmdGreen.Size = New System.Drawing.Size(48, 26)
        Me.cmdGreen.TabIndex = 42
        Me.cmdGreen.Text = "A"
        Me.cmdGreen.UseVisualStyleBackColor = True
        '
        'cmdX
        '
        Me.cmdX.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdX.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdX.Location = New System.Drawing.Point(425, 197)
        Me.cmdX.Name = "cmdX"
        Me.cmdX.Size = New System.Drawing.Size(48, 26)
        Me.cmdX.TabIndex = 38
        Me.cmdX.Text = "X"
        Me.cmdX.UseVisualStyleBackColor = True
        '
        'cmdU
        '
        Me.cmdU.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdU.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdU.Location = New System.Drawing.Point(371, 197)
        Me.cmdU.Name = "cmdU"
        Me.cmdU.Size = New System.Drawing.Size(48, 26)
        Me.cmdU.TabIndex = 37
        Me.cmdU.Text = "U"
        Me.cmdU.UseVisualStyleBackColor = True
        '
        'cmdI
        '
        Me.cmdI.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdI.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdI.Location = New System.Drawing.Point(317, 197)
        Me.cmdI.Name = "cmdI"
        Me.cmdI.Size = New System.Drawing.Size(48, 26)
        Me.cmdI.TabIndex = 36
        Me.cmdI.Text = "I"
        Me.cmdI.UseVisualStyleBackColor = True
        '
        'cmdB
        '
        Me.cmdB.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdB.Location = New System.Drawing.Point(263, 197)
        Me.cmdB.Name = "cmdB"
        Me.cmdB.Size = New System.Drawing.Size(48, 26)
        Me.cmdB.TabIndex = 35
        Me.cmdB.Text = "B"
        Me.cmdB.UseVisualStyleBackColor = True
        '
        'txtTekstLoc
        '
        Me.txtTekstLoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTekstLoc.Location = New System.Drawing.Point(263, 465)
        Me.txtTekstLoc.Name = "txtTekstLoc"
        Me.txtTekstLoc.Size = New System.Drawing.Size(575, 214)
        Me.txtTekstLoc.TabIndex = 27
        Me.txtTekstLoc.Text = ""
        '
        'txtTekstEng
        '
        Me.txtTekstEng.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTekstEng.Location = New System.Drawing.Point(263, 229)
        Me.txtTekstEng.Name = "txtTekstEng"
        Me.txtTekstEng.Size = New System.Drawing.Size(575, 230)
        Me.txtTekstEng.TabIndex = 26
        Me.txtTekstEng.Text = ""
        '
        'lblTekstLoc
        '
        Me.lblTekstLoc.AutoSize = True
        Me.lblTekstLoc.Location = New System.Drawing.Point(132, 465)
        Me.lblTekstLoc.Name = "lblTekstLoc"
        Me.lblTekstLoc.Size = New System.Drawing.Size(59, 13)
        Me.lblTekstLoc.TabIndex = 29
        Me.lblTekstLoc.Text = "lblTekstLoc"
        '
        'lblTekstEng
        '
        Me.lblTekstEng.AutoSize = True
        Me.lblTekstEng.Location = New System.Drawing.Point(136, 229)
        Me.lblTekstEng.Name = "lblTekstEng"
        Me.lblTekstEng.Size = New System.Drawing.Size(61, 13)
        Me.lblTekstEng.TabIndex = 28
        Me.lblTekstEng.Text = "lblTekstEng"
        '
        'lblTraje
        '
        Me.lblTraje.AutoSize = True
        Me.lblTraje.Location = New System.Drawing.Point(136, 67)
        Me.lblTraje.Name = "lblTraje"
        Me.lblTraje.Size = New System.Drawing.Size(42, 13)
        Me.lblTraje.TabIndex = 21
        Me.lblTraje.Text = "lblTraje"
        '
        'txtTraje
        '
        Me.txtTraje.DefaultNumber = 0.0R
        Me.txtTraje.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtTraje.InputDataType = ELTextVS8.TipPodataka.Datum
        Me.txtTraje.LeaveFocusColor = System.Drawing.Color.White
        Me.txtTraje.Location = New System.Drawing.Point(263, 64)
        Me.txtTraje.MandatoryErrorText = Nothing
        Me.txtTraje.MaxLength = 64
        Me.txtTraje.Name = "txtTraje"
        Me.txtTraje.Size = New System.Drawing.Size(230, 21)
        Me.txtTraje.TabIndex = 7
        Me.txtTraje.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblTitleLoc
        '
        Me.lblTitleLoc.AutoSize = True
        Me.lblTitleLoc.Location = New System.Drawing.Point(136, 121)
        Me.lblTitleLoc.Name = "lblTitleLoc"
        Me.lblTitleLoc.Size = New System.Drawing.Size(53, 13)
        Me.lblTitleLoc.TabIndex = 19
        Me.lblTitleLoc.Text = "lblTitleLoc"
        '
        'lblTitleEng
        '
        Me.lblTitleEng.AutoSize = True
        Me.lblTitleEng.Location = New System.Drawing.Point(136, 94)
        Me.lblTitleEng.Name = "lblTitleEng"
        Me.lblTitleEng.Size = New System.Drawing.Size(55, 13)
        Me.lblTitleEng.TabIndex = 18
        Me.lblTitleEng.Text = "lblTitleEng"
        '
        'lblDatum
        '
        Me.lblDatum.AutoSize = True
        Me.lblDatum.Location = New System.Drawing.Point(136, 40)
        Me.lblDatum.Name = "lblDatum"
        Me.lblDatum.Size = New System.Drawing.Size(48, 13)
        Me.lblDatum.TabIndex = 16
        Me.lblDatum.Text = "lblDatum"
        '
        'txtTitleLoc
        '
        Me.txtTitleLoc.DefaultNumber = 0.0R
        Me.txtTitleLoc.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtTitleLoc.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtTitleLoc.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtTitleLoc.LeaveFocusColor = System.Drawing.Color.White
        Me.txtTitleLoc.Location = New System.Drawing.Point(263, 118)
        Me.txtTitleLoc.MandatoryErrorText = Nothing
        Me.txtTitleLoc.MaxLength = 256
        Me.txtTitleLoc.Name = "txtTitleLoc"
        Me.txtTitleLoc.Size = New System.Drawing.Size(409, 21)
        Me.txtTitleLoc.TabIndex = 9
        '
        'txtTitleEng
        '
        Me.txtTitleEng.DefaultNumber = 0.0R
        Me.txtTitleEng.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtTitleEng.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtTitleEng.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtTitleEng.LeaveFocusColor = System.Drawing.Color.White
        Me.txtTitleEng.Location = New System.Drawing.Point(263, 91)
        Me.txtTitleEng.MandatoryErrorText = Nothing
        Me.txtTitleEng.MaxLength = 256
        Me.txtTitleEng.Name = "txtTitleEng"
        Me.txtTitleEng.Size = New System.Drawing.Size(409, 21)
        Me.txtTitleEng.TabIndex = 8
        '
        'txtDatum
        '
        Me.txtDatum.DefaultNumber = 0.0R
        Me.txtDatum.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDatum.InputDataType = ELTextVS8.TipPodataka.Datum
        Me.txtDatum.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDatum.Location = New System.Drawing.Point(263, 37)
        Me.txtDatum.MandatoryErrorText = Nothing
        Me.txtDatum.MaxLength = 64
        Me.txtDatum.Name = "txtDatum"
        Me.txtDatum.Size = New System.Drawing.Size(230, 21)
        Me.txtDatum.TabIndex = 6
        Me.txtDatum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblProject
        '
        Me.lblProject.AutoSize = True
        Me.lblProject.Location = New System.Drawing.Point(136, 13)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(51, 13)
        Me.lblProject.TabIndex = 6
        Me.lblProject.Text = "lblProject"
        '
        'txtProject
        '
        Me.txtProject.DefaultNumber = 0.0R
        Me.txtProject.Enabled = False
        Me.txtProject.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtProject.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtProject.LeaveFocusColor = System.Drawing.Color.White
        Me.txtProject.Location = New System.Drawing.Point(263, 10)
        Me.txtProject.MandatoryErrorText = Nothing
        Me.txtProject.MaxLength = 64
        Me.txtProject.Name = "txtProject"
        Me.txtProject.Size = New System.Drawing.Size(230, 21)
        Me.txtProject.TabIndex = 5
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblCode.Location = New System.Drawing.Point(796, 9)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(42, 13)
        Me.lblCode.TabIndex = 4
        Me.lblCode.Text = "lblCode"
        Me.lblCode.Visible = False
        '
        'WebOglasiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(974, 708)
        Me.Controls.Add(Me.PN)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdModify)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.LV)
        Me.Controls.Add(Me.LB)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "WebOglasiForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WebOglasiForm"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PN.ResumeLayout(False)
        Me.PN.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LB As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As ColumnHeader
    Friend WithEvents ColumnHeader4 As ColumnHeader
    Friend WithEvents ColumnHeader5 As ColumnHeader
    Friend WithEvents ColumnHeader6 As ColumnHeader
    Friend WithEvents ColumnHeader7 As ColumnHeader
    Friend WithEvents cmdExit As Button
    Friend WithEvents cmdPrint As Button
    Friend WithEvents cmdDelete As Button
    Friend WithEvents cmdModify As Button
    Friend WithEvents cmdNew As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PN As Panel
    Friend WithEvents lblObjavljenU As Label
    Friend WithEvents txtObjavljenU As ELTextVS8
    Friend WithEvents Button3 As Button
    Friend WithEvents cmdBlue As Button
    Friend WithEvents cmdRed As Button
    Friend WithEvents cmdGreen As Button
    Friend WithEvents cmdX As Button
    Friend WithEvents cmdU As Button
    Friend WithEvents cmdI As Button
    Friend WithEvents cmdB As Button
    Friend WithEvents txtTekstLoc As RichTextBox
    Friend WithEvents txtTekstEng As RichTextBox
    Friend WithEvents lblTekstLoc As Label
    Friend WithEvents lblTekstEng As Label
    Friend WithEvents lblTraje As Label
    Friend WithEvents txtTraje As ELTextVS8
    Friend WithEvents lblTitleLoc As Label
    Friend WithEvents lblTitleEng As Label
    Friend WithEvents lblDatum As Label
    Friend WithEvents txtTitleLoc As ELTextVS8
    Friend WithEvents txtTitleEng As ELTextVS8
    Friend WithEvents txtDatum As ELTextVS8
    Friend WithEvents lblProject As Label
    Friend WithEvents txtProject As ELTextVS8
    Friend WithEvents lblCode As Label
End Class
