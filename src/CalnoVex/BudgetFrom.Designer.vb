<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BudgetFrom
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

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BudgetFrom))
        Me.LB = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = (New System.Windows.Forms.ColumnHeader())
        Me.ColumnHeader2 = (New System.Windows.Forms.ColumnHeader())
        Me.LV = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = (New System.Windows.Forms.ColumnHeader())
        Me.ColumnHeader4 = (New System.Windows.Forms.ColumnHeader())
        Me.ColumnHeader5 = (New System.Windows.Forms.ColumnHeader())
        Me.ColumnHeader6 = (New System.Windows.Forms.ColumnHeader())
        Me.ColumnHeader7 = (New System.Windows.Forms.ColumnHeader())
        Me.ColumnHeader8 = (New System.Windows.Forms.ColumnHeader())
        Me.ColumnHeader9 = (New System.Windows.Forms.ColumnHeader())
        Me.ColumnHeader10 = (New System.Windows.Forms.ColumnHeader())
        Me.ColumnHeader11 = (New System.Windows.Forms.ColumnHeader())
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdModify = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.pnl = New System.Windows.Forms.Panel()
        Me.lblOpis = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblKonto = New System.Windows.Forms.Label()
        Me.lblProject = New System.Windows.Forms.Label()
        Me.lblGodina = New System.Windows.Forms.Label()
        Me.LV2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader12 = (New System.Windows.Forms.ColumnHeader())
        Me.ColumnHeader13 = (New System.Windows.Forms.ColumnHeader())
        Me.ColumnHeader14 = (New System.Windows.Forms.ColumnHeader())
        Me.ColumnHeader15 = (New System.Windows.Forms.ColumnHeader())
        Me.ColumnHeader16 = (New System.Windows.Forms.ColumnHeader())
        Me.ColumnHeader17 = (New System.Windows.Forms.ColumnHeader())
        Me.ColumnHeader18 = (New System.Windows.Forms.ColumnHeader())
        Me.ColumnHeader19 = (New System.Windows.Forms.ColumnHeader())
        Me.ColumnHeader20 = (New System.Windows.Forms.ColumnHeader())
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtIT = New CalnoVex.ELTextVS8()
        Me.txtI4 = New CalnoVex.ELTextVS8()
        Me.txtI3 = New CalnoVex.ELTextVS8()
        Me.txtI2 = New CalnoVex.ELTextVS8()
        Me.txtI1 = New CalnoVex.ELTextVS8()
        Me.txtOpis = New CalnoVex.ELTextVS8()
        Me.txtTotal = New CalnoVex.ELTextVS8()
        Me.txtQ4 = New CalnoVex.ELTextVS8()
        Me.txtQ3 = New CalnoVex.ELTextVS8()
        Me.txtQ2 = New CalnoVex.ELTextVS8()
        Me.txtQ1 = New CalnoVex.ELTextVS8()
        Me.txtKontoNaziv = New CalnoVex.ELTextVS8()
        Me.txtKonto = New CalnoVex.ELTextVS8()
        Me.txtProject = New CalnoVex.ELTextVS8()
        Me.txtGodina = New CalnoVex.ELTextVS8()
        Me.cboGodina = New CalnoVex.ELComboVS8()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl.SuspendLayout()
        Me.SuspendLayout()
        '
        'LB
        '
        Me.LB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LB.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.LB.FullRowSelect = True
        Me.LB.GridLines = True
        Me.LB.HideSelection = False
        Me.LB.Location = New System.Drawing.Point(12, 40)
        Me.LB.MultiSelect = False
        Me.LB.Name = "LB"
        Me.LB.Size = New System.Drawing.Size(84, 456)
        Me.LB.TabIndex = 3
        Me.LB.UseCompatibleStateImageBehavior = False
        Me.LB.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Projekat"
        '
        'LV
        '
        Me.LV.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(102, 12)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(548, 240)
        Me.LV.TabIndex = 4
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "id"
        Me.ColumnHeader3.Width = 0
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Godina"
        Me.ColumnHeader4.Width = 50
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Konto"
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "ktonaziv"
        Me.ColumnHeader6.Width = 160
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "q1"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader7.Width = 80
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "q2"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader8.Width = 80
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "q3"
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader9.Width = 80
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "q4"
        Me.ColumnHeader10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader10.Width = 80
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "total"
        Me.ColumnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader11.Width = 100
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(656, 472)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 21
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.Location = New System.Drawing.Point(656, 440)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 20
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdModify
        '
        Me.cmdModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdModify.Location = New System.Drawing.Point(656, 391)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(86, 26)
        Me.cmdModify.TabIndex = 18
        Me.cmdModify.Text = "modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(679, 13)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 29
        Me.PictureBox1.TabStop = False
        '
        'pnl
        '
        Me.pnl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl.Controls.Add(Me.LinkLabel1)
        Me.pnl.Controls.Add(Me.Label7)
        Me.pnl.Controls.Add(Me.Label6)
        Me.pnl.Controls.Add(Me.txtIT)
        Me.pnl.Controls.Add(Me.txtI4)
        Me.pnl.Controls.Add(Me.txtI3)
        Me.pnl.Controls.Add(Me.txtI2)
        Me.pnl.Controls.Add(Me.txtI1)
        Me.pnl.Controls.Add(Me.Label5)
        Me.pnl.Controls.Add(Me.lblOpis)
        Me.pnl.Controls.Add(Me.txtOpis)
        Me.pnl.Controls.Add(Me.Label4)
        Me.pnl.Controls.Add(Me.Label3)
        Me.pnl.Controls.Add(Me.Label2)
        Me.pnl.Controls.Add(Me.Label1)
        Me.pnl.Controls.Add(Me.txtTotal)
        Me.pnl.Controls.Add(Me.txtQ4)
        Me.pnl.Controls.Add(Me.txtQ3)
        Me.pnl.Controls.Add(Me.txtQ2)
        Me.pnl.Controls.Add(Me.txtQ1)
        Me.pnl.Controls.Add(Me.txtKontoNaziv)
        Me.pnl.Controls.Add(Me.lblKonto)
        Me.pnl.Controls.Add(Me.txtKonto)
        Me.pnl.Controls.Add(Me.lblProject)
        Me.pnl.Controls.Add(Me.txtProject)
        Me.pnl.Controls.Add(Me.lblGodina)
        Me.pnl.Controls.Add(Me.txtGodina)
        Me.pnl.Location = New System.Drawing.Point(74, 40)
        Me.pnl.Name = "pnl"
        Me.pnl.Size = New System.Drawing.Size(637, 373)
        Me.pnl.TabIndex = 30
        Me.pnl.Visible = False
        '
        'lblOpis
        '
        Me.lblOpis.AutoSize = True
        Me.lblOpis.Location = New System.Drawing.Point(93, 268)
        Me.lblOpis.Name = "lblOpis"
        Me.lblOpis.Size = New System.Drawing.Size(38, 13)
        Me.lblOpis.TabIndex = 17
        Me.lblOpis.Text = "lblOpis"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(93, 208)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(25, 13)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Q4:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(93, 181)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(25, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Q3:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(93, 154)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(25, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Q2:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(93, 127)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(25, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Q1:"
        '
        'lblKonto
        '
        Me.lblKonto.AutoSize = True
        Me.lblKonto.Location = New System.Drawing.Point(93, 78)
        Me.lblKonto.Name = "lblKonto"
        Me.lblKonto.Size = New System.Drawing.Size(45, 13)
        Me.lblKonto.TabIndex = 4
        Me.lblKonto.Text = "lblKonto"
        '
        'lblProject
        '
        Me.lblProject.AutoSize = True
        Me.lblProject.Location = New System.Drawing.Point(93, 24)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(51, 13)
        Me.lblProject.TabIndex = 0
        Me.lblProject.Text = "lblProject"
        '
        'lblGodina
        '
        Me.lblGodina.AutoSize = True
        Me.lblGodina.Location = New System.Drawing.Point(93, 51)
        Me.lblGodina.Name = "lblGodina"
        Me.lblGodina.Size = New System.Drawing.Size(50, 13)
        Me.lblGodina.TabIndex = 2
        Me.lblGodina.Text = "lblGodina"
        '
        'LV2
        '
        Me.LV2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LV2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader20})
        Me.LV2.FullRowSelect = True
        Me.LV2.GridLines = True
        Me.LV2.HideSelection = False
        Me.LV2.Location = New System.Drawing.Point(102, 256)
        Me.LV2.MultiSelect = False
        Me.LV2.Name = "LV2"
        Me.LV2.Size = New System.Drawing.Size(548, 240)
        Me.LV2.TabIndex = 31
        Me.LV2.UseCompatibleStateImageBehavior = False
        Me.LV2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "id"
        Me.ColumnHeader12.Width = 0
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Godina"
        Me.ColumnHeader13.Width = 50
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Konto"
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "ktonaziv"
        Me.ColumnHeader15.Width = 160
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "q1"
        Me.ColumnHeader16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader16.Width = 80
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "q2"
        Me.ColumnHeader17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader17.Width = 80
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "q3"
        Me.ColumnHeader18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader18.Width = 80
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "q4"
        Me.ColumnHeader19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader19.Width = 80
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "total"
        Me.ColumnHeader20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader20.Width = 100
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(93, 238)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 13)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Total:"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.Location = New System.Drawing.Point(233, 111)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(138, 13)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "Budžet"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.Location = New System.Drawing.Point(374, 111)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(138, 13)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "Izvršenje"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtIT
        '
        Me.txtIT.Decimals = 2
        Me.txtIT.DefaultNumber = 0
        Me.txtIT.Enabled = False
        Me.txtIT.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIT.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtIT.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtIT.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIT.Location = New System.Drawing.Point(377, 235)
        Me.txtIT.MandatoryErrorText = Nothing
        Me.txtIT.MaxLength = 64
        Me.txtIT.Name = "txtIT"
        Me.txtIT.Size = New System.Drawing.Size(135, 21)
        Me.txtIT.TabIndex = 23
        Me.txtIT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtI4
        '
        Me.txtI4.Decimals = 2
        Me.txtI4.DefaultNumber = 0
        Me.txtI4.Enabled = False
        Me.txtI4.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI4.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtI4.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI4.Location = New System.Drawing.Point(377, 208)
        Me.txtI4.MandatoryErrorText = Nothing
        Me.txtI4.MaxLength = 64
        Me.txtI4.Name = "txtI4"
        Me.txtI4.Size = New System.Drawing.Size(135, 21)
        Me.txtI4.TabIndex = 22
        Me.txtI4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtI3
        '
        Me.txtI3.Decimals = 2
        Me.txtI3.DefaultNumber = 0
        Me.txtI3.Enabled = False
        Me.txtI3.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI3.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtI3.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI3.Location = New System.Drawing.Point(377, 181)
        Me.txtI3.MandatoryErrorText = Nothing
        Me.txtI3.MaxLength = 64
        Me.txtI3.Name = "txtI3"
        Me.txtI3.Size = New System.Drawing.Size(135, 21)
        Me.txtI3.TabIndex = 21
        Me.txtI3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtI2
        '
        Me.txtI2.Decimals = 2
        Me.txtI2.DefaultNumber = 0
        Me.txtI2.Enabled = False
        Me.txtI2.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI2.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtI2.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI2.Location = New System.Drawing.Point(377, 154)
        Me.txtI2.MandatoryErrorText = Nothing
        Me.txtI2.MaxLength = 64
        Me.txtI2.Name = "txtI2"
        Me.txtI2.Size = New System.Drawing.Size(135, 21)
        Me.txtI2.TabIndex = 20
        Me.txtI2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtI1
        '
        Me.txtI1.Decimals = 2
        Me.txtI1.DefaultNumber = 0
        Me.txtI1.Enabled = False
        Me.txtI1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI1.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtI1.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI1.Location = New System.Drawing.Point(377, 127)
        Me.txtI1.MandatoryErrorText = Nothing
        Me.txtI1.MaxLength = 64
        Me.txtI1.Name = "txtI1"
        Me.txtI1.Size = New System.Drawing.Size(135, 21)
        Me.txtI1.TabIndex = 19
        Me.txtI1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOpis
        '
        Me.txtOpis.DefaultNumber = 0
        Me.txtOpis.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOpis.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtOpis.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOpis.Location = New System.Drawing.Point(236, 268)
        Me.txtOpis.MandatoryErrorText = Nothing
        Me.txtOpis.MaxLength = 64
        Me.txtOpis.Multiline = True
        Me.txtOpis.Name = "txtOpis"
        Me.txtOpis.Size = New System.Drawing.Size(373, 90)
        Me.txtOpis.TabIndex = 15
        '
        'txtTotal
        '
        Me.txtTotal.Decimals = 2
        Me.txtTotal.DefaultNumber = 0
        Me.txtTotal.Enabled = False
        Me.txtTotal.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtTotal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtTotal.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtTotal.LeaveFocusColor = System.Drawing.Color.White
        Me.txtTotal.Location = New System.Drawing.Point(236, 235)
        Me.txtTotal.MandatoryErrorText = Nothing
        Me.txtTotal.MaxLength = 64
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Size = New System.Drawing.Size(135, 21)
        Me.txtTotal.TabIndex = 15
        Me.txtTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtQ4
        '
        Me.txtQ4.Decimals = 2
        Me.txtQ4.DefaultNumber = 0
        Me.txtQ4.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtQ4.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtQ4.LeaveFocusColor = System.Drawing.Color.White
        Me.txtQ4.Location = New System.Drawing.Point(236, 208)
        Me.txtQ4.MandatoryErrorText = Nothing
        Me.txtQ4.MaxLength = 64
        Me.txtQ4.Name = "txtQ4"
        Me.txtQ4.Size = New System.Drawing.Size(135, 21)
        Me.txtQ4.TabIndex = 14
        Me.txtQ4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtQ3
        '
        Me.txtQ3.Decimals = 2
        Me.txtQ3.DefaultNumber = 0
        Me.txtQ3.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtQ3.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtQ3.LeaveFocusColor = System.Drawing.Color.White
        Me.txtQ3.Location = New System.Drawing.Point(236, 181)
        Me.txtQ3.MandatoryErrorText = Nothing
        Me.txtQ3.MaxLength = 64
        Me.txtQ3.Name = "txtQ3"
        Me.txtQ3.Size = New System.Drawing.Size(135, 21)
        Me.txtQ3.TabIndex = 12
        Me.txtQ3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtQ2
        '
        Me.txtQ2.Decimals = 2
        Me.txtQ2.DefaultNumber = 0
        Me.txtQ2.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtQ2.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtQ2.LeaveFocusColor = System.Drawing.Color.White
        Me.txtQ2.Location = New System.Drawing.Point(236, 154)
        Me.txtQ2.MandatoryErrorText = Nothing
        Me.txtQ2.MaxLength = 64
        Me.txtQ2.Name = "txtQ2"
        Me.txtQ2.Size = New System.Drawing.Size(135, 21)
        Me.txtQ2.TabIndex = 10
        Me.txtQ2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtQ1
        '
        Me.txtQ1.Decimals = 2
        Me.txtQ1.DefaultNumber = 0
        Me.txtQ1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtQ1.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtQ1.LeaveFocusColor = System.Drawing.Color.White
        Me.txtQ1.Location = New System.Drawing.Point(236, 127)
        Me.txtQ1.MandatoryErrorText = Nothing
        Me.txtQ1.MaxLength = 64
        Me.txtQ1.Name = "txtQ1"
        Me.txtQ1.Size = New System.Drawing.Size(135, 21)
        Me.txtQ1.TabIndex = 8
        Me.txtQ1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtKontoNaziv
        '
        Me.txtKontoNaziv.DefaultNumber = 0
        Me.txtKontoNaziv.Enabled = False
        Me.txtKontoNaziv.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKontoNaziv.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtKontoNaziv.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKontoNaziv.Location = New System.Drawing.Point(377, 75)
        Me.txtKontoNaziv.MandatoryErrorText = Nothing
        Me.txtKontoNaziv.MaxLength = 64
        Me.txtKontoNaziv.Name = "txtKontoNaziv"
        Me.txtKontoNaziv.Size = New System.Drawing.Size(232, 21)
        Me.txtKontoNaziv.TabIndex = 6
        '
        'txtKonto
        '
        Me.txtKonto.DefaultNumber = 0
        Me.txtKonto.Enabled = False
        Me.txtKonto.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKonto.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtKonto.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKonto.Location = New System.Drawing.Point(236, 75)
        Me.txtKonto.MandatoryErrorText = Nothing
        Me.txtKonto.MaxLength = 64
        Me.txtKonto.Name = "txtKonto"
        Me.txtKonto.Size = New System.Drawing.Size(135, 21)
        Me.txtKonto.TabIndex = 5
        '
        'txtProject
        '
        Me.txtProject.DefaultNumber = 0
        Me.txtProject.Enabled = False
        Me.txtProject.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtProject.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtProject.LeaveFocusColor = System.Drawing.Color.White
        Me.txtProject.Location = New System.Drawing.Point(236, 21)
        Me.txtProject.MandatoryErrorText = Nothing
        Me.txtProject.MaxLength = 64
        Me.txtProject.Name = "txtProject"
        Me.txtProject.Size = New System.Drawing.Size(135, 21)
        Me.txtProject.TabIndex = 1
        '
        'txtGodina
        '
        Me.txtGodina.DefaultNumber = 0
        Me.txtGodina.Enabled = False
        Me.txtGodina.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtGodina.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtGodina.LeaveFocusColor = System.Drawing.Color.White
        Me.txtGodina.Location = New System.Drawing.Point(236, 48)
        Me.txtGodina.MandatoryErrorText = Nothing
        Me.txtGodina.MaxLength = 64
        Me.txtGodina.Name = "txtGodina"
        Me.txtGodina.Size = New System.Drawing.Size(135, 21)
        Me.txtGodina.TabIndex = 3
        '
        'cboGodina
        '
        Me.cboGodina.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGodina.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboGodina.FormattingEnabled = True
        Me.cboGodina.LeaveFocusColor = System.Drawing.Color.White
        Me.cboGodina.Location = New System.Drawing.Point(12, 13)
        Me.cboGodina.MaxDropDownItems = 20
        Me.cboGodina.Name = "cboGodina"
        Me.cboGodina.Size = New System.Drawing.Size(84, 21)
        Me.cboGodina.TabIndex = 22
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(14, 345)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(31, 13)
        Me.LinkLabel1.TabIndex = 26
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = ">>>"
        '
        'BudgetFrom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(754, 508)
        Me.Controls.Add(Me.pnl)
        Me.Controls.Add(Me.LV2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.cboGodina)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdModify)
        Me.Controls.Add(Me.LV)
        Me.Controls.Add(Me.LB)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BudgetFrom"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BudgetFrom"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl.ResumeLayout(False)
        Me.pnl.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LB As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdModify As System.Windows.Forms.Button
    Friend WithEvents cboGodina As CalnoVex.ELComboVS8
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents pnl As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtTotal As CalnoVex.ELTextVS8
    Friend WithEvents txtQ4 As CalnoVex.ELTextVS8
    Friend WithEvents txtQ3 As CalnoVex.ELTextVS8
    Friend WithEvents txtQ2 As CalnoVex.ELTextVS8
    Friend WithEvents txtQ1 As CalnoVex.ELTextVS8
    Friend WithEvents txtKontoNaziv As CalnoVex.ELTextVS8
    Friend WithEvents lblKonto As System.Windows.Forms.Label
    Friend WithEvents txtKonto As CalnoVex.ELTextVS8
    Friend WithEvents lblProject As System.Windows.Forms.Label
    Friend WithEvents txtProject As CalnoVex.ELTextVS8
    Friend WithEvents lblGodina As System.Windows.Forms.Label
    Friend WithEvents txtGodina As CalnoVex.ELTextVS8
    Friend WithEvents LV2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblOpis As System.Windows.Forms.Label
    Friend WithEvents txtOpis As CalnoVex.ELTextVS8
    Friend WithEvents txtI1 As CalnoVex.ELTextVS8
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtIT As CalnoVex.ELTextVS8
    Friend WithEvents txtI4 As CalnoVex.ELTextVS8
    Friend WithEvents txtI3 As CalnoVex.ELTextVS8
    Friend WithEvents txtI2 As CalnoVex.ELTextVS8
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
End Class
