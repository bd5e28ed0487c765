<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KamataManager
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
        Me.txfBroj = New System.Windows.Forms.TextBox()
        Me.txfGodina = New System.Windows.Forms.TextBox()
        Me.txfNaziv = New System.Windows.Forms.TextBox()
        Me.txfNacin = New System.Windows.Forms.TextBox()
        Me.txfZagadjivac = New System.Windows.Forms.TextBox()
        Me.txfLokacija = New System.Windows.Forms.TextBox()
        Me.txfStatus = New System.Windows.Forms.TextBox()
        Me.LV = New System.Windows.Forms.ListView()
        Me.colSifra = New System.Windows.Forms.ColumnHeader()
        Me.colProjekat = New System.Windows.Forms.ColumnHeader()
        Me.colBrojRjesenja = New System.Windows.Forms.ColumnHeader()
        Me.colDatumRjesenja = New System.Windows.Forms.ColumnHeader()
        Me.colGodina = New System.Windows.Forms.ColumnHeader()
        Me.colNaziv = New System.Windows.Forms.ColumnHeader()
        Me.colNacin = New System.Windows.Forms.ColumnHeader()
        Me.colZagadjivac = New System.Windows.Forms.ColumnHeader()
        Me.colLokacija = New System.Windows.Forms.ColumnHeader()
        Me.colStatus = New System.Windows.Forms.ColumnHeader()
        Me.colDatPrijema = New System.Windows.Forms.ColumnHeader()
        Me.colDatDocnija = New System.Windows.Forms.ColumnHeader()
        Me.colDocnija = New System.Windows.Forms.ColumnHeader()
        Me.colOpomena = New System.Windows.Forms.ColumnHeader()
        Me.colKamata = New System.Windows.Forms.ColumnHeader()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdModify = New System.Windows.Forms.Button()
        Me.cmdRefresh = New System.Windows.Forms.Button()
        Me.txfDatumPrijema = New System.Windows.Forms.TextBox()
        Me.txfDatumDoc = New System.Windows.Forms.TextBox()
        Me.txfKasni = New System.Windows.Forms.TextBox()
        Me.chkFilter = New System.Windows.Forms.CheckBox()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cboFilter = New CalnoVex.ELComboVS8()
        Me.SuspendLayout()
        '
        'txfBroj
        '
        Me.txfBroj.Location = New System.Drawing.Point(140, 12)
        Me.txfBroj.Name = "txfBroj"
        Me.txfBroj.Size = New System.Drawing.Size(52, 20)
        Me.txfBroj.TabIndex = 210
        '
        'txfGodina
        '
        Me.txfGodina.Location = New System.Drawing.Point(256, 12)
        Me.txfGodina.Name = "txfGodina"
        Me.txfGodina.Size = New System.Drawing.Size(57, 20)
        Me.txfGodina.TabIndex = 211
        '
        'txfNaziv
        '
        Me.txfNaziv.Location = New System.Drawing.Point(309, 12)
        Me.txfNaziv.Name = "txfNaziv"
        Me.txfNaziv.Size = New System.Drawing.Size(127, 20)
        Me.txfNaziv.TabIndex = 212
        '
        'txfNacin
        '
        Me.txfNacin.Location = New System.Drawing.Point(439, 12)
        Me.txfNacin.Name = "txfNacin"
        Me.txfNacin.Size = New System.Drawing.Size(53, 20)
        Me.txfNacin.TabIndex = 213
        '
        'txfZagadjivac
        '
        Me.txfZagadjivac.Location = New System.Drawing.Point(498, 12)
        Me.txfZagadjivac.Name = "txfZagadjivac"
        Me.txfZagadjivac.Size = New System.Drawing.Size(114, 20)
        Me.txfZagadjivac.TabIndex = 214
        '
        'txfLokacija
        '
        Me.txfLokacija.Location = New System.Drawing.Point(614, 12)
        Me.txfLokacija.Name = "txfLokacija"
        Me.txfLokacija.Size = New System.Drawing.Size(52, 20)
        Me.txfLokacija.TabIndex = 216
        '
        'txfStatus
        '
        Me.txfStatus.Location = New System.Drawing.Point(674, 12)
        Me.txfStatus.Name = "txfStatus"
        Me.txfStatus.Size = New System.Drawing.Size(61, 20)
        Me.txfStatus.TabIndex = 215
        '
        'LV
        '
        Me.LV.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colSifra, Me.colProjekat, Me.colBrojRjesenja, Me.colDatumRjesenja, Me.colGodina, Me.colNaziv, Me.colNacin, Me.colZagadjivac, Me.colLokacija, Me.colStatus, Me.colDatPrijema, Me.colDatDocnija, Me.colDocnija, Me.colOpomena, Me.colKamata})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(12, 39)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(838, 600)
        Me.LV.TabIndex = 217
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'colSifra
        '
        Me.colSifra.Text = "Šifra"
        Me.colSifra.Width = 20
        '
        'colProjekat
        '
        Me.colProjekat.Text = "Projekat"
        '
        'colBrojRjesenja
        '
        Me.colBrojRjesenja.Text = "Broj Rješenja"
        Me.colBrojRjesenja.Width = 80
        '
        'colDatumRjesenja
        '
        Me.colDatumRjesenja.Text = "Datum Rješenja"
        '
        'colGodina
        '
        Me.colGodina.Text = "Godina"
        Me.colGodina.Width = 40
        '
        'colNaziv
        '
        Me.colNaziv.Text = "Naziv"
        Me.colNaziv.Width = 120
        '
        'colNacin
        '
        Me.colNacin.Text = "Način"
        '
        'colZagadjivac
        '
        Me.colZagadjivac.Text = "Zagađivač"
        Me.colZagadjivac.Width = 120
        '
        'colLokacija
        '
        Me.colLokacija.Text = "Lokacija"
        '
        'colStatus
        '
        Me.colStatus.Text = "Status"
        '
        'colDatPrijema
        '
        Me.colDatPrijema.Text = "Dat.Prijema"
        Me.colDatPrijema.Width = 50
        '
        'colDatDocnija
        '
        Me.colDatDocnija.Text = "Dat.Uplate"
        Me.colDatDocnija.Width = 50
        '
        'colDocnija
        '
        Me.colDocnija.Text = "Docnija"
        Me.colDocnija.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.colDocnija.Width = 50
        '
        'colOpomena
        '
        Me.colOpomena.Text = "Opomena"
        Me.colOpomena.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'colKamata
        '
        Me.colKamata.Text = "Kamata"
        Me.colKamata.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.colKamata.Width = 50
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(856, 613)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 218
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdModify
        '
        Me.cmdModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdModify.Location = New System.Drawing.Point(856, 581)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(86, 26)
        Me.cmdModify.TabIndex = 219
        Me.cmdModify.Text = "modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        '
        'cmdRefresh
        '
        Me.cmdRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdRefresh.Location = New System.Drawing.Point(856, 6)
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.Size = New System.Drawing.Size(86, 26)
        Me.cmdRefresh.TabIndex = 220
        Me.cmdRefresh.Text = "Refresh"
        Me.cmdRefresh.UseVisualStyleBackColor = True
        '
        'txfDatumPrijema
        '
        Me.txfDatumPrijema.Location = New System.Drawing.Point(741, 12)
        Me.txfDatumPrijema.Name = "txfDatumPrijema"
        Me.txfDatumPrijema.Size = New System.Drawing.Size(42, 20)
        Me.txfDatumPrijema.TabIndex = 221
        Me.txfDatumPrijema.Visible = False
        '
        'txfDatumDoc
        '
        Me.txfDatumDoc.Location = New System.Drawing.Point(789, 12)
        Me.txfDatumDoc.Name = "txfDatumDoc"
        Me.txfDatumDoc.Size = New System.Drawing.Size(42, 20)
        Me.txfDatumDoc.TabIndex = 222
        Me.txfDatumDoc.Visible = False
        '
        'txfKasni
        '
        Me.txfKasni.Location = New System.Drawing.Point(837, 12)
        Me.txfKasni.Name = "txfKasni"
        Me.txfKasni.Size = New System.Drawing.Size(42, 20)
        Me.txfKasni.TabIndex = 223
        Me.txfKasni.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txfKasni.Visible = False
        '
        'chkFilter
        '
        Me.chkFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkFilter.AutoSize = True
        Me.chkFilter.Checked = True
        Me.chkFilter.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFilter.Location = New System.Drawing.Point(856, 39)
        Me.chkFilter.Name = "chkFilter"
        Me.chkFilter.Size = New System.Drawing.Size(70, 17)
        Me.chkFilter.TabIndex = 224
        Me.chkFilter.Text = "Kandidati"
        Me.chkFilter.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.Location = New System.Drawing.Point(856, 549)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 225
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cboFilter
        '
        Me.cboFilter.DropDownHeight = 200
        Me.cboFilter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFilter.DropDownWidth = 200
        Me.cboFilter.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboFilter.FormattingEnabled = True
        Me.cboFilter.IntegralHeight = False
        Me.cboFilter.LeaveFocusColor = System.Drawing.Color.White
        Me.cboFilter.Location = New System.Drawing.Point(12, 12)
        Me.cboFilter.MaxDropDownItems = 16
        Me.cboFilter.Name = "cboFilter"
        Me.cboFilter.Size = New System.Drawing.Size(104, 21)
        Me.cboFilter.TabIndex = 209
        '
        'KamataManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(952, 646)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.chkFilter)
        Me.Controls.Add(Me.txfKasni)
        Me.Controls.Add(Me.txfDatumDoc)
        Me.Controls.Add(Me.txfDatumPrijema)
        Me.Controls.Add(Me.cmdRefresh)
        Me.Controls.Add(Me.cmdModify)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.LV)
        Me.Controls.Add(Me.cboFilter)
        Me.Controls.Add(Me.txfBroj)
        Me.Controls.Add(Me.txfGodina)
        Me.Controls.Add(Me.txfNaziv)
        Me.Controls.Add(Me.txfNacin)
        Me.Controls.Add(Me.txfZagadjivac)
        Me.Controls.Add(Me.txfLokacija)
        Me.Controls.Add(Me.txfStatus)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "KamataManager"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "KamataManager"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cboFilter As ELComboVS8
    Friend WithEvents txfBroj As System.Windows.Forms.TextBox
    Friend WithEvents txfGodina As System.Windows.Forms.TextBox
    Friend WithEvents txfNaziv As System.Windows.Forms.TextBox
    Friend WithEvents txfNacin As System.Windows.Forms.TextBox
    Friend WithEvents txfZagadjivac As System.Windows.Forms.TextBox
    Friend WithEvents txfLokacija As System.Windows.Forms.TextBox
    Friend WithEvents txfStatus As System.Windows.Forms.TextBox
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents colSifra As System.Windows.Forms.ColumnHeader
    Friend WithEvents colProjekat As System.Windows.Forms.ColumnHeader
    Friend WithEvents colBrojRjesenja As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDatumRjesenja As System.Windows.Forms.ColumnHeader
    Friend WithEvents colGodina As System.Windows.Forms.ColumnHeader
    Friend WithEvents colNaziv As System.Windows.Forms.ColumnHeader
    Friend WithEvents colNacin As System.Windows.Forms.ColumnHeader
    Friend WithEvents colZagadjivac As System.Windows.Forms.ColumnHeader
    Friend WithEvents colLokacija As System.Windows.Forms.ColumnHeader
    Friend WithEvents colStatus As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDatPrijema As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDatDocnija As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents colDocnija As System.Windows.Forms.ColumnHeader
    Friend WithEvents colKamata As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdModify As System.Windows.Forms.Button
    Friend WithEvents cmdRefresh As System.Windows.Forms.Button
    Friend WithEvents colOpomena As System.Windows.Forms.ColumnHeader
    Friend WithEvents txfDatumPrijema As System.Windows.Forms.TextBox
    Friend WithEvents txfDatumDoc As System.Windows.Forms.TextBox
    Friend WithEvents txfKasni As System.Windows.Forms.TextBox
    Friend WithEvents chkFilter As System.Windows.Forms.CheckBox
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
End Class
