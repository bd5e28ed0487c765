<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BudgetKontaForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BudgetKontaForm))
        Me.LV = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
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
        Me.lblGodina = New System.Windows.Forms.Label()
        Me.lnkRefresh = New System.Windows.Forms.LinkLabel()
        Me.txtOpis = New CalnoVex.ELTextVS8()
        Me.txtTotal = New CalnoVex.ELTextVS8()
        Me.txtQ4 = New CalnoVex.ELTextVS8()
        Me.txtQ3 = New CalnoVex.ELTextVS8()
        Me.txtQ2 = New CalnoVex.ELTextVS8()
        Me.txtQ1 = New CalnoVex.ELTextVS8()
        Me.txtKontoNaziv = New CalnoVex.ELTextVS8()
        Me.txtKonto = New CalnoVex.ELTextVS8()
        Me.txtGodina = New CalnoVex.ELTextVS8()
        Me.cboGodina = New CalnoVex.ELComboVS8()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl.SuspendLayout()
        Me.SuspendLayout()
        '
        'LV
        '
        Me.LV.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(12, 41)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(638, 455)
        Me.LV.TabIndex = 25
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
        Me.cmdExit.Location = New System.Drawing.Point(656, 471)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 28
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.Location = New System.Drawing.Point(656, 439)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 27
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdModify
        '
        Me.cmdModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdModify.Location = New System.Drawing.Point(656, 390)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(86, 26)
        Me.cmdModify.TabIndex = 26
        Me.cmdModify.Text = "modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(682, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 30
        Me.PictureBox1.TabStop = False
        '
        'pnl
        '
        Me.pnl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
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
        Me.pnl.Controls.Add(Me.lblGodina)
        Me.pnl.Controls.Add(Me.txtGodina)
        Me.pnl.Location = New System.Drawing.Point(29, 83)
        Me.pnl.Name = "pnl"
        Me.pnl.Size = New System.Drawing.Size(637, 373)
        Me.pnl.TabIndex = 31
        Me.pnl.Visible = False
        '
        'lblOpis
        '
        Me.lblOpis.AutoSize = True
        Me.lblOpis.Location = New System.Drawing.Point(93, 265)
        Me.lblOpis.Name = "lblOpis"
        Me.lblOpis.Size = New System.Drawing.Size(38, 13)
        Me.lblOpis.TabIndex = 17
        Me.lblOpis.Text = "lblOpis"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(93, 241)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(25, 13)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Q4:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(93, 214)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(25, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Q3:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(93, 187)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(25, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Q2:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(93, 160)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(25, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Q1:"
        '
        'lblKonto
        '
        Me.lblKonto.AutoSize = True
        Me.lblKonto.Location = New System.Drawing.Point(93, 133)
        Me.lblKonto.Name = "lblKonto"
        Me.lblKonto.Size = New System.Drawing.Size(45, 13)
        Me.lblKonto.TabIndex = 4
        Me.lblKonto.Text = "lblKonto"
        '
        'lblGodina
        '
        Me.lblGodina.AutoSize = True
        Me.lblGodina.Location = New System.Drawing.Point(93, 106)
        Me.lblGodina.Name = "lblGodina"
        Me.lblGodina.Size = New System.Drawing.Size(50, 13)
        Me.lblGodina.TabIndex = 2
        Me.lblGodina.Text = "lblGodina"
        '
        'lnkRefresh
        '
        Me.lnkRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkRefresh.AutoSize = True
        Me.lnkRefresh.Location = New System.Drawing.Point(687, 65)
        Me.lnkRefresh.Name = "lnkRefresh"
        Me.lnkRefresh.Size = New System.Drawing.Size(45, 13)
        Me.lnkRefresh.TabIndex = 32
        Me.lnkRefresh.TabStop = True
        Me.lnkRefresh.Text = "Refresh"
        '
        'txtOpis
        '
        Me.txtOpis.DefaultNumber = 0.0R
        Me.txtOpis.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOpis.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtOpis.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOpis.Location = New System.Drawing.Point(236, 265)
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
        Me.txtTotal.DefaultNumber = 0.0R
        Me.txtTotal.Enabled = False
        Me.txtTotal.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtTotal.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtTotal.LeaveFocusColor = System.Drawing.Color.White
        Me.txtTotal.Location = New System.Drawing.Point(377, 238)
        Me.txtTotal.MandatoryErrorText = Nothing
        Me.txtTotal.MaxLength = 64
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Size = New System.Drawing.Size(232, 21)
        Me.txtTotal.TabIndex = 15
        Me.txtTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtQ4
        '
        Me.txtQ4.Decimals = 2
        Me.txtQ4.DefaultNumber = 0.0R
        Me.txtQ4.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtQ4.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtQ4.LeaveFocusColor = System.Drawing.Color.White
        Me.txtQ4.Location = New System.Drawing.Point(236, 238)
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
        Me.txtQ3.DefaultNumber = 0.0R
        Me.txtQ3.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtQ3.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtQ3.LeaveFocusColor = System.Drawing.Color.White
        Me.txtQ3.Location = New System.Drawing.Point(236, 211)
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
        Me.txtQ2.DefaultNumber = 0.0R
        Me.txtQ2.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtQ2.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtQ2.LeaveFocusColor = System.Drawing.Color.White
        Me.txtQ2.Location = New System.Drawing.Point(236, 184)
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
        Me.txtQ1.DefaultNumber = 0.0R
        Me.txtQ1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtQ1.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtQ1.LeaveFocusColor = System.Drawing.Color.White
        Me.txtQ1.Location = New System.Drawing.Point(236, 157)
        Me.txtQ1.MandatoryErrorText = Nothing
        Me.txtQ1.MaxLength = 64
        Me.txtQ1.Name = "txtQ1"
        Me.txtQ1.Size = New System.Drawing.Size(135, 21)
        Me.txtQ1.TabIndex = 8
        Me.txtQ1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtKontoNaziv
        '
        Me.txtKontoNaziv.DefaultNumber = 0.0R
        Me.txtKontoNaziv.Enabled = False
        Me.txtKontoNaziv.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKontoNaziv.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtKontoNaziv.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKontoNaziv.Location = New System.Drawing.Point(377, 130)
        Me.txtKontoNaziv.MandatoryErrorText = Nothing
        Me.txtKontoNaziv.MaxLength = 64
        Me.txtKontoNaziv.Name = "txtKontoNaziv"
        Me.txtKontoNaziv.Size = New System.Drawing.Size(232, 21)
        Me.txtKontoNaziv.TabIndex = 6
        '
        'txtKonto
        '
        Me.txtKonto.DefaultNumber = 0.0R
        Me.txtKonto.Enabled = False
        Me.txtKonto.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKonto.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtKonto.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKonto.Location = New System.Drawing.Point(236, 130)
        Me.txtKonto.MandatoryErrorText = Nothing
        Me.txtKonto.MaxLength = 64
        Me.txtKonto.Name = "txtKonto"
        Me.txtKonto.Size = New System.Drawing.Size(135, 21)
        Me.txtKonto.TabIndex = 5
        '
        'txtGodina
        '
        Me.txtGodina.DefaultNumber = 0.0R
        Me.txtGodina.Enabled = False
        Me.txtGodina.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtGodina.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtGodina.LeaveFocusColor = System.Drawing.Color.White
        Me.txtGodina.Location = New System.Drawing.Point(236, 103)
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
        Me.cboGodina.Location = New System.Drawing.Point(12, 12)
        Me.cboGodina.MaxDropDownItems = 20
        Me.cboGodina.Name = "cboGodina"
        Me.cboGodina.Size = New System.Drawing.Size(84, 21)
        Me.cboGodina.TabIndex = 24
        '
        'BudgetKontaForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(754, 508)
        Me.Controls.Add(Me.lnkRefresh)
        Me.Controls.Add(Me.pnl)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdModify)
        Me.Controls.Add(Me.LV)
        Me.Controls.Add(Me.cboGodina)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BudgetKontaForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BudgetKontaForm"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl.ResumeLayout(False)
        Me.pnl.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cboGodina As ELComboVS8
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
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents pnl As System.Windows.Forms.Panel
    Friend WithEvents lblOpis As System.Windows.Forms.Label
    Friend WithEvents txtOpis As CalnoVex.ELTextVS8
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
    Friend WithEvents lblGodina As System.Windows.Forms.Label
    Friend WithEvents txtGodina As CalnoVex.ELTextVS8
    Friend WithEvents lnkRefresh As System.Windows.Forms.LinkLabel
End Class
