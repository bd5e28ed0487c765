<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PregledUgovoraForm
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
        Me.cboDatum = New CalnoVex.ELComboVS8()
        Me.lblDoDat = New System.Windows.Forms.Label()
        Me.txtDoDat = New CalnoVex.ELTextVS8()
        Me.txtOdDat = New CalnoVex.ELTextVS8()
        Me.lblOdDat = New System.Windows.Forms.Label()
        Me.GBVrsta = New System.Windows.Forms.GroupBox()
        Me.rbObrJed = New System.Windows.Forms.RadioButton()
        Me.rbPartneri = New System.Windows.Forms.RadioButton()
        Me.rbOpćine = New System.Windows.Forms.RadioButton()
        Me.rbKantoni = New System.Windows.Forms.RadioButton()
        Me.rbTipKorinsika = New System.Windows.Forms.RadioButton()
        Me.rbIzvori = New System.Windows.Forms.RadioButton()
        Me.rbProjekti = New System.Windows.Forms.RadioButton()
        Me.rbAktivnosti = New System.Windows.Forms.RadioButton()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.LVProjekti = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rbZavršeno = New System.Windows.Forms.RadioButton()
        Me.rbOtkazano = New System.Windows.Forms.RadioButton()
        Me.rbPlaceno = New System.Windows.Forms.RadioButton()
        Me.rbFakturirano = New System.Windows.Forms.RadioButton()
        Me.rbUgovoreno = New System.Windows.Forms.RadioButton()
        Me.cbObrnuto = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cbGrupa2 = New System.Windows.Forms.CheckBox()
        Me.cbGrupa1 = New System.Windows.Forms.CheckBox()
        Me.cbDetalji = New System.Windows.Forms.CheckBox()
        Me.rbIAP = New System.Windows.Forms.RadioButton()
        Me.GBVrsta.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout
        '
        'cboDatum
        '
        Me.cboDatum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDatum.DropDownWidth = 200
        Me.cboDatum.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.cboDatum.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboDatum.FormattingEnabled = true
        Me.cboDatum.LeaveFocusColor = System.Drawing.Color.White
        Me.cboDatum.Location = New System.Drawing.Point(447, 526)
        Me.cboDatum.Name = "cboDatum"
        Me.cboDatum.Size = New System.Drawing.Size(18, 21)
        Me.cboDatum.TabIndex = 69
        '
        'lblDoDat
        '
        Me.lblDoDat.AutoSize = true
        Me.lblDoDat.Location = New System.Drawing.Point(315, 550)
        Me.lblDoDat.Name = "lblDoDat"
        Me.lblDoDat.Size = New System.Drawing.Size(64, 13)
        Me.lblDoDat.TabIndex = 68
        Me.lblDoDat.Text = "Do Datuma:"
        '
        'txtDoDat
        '
        Me.txtDoDat.DefaultNumber = 0R
        Me.txtDoDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.txtDoDat.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDoDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDoDat.Location = New System.Drawing.Point(317, 566)
        Me.txtDoDat.MandatoryErrorText = Nothing
        Me.txtDoDat.MaxLength = 0
        Me.txtDoDat.Name = "txtDoDat"
        Me.txtDoDat.Size = New System.Drawing.Size(125, 20)
        Me.txtDoDat.TabIndex = 62
        Me.txtDoDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOdDat
        '
        Me.txtOdDat.DefaultNumber = 0R
        Me.txtOdDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.txtOdDat.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtOdDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOdDat.Location = New System.Drawing.Point(317, 527)
        Me.txtOdDat.MandatoryErrorText = Nothing
        Me.txtOdDat.MaxLength = 0
        Me.txtOdDat.Name = "txtOdDat"
        Me.txtOdDat.Size = New System.Drawing.Size(128, 20)
        Me.txtOdDat.TabIndex = 61
        Me.txtOdDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblOdDat
        '
        Me.lblOdDat.AutoSize = true
        Me.lblOdDat.Location = New System.Drawing.Point(314, 511)
        Me.lblOdDat.Name = "lblOdDat"
        Me.lblOdDat.Size = New System.Drawing.Size(64, 13)
        Me.lblOdDat.TabIndex = 67
        Me.lblOdDat.Text = "Od Datuma:"
        '
        'GBVrsta
        '
        Me.GBVrsta.Controls.Add(Me.rbIAP)
        Me.GBVrsta.Controls.Add(Me.rbObrJed)
        Me.GBVrsta.Controls.Add(Me.rbPartneri)
        Me.GBVrsta.Controls.Add(Me.rbOpćine)
        Me.GBVrsta.Controls.Add(Me.rbKantoni)
        Me.GBVrsta.Controls.Add(Me.rbTipKorinsika)
        Me.GBVrsta.Controls.Add(Me.rbIzvori)
        Me.GBVrsta.Controls.Add(Me.rbProjekti)
        Me.GBVrsta.Controls.Add(Me.rbAktivnosti)
        Me.GBVrsta.Location = New System.Drawing.Point(317, 6)
        Me.GBVrsta.Name = "GBVrsta"
        Me.GBVrsta.Size = New System.Drawing.Size(148, 241)
        Me.GBVrsta.TabIndex = 66
        Me.GBVrsta.TabStop = false
        Me.GBVrsta.Text = "Vrsta"
        '
        'rbObrJed
        '
        Me.rbObrJed.AutoSize = true
        Me.rbObrJed.Location = New System.Drawing.Point(16, 173)
        Me.rbObrJed.Name = "rbObrJed"
        Me.rbObrJed.Size = New System.Drawing.Size(125, 17)
        Me.rbObrJed.TabIndex = 67
        Me.rbObrJed.Text = "Obračunska Jedinica"
        Me.rbObrJed.UseVisualStyleBackColor = true
        '
        'rbPartneri
        '
        Me.rbPartneri.AutoSize = true
        Me.rbPartneri.Location = New System.Drawing.Point(16, 150)
        Me.rbPartneri.Name = "rbPartneri"
        Me.rbPartneri.Size = New System.Drawing.Size(61, 17)
        Me.rbPartneri.TabIndex = 66
        Me.rbPartneri.Text = "Partneri"
        Me.rbPartneri.UseVisualStyleBackColor = true
        '
        'rbOpćine
        '
        Me.rbOpćine.AutoSize = true
        Me.rbOpćine.Location = New System.Drawing.Point(16, 127)
        Me.rbOpćine.Name = "rbOpćine"
        Me.rbOpćine.Size = New System.Drawing.Size(59, 17)
        Me.rbOpćine.TabIndex = 65
        Me.rbOpćine.Text = "Općine"
        Me.rbOpćine.UseVisualStyleBackColor = true
        '
        'rbKantoni
        '
        Me.rbKantoni.AutoSize = true
        Me.rbKantoni.Location = New System.Drawing.Point(16, 104)
        Me.rbKantoni.Name = "rbKantoni"
        Me.rbKantoni.Size = New System.Drawing.Size(61, 17)
        Me.rbKantoni.TabIndex = 64
        Me.rbKantoni.Text = "Kantoni"
        Me.rbKantoni.UseVisualStyleBackColor = true
        '
        'rbTipKorinsika
        '
        Me.rbTipKorinsika.AutoSize = true
        Me.rbTipKorinsika.Location = New System.Drawing.Point(16, 81)
        Me.rbTipKorinsika.Name = "rbTipKorinsika"
        Me.rbTipKorinsika.Size = New System.Drawing.Size(86, 17)
        Me.rbTipKorinsika.TabIndex = 63
        Me.rbTipKorinsika.Text = "Tip Korinsika"
        Me.rbTipKorinsika.UseVisualStyleBackColor = true
        '
        'rbIzvori
        '
        Me.rbIzvori.AutoSize = true
        Me.rbIzvori.Location = New System.Drawing.Point(16, 58)
        Me.rbIzvori.Name = "rbIzvori"
        Me.rbIzvori.Size = New System.Drawing.Size(50, 17)
        Me.rbIzvori.TabIndex = 62
        Me.rbIzvori.Text = "Izvori"
        Me.rbIzvori.UseVisualStyleBackColor = true
        '
        'rbProjekti
        '
        Me.rbProjekti.AutoSize = true
        Me.rbProjekti.Location = New System.Drawing.Point(16, 35)
        Me.rbProjekti.Name = "rbProjekti"
        Me.rbProjekti.Size = New System.Drawing.Size(60, 17)
        Me.rbProjekti.TabIndex = 61
        Me.rbProjekti.Text = "Projekti"
        Me.rbProjekti.UseVisualStyleBackColor = true
        '
        'rbAktivnosti
        '
        Me.rbAktivnosti.AutoSize = true
        Me.rbAktivnosti.Checked = true
        Me.rbAktivnosti.Location = New System.Drawing.Point(16, 12)
        Me.rbAktivnosti.Name = "rbAktivnosti"
        Me.rbAktivnosti.Size = New System.Drawing.Size(71, 17)
        Me.rbAktivnosti.TabIndex = 60
        Me.rbAktivnosti.TabStop = true
        Me.rbAktivnosti.Text = "Aktivnosti"
        Me.rbAktivnosti.UseVisualStyleBackColor = true
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.Location = New System.Drawing.Point(380, 592)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 63
        Me.cmdPrint.Text = "Printaj"
        Me.cmdPrint.UseVisualStyleBackColor = true
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(10, 592)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 64
        Me.cmdExit.Text = "Izlaz"
        Me.cmdExit.UseVisualStyleBackColor = true
        '
        'LVProjekti
        '
        Me.LVProjekti.CheckBoxes = true
        Me.LVProjekti.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.LVProjekti.FullRowSelect = true
        Me.LVProjekti.GridLines = true
        Me.LVProjekti.HideSelection = false
        Me.LVProjekti.Location = New System.Drawing.Point(10, 12)
        Me.LVProjekti.MultiSelect = false
        Me.LVProjekti.Name = "LVProjekti"
        Me.LVProjekti.Size = New System.Drawing.Size(300, 574)
        Me.LVProjekti.TabIndex = 65
        Me.LVProjekti.UseCompatibleStateImageBehavior = false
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
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rbZavršeno)
        Me.GroupBox3.Controls.Add(Me.rbOtkazano)
        Me.GroupBox3.Controls.Add(Me.rbPlaceno)
        Me.GroupBox3.Controls.Add(Me.rbFakturirano)
        Me.GroupBox3.Controls.Add(Me.rbUgovoreno)
        Me.GroupBox3.Location = New System.Drawing.Point(319, 373)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(146, 135)
        Me.GroupBox3.TabIndex = 71
        Me.GroupBox3.TabStop = false
        Me.GroupBox3.Text = "Iznos"
        '
        'rbZavršeno
        '
        Me.rbZavršeno.AutoSize = true
        Me.rbZavršeno.Location = New System.Drawing.Point(16, 104)
        Me.rbZavršeno.Name = "rbZavršeno"
        Me.rbZavršeno.Size = New System.Drawing.Size(70, 17)
        Me.rbZavršeno.TabIndex = 4
        Me.rbZavršeno.Text = "Završeno"
        Me.rbZavršeno.UseVisualStyleBackColor = true
        '
        'rbOtkazano
        '
        Me.rbOtkazano.AutoSize = true
        Me.rbOtkazano.Location = New System.Drawing.Point(16, 81)
        Me.rbOtkazano.Name = "rbOtkazano"
        Me.rbOtkazano.Size = New System.Drawing.Size(71, 17)
        Me.rbOtkazano.TabIndex = 3
        Me.rbOtkazano.Text = "Otkazano"
        Me.rbOtkazano.UseVisualStyleBackColor = true
        '
        'rbPlaceno
        '
        Me.rbPlaceno.AutoSize = true
        Me.rbPlaceno.Location = New System.Drawing.Point(16, 58)
        Me.rbPlaceno.Name = "rbPlaceno"
        Me.rbPlaceno.Size = New System.Drawing.Size(64, 17)
        Me.rbPlaceno.TabIndex = 2
        Me.rbPlaceno.Text = "Plaćeno"
        Me.rbPlaceno.UseVisualStyleBackColor = true
        '
        'rbFakturirano
        '
        Me.rbFakturirano.AutoSize = true
        Me.rbFakturirano.Location = New System.Drawing.Point(16, 35)
        Me.rbFakturirano.Name = "rbFakturirano"
        Me.rbFakturirano.Size = New System.Drawing.Size(78, 17)
        Me.rbFakturirano.TabIndex = 1
        Me.rbFakturirano.Text = "Fakturirano"
        Me.rbFakturirano.UseVisualStyleBackColor = true
        '
        'rbUgovoreno
        '
        Me.rbUgovoreno.AutoSize = true
        Me.rbUgovoreno.Checked = true
        Me.rbUgovoreno.Location = New System.Drawing.Point(16, 12)
        Me.rbUgovoreno.Name = "rbUgovoreno"
        Me.rbUgovoreno.Size = New System.Drawing.Size(78, 17)
        Me.rbUgovoreno.TabIndex = 0
        Me.rbUgovoreno.TabStop = true
        Me.rbUgovoreno.Text = "Ugovoreno"
        Me.rbUgovoreno.UseVisualStyleBackColor = true
        '
        'cbObrnuto
        '
        Me.cbObrnuto.AutoSize = true
        Me.cbObrnuto.Location = New System.Drawing.Point(321, 351)
        Me.cbObrnuto.Name = "cbObrnuto"
        Me.cbObrnuto.Size = New System.Drawing.Size(108, 17)
        Me.cbObrnuto.TabIndex = 72
        Me.cbObrnuto.Text = "Obrnuta Sintetika"
        Me.cbObrnuto.UseVisualStyleBackColor = true
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cbGrupa2)
        Me.GroupBox2.Controls.Add(Me.cbGrupa1)
        Me.GroupBox2.Controls.Add(Me.cbDetalji)
        Me.GroupBox2.Location = New System.Drawing.Point(319, 253)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(148, 91)
        Me.GroupBox2.TabIndex = 74
        Me.GroupBox2.TabStop = false
        Me.GroupBox2.Text = "Prikaz"
        '
        'cbGrupa2
        '
        Me.cbGrupa2.AutoSize = true
        Me.cbGrupa2.Checked = true
        Me.cbGrupa2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbGrupa2.Location = New System.Drawing.Point(6, 42)
        Me.cbGrupa2.Name = "cbGrupa2"
        Me.cbGrupa2.Size = New System.Drawing.Size(75, 17)
        Me.cbGrupa2.TabIndex = 74
        Me.cbGrupa2.Text = "Pod-Zbir 2"
        Me.cbGrupa2.UseVisualStyleBackColor = true
        '
        'cbGrupa1
        '
        Me.cbGrupa1.AutoSize = true
        Me.cbGrupa1.Checked = true
        Me.cbGrupa1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbGrupa1.Location = New System.Drawing.Point(6, 19)
        Me.cbGrupa1.Name = "cbGrupa1"
        Me.cbGrupa1.Size = New System.Drawing.Size(75, 17)
        Me.cbGrupa1.TabIndex = 73
        Me.cbGrupa1.Text = "Pod-Zbir 1"
        Me.cbGrupa1.UseVisualStyleBackColor = true
        '
        'cbDetalji
        '
        Me.cbDetalji.AutoSize = true
        Me.cbDetalji.Checked = true
        Me.cbDetalji.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbDetalji.Location = New System.Drawing.Point(6, 65)
        Me.cbDetalji.Name = "cbDetalji"
        Me.cbDetalji.Size = New System.Drawing.Size(63, 17)
        Me.cbDetalji.TabIndex = 72
        Me.cbDetalji.Text = "Ugovori"
        Me.cbDetalji.UseVisualStyleBackColor = true
        '
        'rbIAP
        '
        Me.rbIAP.AutoSize = true
        Me.rbIAP.Location = New System.Drawing.Point(16, 196)
        Me.rbIAP.Name = "rbIAP"
        Me.rbIAP.Size = New System.Drawing.Size(42, 17)
        Me.rbIAP.TabIndex = 68
        Me.rbIAP.Text = "IAP"
        Me.rbIAP.UseVisualStyleBackColor = true
        '
        'PregledUgovoraForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(476, 630)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.cbObrnuto)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.cboDatum)
        Me.Controls.Add(Me.lblDoDat)
        Me.Controls.Add(Me.txtDoDat)
        Me.Controls.Add(Me.txtOdDat)
        Me.Controls.Add(Me.lblOdDat)
        Me.Controls.Add(Me.GBVrsta)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.LVProjekti)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "PregledUgovoraForm"
        Me.ShowIcon = false
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pregled Ugovora"
        Me.GBVrsta.ResumeLayout(false)
        Me.GBVrsta.PerformLayout
        Me.GroupBox3.ResumeLayout(false)
        Me.GroupBox3.PerformLayout
        Me.GroupBox2.ResumeLayout(false)
        Me.GroupBox2.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents cboDatum As CalnoVex.ELComboVS8
    Friend WithEvents lblDoDat As System.Windows.Forms.Label
    Friend WithEvents txtDoDat As CalnoVex.ELTextVS8
    Friend WithEvents txtOdDat As CalnoVex.ELTextVS8
    Friend WithEvents lblOdDat As System.Windows.Forms.Label
    Friend WithEvents GBVrsta As System.Windows.Forms.GroupBox
    Friend WithEvents rbOpćine As System.Windows.Forms.RadioButton
    Friend WithEvents rbKantoni As System.Windows.Forms.RadioButton
    Friend WithEvents rbTipKorinsika As System.Windows.Forms.RadioButton
    Friend WithEvents rbIzvori As System.Windows.Forms.RadioButton
    Friend WithEvents rbProjekti As System.Windows.Forms.RadioButton
    Friend WithEvents rbAktivnosti As System.Windows.Forms.RadioButton
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents LVProjekti As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rbFakturirano As System.Windows.Forms.RadioButton
    Friend WithEvents rbUgovoreno As System.Windows.Forms.RadioButton
    Friend WithEvents cbObrnuto As System.Windows.Forms.CheckBox
    Friend WithEvents rbPlaceno As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cbGrupa2 As System.Windows.Forms.CheckBox
    Friend WithEvents cbGrupa1 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDetalji As System.Windows.Forms.CheckBox
    Friend WithEvents rbOtkazano As System.Windows.Forms.RadioButton
    Friend WithEvents rbZavršeno As System.Windows.Forms.RadioButton
    Friend WithEvents rbPartneri As System.Windows.Forms.RadioButton
    Friend WithEvents rbObrJed As System.Windows.Forms.RadioButton
    Friend WithEvents rbIAP As System.Windows.Forms.RadioButton
End Class
