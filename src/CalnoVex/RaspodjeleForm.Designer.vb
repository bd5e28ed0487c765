<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RaspodjeleForm
    Inherits System.Windows.Forms.Form

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbObrazac7 = New System.Windows.Forms.RadioButton()
        Me.rbKantoni4 = New System.Windows.Forms.RadioButton()
        Me.cboKanton3 = New CalnoVex.ELComboVS8()
        Me.rbKantoni3 = New System.Windows.Forms.RadioButton()
        Me.cboKanton2 = New CalnoVex.ELComboVS8()
        Me.rbKantoni2 = New System.Windows.Forms.RadioButton()
        Me.rbVOZ = New System.Windows.Forms.RadioButton()
        Me.rbULJA = New System.Windows.Forms.RadioButton()
        Me.rbGUM = New System.Windows.Forms.RadioButton()
        Me.rbBAT = New System.Windows.Forms.RadioButton()
        Me.rbEERasp = New System.Windows.Forms.RadioButton()
        Me.rbAARasp = New System.Windows.Forms.RadioButton()
        Me.cboKanton = New CalnoVex.ELComboVS8()
        Me.rbKantoni = New System.Windows.Forms.RadioButton()
        Me.rbEEPrij = New System.Windows.Forms.RadioButton()
        Me.rbAAPrij = New System.Windows.Forms.RadioButton()
        Me.rbKese = New System.Windows.Forms.RadioButton()
        Me.rbZUagadjivaci = New System.Windows.Forms.RadioButton()
        Me.lblDoDat = New System.Windows.Forms.Label()
        Me.lblOdDat = New System.Windows.Forms.Label()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdKnjizi = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtOdDat = New CalnoVex.ELTextVS8()
        Me.txtDoDat = New CalnoVex.ELTextVS8()
        Me.cboDatum = New CalnoVex.ELComboVS8()
        Me.rbKantoni5 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.rbKantoni5)
        Me.GroupBox1.Controls.Add(Me.rbObrazac7)
        Me.GroupBox1.Controls.Add(Me.rbKantoni4)
        Me.GroupBox1.Controls.Add(Me.cboKanton3)
        Me.GroupBox1.Controls.Add(Me.rbKantoni3)
        Me.GroupBox1.Controls.Add(Me.cboKanton2)
        Me.GroupBox1.Controls.Add(Me.rbKantoni2)
        Me.GroupBox1.Controls.Add(Me.rbVOZ)
        Me.GroupBox1.Controls.Add(Me.rbULJA)
        Me.GroupBox1.Controls.Add(Me.rbGUM)
        Me.GroupBox1.Controls.Add(Me.rbBAT)
        Me.GroupBox1.Controls.Add(Me.rbEERasp)
        Me.GroupBox1.Controls.Add(Me.rbAARasp)
        Me.GroupBox1.Controls.Add(Me.cboKanton)
        Me.GroupBox1.Controls.Add(Me.rbKantoni)
        Me.GroupBox1.Controls.Add(Me.rbEEPrij)
        Me.GroupBox1.Controls.Add(Me.rbAAPrij)
        Me.GroupBox1.Controls.Add(Me.rbKese)
        Me.GroupBox1.Controls.Add(Me.rbZUagadjivaci)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(238, 403)
        Me.GroupBox1.TabIndex = 56
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Vrsta"
        '
        'rbObrazac7
        '
        Me.rbObrazac7.AutoSize = True
        Me.rbObrazac7.Location = New System.Drawing.Point(20, 368)
        Me.rbObrazac7.Name = "rbObrazac7"
        Me.rbObrazac7.Size = New System.Drawing.Size(74, 17)
        Me.rbObrazac7.TabIndex = 77
        Me.rbObrazac7.Text = "Obrazac 7"
        Me.rbObrazac7.UseVisualStyleBackColor = True
        '
        'rbKantoni4
        '
        Me.rbKantoni4.AutoSize = True
        Me.rbKantoni4.Location = New System.Drawing.Point(20, 322)
        Me.rbKantoni4.Name = "rbKantoni4"
        Me.rbKantoni4.Size = New System.Drawing.Size(178, 17)
        Me.rbKantoni4.TabIndex = 76
        Me.rbKantoni4.Text = "Izvještaj o naknadama (Ukupno)"
        Me.rbKantoni4.UseVisualStyleBackColor = True
        '
        'cboKanton3
        '
        Me.cboKanton3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKanton3.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboKanton3.FormattingEnabled = True
        Me.cboKanton3.LeaveFocusColor = System.Drawing.Color.White
        Me.cboKanton3.Location = New System.Drawing.Point(146, 298)
        Me.cboKanton3.MaxDropDownItems = 16
        Me.cboKanton3.Name = "cboKanton3"
        Me.cboKanton3.Size = New System.Drawing.Size(86, 21)
        Me.cboKanton3.TabIndex = 75
        '
        'rbKantoni3
        '
        Me.rbKantoni3.AutoSize = True
        Me.rbKantoni3.Location = New System.Drawing.Point(20, 299)
        Me.rbKantoni3.Name = "rbKantoni3"
        Me.rbKantoni3.Size = New System.Drawing.Size(134, 17)
        Me.rbKantoni3.TabIndex = 74
        Me.rbKantoni3.Text = "Izvještaj o naknadama "
        Me.rbKantoni3.UseVisualStyleBackColor = True
        '
        'cboKanton2
        '
        Me.cboKanton2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKanton2.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboKanton2.FormattingEnabled = True
        Me.cboKanton2.LeaveFocusColor = System.Drawing.Color.White
        Me.cboKanton2.Location = New System.Drawing.Point(146, 271)
        Me.cboKanton2.MaxDropDownItems = 16
        Me.cboKanton2.Name = "cboKanton2"
        Me.cboKanton2.Size = New System.Drawing.Size(86, 21)
        Me.cboKanton2.TabIndex = 73
        '
        'rbKantoni2
        '
        Me.rbKantoni2.AutoSize = True
        Me.rbKantoni2.Location = New System.Drawing.Point(20, 276)
        Me.rbKantoni2.Name = "rbKantoni2"
        Me.rbKantoni2.Size = New System.Drawing.Size(68, 17)
        Me.rbKantoni2.TabIndex = 72
        Me.rbKantoni2.Text = "Kanton II"
        Me.rbKantoni2.UseVisualStyleBackColor = True
        '
        'rbVOZ
        '
        Me.rbVOZ.AutoSize = True
        Me.rbVOZ.Location = New System.Drawing.Point(20, 253)
        Me.rbVOZ.Name = "rbVOZ"
        Me.rbVOZ.Size = New System.Drawing.Size(109, 17)
        Me.rbVOZ.TabIndex = 71
        Me.rbVOZ.Text = "VOZ (Raspodjela)"
        Me.rbVOZ.UseVisualStyleBackColor = True
        '
        'rbULJA
        '
        Me.rbULJA.AutoSize = True
        Me.rbULJA.Location = New System.Drawing.Point(20, 230)
        Me.rbULJA.Name = "rbULJA"
        Me.rbULJA.Size = New System.Drawing.Size(113, 17)
        Me.rbULJA.TabIndex = 70
        Me.rbULJA.Text = "ULJA (Raspodjela)"
        Me.rbULJA.UseVisualStyleBackColor = True
        '
        'rbGUM
        '
        Me.rbGUM.AutoSize = True
        Me.rbGUM.Location = New System.Drawing.Point(20, 206)
        Me.rbGUM.Name = "rbGUM"
        Me.rbGUM.Size = New System.Drawing.Size(112, 17)
        Me.rbGUM.TabIndex = 69
        Me.rbGUM.Text = "GUM (Raspodjela)"
        Me.rbGUM.UseVisualStyleBackColor = True
        '
        'rbBAT
        '
        Me.rbBAT.AutoSize = True
        Me.rbBAT.Location = New System.Drawing.Point(20, 183)
        Me.rbBAT.Name = "rbBAT"
        Me.rbBAT.Size = New System.Drawing.Size(108, 17)
        Me.rbBAT.TabIndex = 68
        Me.rbBAT.Text = "BAT (Raspodjela)"
        Me.rbBAT.UseVisualStyleBackColor = True
        '
        'rbEERasp
        '
        Me.rbEERasp.AutoSize = True
        Me.rbEERasp.Location = New System.Drawing.Point(20, 160)
        Me.rbEERasp.Name = "rbEERasp"
        Me.rbEERasp.Size = New System.Drawing.Size(101, 17)
        Me.rbEERasp.TabIndex = 67
        Me.rbEERasp.Text = "EE (Raspodjela)"
        Me.rbEERasp.UseVisualStyleBackColor = True
        '
        'rbAARasp
        '
        Me.rbAARasp.AutoSize = True
        Me.rbAARasp.Location = New System.Drawing.Point(20, 137)
        Me.rbAARasp.Name = "rbAARasp"
        Me.rbAARasp.Size = New System.Drawing.Size(101, 17)
        Me.rbAARasp.TabIndex = 66
        Me.rbAARasp.Text = "AA (Raspodjela)"
        Me.rbAARasp.UseVisualStyleBackColor = True
        '
        'cboKanton
        '
        Me.cboKanton.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKanton.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboKanton.FormattingEnabled = True
        Me.cboKanton.LeaveFocusColor = System.Drawing.Color.White
        Me.cboKanton.Location = New System.Drawing.Point(146, 110)
        Me.cboKanton.MaxDropDownItems = 16
        Me.cboKanton.Name = "cboKanton"
        Me.cboKanton.Size = New System.Drawing.Size(86, 21)
        Me.cboKanton.TabIndex = 65
        '
        'rbKantoni
        '
        Me.rbKantoni.AutoSize = True
        Me.rbKantoni.Location = New System.Drawing.Point(20, 111)
        Me.rbKantoni.Name = "rbKantoni"
        Me.rbKantoni.Size = New System.Drawing.Size(90, 17)
        Me.rbKantoni.TabIndex = 64
        Me.rbKantoni.Text = "Kanton (ZKR)"
        Me.rbKantoni.UseVisualStyleBackColor = True
        '
        'rbEEPrij
        '
        Me.rbEEPrij.AutoSize = True
        Me.rbEEPrij.Location = New System.Drawing.Point(20, 88)
        Me.rbEEPrij.Name = "rbEEPrij"
        Me.rbEEPrij.Size = New System.Drawing.Size(85, 17)
        Me.rbEEPrij.TabIndex = 63
        Me.rbEEPrij.Text = "EE (Prijenos)"
        Me.rbEEPrij.UseVisualStyleBackColor = True
        '
        'rbAAPrij
        '
        Me.rbAAPrij.AutoSize = True
        Me.rbAAPrij.Location = New System.Drawing.Point(20, 65)
        Me.rbAAPrij.Name = "rbAAPrij"
        Me.rbAAPrij.Size = New System.Drawing.Size(85, 17)
        Me.rbAAPrij.TabIndex = 62
        Me.rbAAPrij.Text = "AA (Prijenos)"
        Me.rbAAPrij.UseVisualStyleBackColor = True
        '
        'rbKese
        '
        Me.rbKese.AutoSize = True
        Me.rbKese.Location = New System.Drawing.Point(20, 42)
        Me.rbKese.Name = "rbKese"
        Me.rbKese.Size = New System.Drawing.Size(111, 17)
        Me.rbKese.TabIndex = 61
        Me.rbKese.Text = "Kese (Raspodjela)"
        Me.rbKese.UseVisualStyleBackColor = True
        '
        'rbZUagadjivaci
        '
        Me.rbZUagadjivaci.AutoSize = True
        Me.rbZUagadjivaci.Checked = True
        Me.rbZUagadjivaci.Location = New System.Drawing.Point(20, 19)
        Me.rbZUagadjivaci.Name = "rbZUagadjivaci"
        Me.rbZUagadjivaci.Size = New System.Drawing.Size(141, 17)
        Me.rbZUagadjivaci.TabIndex = 60
        Me.rbZUagadjivaci.TabStop = True
        Me.rbZUagadjivaci.Text = "Zagađivači (Raspodjela)"
        Me.rbZUagadjivaci.UseVisualStyleBackColor = True
        '
        'lblDoDat
        '
        Me.lblDoDat.AutoSize = True
        Me.lblDoDat.Location = New System.Drawing.Point(14, 136)
        Me.lblDoDat.Name = "lblDoDat"
        Me.lblDoDat.Size = New System.Drawing.Size(64, 13)
        Me.lblDoDat.TabIndex = 63
        Me.lblDoDat.Text = "Do Datuma:"
        '
        'lblOdDat
        '
        Me.lblOdDat.AutoSize = True
        Me.lblOdDat.Location = New System.Drawing.Point(14, 110)
        Me.lblOdDat.Name = "lblOdDat"
        Me.lblOdDat.Size = New System.Drawing.Size(64, 13)
        Me.lblOdDat.TabIndex = 62
        Me.lblOdDat.Text = "Od Datuma:"
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.Location = New System.Drawing.Point(515, 352)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 65
        Me.cmdPrint.Text = "Printaj"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(515, 389)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 66
        Me.cmdExit.Text = "Izlaz"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdKnjizi
        '
        Me.cmdKnjizi.Location = New System.Drawing.Point(515, 19)
        Me.cmdKnjizi.Name = "cmdKnjizi"
        Me.cmdKnjizi.Size = New System.Drawing.Size(86, 26)
        Me.cmdKnjizi.TabIndex = 67
        Me.cmdKnjizi.Text = "Knjiži"
        Me.cmdKnjizi.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.txtOdDat)
        Me.GroupBox2.Controls.Add(Me.lblOdDat)
        Me.GroupBox2.Controls.Add(Me.txtDoDat)
        Me.GroupBox2.Controls.Add(Me.lblDoDat)
        Me.GroupBox2.Controls.Add(Me.cboDatum)
        Me.GroupBox2.Location = New System.Drawing.Point(256, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(253, 403)
        Me.GroupBox2.TabIndex = 68
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Period"
        '
        'txtOdDat
        '
        Me.txtOdDat.DefaultNumber = 0R
        Me.txtOdDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOdDat.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtOdDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOdDat.Location = New System.Drawing.Point(84, 107)
        Me.txtOdDat.MandatoryErrorText = Nothing
        Me.txtOdDat.MaxLength = 0
        Me.txtOdDat.Name = "txtOdDat"
        Me.txtOdDat.Size = New System.Drawing.Size(128, 20)
        Me.txtOdDat.TabIndex = 60
        Me.txtOdDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDoDat
        '
        Me.txtDoDat.DefaultNumber = 0R
        Me.txtDoDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDoDat.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDoDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDoDat.Location = New System.Drawing.Point(84, 133)
        Me.txtDoDat.MandatoryErrorText = Nothing
        Me.txtDoDat.MaxLength = 0
        Me.txtDoDat.Name = "txtDoDat"
        Me.txtDoDat.Size = New System.Drawing.Size(125, 20)
        Me.txtDoDat.TabIndex = 61
        Me.txtDoDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboDatum
        '
        Me.cboDatum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDatum.DropDownWidth = 200
        Me.cboDatum.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboDatum.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboDatum.FormattingEnabled = True
        Me.cboDatum.LeaveFocusColor = System.Drawing.Color.White
        Me.cboDatum.Location = New System.Drawing.Point(218, 107)
        Me.cboDatum.Name = "cboDatum"
        Me.cboDatum.Size = New System.Drawing.Size(18, 21)
        Me.cboDatum.TabIndex = 64
        '
        'rbKantoni5
        '
        Me.rbKantoni5.AutoSize = True
        Me.rbKantoni5.Location = New System.Drawing.Point(20, 345)
        Me.rbKantoni5.Name = "rbKantoni5"
        Me.rbKantoni5.Size = New System.Drawing.Size(184, 17)
        Me.rbKantoni5.TabIndex = 78
        Me.rbKantoni5.Text = "Izvještaj o raspodjelama (Ukupno)"
        Me.rbKantoni5.UseVisualStyleBackColor = True
        '
        'RaspodjeleForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(613, 427)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.cmdKnjizi)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RaspodjeleForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Raspodjele"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbKese As System.Windows.Forms.RadioButton
    Friend WithEvents rbZUagadjivaci As System.Windows.Forms.RadioButton
    Friend WithEvents cboDatum As CalnoVex.ELComboVS8
    Friend WithEvents lblDoDat As System.Windows.Forms.Label
    Friend WithEvents txtDoDat As CalnoVex.ELTextVS8
    Friend WithEvents txtOdDat As CalnoVex.ELTextVS8
    Friend WithEvents lblOdDat As System.Windows.Forms.Label
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdKnjizi As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbEEPrij As System.Windows.Forms.RadioButton
    Friend WithEvents rbAAPrij As System.Windows.Forms.RadioButton
    Friend WithEvents rbKantoni As System.Windows.Forms.RadioButton
    Friend WithEvents cboKanton As CalnoVex.ELComboVS8
    Friend WithEvents rbEERasp As System.Windows.Forms.RadioButton
    Friend WithEvents rbAARasp As System.Windows.Forms.RadioButton
    Friend WithEvents rbVOZ As System.Windows.Forms.RadioButton
    Friend WithEvents rbULJA As System.Windows.Forms.RadioButton
    Friend WithEvents rbGUM As System.Windows.Forms.RadioButton
    Friend WithEvents rbBAT As System.Windows.Forms.RadioButton
    Friend WithEvents cboKanton2 As CalnoVex.ELComboVS8
    Friend WithEvents rbKantoni2 As System.Windows.Forms.RadioButton
    Friend WithEvents cboKanton3 As CalnoVex.ELComboVS8
    Friend WithEvents rbKantoni3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbKantoni4 As RadioButton
    Friend WithEvents rbObrazac7 As RadioButton
    Friend WithEvents rbKantoni5 As RadioButton
End Class
