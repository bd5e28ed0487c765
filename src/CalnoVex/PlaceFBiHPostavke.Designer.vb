<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PlaceFBiHPostavke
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
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdModify = New System.Windows.Forms.Button()
        Me.cbAktivne = New System.Windows.Forms.CheckBox()
        Me.PN = New System.Windows.Forms.Panel()
        Me.lblSifraOpcine = New System.Windows.Forms.Label()
        Me.txtSifraOpcine = New [ELTextVS8]()
        Me.lblNez30Racun = New System.Windows.Forms.Label()
        Me.lblNez30Banka = New System.Windows.Forms.Label()
        Me.lblNez70Racun = New System.Windows.Forms.Label()
        Me.lblNez70Banka = New System.Windows.Forms.Label()
        Me.lblZDR8Racun = New System.Windows.Forms.Label()
        Me.lblZDR8Banka = New System.Windows.Forms.Label()
        Me.lblZDR92Racun = New System.Windows.Forms.Label()
        Me.lblZDR92Banka = New System.Windows.Forms.Label()
        Me.lblPIORacun = New System.Windows.Forms.Label()
        Me.lblPIOBanka = New System.Windows.Forms.Label()
        Me.lblPorVRacun = New System.Windows.Forms.Label()
        Me.lblPorVBanka = New System.Windows.Forms.Label()
        Me.lblPorNRacun = New System.Windows.Forms.Label()
        Me.lblPorNBanka = New System.Windows.Forms.Label()
        Me.lblPorezRacun = New System.Windows.Forms.Label()
        Me.txtNEZ30Racun = New [ELTextVS8]()
        Me.txtNEZ30Banka = New [ELTextVS8]()
        Me.txtNEZ70Racun = New [ELTextVS8]()
        Me.txtNEZ70Banka = New [ELTextVS8]()
        Me.txtZDR8Racun = New [ELTextVS8]()
        Me.txtZDR8Banka = New [ELTextVS8]()
        Me.txtZDR92Racun = New [ELTextVS8]()
        Me.txtZDR92Banka = New [ELTextVS8]()
        Me.txtPIORacun = New [ELTextVS8]()
        Me.txtPIOBanka = New [ELTextVS8]()
        Me.txtPorVRacun = New [ELTextVS8]()
        Me.txtPorVBanka = New [ELTextVS8]()
        Me.txtPorNRacun = New [ELTextVS8]()
        Me.txtPorNBanka = New [ELTextVS8]()
        Me.txtPorezRacun = New [ELTextVS8]()
        Me.lblPorezBanka = New System.Windows.Forms.Label()
        Me.txtPorezBanka = New [ELTextVS8]()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.lnkPaste = New System.Windows.Forms.LinkLabel()
        Me.lnkCopy = New System.Windows.Forms.LinkLabel()
        Me.PN.SuspendLayout()
        Me.SuspendLayout()
        '
        'LV
        '
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(12, 12)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(605, 461)
        Me.LV.TabIndex = 3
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
        Me.ColumnHeader3.Width = 280
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 180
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
        'cmdModify
        '
        Me.cmdModify.Location = New System.Drawing.Point(636, 383)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(86, 26)
        Me.cmdModify.TabIndex = 18
        Me.cmdModify.Text = "modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        '
        'cbAktivne
        '
        Me.cbAktivne.AutoSize = True
        Me.cbAktivne.Checked = True
        Me.cbAktivne.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbAktivne.Location = New System.Drawing.Point(12, 480)
        Me.cbAktivne.Name = "cbAktivne"
        Me.cbAktivne.Size = New System.Drawing.Size(73, 17)
        Me.cbAktivne.TabIndex = 22
        Me.cbAktivne.Text = "cbAktivne"
        Me.cbAktivne.UseVisualStyleBackColor = True
        '
        'PN
        '
        Me.PN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PN.Controls.Add(Me.lnkPaste)
        Me.PN.Controls.Add(Me.lnkCopy)
        Me.PN.Controls.Add(Me.lblSifraOpcine)
        Me.PN.Controls.Add(Me.txtSifraOpcine)
        Me.PN.Controls.Add(Me.lblNez30Racun)
        Me.PN.Controls.Add(Me.lblNez30Banka)
        Me.PN.Controls.Add(Me.lblNez70Racun)
        Me.PN.Controls.Add(Me.lblNez70Banka)
        Me.PN.Controls.Add(Me.lblZDR8Racun)
        Me.PN.Controls.Add(Me.lblZDR8Banka)
        Me.PN.Controls.Add(Me.lblZDR92Racun)
        Me.PN.Controls.Add(Me.lblZDR92Banka)
        Me.PN.Controls.Add(Me.lblPIORacun)
        Me.PN.Controls.Add(Me.lblPIOBanka)
        Me.PN.Controls.Add(Me.lblPorVRacun)
        Me.PN.Controls.Add(Me.lblPorVBanka)
        Me.PN.Controls.Add(Me.lblPorNRacun)
        Me.PN.Controls.Add(Me.lblPorNBanka)
        Me.PN.Controls.Add(Me.lblPorezRacun)
        Me.PN.Controls.Add(Me.txtNEZ30Racun)
        Me.PN.Controls.Add(Me.txtNEZ30Banka)
        Me.PN.Controls.Add(Me.txtNEZ70Racun)
        Me.PN.Controls.Add(Me.txtNEZ70Banka)
        Me.PN.Controls.Add(Me.txtZDR8Racun)
        Me.PN.Controls.Add(Me.txtZDR8Banka)
        Me.PN.Controls.Add(Me.txtZDR92Racun)
        Me.PN.Controls.Add(Me.txtZDR92Banka)
        Me.PN.Controls.Add(Me.txtPIORacun)
        Me.PN.Controls.Add(Me.txtPIOBanka)
        Me.PN.Controls.Add(Me.txtPorVRacun)
        Me.PN.Controls.Add(Me.txtPorVBanka)
        Me.PN.Controls.Add(Me.txtPorNRacun)
        Me.PN.Controls.Add(Me.txtPorNBanka)
        Me.PN.Controls.Add(Me.txtPorezRacun)
        Me.PN.Controls.Add(Me.lblPorezBanka)
        Me.PN.Controls.Add(Me.txtPorezBanka)
        Me.PN.Controls.Add(Me.lblCode)
        Me.PN.Location = New System.Drawing.Point(12, 12)
        Me.PN.Name = "PN"
        Me.PN.Size = New System.Drawing.Size(605, 485)
        Me.PN.TabIndex = 23
        Me.PN.Visible = False
        '
        'lblSifraOpcine
        '
        Me.lblSifraOpcine.AutoSize = True
        Me.lblSifraOpcine.Location = New System.Drawing.Point(19, 12)
        Me.lblSifraOpcine.Name = "lblSifraOpcine"
        Me.lblSifraOpcine.Size = New System.Drawing.Size(72, 13)
        Me.lblSifraOpcine.TabIndex = 35
        Me.lblSifraOpcine.Text = "lblSifraOpcine"
        '
        'txtSifraOpcine
        '
        Me.txtSifraOpcine.DefaultNumber = 0R
        Me.txtSifraOpcine.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtSifraOpcine.InputDataType = [ELTextVS8].TipPodataka.Tekst
        Me.txtSifraOpcine.LeaveFocusColor = System.Drawing.Color.White
        Me.txtSifraOpcine.Location = New System.Drawing.Point(278, 9)
        Me.txtSifraOpcine.MandatoryErrorText = Nothing
        Me.txtSifraOpcine.MaxLength = 8
        Me.txtSifraOpcine.Name = "txtSifraOpcine"
        Me.txtSifraOpcine.Size = New System.Drawing.Size(163, 21)
        Me.txtSifraOpcine.TabIndex = 1
        '
        'lblNez30Racun
        '
        Me.lblNez30Racun.AutoSize = True
        Me.lblNez30Racun.Location = New System.Drawing.Point(19, 441)
        Me.lblNez30Racun.Name = "lblNez30Racun"
        Me.lblNez30Racun.Size = New System.Drawing.Size(77, 13)
        Me.lblNez30Racun.TabIndex = 33
        Me.lblNez30Racun.Text = "lblNez30Racun"
        '
        'lblNez30Banka
        '
        Me.lblNez30Banka.AutoSize = True
        Me.lblNez30Banka.Location = New System.Drawing.Point(19, 415)
        Me.lblNez30Banka.Name = "lblNez30Banka"
        Me.lblNez30Banka.Size = New System.Drawing.Size(76, 13)
        Me.lblNez30Banka.TabIndex = 32
        Me.lblNez30Banka.Text = "lblNez30Banka"
        '
        'lblNez70Racun
        '
        Me.lblNez70Racun.AutoSize = True
        Me.lblNez70Racun.Location = New System.Drawing.Point(19, 388)
        Me.lblNez70Racun.Name = "lblNez70Racun"
        Me.lblNez70Racun.Size = New System.Drawing.Size(77, 13)
        Me.lblNez70Racun.TabIndex = 31
        Me.lblNez70Racun.Text = "lblNez70Racun"
        '
        'lblNez70Banka
        '
        Me.lblNez70Banka.AutoSize = True
        Me.lblNez70Banka.Location = New System.Drawing.Point(19, 361)
        Me.lblNez70Banka.Name = "lblNez70Banka"
        Me.lblNez70Banka.Size = New System.Drawing.Size(76, 13)
        Me.lblNez70Banka.TabIndex = 30
        Me.lblNez70Banka.Text = "lblNez70Banka"
        '
        'lblZDR8Racun
        '
        Me.lblZDR8Racun.AutoSize = True
        Me.lblZDR8Racun.Location = New System.Drawing.Point(19, 334)
        Me.lblZDR8Racun.Name = "lblZDR8Racun"
        Me.lblZDR8Racun.Size = New System.Drawing.Size(73, 13)
        Me.lblZDR8Racun.TabIndex = 29
        Me.lblZDR8Racun.Text = "lblZDR8Racun"
        '
        'lblZDR8Banka
        '
        Me.lblZDR8Banka.AutoSize = True
        Me.lblZDR8Banka.Location = New System.Drawing.Point(19, 307)
        Me.lblZDR8Banka.Name = "lblZDR8Banka"
        Me.lblZDR8Banka.Size = New System.Drawing.Size(72, 13)
        Me.lblZDR8Banka.TabIndex = 28
        Me.lblZDR8Banka.Text = "lblZDR8Banka"
        '
        'lblZDR92Racun
        '
        Me.lblZDR92Racun.AutoSize = True
        Me.lblZDR92Racun.Location = New System.Drawing.Point(19, 280)
        Me.lblZDR92Racun.Name = "lblZDR92Racun"
        Me.lblZDR92Racun.Size = New System.Drawing.Size(79, 13)
        Me.lblZDR92Racun.TabIndex = 27
        Me.lblZDR92Racun.Text = "lblZDR92Racun"
        '
        'lblZDR92Banka
        '
        Me.lblZDR92Banka.AutoSize = True
        Me.lblZDR92Banka.Location = New System.Drawing.Point(19, 253)
        Me.lblZDR92Banka.Name = "lblZDR92Banka"
        Me.lblZDR92Banka.Size = New System.Drawing.Size(78, 13)
        Me.lblZDR92Banka.TabIndex = 26
        Me.lblZDR92Banka.Text = "lblZDR92Banka"
        '
        'lblPIORacun
        '
        Me.lblPIORacun.AutoSize = True
        Me.lblPIORacun.Location = New System.Drawing.Point(19, 226)
        Me.lblPIORacun.Name = "lblPIORacun"
        Me.lblPIORacun.Size = New System.Drawing.Size(65, 13)
        Me.lblPIORacun.TabIndex = 25
        Me.lblPIORacun.Text = "lblPIORacun"
        '
        'lblPIOBanka
        '
        Me.lblPIOBanka.AutoSize = True
        Me.lblPIOBanka.Location = New System.Drawing.Point(19, 199)
        Me.lblPIOBanka.Name = "lblPIOBanka"
        Me.lblPIOBanka.Size = New System.Drawing.Size(64, 13)
        Me.lblPIOBanka.TabIndex = 24
        Me.lblPIOBanka.Text = "lblPIOBanka"
        '
        'lblPorVRacun
        '
        Me.lblPorVRacun.AutoSize = True
        Me.lblPorVRacun.Location = New System.Drawing.Point(19, 172)
        Me.lblPorVRacun.Name = "lblPorVRacun"
        Me.lblPorVRacun.Size = New System.Drawing.Size(69, 13)
        Me.lblPorVRacun.TabIndex = 23
        Me.lblPorVRacun.Text = "lblPorVRacun"
        '
        'lblPorVBanka
        '
        Me.lblPorVBanka.AutoSize = True
        Me.lblPorVBanka.Location = New System.Drawing.Point(19, 145)
        Me.lblPorVBanka.Name = "lblPorVBanka"
        Me.lblPorVBanka.Size = New System.Drawing.Size(68, 13)
        Me.lblPorVBanka.TabIndex = 22
        Me.lblPorVBanka.Text = "lblPorVBanka"
        '
        'lblPorNRacun
        '
        Me.lblPorNRacun.AutoSize = True
        Me.lblPorNRacun.Location = New System.Drawing.Point(19, 118)
        Me.lblPorNRacun.Name = "lblPorNRacun"
        Me.lblPorNRacun.Size = New System.Drawing.Size(70, 13)
        Me.lblPorNRacun.TabIndex = 21
        Me.lblPorNRacun.Text = "lblPorNRacun"
        '
        'lblPorNBanka
        '
        Me.lblPorNBanka.AutoSize = True
        Me.lblPorNBanka.Location = New System.Drawing.Point(19, 91)
        Me.lblPorNBanka.Name = "lblPorNBanka"
        Me.lblPorNBanka.Size = New System.Drawing.Size(69, 13)
        Me.lblPorNBanka.TabIndex = 20
        Me.lblPorNBanka.Text = "lblPorNBanka"
        '
        'lblPorezRacun
        '
        Me.lblPorezRacun.AutoSize = True
        Me.lblPorezRacun.Location = New System.Drawing.Point(19, 64)
        Me.lblPorezRacun.Name = "lblPorezRacun"
        Me.lblPorezRacun.Size = New System.Drawing.Size(74, 13)
        Me.lblPorezRacun.TabIndex = 19
        Me.lblPorezRacun.Text = "lblPorezRacun"
        '
        'txtNEZ30Racun
        '
        Me.txtNEZ30Racun.DefaultNumber = 0R
        Me.txtNEZ30Racun.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNEZ30Racun.InputDataType = [ELTextVS8].TipPodataka.Tekst
        Me.txtNEZ30Racun.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNEZ30Racun.Location = New System.Drawing.Point(278, 438)
        Me.txtNEZ30Racun.MandatoryErrorText = Nothing
        Me.txtNEZ30Racun.MaxLength = 32
        Me.txtNEZ30Racun.Name = "txtNEZ30Racun"
        Me.txtNEZ30Racun.Size = New System.Drawing.Size(311, 21)
        Me.txtNEZ30Racun.TabIndex = 18
        '
        'txtNEZ30Banka
        '
        Me.txtNEZ30Banka.DefaultNumber = 0R
        Me.txtNEZ30Banka.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNEZ30Banka.InputDataType = [ELTextVS8].TipPodataka.Tekst
        Me.txtNEZ30Banka.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNEZ30Banka.Location = New System.Drawing.Point(278, 412)
        Me.txtNEZ30Banka.MandatoryErrorText = Nothing
        Me.txtNEZ30Banka.MaxLength = 32
        Me.txtNEZ30Banka.Name = "txtNEZ30Banka"
        Me.txtNEZ30Banka.Size = New System.Drawing.Size(311, 21)
        Me.txtNEZ30Banka.TabIndex = 17
        '
        'txtNEZ70Racun
        '
        Me.txtNEZ70Racun.DefaultNumber = 0R
        Me.txtNEZ70Racun.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNEZ70Racun.InputDataType = [ELTextVS8].TipPodataka.Tekst
        Me.txtNEZ70Racun.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNEZ70Racun.Location = New System.Drawing.Point(278, 385)
        Me.txtNEZ70Racun.MandatoryErrorText = Nothing
        Me.txtNEZ70Racun.MaxLength = 32
        Me.txtNEZ70Racun.Name = "txtNEZ70Racun"
        Me.txtNEZ70Racun.Size = New System.Drawing.Size(311, 21)
        Me.txtNEZ70Racun.TabIndex = 16
        '
        'txtNEZ70Banka
        '
        Me.txtNEZ70Banka.DefaultNumber = 0R
        Me.txtNEZ70Banka.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNEZ70Banka.InputDataType = [ELTextVS8].TipPodataka.Tekst
        Me.txtNEZ70Banka.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNEZ70Banka.Location = New System.Drawing.Point(278, 358)
        Me.txtNEZ70Banka.MandatoryErrorText = Nothing
        Me.txtNEZ70Banka.MaxLength = 32
        Me.txtNEZ70Banka.Name = "txtNEZ70Banka"
        Me.txtNEZ70Banka.Size = New System.Drawing.Size(311, 21)
        Me.txtNEZ70Banka.TabIndex = 15
        '
        'txtZDR8Racun
        '
        Me.txtZDR8Racun.DefaultNumber = 0R
        Me.txtZDR8Racun.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtZDR8Racun.InputDataType = [ELTextVS8].TipPodataka.Tekst
        Me.txtZDR8Racun.LeaveFocusColor = System.Drawing.Color.White
        Me.txtZDR8Racun.Location = New System.Drawing.Point(278, 331)
        Me.txtZDR8Racun.MandatoryErrorText = Nothing
        Me.txtZDR8Racun.MaxLength = 32
        Me.txtZDR8Racun.Name = "txtZDR8Racun"
        Me.txtZDR8Racun.Size = New System.Drawing.Size(311, 21)
        Me.txtZDR8Racun.TabIndex = 14
        '
        'txtZDR8Banka
        '
        Me.txtZDR8Banka.DefaultNumber = 0R
        Me.txtZDR8Banka.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtZDR8Banka.InputDataType = [ELTextVS8].TipPodataka.Tekst
        Me.txtZDR8Banka.LeaveFocusColor = System.Drawing.Color.White
        Me.txtZDR8Banka.Location = New System.Drawing.Point(278, 304)
        Me.txtZDR8Banka.MandatoryErrorText = Nothing
        Me.txtZDR8Banka.MaxLength = 32
        Me.txtZDR8Banka.Name = "txtZDR8Banka"
        Me.txtZDR8Banka.Size = New System.Drawing.Size(311, 21)
        Me.txtZDR8Banka.TabIndex = 13
        '
        'txtZDR92Racun
        '
        Me.txtZDR92Racun.DefaultNumber = 0R
        Me.txtZDR92Racun.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtZDR92Racun.InputDataType = [ELTextVS8].TipPodataka.Tekst
        Me.txtZDR92Racun.LeaveFocusColor = System.Drawing.Color.White
        Me.txtZDR92Racun.Location = New System.Drawing.Point(278, 277)
        Me.txtZDR92Racun.MandatoryErrorText = Nothing
        Me.txtZDR92Racun.MaxLength = 32
        Me.txtZDR92Racun.Name = "txtZDR92Racun"
        Me.txtZDR92Racun.Size = New System.Drawing.Size(311, 21)
        Me.txtZDR92Racun.TabIndex = 12
        '
        'txtZDR92Banka
        '
        Me.txtZDR92Banka.DefaultNumber = 0R
        Me.txtZDR92Banka.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtZDR92Banka.InputDataType = [ELTextVS8].TipPodataka.Tekst
        Me.txtZDR92Banka.LeaveFocusColor = System.Drawing.Color.White
        Me.txtZDR92Banka.Location = New System.Drawing.Point(278, 250)
        Me.txtZDR92Banka.MandatoryErrorText = Nothing
        Me.txtZDR92Banka.MaxLength = 32
        Me.txtZDR92Banka.Name = "txtZDR92Banka"
        Me.txtZDR92Banka.Size = New System.Drawing.Size(311, 21)
        Me.txtZDR92Banka.TabIndex = 11
        '
        'txtPIORacun
        '
        Me.txtPIORacun.DefaultNumber = 0R
        Me.txtPIORacun.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPIORacun.InputDataType = [ELTextVS8].TipPodataka.Tekst
        Me.txtPIORacun.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPIORacun.Location = New System.Drawing.Point(278, 223)
        Me.txtPIORacun.MandatoryErrorText = Nothing
        Me.txtPIORacun.MaxLength = 32
        Me.txtPIORacun.Name = "txtPIORacun"
        Me.txtPIORacun.Size = New System.Drawing.Size(311, 21)
        Me.txtPIORacun.TabIndex = 10
        '
        'txtPIOBanka
        '
        Me.txtPIOBanka.DefaultNumber = 0R
        Me.txtPIOBanka.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPIOBanka.InputDataType = [ELTextVS8].TipPodataka.Tekst
        Me.txtPIOBanka.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPIOBanka.Location = New System.Drawing.Point(278, 196)
        Me.txtPIOBanka.MandatoryErrorText = Nothing
        Me.txtPIOBanka.MaxLength = 32
        Me.txtPIOBanka.Name = "txtPIOBanka"
        Me.txtPIOBanka.Size = New System.Drawing.Size(311, 21)
        Me.txtPIOBanka.TabIndex = 9
        '
        'txtPorVRacun
        '
        Me.txtPorVRacun.DefaultNumber = 0R
        Me.txtPorVRacun.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPorVRacun.InputDataType = [ELTextVS8].TipPodataka.Tekst
        Me.txtPorVRacun.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPorVRacun.Location = New System.Drawing.Point(278, 169)
        Me.txtPorVRacun.MandatoryErrorText = Nothing
        Me.txtPorVRacun.MaxLength = 32
        Me.txtPorVRacun.Name = "txtPorVRacun"
        Me.txtPorVRacun.Size = New System.Drawing.Size(311, 21)
        Me.txtPorVRacun.TabIndex = 8
        '
        'txtPorVBanka
        '
        Me.txtPorVBanka.DefaultNumber = 0R
        Me.txtPorVBanka.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPorVBanka.InputDataType = [ELTextVS8].TipPodataka.Tekst
        Me.txtPorVBanka.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPorVBanka.Location = New System.Drawing.Point(278, 142)
        Me.txtPorVBanka.MandatoryErrorText = Nothing
        Me.txtPorVBanka.MaxLength = 32
        Me.txtPorVBanka.Name = "txtPorVBanka"
        Me.txtPorVBanka.Size = New System.Drawing.Size(311, 21)
        Me.txtPorVBanka.TabIndex = 7
        '
        'txtPorNRacun
        '
        Me.txtPorNRacun.DefaultNumber = 0R
        Me.txtPorNRacun.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPorNRacun.InputDataType = [ELTextVS8].TipPodataka.Tekst
        Me.txtPorNRacun.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPorNRacun.Location = New System.Drawing.Point(278, 115)
        Me.txtPorNRacun.MandatoryErrorText = Nothing
        Me.txtPorNRacun.MaxLength = 32
        Me.txtPorNRacun.Name = "txtPorNRacun"
        Me.txtPorNRacun.Size = New System.Drawing.Size(311, 21)
        Me.txtPorNRacun.TabIndex = 6
        '
        'txtPorNBanka
        '
        Me.txtPorNBanka.DefaultNumber = 0R
        Me.txtPorNBanka.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPorNBanka.InputDataType = [ELTextVS8].TipPodataka.Tekst
        Me.txtPorNBanka.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPorNBanka.Location = New System.Drawing.Point(278, 88)
        Me.txtPorNBanka.MandatoryErrorText = Nothing
        Me.txtPorNBanka.MaxLength = 32
        Me.txtPorNBanka.Name = "txtPorNBanka"
        Me.txtPorNBanka.Size = New System.Drawing.Size(311, 21)
        Me.txtPorNBanka.TabIndex = 5
        '
        'txtPorezRacun
        '
        Me.txtPorezRacun.DefaultNumber = 0R
        Me.txtPorezRacun.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPorezRacun.InputDataType = [ELTextVS8].TipPodataka.Tekst
        Me.txtPorezRacun.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPorezRacun.Location = New System.Drawing.Point(278, 61)
        Me.txtPorezRacun.MandatoryErrorText = Nothing
        Me.txtPorezRacun.MaxLength = 32
        Me.txtPorezRacun.Name = "txtPorezRacun"
        Me.txtPorezRacun.Size = New System.Drawing.Size(311, 21)
        Me.txtPorezRacun.TabIndex = 4
        '
        'lblPorezBanka
        '
        Me.lblPorezBanka.AutoSize = True
        Me.lblPorezBanka.Location = New System.Drawing.Point(19, 37)
        Me.lblPorezBanka.Name = "lblPorezBanka"
        Me.lblPorezBanka.Size = New System.Drawing.Size(73, 13)
        Me.lblPorezBanka.TabIndex = 2
        Me.lblPorezBanka.Text = "lblPorezBanka"
        '
        'txtPorezBanka
        '
        Me.txtPorezBanka.DefaultNumber = 0R
        Me.txtPorezBanka.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPorezBanka.InputDataType = [ELTextVS8].TipPodataka.Tekst
        Me.txtPorezBanka.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPorezBanka.Location = New System.Drawing.Point(278, 34)
        Me.txtPorezBanka.MandatoryErrorText = Nothing
        Me.txtPorezBanka.MaxLength = 32
        Me.txtPorezBanka.Name = "txtPorezBanka"
        Me.txtPorezBanka.Size = New System.Drawing.Size(311, 21)
        Me.txtPorezBanka.TabIndex = 2
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblCode.Location = New System.Drawing.Point(19, 463)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(42, 13)
        Me.lblCode.TabIndex = 3
        Me.lblCode.Text = "lblCode"
        Me.lblCode.Visible = False
        '
        'lnkPaste
        '
        Me.lnkPaste.AutoSize = True
        Me.lnkPaste.Location = New System.Drawing.Point(555, 12)
        Me.lnkPaste.Name = "lnkPaste"
        Me.lnkPaste.Size = New System.Drawing.Size(34, 13)
        Me.lnkPaste.TabIndex = 39
        Me.lnkPaste.TabStop = True
        Me.lnkPaste.Text = "Paste"
        '
        'lnkCopy
        '
        Me.lnkCopy.AutoSize = True
        Me.lnkCopy.Location = New System.Drawing.Point(504, 12)
        Me.lnkCopy.Name = "lnkCopy"
        Me.lnkCopy.Size = New System.Drawing.Size(32, 13)
        Me.lnkCopy.TabIndex = 38
        Me.lnkCopy.TabStop = True
        Me.lnkCopy.Text = "Copy"
        '
        'PlaceFBiHPostavke
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(734, 504)
        Me.Controls.Add(Me.PN)
        Me.Controls.Add(Me.cbAktivne)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdModify)
        Me.Controls.Add(Me.LV)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PlaceFBiHPostavke"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PlaceFBiHPostavke"
        Me.PN.ResumeLayout(False)
        Me.PN.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdModify As System.Windows.Forms.Button
    Friend WithEvents cbAktivne As System.Windows.Forms.CheckBox
    Friend WithEvents PN As System.Windows.Forms.Panel
    Friend WithEvents lblNez30Racun As System.Windows.Forms.Label
    Friend WithEvents lblNez30Banka As System.Windows.Forms.Label
    Friend WithEvents lblNez70Racun As System.Windows.Forms.Label
    Friend WithEvents lblNez70Banka As System.Windows.Forms.Label
    Friend WithEvents lblZDR8Racun As System.Windows.Forms.Label
    Friend WithEvents lblZDR8Banka As System.Windows.Forms.Label
    Friend WithEvents lblZDR92Racun As System.Windows.Forms.Label
    Friend WithEvents lblZDR92Banka As System.Windows.Forms.Label
    Friend WithEvents lblPIORacun As System.Windows.Forms.Label
    Friend WithEvents lblPIOBanka As System.Windows.Forms.Label
    Friend WithEvents lblPorVRacun As System.Windows.Forms.Label
    Friend WithEvents lblPorVBanka As System.Windows.Forms.Label
    Friend WithEvents lblPorNRacun As System.Windows.Forms.Label
    Friend WithEvents lblPorNBanka As System.Windows.Forms.Label
    Friend WithEvents lblPorezRacun As System.Windows.Forms.Label
    Friend WithEvents txtNEZ30Racun As ELTextVS8
    Friend WithEvents txtNEZ30Banka As ELTextVS8
    Friend WithEvents txtNEZ70Racun As ELTextVS8
    Friend WithEvents txtNEZ70Banka As ELTextVS8
    Friend WithEvents txtZDR8Racun As ELTextVS8
    Friend WithEvents txtZDR8Banka As ELTextVS8
    Friend WithEvents txtZDR92Racun As ELTextVS8
    Friend WithEvents txtZDR92Banka As ELTextVS8
    Friend WithEvents txtPIORacun As ELTextVS8
    Friend WithEvents txtPIOBanka As ELTextVS8
    Friend WithEvents txtPorVRacun As ELTextVS8
    Friend WithEvents txtPorVBanka As ELTextVS8
    Friend WithEvents txtPorNRacun As ELTextVS8
    Friend WithEvents txtPorNBanka As ELTextVS8
    Friend WithEvents txtPorezRacun As ELTextVS8
    Friend WithEvents lblPorezBanka As System.Windows.Forms.Label
    Friend WithEvents txtPorezBanka As ELTextVS8
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents lblSifraOpcine As System.Windows.Forms.Label
    Friend WithEvents txtSifraOpcine As ELTextVS8
    Friend WithEvents lnkPaste As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkCopy As System.Windows.Forms.LinkLabel
End Class
