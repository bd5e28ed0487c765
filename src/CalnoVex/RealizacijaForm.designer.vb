<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RealizacijaForm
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
        Me.LVProjekti = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbObrJed = New System.Windows.Forms.RadioButton()
        Me.rbOpćine = New System.Windows.Forms.RadioButton()
        Me.rbKantoni = New System.Windows.Forms.RadioButton()
        Me.rbTipKorinsika = New System.Windows.Forms.RadioButton()
        Me.rbIzvori = New System.Windows.Forms.RadioButton()
        Me.rbProjekti = New System.Windows.Forms.RadioButton()
        Me.rbAktivnosti = New System.Windows.Forms.RadioButton()
        Me.lblDoDat = New System.Windows.Forms.Label()
        Me.lblOdDat = New System.Windows.Forms.Label()
        Me.cbSvi = New System.Windows.Forms.CheckBox()
        Me.cbObrnuto = New System.Windows.Forms.CheckBox()
        Me.cbDetalji = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cbGrupa2 = New System.Windows.Forms.CheckBox()
        Me.cbGrupa1 = New System.Windows.Forms.CheckBox()
        Me.cboDatum = New CalnoVex.ELComboVS8()
        Me.txtDoDat = New CalnoVex.ELTextVS8()
        Me.txtOdDat = New CalnoVex.ELTextVS8()
        Me.cboExport = New CalnoVex.ELComboVS8()
        Me.sfd = New System.Windows.Forms.SaveFileDialog()
        Me.rbPartneri = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'LVProjekti
        '
        Me.LVProjekti.CheckBoxes = True
        Me.LVProjekti.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.LVProjekti.FullRowSelect = True
        Me.LVProjekti.GridLines = True
        Me.LVProjekti.HideSelection = False
        Me.LVProjekti.Location = New System.Drawing.Point(12, 12)
        Me.LVProjekti.MultiSelect = False
        Me.LVProjekti.Name = "LVProjekti"
        Me.LVProjekti.Size = New System.Drawing.Size(300, 447)
        Me.LVProjekti.TabIndex = 22
        Me.LVProjekti.UseCompatibleStateImageBehavior = False
        Me.LVProjekti.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = ""
        Me.ColumnHeader1.Width = 20
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Projekat"
        Me.ColumnHeader2.Width = 250
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.Location = New System.Drawing.Point(381, 465)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 2
        Me.cmdPrint.Text = "Printaj"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 465)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 3
        Me.cmdExit.Text = "Izlaz"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbPartneri)
        Me.GroupBox1.Controls.Add(Me.rbObrJed)
        Me.GroupBox1.Controls.Add(Me.rbOpćine)
        Me.GroupBox1.Controls.Add(Me.rbKantoni)
        Me.GroupBox1.Controls.Add(Me.rbTipKorinsika)
        Me.GroupBox1.Controls.Add(Me.rbIzvori)
        Me.GroupBox1.Controls.Add(Me.rbProjekti)
        Me.GroupBox1.Controls.Add(Me.rbAktivnosti)
        Me.GroupBox1.Location = New System.Drawing.Point(319, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(148, 199)
        Me.GroupBox1.TabIndex = 55
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Vrsta"
        '
        'rbObrJed
        '
        Me.rbObrJed.AutoSize = True
        Me.rbObrJed.Location = New System.Drawing.Point(16, 150)
        Me.rbObrJed.Name = "rbObrJed"
        Me.rbObrJed.Size = New System.Drawing.Size(125, 17)
        Me.rbObrJed.TabIndex = 66
        Me.rbObrJed.Text = "Obračunske Jedinice"
        Me.rbObrJed.UseVisualStyleBackColor = True
        '
        'rbOpćine
        '
        Me.rbOpćine.AutoSize = True
        Me.rbOpćine.Location = New System.Drawing.Point(16, 127)
        Me.rbOpćine.Name = "rbOpćine"
        Me.rbOpćine.Size = New System.Drawing.Size(59, 17)
        Me.rbOpćine.TabIndex = 65
        Me.rbOpćine.Text = "Općine"
        Me.rbOpćine.UseVisualStyleBackColor = True
        '
        'rbKantoni
        '
        Me.rbKantoni.AutoSize = True
        Me.rbKantoni.Location = New System.Drawing.Point(16, 104)
        Me.rbKantoni.Name = "rbKantoni"
        Me.rbKantoni.Size = New System.Drawing.Size(61, 17)
        Me.rbKantoni.TabIndex = 64
        Me.rbKantoni.Text = "Kantoni"
        Me.rbKantoni.UseVisualStyleBackColor = True
        '
        'rbTipKorinsika
        '
        Me.rbTipKorinsika.AutoSize = True
        Me.rbTipKorinsika.Location = New System.Drawing.Point(16, 81)
        Me.rbTipKorinsika.Name = "rbTipKorinsika"
        Me.rbTipKorinsika.Size = New System.Drawing.Size(86, 17)
        Me.rbTipKorinsika.TabIndex = 63
        Me.rbTipKorinsika.Text = "Tip Korinsika"
        Me.rbTipKorinsika.UseVisualStyleBackColor = True
        '
        'rbIzvori
        '
        Me.rbIzvori.AutoSize = True
        Me.rbIzvori.Location = New System.Drawing.Point(16, 58)
        Me.rbIzvori.Name = "rbIzvori"
        Me.rbIzvori.Size = New System.Drawing.Size(50, 17)
        Me.rbIzvori.TabIndex = 62
        Me.rbIzvori.Text = "Izvori"
        Me.rbIzvori.UseVisualStyleBackColor = True
        '
        'rbProjekti
        '
        Me.rbProjekti.AutoSize = True
        Me.rbProjekti.Location = New System.Drawing.Point(16, 35)
        Me.rbProjekti.Name = "rbProjekti"
        Me.rbProjekti.Size = New System.Drawing.Size(60, 17)
        Me.rbProjekti.TabIndex = 61
        Me.rbProjekti.Text = "Projekti"
        Me.rbProjekti.UseVisualStyleBackColor = True
        '
        'rbAktivnosti
        '
        Me.rbAktivnosti.AutoSize = True
        Me.rbAktivnosti.Checked = True
        Me.rbAktivnosti.Location = New System.Drawing.Point(16, 12)
        Me.rbAktivnosti.Name = "rbAktivnosti"
        Me.rbAktivnosti.Size = New System.Drawing.Size(71, 17)
        Me.rbAktivnosti.TabIndex = 60
        Me.rbAktivnosti.TabStop = True
        Me.rbAktivnosti.Text = "Aktivnosti"
        Me.rbAktivnosti.UseVisualStyleBackColor = True
        '
        'lblDoDat
        '
        Me.lblDoDat.AutoSize = True
        Me.lblDoDat.Location = New System.Drawing.Point(316, 423)
        Me.lblDoDat.Name = "lblDoDat"
        Me.lblDoDat.Size = New System.Drawing.Size(64, 13)
        Me.lblDoDat.TabIndex = 58
        Me.lblDoDat.Text = "Do Datuma:"
        '
        'lblOdDat
        '
        Me.lblOdDat.AutoSize = True
        Me.lblOdDat.Location = New System.Drawing.Point(315, 384)
        Me.lblOdDat.Name = "lblOdDat"
        Me.lblOdDat.Size = New System.Drawing.Size(64, 13)
        Me.lblOdDat.TabIndex = 56
        Me.lblOdDat.Text = "Od Datuma:"
        '
        'cbSvi
        '
        Me.cbSvi.AutoSize = True
        Me.cbSvi.Location = New System.Drawing.Point(317, 235)
        Me.cbSvi.Name = "cbSvi"
        Me.cbSvi.Size = New System.Drawing.Size(133, 17)
        Me.cbSvi.TabIndex = 60
        Me.cbSvi.Text = "Svi Predmeti (Kontrola)"
        Me.cbSvi.UseVisualStyleBackColor = True
        '
        'cbObrnuto
        '
        Me.cbObrnuto.AutoSize = True
        Me.cbObrnuto.Location = New System.Drawing.Point(316, 364)
        Me.cbObrnuto.Name = "cbObrnuto"
        Me.cbObrnuto.Size = New System.Drawing.Size(108, 17)
        Me.cbObrnuto.TabIndex = 61
        Me.cbObrnuto.Text = "Sintetika Obrnuto"
        Me.cbObrnuto.UseVisualStyleBackColor = True
        '
        'cbDetalji
        '
        Me.cbDetalji.AutoSize = True
        Me.cbDetalji.Location = New System.Drawing.Point(6, 65)
        Me.cbDetalji.Name = "cbDetalji"
        Me.cbDetalji.Size = New System.Drawing.Size(63, 17)
        Me.cbDetalji.TabIndex = 72
        Me.cbDetalji.Text = "Ugovori"
        Me.cbDetalji.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cbGrupa2)
        Me.GroupBox2.Controls.Add(Me.cbGrupa1)
        Me.GroupBox2.Controls.Add(Me.cbDetalji)
        Me.GroupBox2.Location = New System.Drawing.Point(316, 258)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(148, 100)
        Me.GroupBox2.TabIndex = 73
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Analitički (Kontrola)"
        '
        'cbGrupa2
        '
        Me.cbGrupa2.AutoSize = True
        Me.cbGrupa2.Location = New System.Drawing.Point(6, 42)
        Me.cbGrupa2.Name = "cbGrupa2"
        Me.cbGrupa2.Size = New System.Drawing.Size(75, 17)
        Me.cbGrupa2.TabIndex = 74
        Me.cbGrupa2.Text = "Pod-Zbir 2"
        Me.cbGrupa2.UseVisualStyleBackColor = True
        '
        'cbGrupa1
        '
        Me.cbGrupa1.AutoSize = True
        Me.cbGrupa1.Location = New System.Drawing.Point(6, 19)
        Me.cbGrupa1.Name = "cbGrupa1"
        Me.cbGrupa1.Size = New System.Drawing.Size(75, 17)
        Me.cbGrupa1.TabIndex = 73
        Me.cbGrupa1.Text = "Pod-Zbir 1"
        Me.cbGrupa1.UseVisualStyleBackColor = True
        '
        'cboDatum
        '
        Me.cboDatum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDatum.DropDownWidth = 200
        Me.cboDatum.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboDatum.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboDatum.FormattingEnabled = True
        Me.cboDatum.LeaveFocusColor = System.Drawing.Color.White
        Me.cboDatum.Location = New System.Drawing.Point(446, 400)
        Me.cboDatum.Name = "cboDatum"
        Me.cboDatum.Size = New System.Drawing.Size(18, 21)
        Me.cboDatum.TabIndex = 59
        '
        'txtDoDat
        '
        Me.txtDoDat.DefaultNumber = 0R
        Me.txtDoDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDoDat.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDoDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDoDat.Location = New System.Drawing.Point(318, 439)
        Me.txtDoDat.MandatoryErrorText = Nothing
        Me.txtDoDat.MaxLength = 0
        Me.txtDoDat.Name = "txtDoDat"
        Me.txtDoDat.Size = New System.Drawing.Size(125, 20)
        Me.txtDoDat.TabIndex = 1
        Me.txtDoDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOdDat
        '
        Me.txtOdDat.DefaultNumber = 0R
        Me.txtOdDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOdDat.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtOdDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOdDat.Location = New System.Drawing.Point(315, 400)
        Me.txtOdDat.MandatoryErrorText = Nothing
        Me.txtOdDat.MaxLength = 0
        Me.txtOdDat.Name = "txtOdDat"
        Me.txtOdDat.Size = New System.Drawing.Size(128, 20)
        Me.txtOdDat.TabIndex = 0
        Me.txtOdDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboExport
        '
        Me.cboExport.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboExport.DropDownWidth = 200
        Me.cboExport.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboExport.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboExport.FormattingEnabled = True
        Me.cboExport.LeaveFocusColor = System.Drawing.Color.White
        Me.cboExport.Location = New System.Drawing.Point(446, 438)
        Me.cboExport.Name = "cboExport"
        Me.cboExport.Size = New System.Drawing.Size(18, 21)
        Me.cboExport.TabIndex = 74
        '
        'rbPartneri
        '
        Me.rbPartneri.AutoSize = True
        Me.rbPartneri.Location = New System.Drawing.Point(16, 173)
        Me.rbPartneri.Name = "rbPartneri"
        Me.rbPartneri.Size = New System.Drawing.Size(61, 17)
        Me.rbPartneri.TabIndex = 67
        Me.rbPartneri.Text = "Partneri"
        Me.rbPartneri.UseVisualStyleBackColor = True
        '
        'RealizacijaForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(479, 503)
        Me.Controls.Add(Me.cboExport)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.cbObrnuto)
        Me.Controls.Add(Me.cbSvi)
        Me.Controls.Add(Me.cboDatum)
        Me.Controls.Add(Me.lblDoDat)
        Me.Controls.Add(Me.txtDoDat)
        Me.Controls.Add(Me.txtOdDat)
        Me.Controls.Add(Me.lblOdDat)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.LVProjekti)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RealizacijaForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Realizacija"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LVProjekti As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbIzvori As System.Windows.Forms.RadioButton
    Friend WithEvents rbProjekti As System.Windows.Forms.RadioButton
    Friend WithEvents rbAktivnosti As System.Windows.Forms.RadioButton
    Friend WithEvents lblDoDat As System.Windows.Forms.Label
    Friend WithEvents txtDoDat As CalnoVex.ELTextVS8
    Friend WithEvents txtOdDat As CalnoVex.ELTextVS8
    Friend WithEvents lblOdDat As System.Windows.Forms.Label
    Friend WithEvents rbTipKorinsika As System.Windows.Forms.RadioButton
    Friend WithEvents rbOpćine As System.Windows.Forms.RadioButton
    Friend WithEvents rbKantoni As System.Windows.Forms.RadioButton
    Friend WithEvents cboDatum As CalnoVex.ELComboVS8
    Friend WithEvents cbSvi As System.Windows.Forms.CheckBox
    Friend WithEvents cbObrnuto As System.Windows.Forms.CheckBox
    Friend WithEvents cbDetalji As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cbGrupa2 As System.Windows.Forms.CheckBox
    Friend WithEvents cbGrupa1 As System.Windows.Forms.CheckBox
    Friend WithEvents rbObrJed As System.Windows.Forms.RadioButton
    Friend WithEvents cboExport As CalnoVex.ELComboVS8
    Friend WithEvents sfd As System.Windows.Forms.SaveFileDialog
    Friend WithEvents rbPartneri As System.Windows.Forms.RadioButton
End Class
