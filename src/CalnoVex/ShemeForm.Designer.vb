<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ShemeForm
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
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.cmdModify = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.PN = New System.Windows.Forms.Panel()
        Me.lblNaziv = New System.Windows.Forms.Label()
        Me.txtNaziv = New CalnoVex.ELTextVS8()
        Me.lblKonto = New System.Windows.Forms.Label()
        Me.txtKonto = New CalnoVex.ELTextVS8()
        Me.lblDP = New System.Windows.Forms.Label()
        Me.cboDP = New CalnoVex.ELComboVS8()
        Me.lblPosto = New System.Windows.Forms.Label()
        Me.txtPosto = New CalnoVex.ELTextVS8()
        Me.lblProject = New System.Windows.Forms.Label()
        Me.txtProject = New CalnoVex.ELTextVS8()
        Me.lblPartner = New System.Windows.Forms.Label()
        Me.txtPartner = New CalnoVex.ELTextVS8()
        Me.lblOpis = New System.Windows.Forms.Label()
        Me.txtOpis = New CalnoVex.ELTextVS8()
        Me.lblTransakcija = New System.Windows.Forms.Label()
        Me.txtTransakcija = New CalnoVex.ELTextVS8()
        Me.lblIzvor = New System.Windows.Forms.Label()
        Me.txtIzvor = New CalnoVex.ELTextVS8()
        Me.lblUgovor = New System.Windows.Forms.Label()
        Me.txtUgovor = New CalnoVex.ELTextVS8()
        Me.lblTrosak = New System.Windows.Forms.Label()
        Me.txtTrosak = New CalnoVex.ELTextVS8()
        Me.lblAktivnost = New System.Windows.Forms.Label()
        Me.txtAktivnost = New CalnoVex.ELTextVS8()
        Me.lblObrJed = New System.Windows.Forms.Label()
        Me.txtObrJed = New CalnoVex.ELTextVS8()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.PN.SuspendLayout()
        Me.SuspendLayout()
        '
        'LV
        '
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(12, 12)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(620, 400)
        Me.LV.TabIndex = 1
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 120
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 70
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 60
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Width = 60
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Width = 55
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Width = 55
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Width = 170
        '
        'cmdNew
        '
        Me.cmdNew.Location = New System.Drawing.Point(639, 247)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(86, 26)
        Me.cmdNew.TabIndex = 20
        Me.cmdNew.Text = "new"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'cmdModify
        '
        Me.cmdModify.Location = New System.Drawing.Point(639, 279)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(86, 26)
        Me.cmdModify.TabIndex = 21
        Me.cmdModify.Text = "modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Location = New System.Drawing.Point(639, 311)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(86, 26)
        Me.cmdDelete.TabIndex = 22
        Me.cmdDelete.Text = "delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(639, 354)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 23
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(639, 386)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 24
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'PN
        '
        Me.PN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PN.Controls.Add(Me.lblNaziv)
        Me.PN.Controls.Add(Me.txtNaziv)
        Me.PN.Controls.Add(Me.lblKonto)
        Me.PN.Controls.Add(Me.txtKonto)
        Me.PN.Controls.Add(Me.lblDP)
        Me.PN.Controls.Add(Me.cboDP)
        Me.PN.Controls.Add(Me.lblPosto)
        Me.PN.Controls.Add(Me.txtPosto)
        Me.PN.Controls.Add(Me.lblProject)
        Me.PN.Controls.Add(Me.txtProject)
        Me.PN.Controls.Add(Me.lblPartner)
        Me.PN.Controls.Add(Me.txtPartner)
        Me.PN.Controls.Add(Me.lblOpis)
        Me.PN.Controls.Add(Me.txtOpis)
        Me.PN.Controls.Add(Me.lblTransakcija)
        Me.PN.Controls.Add(Me.txtTransakcija)
        Me.PN.Controls.Add(Me.lblIzvor)
        Me.PN.Controls.Add(Me.txtIzvor)
        Me.PN.Controls.Add(Me.lblUgovor)
        Me.PN.Controls.Add(Me.txtUgovor)
        Me.PN.Controls.Add(Me.lblTrosak)
        Me.PN.Controls.Add(Me.txtTrosak)
        Me.PN.Controls.Add(Me.lblAktivnost)
        Me.PN.Controls.Add(Me.txtAktivnost)
        Me.PN.Controls.Add(Me.lblObrJed)
        Me.PN.Controls.Add(Me.txtObrJed)
        Me.PN.Controls.Add(Me.lblCode)
        Me.PN.Location = New System.Drawing.Point(12, 462)
        Me.PN.Name = "PN"
        Me.PN.Size = New System.Drawing.Size(620, 400)
        Me.PN.TabIndex = 32
        Me.PN.Visible = False
        '
        'lblNaziv
        '
        Me.lblNaziv.AutoSize = True
        Me.lblNaziv.Location = New System.Drawing.Point(14, 23)
        Me.lblNaziv.Name = "lblNaziv"
        Me.lblNaziv.Size = New System.Drawing.Size(43, 13)
        Me.lblNaziv.TabIndex = 101
        Me.lblNaziv.Text = "lblNaziv"
        '
        'txtNaziv
        '
        Me.txtNaziv.DefaultNumber = 0.0R
        Me.txtNaziv.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNaziv.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtNaziv.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNaziv.Location = New System.Drawing.Point(180, 20)
        Me.txtNaziv.MandatoryErrorText = Nothing
        Me.txtNaziv.MaxLength = 50
        Me.txtNaziv.Name = "txtNaziv"
        Me.txtNaziv.Size = New System.Drawing.Size(250, 21)
        Me.txtNaziv.TabIndex = 1
        '
        'lblKonto
        '
        Me.lblKonto.AutoSize = True
        Me.lblKonto.Location = New System.Drawing.Point(14, 50)
        Me.lblKonto.Name = "lblKonto"
        Me.lblKonto.Size = New System.Drawing.Size(43, 13)
        Me.lblKonto.TabIndex = 102
        Me.lblKonto.Text = "lblKonto"
        '
        'txtKonto
        '
        Me.txtKonto.DefaultNumber = 0.0R
        Me.txtKonto.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKonto.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtKonto.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKonto.Location = New System.Drawing.Point(180, 47)
        Me.txtKonto.MandatoryErrorText = Nothing
        Me.txtKonto.MaxLength = 16
        Me.txtKonto.Name = "txtKonto"
        Me.txtKonto.Size = New System.Drawing.Size(120, 21)
        Me.txtKonto.TabIndex = 2
        '
        'lblDP
        '
        Me.lblDP.AutoSize = True
        Me.lblDP.Location = New System.Drawing.Point(14, 77)
        Me.lblDP.Name = "lblDP"
        Me.lblDP.Size = New System.Drawing.Size(43, 13)
        Me.lblDP.TabIndex = 103
        Me.lblDP.Text = "lblDP"
        '
        'cboDP
        '
        Me.cboDP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDP.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboDP.FormattingEnabled = True
        Me.cboDP.LeaveFocusColor = System.Drawing.Color.White
        Me.cboDP.Location = New System.Drawing.Point(180, 74)
        Me.cboDP.Name = "cboDP"
        Me.cboDP.Size = New System.Drawing.Size(120, 21)
        Me.cboDP.TabIndex = 3
        '
        'lblPosto
        '
        Me.lblPosto.AutoSize = True
        Me.lblPosto.Location = New System.Drawing.Point(14, 104)
        Me.lblPosto.Name = "lblPosto"
        Me.lblPosto.Size = New System.Drawing.Size(43, 13)
        Me.lblPosto.TabIndex = 104
        Me.lblPosto.Text = "lblPosto"
        '
        'txtPosto
        '
        Me.txtPosto.Decimals = 4
        Me.txtPosto.DefaultNumber = 0.0R
        Me.txtPosto.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPosto.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtPosto.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPosto.Location = New System.Drawing.Point(180, 101)
        Me.txtPosto.MandatoryErrorText = Nothing
        Me.txtPosto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPosto.Name = "txtPosto"
        Me.txtPosto.Size = New System.Drawing.Size(100, 21)
        Me.txtPosto.TabIndex = 4
        '
        'lblProject
        '
        Me.lblProject.AutoSize = True
        Me.lblProject.Location = New System.Drawing.Point(14, 131)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(43, 13)
        Me.lblProject.TabIndex = 105
        Me.lblProject.Text = "lblProject"
        '
        'txtProject
        '
        Me.txtProject.Decimals = 0
        Me.txtProject.DefaultNumber = 0.0R
        Me.txtProject.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtProject.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtProject.LeaveFocusColor = System.Drawing.Color.White
        Me.txtProject.Location = New System.Drawing.Point(180, 128)
        Me.txtProject.MandatoryErrorText = Nothing
        Me.txtProject.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtProject.Name = "txtProject"
        Me.txtProject.Size = New System.Drawing.Size(100, 21)
        Me.txtProject.TabIndex = 5
        '
        'lblPartner
        '
        Me.lblPartner.AutoSize = True
        Me.lblPartner.Location = New System.Drawing.Point(14, 158)
        Me.lblPartner.Name = "lblPartner"
        Me.lblPartner.Size = New System.Drawing.Size(43, 13)
        Me.lblPartner.TabIndex = 106
        Me.lblPartner.Text = "lblPartner"
        '
        'txtPartner
        '
        Me.txtPartner.Decimals = 0
        Me.txtPartner.DefaultNumber = 0.0R
        Me.txtPartner.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPartner.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtPartner.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPartner.Location = New System.Drawing.Point(180, 155)
        Me.txtPartner.MandatoryErrorText = Nothing
        Me.txtPartner.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPartner.Name = "txtPartner"
        Me.txtPartner.Size = New System.Drawing.Size(100, 21)
        Me.txtPartner.TabIndex = 6
        '
        'lblOpis
        '
        Me.lblOpis.AutoSize = True
        Me.lblOpis.Location = New System.Drawing.Point(14, 185)
        Me.lblOpis.Name = "lblOpis"
        Me.lblOpis.Size = New System.Drawing.Size(43, 13)
        Me.lblOpis.TabIndex = 107
        Me.lblOpis.Text = "lblOpis"
        '
        'txtOpis
        '
        Me.txtOpis.DefaultNumber = 0.0R
        Me.txtOpis.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOpis.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtOpis.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOpis.Location = New System.Drawing.Point(180, 182)
        Me.txtOpis.MandatoryErrorText = Nothing
        Me.txtOpis.MaxLength = 64
        Me.txtOpis.Name = "txtOpis"
        Me.txtOpis.Size = New System.Drawing.Size(300, 21)
        Me.txtOpis.TabIndex = 7
        '
        'lblTransakcija
        '
        Me.lblTransakcija.AutoSize = True
        Me.lblTransakcija.Location = New System.Drawing.Point(14, 212)
        Me.lblTransakcija.Name = "lblTransakcija"
        Me.lblTransakcija.Size = New System.Drawing.Size(43, 13)
        Me.lblTransakcija.TabIndex = 108
        Me.lblTransakcija.Text = "lblTransakcija"
        '
        'txtTransakcija
        '
        Me.txtTransakcija.Decimals = 0
        Me.txtTransakcija.DefaultNumber = 0.0R
        Me.txtTransakcija.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtTransakcija.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtTransakcija.LeaveFocusColor = System.Drawing.Color.White
        Me.txtTransakcija.Location = New System.Drawing.Point(180, 209)
        Me.txtTransakcija.MandatoryErrorText = Nothing
        Me.txtTransakcija.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTransakcija.Name = "txtTransakcija"
        Me.txtTransakcija.Size = New System.Drawing.Size(100, 21)
        Me.txtTransakcija.TabIndex = 8
        '
        'lblIzvor
        '
        Me.lblIzvor.AutoSize = True
        Me.lblIzvor.Location = New System.Drawing.Point(14, 239)
        Me.lblIzvor.Name = "lblIzvor"
        Me.lblIzvor.Size = New System.Drawing.Size(43, 13)
        Me.lblIzvor.TabIndex = 109
        Me.lblIzvor.Text = "lblIzvor"
        '
        'txtIzvor
        '
        Me.txtIzvor.Decimals = 0
        Me.txtIzvor.DefaultNumber = 0.0R
        Me.txtIzvor.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIzvor.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIzvor.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIzvor.Location = New System.Drawing.Point(180, 236)
        Me.txtIzvor.MandatoryErrorText = Nothing
        Me.txtIzvor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtIzvor.Name = "txtIzvor"
        Me.txtIzvor.Size = New System.Drawing.Size(100, 21)
        Me.txtIzvor.TabIndex = 9
        '
        'lblUgovor
        '
        Me.lblUgovor.AutoSize = True
        Me.lblUgovor.Location = New System.Drawing.Point(14, 266)
        Me.lblUgovor.Name = "lblUgovor"
        Me.lblUgovor.Size = New System.Drawing.Size(43, 13)
        Me.lblUgovor.TabIndex = 110
        Me.lblUgovor.Text = "lblUgovor"
        '
        'txtUgovor
        '
        Me.txtUgovor.Decimals = 0
        Me.txtUgovor.DefaultNumber = 0.0R
        Me.txtUgovor.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtUgovor.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtUgovor.LeaveFocusColor = System.Drawing.Color.White
        Me.txtUgovor.Location = New System.Drawing.Point(180, 263)
        Me.txtUgovor.MandatoryErrorText = Nothing
        Me.txtUgovor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtUgovor.Name = "txtUgovor"
        Me.txtUgovor.Size = New System.Drawing.Size(100, 21)
        Me.txtUgovor.TabIndex = 10
        '
        'lblTrosak
        '
        Me.lblTrosak.AutoSize = True
        Me.lblTrosak.Location = New System.Drawing.Point(14, 293)
        Me.lblTrosak.Name = "lblTrosak"
        Me.lblTrosak.Size = New System.Drawing.Size(43, 13)
        Me.lblTrosak.TabIndex = 111
        Me.lblTrosak.Text = "lblTrosak"
        '
        'txtTrosak
        '
        Me.txtTrosak.Decimals = 0
        Me.txtTrosak.DefaultNumber = 0.0R
        Me.txtTrosak.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtTrosak.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtTrosak.LeaveFocusColor = System.Drawing.Color.White
        Me.txtTrosak.Location = New System.Drawing.Point(180, 290)
        Me.txtTrosak.MandatoryErrorText = Nothing
        Me.txtTrosak.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTrosak.Name = "txtTrosak"
        Me.txtTrosak.Size = New System.Drawing.Size(100, 21)
        Me.txtTrosak.TabIndex = 11
        '
        'lblAktivnost
        '
        Me.lblAktivnost.AutoSize = True
        Me.lblAktivnost.Location = New System.Drawing.Point(14, 320)
        Me.lblAktivnost.Name = "lblAktivnost"
        Me.lblAktivnost.Size = New System.Drawing.Size(43, 13)
        Me.lblAktivnost.TabIndex = 112
        Me.lblAktivnost.Text = "lblAktivnost"
        '
        'txtAktivnost
        '
        Me.txtAktivnost.Decimals = 0
        Me.txtAktivnost.DefaultNumber = 0.0R
        Me.txtAktivnost.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtAktivnost.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtAktivnost.LeaveFocusColor = System.Drawing.Color.White
        Me.txtAktivnost.Location = New System.Drawing.Point(180, 317)
        Me.txtAktivnost.MandatoryErrorText = Nothing
        Me.txtAktivnost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtAktivnost.Name = "txtAktivnost"
        Me.txtAktivnost.Size = New System.Drawing.Size(100, 21)
        Me.txtAktivnost.TabIndex = 12
        '
        'lblObrJed
        '
        Me.lblObrJed.AutoSize = True
        Me.lblObrJed.Location = New System.Drawing.Point(14, 347)
        Me.lblObrJed.Name = "lblObrJed"
        Me.lblObrJed.Size = New System.Drawing.Size(43, 13)
        Me.lblObrJed.TabIndex = 113
        Me.lblObrJed.Text = "lblObrJed"
        '
        'txtObrJed
        '
        Me.txtObrJed.Decimals = 0
        Me.txtObrJed.DefaultNumber = 0.0R
        Me.txtObrJed.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtObrJed.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtObrJed.LeaveFocusColor = System.Drawing.Color.White
        Me.txtObrJed.Location = New System.Drawing.Point(180, 344)
        Me.txtObrJed.MandatoryErrorText = Nothing
        Me.txtObrJed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtObrJed.Name = "txtObrJed"
        Me.txtObrJed.Size = New System.Drawing.Size(100, 21)
        Me.txtObrJed.TabIndex = 13
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblCode.Location = New System.Drawing.Point(559, 3)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(42, 13)
        Me.lblCode.TabIndex = 99
        Me.lblCode.Text = "lblCode"
        Me.lblCode.Visible = False
        '
        'ShemeForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(737, 427)
        Me.Controls.Add(Me.PN)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdModify)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.LV)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ShemeForm"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ShemeForm"
        Me.PN.ResumeLayout(False)
        Me.PN.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents cmdModify As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents PN As System.Windows.Forms.Panel
    Friend WithEvents lblNaziv As System.Windows.Forms.Label
    Friend WithEvents txtNaziv As CalnoVex.ELTextVS8
    Friend WithEvents lblKonto As System.Windows.Forms.Label
    Friend WithEvents txtKonto As CalnoVex.ELTextVS8
    Friend WithEvents lblDP As System.Windows.Forms.Label
    Friend WithEvents cboDP As CalnoVex.ELComboVS8
    Friend WithEvents lblPosto As System.Windows.Forms.Label
    Friend WithEvents txtPosto As CalnoVex.ELTextVS8
    Friend WithEvents lblProject As System.Windows.Forms.Label
    Friend WithEvents txtProject As CalnoVex.ELTextVS8
    Friend WithEvents lblPartner As System.Windows.Forms.Label
    Friend WithEvents txtPartner As CalnoVex.ELTextVS8
    Friend WithEvents lblOpis As System.Windows.Forms.Label
    Friend WithEvents txtOpis As CalnoVex.ELTextVS8
    Friend WithEvents lblTransakcija As System.Windows.Forms.Label
    Friend WithEvents txtTransakcija As CalnoVex.ELTextVS8
    Friend WithEvents lblIzvor As System.Windows.Forms.Label
    Friend WithEvents txtIzvor As CalnoVex.ELTextVS8
    Friend WithEvents lblUgovor As System.Windows.Forms.Label
    Friend WithEvents txtUgovor As CalnoVex.ELTextVS8
    Friend WithEvents lblTrosak As System.Windows.Forms.Label
    Friend WithEvents txtTrosak As CalnoVex.ELTextVS8
    Friend WithEvents lblAktivnost As System.Windows.Forms.Label
    Friend WithEvents txtAktivnost As CalnoVex.ELTextVS8
    Friend WithEvents lblObrJed As System.Windows.Forms.Label
    Friend WithEvents txtObrJed As CalnoVex.ELTextVS8
    Friend WithEvents lblCode As System.Windows.Forms.Label
End Class
