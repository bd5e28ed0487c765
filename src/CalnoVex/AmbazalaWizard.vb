Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class AmbazalaWizard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so string operations on it never meet a null
    ''' reference before it is assigned.
    ''' </summary>
    Private myTitle As String = ""

    ''' <summary>
    ''' InitializeComponent must run before anything else in the constructor, because every control
    ''' field stays Nothing until it has run.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False this runs from the finalizer, so the other managed objects
            ' must not be touched there.
            If disposing AndAlso components IsNot Nothing Then
                ' InitializeComponent never assigns components, so on this form the field stays
                ' Nothing and this call is skipped.
                components.Dispose()
            End If
        Finally
            ' This sits in Finally so the base form still frees its window handle if disposing the
            ' components throws.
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
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cboGodineDynamic = New System.Windows.Forms.ComboBox()
        Me.chkBezStornoRjesenja = New System.Windows.Forms.CheckBox()
        Me.lblDoDat = New System.Windows.Forms.Label()
        Me.lblOdDat = New System.Windows.Forms.Label()
        Me.txtDoDat = New CalnoVex.ELTextVS8()
        Me.txtOdDat = New CalnoVex.ELTextVS8()
        Me.cboStat = New System.Windows.Forms.ComboBox()
        Me.rbROKT = New System.Windows.Forms.RadioButton()
        Me.cboPolugodiste = New System.Windows.Forms.ComboBox()
        Me.cboROEEStatus = New System.Windows.Forms.ComboBox()
        Me.cboPravna = New System.Windows.Forms.ComboBox()
        Me.rbPravnaPregled = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboVrstaOtpada = New System.Windows.Forms.ComboBox()
        Me.rbVrstaOtpada = New System.Windows.Forms.RadioButton()
        Me.chkPageBreak = New System.Windows.Forms.CheckBox()
        Me.rbStatusKanton = New System.Windows.Forms.RadioButton()
        Me.rbKantonStatus = New System.Windows.Forms.RadioButton()
        Me.rbKorisnik = New System.Windows.Forms.RadioButton()
        Me.rbGrad = New System.Windows.Forms.RadioButton()
        Me.rbZagadjivac = New System.Windows.Forms.RadioButton()
        Me.rbStatusi = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rbStatistika = New System.Windows.Forms.RadioButton()
        Me.rbROEE = New System.Windows.Forms.RadioButton()
        Me.rbROAA = New System.Windows.Forms.RadioButton()
        Me.rbGRO = New System.Windows.Forms.RadioButton()
        Me.cboGodina = New System.Windows.Forms.ComboBox()
        Me.lblWBCode = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 532)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 6
        Me.cmdExit.Text = "Izlaz"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(325, 532)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 5
        Me.cmdPrint.Text = "Printaj"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cboGodineDynamic)
        Me.GroupBox1.Controls.Add(Me.chkBezStornoRjesenja)
        Me.GroupBox1.Controls.Add(Me.lblDoDat)
        Me.GroupBox1.Controls.Add(Me.lblOdDat)
        Me.GroupBox1.Controls.Add(Me.txtDoDat)
        Me.GroupBox1.Controls.Add(Me.txtOdDat)
        Me.GroupBox1.Controls.Add(Me.cboStat)
        Me.GroupBox1.Controls.Add(Me.rbROKT)
        Me.GroupBox1.Controls.Add(Me.cboPolugodiste)
        Me.GroupBox1.Controls.Add(Me.cboROEEStatus)
        Me.GroupBox1.Controls.Add(Me.cboPravna)
        Me.GroupBox1.Controls.Add(Me.rbPravnaPregled)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cboVrstaOtpada)
        Me.GroupBox1.Controls.Add(Me.rbVrstaOtpada)
        Me.GroupBox1.Controls.Add(Me.chkPageBreak)
        Me.GroupBox1.Controls.Add(Me.rbStatusKanton)
        Me.GroupBox1.Controls.Add(Me.rbKantonStatus)
        Me.GroupBox1.Controls.Add(Me.rbKorisnik)
        Me.GroupBox1.Controls.Add(Me.rbGrad)
        Me.GroupBox1.Controls.Add(Me.rbZagadjivac)
        Me.GroupBox1.Controls.Add(Me.rbStatusi)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.rbStatistika)
        Me.GroupBox1.Controls.Add(Me.rbROEE)
        Me.GroupBox1.Controls.Add(Me.rbROAA)
        Me.GroupBox1.Controls.Add(Me.rbGRO)
        Me.GroupBox1.Controls.Add(Me.cboGodina)
        Me.GroupBox1.Controls.Add(Me.lblWBCode)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(399, 514)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        '
        'cboGodineDynamic
        '
        Me.cboGodineDynamic.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGodineDynamic.FormattingEnabled = True
        Me.cboGodineDynamic.Location = New System.Drawing.Point(27, 356)
        Me.cboGodineDynamic.MaxDropDownItems = 16
        Me.cboGodineDynamic.Name = "cboGodineDynamic"
        Me.cboGodineDynamic.Size = New System.Drawing.Size(76, 21)
        Me.cboGodineDynamic.TabIndex = 53
        '
        'chkBezStornoRjesenja
        '
        Me.chkBezStornoRjesenja.AutoSize = True
        Me.chkBezStornoRjesenja.Location = New System.Drawing.Point(210, 483)
        Me.chkBezStornoRjesenja.Name = "chkBezStornoRjesenja"
        Me.chkBezStornoRjesenja.Size = New System.Drawing.Size(140, 17)
        Me.chkBezStornoRjesenja.TabIndex = 39
        Me.chkBezStornoRjesenja.Text = "Bez STORNO RJEŠENJA"
        Me.chkBezStornoRjesenja.UseVisualStyleBackColor = True
        '
        'lblDoDat
        '
        Me.lblDoDat.AutoSize = True
        Me.lblDoDat.Location = New System.Drawing.Point(93, 459)
        Me.lblDoDat.Name = "lblDoDat"
        Me.lblDoDat.Size = New System.Drawing.Size(64, 13)
        Me.lblDoDat.TabIndex = 51
        Me.lblDoDat.Text = "Do Datuma:"
        '
        'lblOdDat
        '
        Me.lblOdDat.AutoSize = True
        Me.lblOdDat.Location = New System.Drawing.Point(93, 432)
        Me.lblOdDat.Name = "lblOdDat"
        Me.lblOdDat.Size = New System.Drawing.Size(65, 13)
        Me.lblOdDat.TabIndex = 49
        Me.lblOdDat.Text = "Od Datuma:"
        '
        'txtDoDat
        '
        Me.txtDoDat.DefaultNumber = 0R
        Me.txtDoDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDoDat.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDoDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDoDat.Location = New System.Drawing.Point(210, 456)
        Me.txtDoDat.MandatoryErrorText = Nothing
        Me.txtDoDat.MaxLength = 16
        Me.txtDoDat.Name = "txtDoDat"
        Me.txtDoDat.Size = New System.Drawing.Size(115, 21)
        Me.txtDoDat.TabIndex = 52
        Me.txtDoDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOdDat
        '
        Me.txtOdDat.DefaultNumber = 0R
        Me.txtOdDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOdDat.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtOdDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOdDat.Location = New System.Drawing.Point(210, 429)
        Me.txtOdDat.MandatoryErrorText = Nothing
        Me.txtOdDat.MaxLength = 16
        Me.txtOdDat.Name = "txtOdDat"
        Me.txtOdDat.Size = New System.Drawing.Size(115, 21)
        Me.txtOdDat.TabIndex = 50
        Me.txtOdDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboStat
        '
        Me.cboStat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStat.FormattingEnabled = True
        Me.cboStat.Items.AddRange(New Object() {"(Svi)", "AA", "EE", "Kese"})
        Me.cboStat.Location = New System.Drawing.Point(245, 357)
        Me.cboStat.MaxDropDownItems = 16
        Me.cboStat.Name = "cboStat"
        Me.cboStat.Size = New System.Drawing.Size(98, 21)
        Me.cboStat.TabIndex = 48
        '
        'rbROKT
        '
        Me.rbROKT.AutoSize = True
        Me.rbROKT.Location = New System.Drawing.Point(124, 118)
        Me.rbROKT.Name = "rbROKT"
        Me.rbROKT.Size = New System.Drawing.Size(52, 17)
        Me.rbROKT.TabIndex = 47
        Me.rbROKT.Text = "ROKT"
        Me.rbROKT.UseVisualStyleBackColor = True
        '
        'cboPolugodiste
        '
        Me.cboPolugodiste.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPolugodiste.FormattingEnabled = True
        Me.cboPolugodiste.Items.AddRange(New Object() {"Oba", "1", "2"})
        Me.cboPolugodiste.Location = New System.Drawing.Point(283, 20)
        Me.cboPolugodiste.MaxDropDownItems = 16
        Me.cboPolugodiste.Name = "cboPolugodiste"
        Me.cboPolugodiste.Size = New System.Drawing.Size(60, 21)
        Me.cboPolugodiste.TabIndex = 46
        '
        'cboROEEStatus
        '
        Me.cboROEEStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboROEEStatus.FormattingEnabled = True
        Me.cboROEEStatus.Items.AddRange(New Object() {"SVE", "AA", "EE", "Kese"})
        Me.cboROEEStatus.Location = New System.Drawing.Point(182, 92)
        Me.cboROEEStatus.MaxDropDownItems = 16
        Me.cboROEEStatus.Name = "cboROEEStatus"
        Me.cboROEEStatus.Size = New System.Drawing.Size(161, 21)
        Me.cboROEEStatus.TabIndex = 41
        '
        'cboPravna
        '
        Me.cboPravna.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPravna.FormattingEnabled = True
        Me.cboPravna.Location = New System.Drawing.Point(210, 402)
        Me.cboPravna.MaxDropDownItems = 20
        Me.cboPravna.Name = "cboPravna"
        Me.cboPravna.Size = New System.Drawing.Size(175, 21)
        Me.cboPravna.TabIndex = 45
        '
        'rbPravnaPregled
        '
        Me.rbPravnaPregled.AutoSize = True
        Me.rbPravnaPregled.Location = New System.Drawing.Point(80, 403)
        Me.rbPravnaPregled.Name = "rbPravnaPregled"
        Me.rbPravnaPregled.Size = New System.Drawing.Size(124, 17)
        Me.rbPravnaPregled.TabIndex = 43
        Me.rbPravnaPregled.Text = "Pregled potraživanja"
        Me.rbPravnaPregled.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(24, 385)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 13)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "Pravna Služba:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(24, 154)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 13)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "Vrsta Otpada:"
        '
        'cboVrstaOtpada
        '
        Me.cboVrstaOtpada.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVrstaOtpada.FormattingEnabled = True
        Me.cboVrstaOtpada.Items.AddRange(New Object() {"SVE", "AA", "EE", "Kese", "Baterije", "Gume", "Ulja", "Vozila"})
        Me.cboVrstaOtpada.Location = New System.Drawing.Point(124, 151)
        Me.cboVrstaOtpada.MaxDropDownItems = 16
        Me.cboVrstaOtpada.Name = "cboVrstaOtpada"
        Me.cboVrstaOtpada.Size = New System.Drawing.Size(219, 21)
        Me.cboVrstaOtpada.TabIndex = 40
        '
        'rbVrstaOtpada
        '
        Me.rbVrstaOtpada.AutoSize = True
        Me.rbVrstaOtpada.Location = New System.Drawing.Point(124, 316)
        Me.rbVrstaOtpada.Name = "rbVrstaOtpada"
        Me.rbVrstaOtpada.Size = New System.Drawing.Size(98, 17)
        Me.rbVrstaOtpada.TabIndex = 39
        Me.rbVrstaOtpada.Text = "po Vrsti optada"
        Me.rbVrstaOtpada.UseVisualStyleBackColor = True
        '
        'chkPageBreak
        '
        Me.chkPageBreak.AutoSize = True
        Me.chkPageBreak.Location = New System.Drawing.Point(286, 293)
        Me.chkPageBreak.Name = "chkPageBreak"
        Me.chkPageBreak.Size = New System.Drawing.Size(80, 17)
        Me.chkPageBreak.TabIndex = 38
        Me.chkPageBreak.Text = "Page Break"
        Me.chkPageBreak.UseVisualStyleBackColor = True
        '
        'rbStatusKanton
        '
        Me.rbStatusKanton.AutoSize = True
        Me.rbStatusKanton.Location = New System.Drawing.Point(124, 293)
        Me.rbStatusKanton.Name = "rbStatusKanton"
        Me.rbStatusKanton.Size = New System.Drawing.Size(131, 17)
        Me.rbStatusKanton.TabIndex = 37
        Me.rbStatusKanton.Text = "po Statusima/Kantonu"
        Me.rbStatusKanton.UseVisualStyleBackColor = True
        '
        'rbKantonStatus
        '
        Me.rbKantonStatus.AutoSize = True
        Me.rbKantonStatus.Location = New System.Drawing.Point(124, 270)
        Me.rbKantonStatus.Name = "rbKantonStatus"
        Me.rbKantonStatus.Size = New System.Drawing.Size(131, 17)
        Me.rbKantonStatus.TabIndex = 36
        Me.rbKantonStatus.Text = "po Kantonu/Statusima"
        Me.rbKantonStatus.UseVisualStyleBackColor = True
        '
        'rbKorisnik
        '
        Me.rbKorisnik.AutoSize = True
        Me.rbKorisnik.Location = New System.Drawing.Point(124, 247)
        Me.rbKorisnik.Name = "rbKorisnik"
        Me.rbKorisnik.Size = New System.Drawing.Size(82, 17)
        Me.rbKorisnik.TabIndex = 35
        Me.rbKorisnik.Text = "po Korisniku"
        Me.rbKorisnik.UseVisualStyleBackColor = True
        '
        'rbGrad
        '
        Me.rbGrad.AutoSize = True
        Me.rbGrad.Location = New System.Drawing.Point(124, 224)
        Me.rbGrad.Name = "rbGrad"
        Me.rbGrad.Size = New System.Drawing.Size(80, 17)
        Me.rbGrad.TabIndex = 31
        Me.rbGrad.Text = "po Kantonu"
        Me.rbGrad.UseVisualStyleBackColor = True
        '
        'rbZagadjivac
        '
        Me.rbZagadjivac.AutoSize = True
        Me.rbZagadjivac.Location = New System.Drawing.Point(124, 201)
        Me.rbZagadjivac.Name = "rbZagadjivac"
        Me.rbZagadjivac.Size = New System.Drawing.Size(90, 17)
        Me.rbZagadjivac.TabIndex = 30
        Me.rbZagadjivac.Text = "po Obvezniku"
        Me.rbZagadjivac.UseVisualStyleBackColor = True
        '
        'rbStatusi
        '
        Me.rbStatusi.AutoSize = True
        Me.rbStatusi.Location = New System.Drawing.Point(124, 178)
        Me.rbStatusi.Name = "rbStatusi"
        Me.rbStatusi.Size = New System.Drawing.Size(87, 17)
        Me.rbStatusi.TabIndex = 29
        Me.rbStatusi.Text = "po Statusima"
        Me.rbStatusi.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 340)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "Od godine:"
        '
        'rbStatistika
        '
        Me.rbStatistika.AutoSize = True
        Me.rbStatistika.Location = New System.Drawing.Point(124, 358)
        Me.rbStatistika.Name = "rbStatistika"
        Me.rbStatistika.Size = New System.Drawing.Size(115, 17)
        Me.rbStatistika.TabIndex = 27
        Me.rbStatistika.Text = "Statistički Izvještaj"
        Me.rbStatistika.UseVisualStyleBackColor = True
        '
        'rbROEE
        '
        Me.rbROEE.AutoSize = True
        Me.rbROEE.Location = New System.Drawing.Point(124, 93)
        Me.rbROEE.Name = "rbROEE"
        Me.rbROEE.Size = New System.Drawing.Size(52, 17)
        Me.rbROEE.TabIndex = 26
        Me.rbROEE.Text = "ROEE"
        Me.rbROEE.UseVisualStyleBackColor = True
        '
        'rbROAA
        '
        Me.rbROAA.AutoSize = True
        Me.rbROAA.Location = New System.Drawing.Point(124, 70)
        Me.rbROAA.Name = "rbROAA"
        Me.rbROAA.Size = New System.Drawing.Size(54, 17)
        Me.rbROAA.TabIndex = 25
        Me.rbROAA.Text = "ROAA"
        Me.rbROAA.UseVisualStyleBackColor = True
        '
        'rbGRO
        '
        Me.rbGRO.AutoSize = True
        Me.rbGRO.Checked = True
        Me.rbGRO.Location = New System.Drawing.Point(124, 47)
        Me.rbGRO.Name = "rbGRO"
        Me.rbGRO.Size = New System.Drawing.Size(47, 17)
        Me.rbGRO.TabIndex = 24
        Me.rbGRO.TabStop = True
        Me.rbGRO.Text = "GRO"
        Me.rbGRO.UseVisualStyleBackColor = True
        '
        'cboGodina
        '
        Me.cboGodina.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGodina.FormattingEnabled = True
        Me.cboGodina.Location = New System.Drawing.Point(124, 20)
        Me.cboGodina.MaxDropDownItems = 16
        Me.cboGodina.Name = "cboGodina"
        Me.cboGodina.Size = New System.Drawing.Size(153, 21)
        Me.cboGodina.TabIndex = 22
        '
        'lblWBCode
        '
        Me.lblWBCode.AutoSize = True
        Me.lblWBCode.Location = New System.Drawing.Point(24, 23)
        Me.lblWBCode.Name = "lblWBCode"
        Me.lblWBCode.Size = New System.Drawing.Size(44, 13)
        Me.lblWBCode.TabIndex = 23
        Me.lblWBCode.Text = "Godina:"
        '
        'AmbazalaWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(423, 570)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AmbazalaWizard"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ambalaža - Pregledi"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    ''' <summary>
    ''' With DialogResult Cancel and its role as the form's CancelButton, a click or Esc closes the
    ''' dialog with Cancel and needs no handler.
    ''' </summary>
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    ''' <summary>
    ''' No DialogResult is set here, unlike cmdExit, so a click does not close the dialog; any
    ''' action must come from a handler bound through WithEvents.
    ''' </summary>
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    ''' <summary>
    ''' Every input control is added to this box rather than to the form, so Me.Controls holds only
    ''' the box and the two buttons.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' It has no design-time items and uses DropDownList style, so a year can only be picked from
    ''' items added at run time.
    ''' </summary>
    Friend WithEvents cboGodina As System.Windows.Forms.ComboBox
    Friend WithEvents lblWBCode As System.Windows.Forms.Label
    ''' <summary>
    ''' cboROEEStatus sits on the same row as this button (y 92 vs 93).
    ''' </summary>
    Friend WithEvents rbROEE As System.Windows.Forms.RadioButton
    Friend WithEvents rbROAA As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' All radio buttons share GroupBox1, so exactly one report type is checked; GRO is the
    ''' default.
    ''' </summary>
    Friend WithEvents rbGRO As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' It shares its row with cboGodineDynamic under the "Od godine:" label and with cboStat to its
    ''' right.
    ''' </summary>
    Friend WithEvents rbStatistika As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rbStatusKanton As System.Windows.Forms.RadioButton
    Friend WithEvents rbKantonStatus As System.Windows.Forms.RadioButton
    Friend WithEvents rbKorisnik As System.Windows.Forms.RadioButton
    Friend WithEvents rbGrad As System.Windows.Forms.RadioButton
    Friend WithEvents rbZagadjivac As System.Windows.Forms.RadioButton
    Friend WithEvents rbStatusi As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Check boxes take no part in the radio buttons' mutual exclusion, so this stays independent
    ''' of the chosen report.
    ''' </summary>
    Friend WithEvents chkPageBreak As System.Windows.Forms.CheckBox
    Friend WithEvents rbVrstaOtpada As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' It holds eight items, with "SVE" at index 0 ahead of the seven waste types.
    ''' </summary>
    Friend WithEvents cboVrstaOtpada As System.Windows.Forms.ComboBox
    Friend WithEvents rbPravnaPregled As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' It has no design-time items, and its MaxDropDownItems is 20 while the other lists use 16.
    ''' </summary>
    Friend WithEvents cboPravna As System.Windows.Forms.ComboBox
    Friend WithEvents cboROEEStatus As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Index 0 ("Oba") covers both half-years. A DropDownList starts at SelectedIndex -1 until one
    ''' is set.
    ''' </summary>
    Friend WithEvents cboPolugodiste As System.Windows.Forms.ComboBox
    Friend WithEvents rbROKT As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' This list's first item is "(Svi)", unlike the "SVE" in cboROEEStatus, so code matching on
    ''' item text cannot share one constant.
    ''' </summary>
    Friend WithEvents cboStat As System.Windows.Forms.ComboBox
    Friend WithEvents lblDoDat As System.Windows.Forms.Label
    Friend WithEvents lblOdDat As System.Windows.Forms.Label
    ''' <summary>
    ''' As with txtOdDat, InputDataType Datum and MaxLength 16 bound what can be typed, and 0R makes
    ''' DefaultNumber a Double.
    ''' </summary>
    Friend WithEvents txtDoDat As CalnoVex.ELTextVS8
    Friend WithEvents txtOdDat As CalnoVex.ELTextVS8
    Friend WithEvents chkBezStornoRjesenja As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' This list has no design-time items and is empty until items are added at run time.
    ''' </summary>
    Friend WithEvents cboGodineDynamic As System.Windows.Forms.ComboBox

End Class
