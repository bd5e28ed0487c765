<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TenderSingleFinansiraneAktivnosti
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtOpis = New CalnoVex.ELTextVS8
        Me.cboArhiva = New CalnoVex.ELComboVS8
        Me.cboDokaz = New CalnoVex.ELComboVS8
        Me.txtOstali = New CalnoVex.ELTextVS8
        Me.txtKorisnik = New CalnoVex.ELTextVS8
        Me.lblFond = New System.Windows.Forms.Label
        Me.txtFond = New CalnoVex.ELTextVS8
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboFinansiranaAktivnost = New CalnoVex.ELComboVS8
        Me.cmdExit = New System.Windows.Forms.Button
        Me.cmdSave = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtOpis)
        Me.GroupBox1.Controls.Add(Me.cboArhiva)
        Me.GroupBox1.Controls.Add(Me.cboDokaz)
        Me.GroupBox1.Controls.Add(Me.txtOstali)
        Me.GroupBox1.Controls.Add(Me.txtKorisnik)
        Me.GroupBox1.Controls.Add(Me.lblFond)
        Me.GroupBox1.Controls.Add(Me.txtFond)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cboFinansiranaAktivnost)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(470, 286)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(22, 197)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 13)
        Me.Label6.TabIndex = 59
        Me.Label6.Text = "Opis:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(22, 173)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(42, 13)
        Me.Label5.TabIndex = 58
        Me.Label5.Text = "Arhiva:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(22, 146)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 13)
        Me.Label4.TabIndex = 57
        Me.Label4.Text = "Dokaz:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(22, 119)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 56
        Me.Label3.Text = "Ostali:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(22, 92)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 13)
        Me.Label2.TabIndex = 55
        Me.Label2.Text = "Korisnik:"
        '
        'txtOpis
        '
        Me.txtOpis.BackColor = System.Drawing.Color.White
        Me.txtOpis.DefaultNumber = 0
        Me.txtOpis.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOpis.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtOpis.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOpis.Location = New System.Drawing.Point(131, 197)
        Me.txtOpis.MandatoryErrorText = Nothing
        Me.txtOpis.MaxLength = 1000
        Me.txtOpis.Multiline = True
        Me.txtOpis.Name = "txtOpis"
        Me.txtOpis.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtOpis.Size = New System.Drawing.Size(318, 83)
        Me.txtOpis.TabIndex = 7
        '
        'cboArhiva
        '
        Me.cboArhiva.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboArhiva.DropDownWidth = 182
        Me.cboArhiva.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboArhiva.FormattingEnabled = True
        Me.cboArhiva.LeaveFocusColor = System.Drawing.Color.White
        Me.cboArhiva.Location = New System.Drawing.Point(131, 170)
        Me.cboArhiva.MaxDropDownItems = 24
        Me.cboArhiva.Name = "cboArhiva"
        Me.cboArhiva.Size = New System.Drawing.Size(182, 21)
        Me.cboArhiva.TabIndex = 6
        '
        'cboDokaz
        '
        Me.cboDokaz.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDokaz.DropDownWidth = 182
        Me.cboDokaz.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboDokaz.FormattingEnabled = True
        Me.cboDokaz.LeaveFocusColor = System.Drawing.Color.White
        Me.cboDokaz.Location = New System.Drawing.Point(131, 143)
        Me.cboDokaz.MaxDropDownItems = 24
        Me.cboDokaz.Name = "cboDokaz"
        Me.cboDokaz.Size = New System.Drawing.Size(182, 21)
        Me.cboDokaz.TabIndex = 5
        '
        'txtOstali
        '
        Me.txtOstali.Decimals = 2
        Me.txtOstali.DefaultNumber = 0
        Me.txtOstali.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOstali.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtOstali.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOstali.Location = New System.Drawing.Point(131, 116)
        Me.txtOstali.MandatoryErrorText = Nothing
        Me.txtOstali.MaxLength = 64
        Me.txtOstali.Name = "txtOstali"
        Me.txtOstali.Size = New System.Drawing.Size(182, 21)
        Me.txtOstali.TabIndex = 4
        Me.txtOstali.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtKorisnik
        '
        Me.txtKorisnik.Decimals = 2
        Me.txtKorisnik.DefaultNumber = 0
        Me.txtKorisnik.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKorisnik.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtKorisnik.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKorisnik.Location = New System.Drawing.Point(131, 89)
        Me.txtKorisnik.MandatoryErrorText = Nothing
        Me.txtKorisnik.MaxLength = 64
        Me.txtKorisnik.Name = "txtKorisnik"
        Me.txtKorisnik.Size = New System.Drawing.Size(182, 21)
        Me.txtKorisnik.TabIndex = 3
        Me.txtKorisnik.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblFond
        '
        Me.lblFond.AutoSize = True
        Me.lblFond.Location = New System.Drawing.Point(22, 65)
        Me.lblFond.Name = "lblFond"
        Me.lblFond.Size = New System.Drawing.Size(35, 13)
        Me.lblFond.TabIndex = 48
        Me.lblFond.Text = "Fond:"
        '
        'txtFond
        '
        Me.txtFond.Decimals = 2
        Me.txtFond.DefaultNumber = 0
        Me.txtFond.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtFond.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtFond.LeaveFocusColor = System.Drawing.Color.White
        Me.txtFond.Location = New System.Drawing.Point(131, 62)
        Me.txtFond.MandatoryErrorText = Nothing
        Me.txtFond.MaxLength = 64
        Me.txtFond.Name = "txtFond"
        Me.txtFond.Size = New System.Drawing.Size(182, 21)
        Me.txtFond.TabIndex = 2
        Me.txtFond.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 13)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "Finansirana Aktivnost:"
        '
        'cboFinansiranaAktivnost
        '
        Me.cboFinansiranaAktivnost.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFinansiranaAktivnost.DropDownWidth = 400
        Me.cboFinansiranaAktivnost.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboFinansiranaAktivnost.FormattingEnabled = True
        Me.cboFinansiranaAktivnost.LeaveFocusColor = System.Drawing.Color.White
        Me.cboFinansiranaAktivnost.Location = New System.Drawing.Point(22, 35)
        Me.cboFinansiranaAktivnost.MaxDropDownItems = 24
        Me.cboFinansiranaAktivnost.Name = "cboFinansiranaAktivnost"
        Me.cboFinansiranaAktivnost.Size = New System.Drawing.Size(427, 21)
        Me.cboFinansiranaAktivnost.TabIndex = 1
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 292)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(102, 30)
        Me.cmdExit.TabIndex = 102
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(380, 292)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(102, 30)
        Me.cmdSave.TabIndex = 101
        Me.cmdSave.Text = "smini"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'TenderSingleFinansiraneAktivnosti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(494, 336)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TenderSingleFinansiraneAktivnosti"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Finansirana Aktivnost"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboFinansiranaAktivnost As CalnoVex.ELComboVS8
    Friend WithEvents cboArhiva As CalnoVex.ELComboVS8
    Friend WithEvents cboDokaz As CalnoVex.ELComboVS8
    Friend WithEvents txtOstali As CalnoVex.ELTextVS8
    Friend WithEvents txtKorisnik As CalnoVex.ELTextVS8
    Friend WithEvents lblFond As System.Windows.Forms.Label
    Friend WithEvents txtFond As CalnoVex.ELTextVS8
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtOpis As CalnoVex.ELTextVS8
End Class
