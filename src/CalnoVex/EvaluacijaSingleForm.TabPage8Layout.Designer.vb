Partial Class EvaluacijaSingleForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()

        txtN_KOM_UKUPNO.DefaultNumber = 0
        txtN_KOM_UKUPNO.Enabled = False
        txtN_KOM_UKUPNO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_KOM_UKUPNO.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_KOM_UKUPNO.LeaveFocusColor = System.Drawing.Color.White
        txtN_KOM_UKUPNO.Location = New System.Drawing.Point(516, 126)
        txtN_KOM_UKUPNO.MandatoryErrorText = Nothing
        txtN_KOM_UKUPNO.MaxLength = 64
        txtN_KOM_UKUPNO.Name = "txtN_KOM_UKUPNO"
        txtN_KOM_UKUPNO.Size = New System.Drawing.Size(62, 21)
        txtN_KOM_UKUPNO.TabIndex = 151
        txtN_KOM_UKUPNO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label162
        '
        Label162.AutoSize = True
        Label162.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label162.Location = New System.Drawing.Point(196, 102)
        Label162.Name = "Label162"
        Label162.Size = New System.Drawing.Size(314, 13)
        Label162.TabIndex = 150
        Label162.Text = "Ukupan broj bodova direktora po dodatnim kriterijima"
        '
        'txtN_DIR_UKUPNO
        '
        txtN_DIR_UKUPNO.Decimals = 2
        txtN_DIR_UKUPNO.DefaultNumber = 0
        txtN_DIR_UKUPNO.Enabled = False
        txtN_DIR_UKUPNO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_DIR_UKUPNO.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_DIR_UKUPNO.LeaveFocusColor = System.Drawing.Color.White
        txtN_DIR_UKUPNO.Location = New System.Drawing.Point(516, 99)
        txtN_DIR_UKUPNO.MandatoryErrorText = Nothing
        txtN_DIR_UKUPNO.MaxLength = 64
        txtN_DIR_UKUPNO.Name = "txtN_DIR_UKUPNO"
        txtN_DIR_UKUPNO.Size = New System.Drawing.Size(62, 21)
        txtN_DIR_UKUPNO.TabIndex = 149
        txtN_DIR_UKUPNO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_DIR_03UKUPNO
        '
        txtN_DIR_03UKUPNO.Decimals = 2
        txtN_DIR_03UKUPNO.DefaultNumber = 0
        txtN_DIR_03UKUPNO.Enabled = False
        txtN_DIR_03UKUPNO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_DIR_03UKUPNO.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_DIR_03UKUPNO.LeaveFocusColor = System.Drawing.Color.White
        txtN_DIR_03UKUPNO.Location = New System.Drawing.Point(516, 72)
        txtN_DIR_03UKUPNO.MandatoryErrorText = Nothing
        txtN_DIR_03UKUPNO.MaxLength = 64
        txtN_DIR_03UKUPNO.Name = "txtN_DIR_03UKUPNO"
        txtN_DIR_03UKUPNO.Size = New System.Drawing.Size(62, 21)
        txtN_DIR_03UKUPNO.TabIndex = 148
        txtN_DIR_03UKUPNO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_DIR_03KOEF
        '
        txtN_DIR_03KOEF.Decimals = 2
        txtN_DIR_03KOEF.DefaultNumber = 0
        txtN_DIR_03KOEF.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_DIR_03KOEF.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_DIR_03KOEF.LeaveFocusColor = System.Drawing.Color.White
        txtN_DIR_03KOEF.Location = New System.Drawing.Point(448, 72)
        txtN_DIR_03KOEF.MandatoryErrorText = Nothing
        txtN_DIR_03KOEF.MaxLength = 64
        txtN_DIR_03KOEF.Name = "txtN_DIR_03KOEF"
        txtN_DIR_03KOEF.Size = New System.Drawing.Size(62, 21)
        txtN_DIR_03KOEF.TabIndex = 147
        txtN_DIR_03KOEF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label161
        '
        Label161.AutoSize = True
        Label161.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label161.Location = New System.Drawing.Point(17, 75)
        Label161.Name = "Label161"
        Label161.Size = New System.Drawing.Size(257, 13)
        Label161.TabIndex = 145
        Label161.Text = "3. Dosadašnja iskustvo Fonda sa aplikantom"
        '
        'txtN_DIR_03MAX
        '
        txtN_DIR_03MAX.BackColor = System.Drawing.Color.White
        txtN_DIR_03MAX.Decimals = 2
        txtN_DIR_03MAX.DefaultNumber = 0
        txtN_DIR_03MAX.Enabled = False
        txtN_DIR_03MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_DIR_03MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_DIR_03MAX.LeaveFocusColor = System.Drawing.Color.White
        txtN_DIR_03MAX.Location = New System.Drawing.Point(380, 72)
        txtN_DIR_03MAX.MandatoryErrorText = Nothing
        txtN_DIR_03MAX.MaxLength = 64
        txtN_DIR_03MAX.Name = "txtN_DIR_03MAX"
        txtN_DIR_03MAX.Size = New System.Drawing.Size(62, 21)
        txtN_DIR_03MAX.TabIndex = 146
        txtN_DIR_03MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_DIR_02UKUPNO
        '
        txtN_DIR_02UKUPNO.Decimals = 2
        txtN_DIR_02UKUPNO.DefaultNumber = 0
        txtN_DIR_02UKUPNO.Enabled = False
        txtN_DIR_02UKUPNO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_DIR_02UKUPNO.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_DIR_02UKUPNO.LeaveFocusColor = System.Drawing.Color.White
        txtN_DIR_02UKUPNO.Location = New System.Drawing.Point(516, 45)
        txtN_DIR_02UKUPNO.MandatoryErrorText = Nothing
        txtN_DIR_02UKUPNO.MaxLength = 64
        txtN_DIR_02UKUPNO.Name = "txtN_DIR_02UKUPNO"
        txtN_DIR_02UKUPNO.Size = New System.Drawing.Size(62, 21)
        txtN_DIR_02UKUPNO.TabIndex = 144
        txtN_DIR_02UKUPNO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_DIR_02KOEF
        '
        txtN_DIR_02KOEF.Decimals = 2
        txtN_DIR_02KOEF.DefaultNumber = 0
        txtN_DIR_02KOEF.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_DIR_02KOEF.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_DIR_02KOEF.LeaveFocusColor = System.Drawing.Color.White
        txtN_DIR_02KOEF.Location = New System.Drawing.Point(448, 45)
        txtN_DIR_02KOEF.MandatoryErrorText = Nothing
        txtN_DIR_02KOEF.MaxLength = 64
        txtN_DIR_02KOEF.Name = "txtN_DIR_02KOEF"
        txtN_DIR_02KOEF.Size = New System.Drawing.Size(62, 21)
        txtN_DIR_02KOEF.TabIndex = 143
        txtN_DIR_02KOEF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label160
        '
        Label160.AutoSize = True
        Label160.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label160.Location = New System.Drawing.Point(17, 48)
        Label160.Name = "Label160"
        Label160.Size = New System.Drawing.Size(280, 13)
        Label160.TabIndex = 141
        Label160.Text = "2. Disperzna raspodjela sredstava po kantonima"
        '
        'txtN_DIR_02MAX
        '
        txtN_DIR_02MAX.BackColor = System.Drawing.Color.White
        txtN_DIR_02MAX.Decimals = 2
        txtN_DIR_02MAX.DefaultNumber = 0
        txtN_DIR_02MAX.Enabled = False
        txtN_DIR_02MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_DIR_02MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_DIR_02MAX.LeaveFocusColor = System.Drawing.Color.White
        txtN_DIR_02MAX.Location = New System.Drawing.Point(380, 45)
        txtN_DIR_02MAX.MandatoryErrorText = Nothing
        txtN_DIR_02MAX.MaxLength = 64
        txtN_DIR_02MAX.Name = "txtN_DIR_02MAX"
        txtN_DIR_02MAX.Size = New System.Drawing.Size(62, 21)
        txtN_DIR_02MAX.TabIndex = 142
        txtN_DIR_02MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_DIR_01UKUPNO
        '
        txtN_DIR_01UKUPNO.Decimals = 2
        txtN_DIR_01UKUPNO.DefaultNumber = 0
        txtN_DIR_01UKUPNO.Enabled = False
        txtN_DIR_01UKUPNO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_DIR_01UKUPNO.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_DIR_01UKUPNO.LeaveFocusColor = System.Drawing.Color.White
        txtN_DIR_01UKUPNO.Location = New System.Drawing.Point(516, 18)
        txtN_DIR_01UKUPNO.MandatoryErrorText = Nothing
        txtN_DIR_01UKUPNO.MaxLength = 64
        txtN_DIR_01UKUPNO.Name = "txtN_DIR_01UKUPNO"
        txtN_DIR_01UKUPNO.Size = New System.Drawing.Size(62, 21)
        txtN_DIR_01UKUPNO.TabIndex = 140
        txtN_DIR_01UKUPNO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_DIR_01KOEF
        '
        txtN_DIR_01KOEF.Decimals = 2
        txtN_DIR_01KOEF.DefaultNumber = 0
        txtN_DIR_01KOEF.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_DIR_01KOEF.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_DIR_01KOEF.LeaveFocusColor = System.Drawing.Color.White
        txtN_DIR_01KOEF.Location = New System.Drawing.Point(448, 18)
        txtN_DIR_01KOEF.MandatoryErrorText = Nothing
        txtN_DIR_01KOEF.MaxLength = 64
        txtN_DIR_01KOEF.Name = "txtN_DIR_01KOEF"
        txtN_DIR_01KOEF.Size = New System.Drawing.Size(62, 21)
        txtN_DIR_01KOEF.TabIndex = 139
        txtN_DIR_01KOEF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label159
        '
        Label159.AutoSize = True
        Label159.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label159.Location = New System.Drawing.Point(17, 21)
        Label159.Name = "Label159"
        Label159.Size = New System.Drawing.Size(111, 13)
        Label159.TabIndex = 137
        Label159.Text = "1. Razvojni kriterij"
        '
        'txtN_DIR_01MAX
        '
        txtN_DIR_01MAX.BackColor = System.Drawing.Color.White
        txtN_DIR_01MAX.Decimals = 2
        txtN_DIR_01MAX.DefaultNumber = 0
        txtN_DIR_01MAX.Enabled = False
        txtN_DIR_01MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_DIR_01MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_DIR_01MAX.LeaveFocusColor = System.Drawing.Color.White
        txtN_DIR_01MAX.Location = New System.Drawing.Point(380, 18)
        txtN_DIR_01MAX.MandatoryErrorText = Nothing
        txtN_DIR_01MAX.MaxLength = 64
        txtN_DIR_01MAX.Name = "txtN_DIR_01MAX"
        txtN_DIR_01MAX.Size = New System.Drawing.Size(62, 21)
        txtN_DIR_01MAX.TabIndex = 138
        txtN_DIR_01MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmdExit
        '
        cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        cmdExit.Location = New System.Drawing.Point(619, 610)
        cmdExit.Name = "cmdExit"
        cmdExit.Size = New System.Drawing.Size(86, 26)
        cmdExit.TabIndex = 102
        cmdExit.Text = "exit"
        cmdExit.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        cmdSave.Location = New System.Drawing.Point(619, 578)
        cmdSave.Name = "cmdSave"
        cmdSave.Size = New System.Drawing.Size(86, 26)
        cmdSave.TabIndex = 101
        cmdSave.Text = "smini"
        cmdSave.UseVisualStyleBackColor = True
        '
        'txtN_PRE_NAPOMENA
        '
        txtN_PRE_NAPOMENA.DefaultNumber = 0
        txtN_PRE_NAPOMENA.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_PRE_NAPOMENA.InputDataType = ELTextVS8.TipPodataka.Tekst
        txtN_PRE_NAPOMENA.LeaveFocusColor = System.Drawing.Color.White
        txtN_PRE_NAPOMENA.Location = New System.Drawing.Point(140, 6)
        txtN_PRE_NAPOMENA.MandatoryErrorText = Nothing
        txtN_PRE_NAPOMENA.MaxLength = 4000
        txtN_PRE_NAPOMENA.Multiline = True
        txtN_PRE_NAPOMENA.Name = "txtN_PRE_NAPOMENA"
        txtN_PRE_NAPOMENA.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        txtN_PRE_NAPOMENA.Size = New System.Drawing.Size(320, 81)
        txtN_PRE_NAPOMENA.TabIndex = 94
        '
        'EvaluacijaSingleForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(717, 648)
        Me.Controls.Add(cmdExit)
        Me.Controls.Add(cmdSave)
        Me.Controls.Add(TabControl1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EvaluacijaSingleForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EvaluacijaSingleForm"
        TabControl1.ResumeLayout(False)
        TabPage1.ResumeLayout(False)
        TabPage1.PerformLayout()
        TabPage2.ResumeLayout(False)
        TabPage2.PerformLayout()
        TabPage3.ResumeLayout(False)
        TabPage3.PerformLayout()
        TabPage4.ResumeLayout(False)
        TabPage4.PerformLayout()
        TabPage5.ResumeLayout(False)
        TabPage5.PerformLayout()
        TabPage6.ResumeLayout(False)
        TabPage6.PerformLayout()
        TabPage7.ResumeLayout(False)
        TabControlEvaluacije.ResumeLayout(False)
        TabPageEv1.ResumeLayout(False)
        TabPageEv1.PerformLayout()
        TabPageEv2.ResumeLayout(False)
        TabPageEv2.PerformLayout()
        TabPageEv3.ResumeLayout(False)
        TabPageEv3.PerformLayout()
        TabPageEv4.ResumeLayout(False)
        TabPageEv4.PerformLayout()
        TabPageEv5.ResumeLayout(False)
        TabPageEv5.PerformLayout()
        TabPageEv6.ResumeLayout(False)
        TabPageEv6.PerformLayout()
        TabPageEv7.ResumeLayout(False)
        TabPageEv7.PerformLayout()
        TabPageEvNapomena.ResumeLayout(False)
        TabPageEvNapomena.PerformLayout()
        TabPage8.ResumeLayout(False)
        TabPage8.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
