<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BrowseUgovoriKupci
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
        Me.cmdPrihvati = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.LV = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.txtPNB = New CalnoVex.ELTextVS8()
        Me.txtWBCode = New CalnoVex.ELTextVS8()
        Me.txtNaziv = New CalnoVex.ELTextVS8()
        Me.txtPartner = New CalnoVex.ELTextVS8()
        Me.txtProjekat = New CalnoVex.ELTextVS8()
        Me.txtSifra = New CalnoVex.ELTextVS8()
        Me.chkIzdataRjesenja = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'cmdPrihvati
        '
        Me.cmdPrihvati.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdPrihvati.Location = New System.Drawing.Point(876, 469)
        Me.cmdPrihvati.Name = "cmdPrihvati"
        Me.cmdPrihvati.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrihvati.TabIndex = 34
        Me.cmdPrihvati.Text = "prihvati"
        Me.cmdPrihvati.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 469)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 33
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'LV
        '
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(12, 29)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(950, 434)
        Me.LV.TabIndex = 28
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 120
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 150
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 210
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Code"
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Obaveza"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader6.Width = 80
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Uplaćeno"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader7.Width = 80
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Poziv na Broj"
        Me.ColumnHeader8.Width = 160
        '
        'txtPNB
        '
        Me.txtPNB.DefaultNumber = 0R
        Me.txtPNB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPNB.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtPNB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPNB.Location = New System.Drawing.Point(771, 2)
        Me.txtPNB.MandatoryErrorText = Nothing
        Me.txtPNB.MaxLength = 64
        Me.txtPNB.Name = "txtPNB"
        Me.txtPNB.Size = New System.Drawing.Size(161, 21)
        Me.txtPNB.TabIndex = 36
        '
        'txtWBCode
        '
        Me.txtWBCode.DefaultNumber = 0R
        Me.txtWBCode.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtWBCode.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtWBCode.LeaveFocusColor = System.Drawing.Color.White
        Me.txtWBCode.Location = New System.Drawing.Point(552, 2)
        Me.txtWBCode.MandatoryErrorText = Nothing
        Me.txtWBCode.MaxLength = 64
        Me.txtWBCode.Name = "txtWBCode"
        Me.txtWBCode.Size = New System.Drawing.Size(54, 21)
        Me.txtWBCode.TabIndex = 35
        '
        'txtNaziv
        '
        Me.txtNaziv.DefaultNumber = 0R
        Me.txtNaziv.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNaziv.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtNaziv.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNaziv.Location = New System.Drawing.Point(341, 2)
        Me.txtNaziv.MandatoryErrorText = Nothing
        Me.txtNaziv.MaxLength = 64
        Me.txtNaziv.Name = "txtNaziv"
        Me.txtNaziv.Size = New System.Drawing.Size(205, 21)
        Me.txtNaziv.TabIndex = 32
        '
        'txtPartner
        '
        Me.txtPartner.DefaultNumber = 0R
        Me.txtPartner.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPartner.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtPartner.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPartner.Location = New System.Drawing.Point(199, 2)
        Me.txtPartner.MandatoryErrorText = Nothing
        Me.txtPartner.MaxLength = 64
        Me.txtPartner.Name = "txtPartner"
        Me.txtPartner.Size = New System.Drawing.Size(136, 21)
        Me.txtPartner.TabIndex = 31
        '
        'txtProjekat
        '
        Me.txtProjekat.DefaultNumber = 0R
        Me.txtProjekat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtProjekat.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtProjekat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtProjekat.Location = New System.Drawing.Point(71, 2)
        Me.txtProjekat.MandatoryErrorText = Nothing
        Me.txtProjekat.MaxLength = 64
        Me.txtProjekat.Name = "txtProjekat"
        Me.txtProjekat.Size = New System.Drawing.Size(122, 21)
        Me.txtProjekat.TabIndex = 30
        '
        'txtSifra
        '
        Me.txtSifra.DefaultNumber = 0R
        Me.txtSifra.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtSifra.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtSifra.LeaveFocusColor = System.Drawing.Color.White
        Me.txtSifra.Location = New System.Drawing.Point(12, 2)
        Me.txtSifra.MandatoryErrorText = Nothing
        Me.txtSifra.MaxLength = 64
        Me.txtSifra.Name = "txtSifra"
        Me.txtSifra.Size = New System.Drawing.Size(53, 21)
        Me.txtSifra.TabIndex = 29
        '
        'chkIzdataRjesenja
        '
        Me.chkIzdataRjesenja.AutoSize = True
        Me.chkIzdataRjesenja.Location = New System.Drawing.Point(623, 4)
        Me.chkIzdataRjesenja.Name = "chkIzdataRjesenja"
        Me.chkIzdataRjesenja.Size = New System.Drawing.Size(115, 17)
        Me.chkIzdataRjesenja.TabIndex = 37
        Me.chkIzdataRjesenja.Text = "chkIzdataRjesenja"
        Me.chkIzdataRjesenja.UseVisualStyleBackColor = True
        '
        'BrowseUgovoriKupci
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(974, 508)
        Me.Controls.Add(Me.chkIzdataRjesenja)
        Me.Controls.Add(Me.txtPNB)
        Me.Controls.Add(Me.txtWBCode)
        Me.Controls.Add(Me.cmdPrihvati)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.txtNaziv)
        Me.Controls.Add(Me.txtPartner)
        Me.Controls.Add(Me.txtProjekat)
        Me.Controls.Add(Me.txtSifra)
        Me.Controls.Add(Me.LV)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BrowseUgovoriKupci"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BrowseUgovoriKupci"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdPrihvati As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents txtNaziv As CalnoVex.ELTextVS8
    Friend WithEvents txtPartner As CalnoVex.ELTextVS8
    Friend WithEvents txtProjekat As CalnoVex.ELTextVS8
    Friend WithEvents txtSifra As CalnoVex.ELTextVS8
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtWBCode As CalnoVex.ELTextVS8
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtPNB As CalnoVex.ELTextVS8
    Friend WithEvents chkIzdataRjesenja As System.Windows.Forms.CheckBox
End Class
