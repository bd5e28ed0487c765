<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PutniZaposleniForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PutniZaposleniForm))
        Me.LV = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdModify = New System.Windows.Forms.Button()
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PN = New System.Windows.Forms.Panel()
        Me.lblU = New System.Windows.Forms.Label()
        Me.lblPravac = New System.Windows.Forms.Label()
        Me.lblTroskovi = New System.Windows.Forms.Label()
        Me.lblAkontacija = New System.Windows.Forms.Label()
        Me.lblTrajanje = New System.Windows.Forms.Label()
        Me.lblRadi = New System.Windows.Forms.Label()
        Me.lblUMjesto = New System.Windows.Forms.Label()
        Me.lblZvanje = New System.Windows.Forms.Label()
        Me.lblVozac = New System.Windows.Forms.Label()
        Me.lblDatum = New System.Windows.Forms.Label()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.lblBroj = New System.Windows.Forms.Label()
        Me.txtU = New CalnoVex.ELTextVS8()
        Me.txtPravac = New CalnoVex.ELTextVS8()
        Me.txtTroskovi = New CalnoVex.ELTextVS8()
        Me.txtAkontacija = New CalnoVex.ELTextVS8()
        Me.txtTrajanje = New CalnoVex.ELTextVS8()
        Me.txtRadi = New CalnoVex.ELTextVS8()
        Me.txtUMjesto = New CalnoVex.ELTextVS8()
        Me.txtZvanje = New CalnoVex.ELTextVS8()
        Me.txtVozac = New CalnoVex.ELTextVS8()
        Me.txtDatum = New CalnoVex.ELTextVS8()
        Me.txtBroj = New CalnoVex.ELTextVS8()
        Me.lblCopy = New System.Windows.Forms.LinkLabel()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PN.SuspendLayout()
        Me.SuspendLayout()
        '
        'LV
        '
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(12, 12)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(605, 478)
        Me.LV.TabIndex = 3
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 100
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 140
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 140
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Width = 140
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(636, 463)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 21
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(636, 431)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 20
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdDelete.Location = New System.Drawing.Point(636, 388)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(86, 26)
        Me.cmdDelete.TabIndex = 19
        Me.cmdDelete.Text = "delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdModify
        '
        Me.cmdModify.Location = New System.Drawing.Point(636, 356)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(86, 26)
        Me.cmdModify.TabIndex = 18
        Me.cmdModify.Text = "modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Location = New System.Drawing.Point(636, 324)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(86, 26)
        Me.cmdNew.TabIndex = 17
        Me.cmdNew.Text = "new"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.ImageLocation = ""
        Me.PictureBox1.Location = New System.Drawing.Point(655, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 22
        Me.PictureBox1.TabStop = False
        '
        'PN
        '
        Me.PN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PN.Controls.Add(Me.lblCopy)
        Me.PN.Controls.Add(Me.lblU)
        Me.PN.Controls.Add(Me.lblPravac)
        Me.PN.Controls.Add(Me.lblTroskovi)
        Me.PN.Controls.Add(Me.lblAkontacija)
        Me.PN.Controls.Add(Me.lblTrajanje)
        Me.PN.Controls.Add(Me.lblRadi)
        Me.PN.Controls.Add(Me.txtU)
        Me.PN.Controls.Add(Me.txtPravac)
        Me.PN.Controls.Add(Me.txtTroskovi)
        Me.PN.Controls.Add(Me.txtAkontacija)
        Me.PN.Controls.Add(Me.txtTrajanje)
        Me.PN.Controls.Add(Me.txtRadi)
        Me.PN.Controls.Add(Me.txtUMjesto)
        Me.PN.Controls.Add(Me.txtZvanje)
        Me.PN.Controls.Add(Me.lblUMjesto)
        Me.PN.Controls.Add(Me.lblZvanje)
        Me.PN.Controls.Add(Me.lblVozac)
        Me.PN.Controls.Add(Me.lblDatum)
        Me.PN.Controls.Add(Me.txtVozac)
        Me.PN.Controls.Add(Me.txtDatum)
        Me.PN.Controls.Add(Me.lblCode)
        Me.PN.Controls.Add(Me.lblBroj)
        Me.PN.Controls.Add(Me.txtBroj)
        Me.PN.Location = New System.Drawing.Point(68, 11)
        Me.PN.Name = "PN"
        Me.PN.Size = New System.Drawing.Size(605, 478)
        Me.PN.TabIndex = 23
        Me.PN.Visible = False
        '
        'lblU
        '
        Me.lblU.AutoSize = True
        Me.lblU.Location = New System.Drawing.Point(36, 348)
        Me.lblU.Name = "lblU"
        Me.lblU.Size = New System.Drawing.Size(24, 13)
        Me.lblU.TabIndex = 23
        Me.lblU.Text = "lblU"
        '
        'lblPravac
        '
        Me.lblPravac.AutoSize = True
        Me.lblPravac.Location = New System.Drawing.Point(36, 321)
        Me.lblPravac.Name = "lblPravac"
        Me.lblPravac.Size = New System.Drawing.Size(50, 13)
        Me.lblPravac.TabIndex = 22
        Me.lblPravac.Text = "lblPravac"
        '
        'lblTroskovi
        '
        Me.lblTroskovi.AutoSize = True
        Me.lblTroskovi.Location = New System.Drawing.Point(36, 294)
        Me.lblTroskovi.Name = "lblTroskovi"
        Me.lblTroskovi.Size = New System.Drawing.Size(57, 13)
        Me.lblTroskovi.TabIndex = 21
        Me.lblTroskovi.Text = "lblTroskovi"
        '
        'lblAkontacija
        '
        Me.lblAkontacija.AutoSize = True
        Me.lblAkontacija.Location = New System.Drawing.Point(36, 267)
        Me.lblAkontacija.Name = "lblAkontacija"
        Me.lblAkontacija.Size = New System.Drawing.Size(67, 13)
        Me.lblAkontacija.TabIndex = 20
        Me.lblAkontacija.Text = "lblAkontacija"
        '
        'lblTrajanje
        '
        Me.lblTrajanje.AutoSize = True
        Me.lblTrajanje.Location = New System.Drawing.Point(36, 240)
        Me.lblTrajanje.Name = "lblTrajanje"
        Me.lblTrajanje.Size = New System.Drawing.Size(57, 13)
        Me.lblTrajanje.TabIndex = 19
        Me.lblTrajanje.Text = "lblTrajanje"
        '
        'lblRadi
        '
        Me.lblRadi.AutoSize = True
        Me.lblRadi.Location = New System.Drawing.Point(36, 213)
        Me.lblRadi.Name = "lblRadi"
        Me.lblRadi.Size = New System.Drawing.Size(38, 13)
        Me.lblRadi.TabIndex = 18
        Me.lblRadi.Text = "lblRadi"
        '
        'lblUMjesto
        '
        Me.lblUMjesto.AutoSize = True
        Me.lblUMjesto.Location = New System.Drawing.Point(36, 186)
        Me.lblUMjesto.Name = "lblUMjesto"
        Me.lblUMjesto.Size = New System.Drawing.Size(56, 13)
        Me.lblUMjesto.TabIndex = 9
        Me.lblUMjesto.Text = "lblUMjesto"
        '
        'lblZvanje
        '
        Me.lblZvanje.AutoSize = True
        Me.lblZvanje.Location = New System.Drawing.Point(36, 159)
        Me.lblZvanje.Name = "lblZvanje"
        Me.lblZvanje.Size = New System.Drawing.Size(50, 13)
        Me.lblZvanje.TabIndex = 6
        Me.lblZvanje.Text = "lblZvanje"
        '
        'lblVozac
        '
        Me.lblVozac.AutoSize = True
        Me.lblVozac.Location = New System.Drawing.Point(36, 132)
        Me.lblVozac.Name = "lblVozac"
        Me.lblVozac.Size = New System.Drawing.Size(45, 13)
        Me.lblVozac.TabIndex = 4
        Me.lblVozac.Text = "lblVozac"
        '
        'lblDatum
        '
        Me.lblDatum.AutoSize = True
        Me.lblDatum.Location = New System.Drawing.Point(36, 105)
        Me.lblDatum.Name = "lblDatum"
        Me.lblDatum.Size = New System.Drawing.Size(48, 13)
        Me.lblDatum.TabIndex = 2
        Me.lblDatum.Text = "lblDatum"
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblCode.Location = New System.Drawing.Point(379, 13)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(42, 13)
        Me.lblCode.TabIndex = 3
        Me.lblCode.Text = "lblCode"
        Me.lblCode.Visible = False
        '
        'lblBroj
        '
        Me.lblBroj.AutoSize = True
        Me.lblBroj.Location = New System.Drawing.Point(36, 78)
        Me.lblBroj.Name = "lblBroj"
        Me.lblBroj.Size = New System.Drawing.Size(36, 13)
        Me.lblBroj.TabIndex = 0
        Me.lblBroj.Text = "lblBroj"
        '
        'txtU
        '
        Me.txtU.DefaultNumber = 0.0R
        Me.txtU.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtU.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtU.LeaveFocusColor = System.Drawing.Color.White
        Me.txtU.Location = New System.Drawing.Point(202, 345)
        Me.txtU.MandatoryErrorText = Nothing
        Me.txtU.MaxLength = 64
        Me.txtU.Name = "txtU"
        Me.txtU.Size = New System.Drawing.Size(372, 21)
        Me.txtU.TabIndex = 17
        '
        'txtPravac
        '
        Me.txtPravac.DefaultNumber = 0.0R
        Me.txtPravac.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPravac.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtPravac.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPravac.Location = New System.Drawing.Point(202, 318)
        Me.txtPravac.MandatoryErrorText = Nothing
        Me.txtPravac.MaxLength = 64
        Me.txtPravac.Name = "txtPravac"
        Me.txtPravac.Size = New System.Drawing.Size(372, 21)
        Me.txtPravac.TabIndex = 16
        '
        'txtTroskovi
        '
        Me.txtTroskovi.DefaultNumber = 0.0R
        Me.txtTroskovi.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtTroskovi.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtTroskovi.LeaveFocusColor = System.Drawing.Color.White
        Me.txtTroskovi.Location = New System.Drawing.Point(202, 291)
        Me.txtTroskovi.MandatoryErrorText = Nothing
        Me.txtTroskovi.MaxLength = 64
        Me.txtTroskovi.Name = "txtTroskovi"
        Me.txtTroskovi.Size = New System.Drawing.Size(372, 21)
        Me.txtTroskovi.TabIndex = 15
        '
        'txtAkontacija
        '
        Me.txtAkontacija.DefaultNumber = 0.0R
        Me.txtAkontacija.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtAkontacija.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtAkontacija.LeaveFocusColor = System.Drawing.Color.White
        Me.txtAkontacija.Location = New System.Drawing.Point(202, 264)
        Me.txtAkontacija.MandatoryErrorText = Nothing
        Me.txtAkontacija.MaxLength = 64
        Me.txtAkontacija.Name = "txtAkontacija"
        Me.txtAkontacija.Size = New System.Drawing.Size(372, 21)
        Me.txtAkontacija.TabIndex = 14
        '
        'txtTrajanje
        '
        Me.txtTrajanje.DefaultNumber = 0.0R
        Me.txtTrajanje.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtTrajanje.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtTrajanje.LeaveFocusColor = System.Drawing.Color.White
        Me.txtTrajanje.Location = New System.Drawing.Point(202, 237)
        Me.txtTrajanje.MandatoryErrorText = Nothing
        Me.txtTrajanje.MaxLength = 64
        Me.txtTrajanje.Name = "txtTrajanje"
        Me.txtTrajanje.Size = New System.Drawing.Size(372, 21)
        Me.txtTrajanje.TabIndex = 13
        '
        'txtRadi
        '
        Me.txtRadi.DefaultNumber = 0.0R
        Me.txtRadi.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtRadi.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtRadi.LeaveFocusColor = System.Drawing.Color.White
        Me.txtRadi.Location = New System.Drawing.Point(202, 210)
        Me.txtRadi.MandatoryErrorText = Nothing
        Me.txtRadi.MaxLength = 64
        Me.txtRadi.Name = "txtRadi"
        Me.txtRadi.Size = New System.Drawing.Size(372, 21)
        Me.txtRadi.TabIndex = 12
        '
        'txtUMjesto
        '
        Me.txtUMjesto.DefaultNumber = 0.0R
        Me.txtUMjesto.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtUMjesto.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtUMjesto.LeaveFocusColor = System.Drawing.Color.White
        Me.txtUMjesto.Location = New System.Drawing.Point(202, 183)
        Me.txtUMjesto.MandatoryErrorText = Nothing
        Me.txtUMjesto.MaxLength = 64
        Me.txtUMjesto.Name = "txtUMjesto"
        Me.txtUMjesto.Size = New System.Drawing.Size(372, 21)
        Me.txtUMjesto.TabIndex = 11
        '
        'txtZvanje
        '
        Me.txtZvanje.DefaultNumber = 0.0R
        Me.txtZvanje.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtZvanje.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtZvanje.LeaveFocusColor = System.Drawing.Color.White
        Me.txtZvanje.Location = New System.Drawing.Point(202, 156)
        Me.txtZvanje.MandatoryErrorText = Nothing
        Me.txtZvanje.MaxLength = 64
        Me.txtZvanje.Name = "txtZvanje"
        Me.txtZvanje.Size = New System.Drawing.Size(372, 21)
        Me.txtZvanje.TabIndex = 10
        '
        'txtVozac
        '
        Me.txtVozac.DefaultNumber = 0.0R
        Me.txtVozac.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtVozac.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtVozac.LeaveFocusColor = System.Drawing.Color.White
        Me.txtVozac.Location = New System.Drawing.Point(202, 129)
        Me.txtVozac.MandatoryErrorText = Nothing
        Me.txtVozac.MaxLength = 64
        Me.txtVozac.Name = "txtVozac"
        Me.txtVozac.Size = New System.Drawing.Size(372, 21)
        Me.txtVozac.TabIndex = 5
        '
        'txtDatum
        '
        Me.txtDatum.DefaultNumber = 0.0R
        Me.txtDatum.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDatum.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDatum.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDatum.Location = New System.Drawing.Point(202, 102)
        Me.txtDatum.MandatoryErrorText = Nothing
        Me.txtDatum.MaxLength = 64
        Me.txtDatum.Name = "txtDatum"
        Me.txtDatum.Size = New System.Drawing.Size(139, 21)
        Me.txtDatum.TabIndex = 3
        Me.txtDatum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBroj
        '
        Me.txtBroj.DefaultNumber = 0.0R
        Me.txtBroj.Enabled = False
        Me.txtBroj.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtBroj.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtBroj.LeaveFocusColor = System.Drawing.Color.White
        Me.txtBroj.Location = New System.Drawing.Point(202, 75)
        Me.txtBroj.MandatoryErrorText = Nothing
        Me.txtBroj.MaxLength = 16
        Me.txtBroj.Name = "txtBroj"
        Me.txtBroj.Size = New System.Drawing.Size(139, 21)
        Me.txtBroj.TabIndex = 1
        '
        'lblCopy
        '
        Me.lblCopy.AutoSize = True
        Me.lblCopy.Location = New System.Drawing.Point(538, 13)
        Me.lblCopy.Name = "lblCopy"
        Me.lblCopy.Size = New System.Drawing.Size(42, 13)
        Me.lblCopy.TabIndex = 24
        Me.lblCopy.TabStop = True
        Me.lblCopy.Text = "lblCopy"
        '
        'PutniZaposleniForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(734, 503)
        Me.Controls.Add(Me.PN)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdModify)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.LV)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PutniZaposleniForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PutniZaposleniForm"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PN.ResumeLayout(False)
        Me.PN.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdModify As System.Windows.Forms.Button
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PN As System.Windows.Forms.Panel
    Friend WithEvents txtUMjesto As CalnoVex.ELTextVS8
    Friend WithEvents txtZvanje As CalnoVex.ELTextVS8
    Friend WithEvents lblUMjesto As System.Windows.Forms.Label
    Friend WithEvents lblZvanje As System.Windows.Forms.Label
    Friend WithEvents lblVozac As System.Windows.Forms.Label
    Friend WithEvents lblDatum As System.Windows.Forms.Label
    Friend WithEvents txtVozac As CalnoVex.ELTextVS8
    Friend WithEvents txtDatum As CalnoVex.ELTextVS8
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents lblBroj As System.Windows.Forms.Label
    Friend WithEvents txtBroj As CalnoVex.ELTextVS8
    Friend WithEvents txtAkontacija As CalnoVex.ELTextVS8
    Friend WithEvents txtTrajanje As CalnoVex.ELTextVS8
    Friend WithEvents txtRadi As CalnoVex.ELTextVS8
    Friend WithEvents txtU As CalnoVex.ELTextVS8
    Friend WithEvents txtPravac As CalnoVex.ELTextVS8
    Friend WithEvents txtTroskovi As CalnoVex.ELTextVS8
    Friend WithEvents lblU As System.Windows.Forms.Label
    Friend WithEvents lblPravac As System.Windows.Forms.Label
    Friend WithEvents lblTroskovi As System.Windows.Forms.Label
    Friend WithEvents lblAkontacija As System.Windows.Forms.Label
    Friend WithEvents lblTrajanje As System.Windows.Forms.Label
    Friend WithEvents lblRadi As System.Windows.Forms.Label
    Friend WithEvents lblCopy As System.Windows.Forms.LinkLabel
End Class
