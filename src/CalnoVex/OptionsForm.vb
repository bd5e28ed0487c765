Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraReports
Imports System.Data.SqlClient
Imports DevExpress.DataAccess.Sql
Imports System.ComponentModel
Imports DevExpress.Utils.Serializing
Imports DevExpress.XtraPivotGrid.PivotTableOLAPDataSource
Imports DevExpress.DataAccess
Imports DevExpress.DataAccess.ConnectionParameters
Imports DevExpress.DataAccess.Native
Imports DevExpress.Data.Linq
Imports DevExpress.Data.Linq.Helpers
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraReports.Templates


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class OptionsForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' MyPosiljalac starts as an empty string, while MyArr is declared without a size, so it stays
    ''' Nothing until an array is assigned and indexing it before then throws.
    ''' </summary>
    Private MyPosiljalac As String = "", MyArr() As String
    ''' <summary>
    ''' These are Friend, so other code in the same assembly can set them before the form is shown;
    ''' they default to 0 and empty strings.
    ''' </summary>
    Friend MyID As Integer = 0, MyPrijenos As String = "", MyVrsta As String = ""
    ''' <summary>
    ''' MyGodina is a Short, so any value set here must fit in -32768 to 32767.
    ''' </summary>
    Friend MyGodina As Short = 0

    ''' <summary>
    ''' InitializeComponent must run first; every control field is Nothing until it creates them.
    ''' </summary>
    Public Sub New()
        'This call is required by the designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if disposing the components throws.
        Try
            ' When disposing is False the call comes from the finalizer, so managed components are
            ' left alone; components stays Nothing if the designer added none.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form.Dispose also disposes the child controls, so none of the controls
            ' created in InitializeComponent needs its own Dispose call.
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
        Me.n03 = New System.Windows.Forms.RadioButton()
        Me.n02 = New System.Windows.Forms.RadioButton()
        Me.n01 = New System.Windows.Forms.RadioButton()
        Me.chkDio = New System.Windows.Forms.CheckBox()
        Me.cboStatus = New CalnoVex.ELComboVS8()
        Me.chkDodatniTroskovnik = New System.Windows.Forms.CheckBox()
        Me.chkU03DodatniTekst = New System.Windows.Forms.CheckBox()
        Me.cboU03Tekst = New CalnoVex.ELComboVS8()
        Me.u04 = New System.Windows.Forms.RadioButton()
        Me.u03 = New System.Windows.Forms.RadioButton()
        Me.u02 = New System.Windows.Forms.RadioButton()
        Me.u01 = New System.Windows.Forms.RadioButton()
        Me.rb16 = New System.Windows.Forms.RadioButton()
        Me.rb15 = New System.Windows.Forms.RadioButton()
        Me.rb14 = New System.Windows.Forms.RadioButton()
        Me.rb13 = New System.Windows.Forms.RadioButton()
        Me.rb12 = New System.Windows.Forms.RadioButton()
        Me.rb11 = New System.Windows.Forms.RadioButton()
        Me.rb10 = New System.Windows.Forms.RadioButton()
        Me.cboIzvor = New CalnoVex.ELComboVS8()
        Me.rb9 = New System.Windows.Forms.RadioButton()
        Me.rb8 = New System.Windows.Forms.RadioButton()
        Me.rb7 = New System.Windows.Forms.RadioButton()
        Me.txtDoDat = New CalnoVex.ELTextVS8()
        Me.rb6 = New System.Windows.Forms.RadioButton()
        Me.lblProject = New System.Windows.Forms.Label()
        Me.cboProject = New CalnoVex.ELComboVS8()
        Me.rb5 = New System.Windows.Forms.RadioButton()
        Me.rb4 = New System.Windows.Forms.RadioButton()
        Me.rb3 = New System.Windows.Forms.RadioButton()
        Me.rb2 = New System.Windows.Forms.RadioButton()
        Me.rb1 = New System.Windows.Forms.RadioButton()
        Me.sfd = New System.Windows.Forms.SaveFileDialog()
        Me.lblIzvjestaj = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 593)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 2
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.Location = New System.Drawing.Point(341, 593)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 1
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.n03)
        Me.GroupBox1.Controls.Add(Me.n02)
        Me.GroupBox1.Controls.Add(Me.n01)
        Me.GroupBox1.Controls.Add(Me.chkDio)
        Me.GroupBox1.Controls.Add(Me.cboStatus)
        Me.GroupBox1.Controls.Add(Me.chkDodatniTroskovnik)
        Me.GroupBox1.Controls.Add(Me.chkU03DodatniTekst)
        Me.GroupBox1.Controls.Add(Me.cboU03Tekst)
        Me.GroupBox1.Controls.Add(Me.u04)
        Me.GroupBox1.Controls.Add(Me.u03)
        Me.GroupBox1.Controls.Add(Me.u02)
        Me.GroupBox1.Controls.Add(Me.u01)
        Me.GroupBox1.Controls.Add(Me.rb16)
        Me.GroupBox1.Controls.Add(Me.rb15)
        Me.GroupBox1.Controls.Add(Me.rb14)
        Me.GroupBox1.Controls.Add(Me.rb13)
        Me.GroupBox1.Controls.Add(Me.rb12)
        Me.GroupBox1.Controls.Add(Me.rb11)
        Me.GroupBox1.Controls.Add(Me.rb10)
        Me.GroupBox1.Controls.Add(Me.cboIzvor)
        Me.GroupBox1.Controls.Add(Me.rb9)
        Me.GroupBox1.Controls.Add(Me.rb8)
        Me.GroupBox1.Controls.Add(Me.rb7)
        Me.GroupBox1.Controls.Add(Me.txtDoDat)
        Me.GroupBox1.Controls.Add(Me.rb6)
        Me.GroupBox1.Controls.Add(Me.lblProject)
        Me.GroupBox1.Controls.Add(Me.cboProject)
        Me.GroupBox1.Controls.Add(Me.rb5)
        Me.GroupBox1.Controls.Add(Me.rb4)
        Me.GroupBox1.Controls.Add(Me.rb3)
        Me.GroupBox1.Controls.Add(Me.rb2)
        Me.GroupBox1.Controls.Add(Me.rb1)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(414, 585)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'n03
        '
        Me.n03.AutoSize = True
        Me.n03.Location = New System.Drawing.Point(30, 549)
        Me.n03.Name = "n03"
        Me.n03.Size = New System.Drawing.Size(43, 17)
        Me.n03.TabIndex = 32
        Me.n03.Text = "n03"
        Me.n03.UseVisualStyleBackColor = True
        Me.n03.Visible = False
        '
        'n02
        '
        Me.n02.AutoSize = True
        Me.n02.Location = New System.Drawing.Point(30, 526)
        Me.n02.Name = "n02"
        Me.n02.Size = New System.Drawing.Size(43, 17)
        Me.n02.TabIndex = 31
        Me.n02.Text = "n02"
        Me.n02.UseVisualStyleBackColor = True
        Me.n02.Visible = False
        '
        'n01
        '
        Me.n01.AutoSize = True
        Me.n01.Location = New System.Drawing.Point(30, 503)
        Me.n01.Name = "n01"
        Me.n01.Size = New System.Drawing.Size(43, 17)
        Me.n01.TabIndex = 30
        Me.n01.Text = "n01"
        Me.n01.UseVisualStyleBackColor = True
        Me.n01.Visible = False
        '
        'chkDio
        '
        Me.chkDio.AutoSize = True
        Me.chkDio.Location = New System.Drawing.Point(223, 92)
        Me.chkDio.Name = "chkDio"
        Me.chkDio.Size = New System.Drawing.Size(70, 17)
        Me.chkDio.TabIndex = 29
        Me.chkDio.Text = "Samo Dio"
        Me.chkDio.UseVisualStyleBackColor = True
        Me.chkDio.Visible = False
        '
        'cboStatus
        '
        Me.cboStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStatus.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboStatus.FormattingEnabled = True
        Me.cboStatus.LeaveFocusColor = System.Drawing.Color.White
        Me.cboStatus.Location = New System.Drawing.Point(316, 89)
        Me.cboStatus.MaxDropDownItems = 16
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(87, 21)
        Me.cboStatus.TabIndex = 28
        Me.cboStatus.Visible = False
        '
        'chkDodatniTroskovnik
        '
        Me.chkDodatniTroskovnik.AutoSize = True
        Me.chkDodatniTroskovnik.Checked = True
        Me.chkDodatniTroskovnik.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDodatniTroskovnik.Location = New System.Drawing.Point(289, 433)
        Me.chkDodatniTroskovnik.Name = "chkDodatniTroskovnik"
        Me.chkDodatniTroskovnik.Size = New System.Drawing.Size(117, 17)
        Me.chkDodatniTroskovnik.TabIndex = 26
        Me.chkDodatniTroskovnik.Text = "Dodatni Troškovnik"
        Me.chkDodatniTroskovnik.UseVisualStyleBackColor = True
        Me.chkDodatniTroskovnik.Visible = False
        '
        'chkU03DodatniTekst
        '
        Me.chkU03DodatniTekst.AutoSize = True
        Me.chkU03DodatniTekst.Location = New System.Drawing.Point(289, 412)
        Me.chkU03DodatniTekst.Name = "chkU03DodatniTekst"
        Me.chkU03DodatniTekst.Size = New System.Drawing.Size(120, 17)
        Me.chkU03DodatniTekst.TabIndex = 25
        Me.chkU03DodatniTekst.Text = "Dodatni tekst (U03)"
        Me.chkU03DodatniTekst.UseVisualStyleBackColor = True
        Me.chkU03DodatniTekst.Visible = False
        '
        'cboU03Tekst
        '
        Me.cboU03Tekst.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboU03Tekst.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboU03Tekst.FormattingEnabled = True
        Me.cboU03Tekst.Items.AddRange(New Object() {"u roku iz rješenja o naknadi", "nakon proteka roka iz rješenja", "u roku iz opomene", "po proteku roka iz opomene"})
        Me.cboU03Tekst.LeaveFocusColor = System.Drawing.Color.White
        Me.cboU03Tekst.Location = New System.Drawing.Point(289, 476)
        Me.cboU03Tekst.MaxDropDownItems = 16
        Me.cboU03Tekst.Name = "cboU03Tekst"
        Me.cboU03Tekst.Size = New System.Drawing.Size(120, 21)
        Me.cboU03Tekst.TabIndex = 24
        Me.cboU03Tekst.Visible = False
        '
        'u04
        '
        Me.u04.AutoSize = True
        Me.u04.Location = New System.Drawing.Point(30, 480)
        Me.u04.Name = "u04"
        Me.u04.Size = New System.Drawing.Size(231, 17)
        Me.u04.TabIndex = 23
        Me.u04.Text = "Prijedlog za Izvršenje - II Stepeno rješenje"
        Me.u04.UseVisualStyleBackColor = True
        Me.u04.Visible = False
        '
        'u03
        '
        Me.u03.AutoSize = True
        Me.u03.Location = New System.Drawing.Point(30, 457)
        Me.u03.Name = "u03"
        Me.u03.Size = New System.Drawing.Size(248, 17)
        Me.u03.TabIndex = 22
        Me.u03.Text = "Prijedlog za Izvršenje - Glavnica i Kamata (Dio)"
        Me.u03.UseVisualStyleBackColor = True
        Me.u03.Visible = False
        '
        'u02
        '
        Me.u02.AutoSize = True
        Me.u02.Location = New System.Drawing.Point(30, 434)
        Me.u02.Name = "u02"
        Me.u02.Size = New System.Drawing.Size(174, 17)
        Me.u02.TabIndex = 21
        Me.u02.Text = "Prijedlog za Izvršenje - Kamata"
        Me.u02.UseVisualStyleBackColor = True
        Me.u02.Visible = False
        '
        'u01
        '
        Me.u01.AutoSize = True
        Me.u01.Location = New System.Drawing.Point(30, 411)
        Me.u01.Name = "u01"
        Me.u01.Size = New System.Drawing.Size(222, 17)
        Me.u01.TabIndex = 20
        Me.u01.Text = "Prijedlog za Izvršenje - Glavnica i Kamata"
        Me.u01.UseVisualStyleBackColor = True
        Me.u01.Visible = False
        '
        'rb16
        '
        Me.rb16.AutoSize = True
        Me.rb16.Location = New System.Drawing.Point(30, 388)
        Me.rb16.Name = "rb16"
        Me.rb16.Size = New System.Drawing.Size(47, 17)
        Me.rb16.TabIndex = 19
        Me.rb16.Text = "rb16"
        Me.rb16.UseVisualStyleBackColor = True
        Me.rb16.Visible = False
        '
        'rb15
        '
        Me.rb15.AutoSize = True
        Me.rb15.Location = New System.Drawing.Point(30, 365)
        Me.rb15.Name = "rb15"
        Me.rb15.Size = New System.Drawing.Size(47, 17)
        Me.rb15.TabIndex = 18
        Me.rb15.Text = "rb15"
        Me.rb15.UseVisualStyleBackColor = True
        Me.rb15.Visible = False
        '
        'rb14
        '
        Me.rb14.AutoSize = True
        Me.rb14.Location = New System.Drawing.Point(30, 342)
        Me.rb14.Name = "rb14"
        Me.rb14.Size = New System.Drawing.Size(47, 17)
        Me.rb14.TabIndex = 17
        Me.rb14.Text = "rb14"
        Me.rb14.UseVisualStyleBackColor = True
        Me.rb14.Visible = False
        '
        'rb13
        '
        Me.rb13.AutoSize = True
        Me.rb13.Location = New System.Drawing.Point(30, 319)
        Me.rb13.Name = "rb13"
        Me.rb13.Size = New System.Drawing.Size(47, 17)
        Me.rb13.TabIndex = 16
        Me.rb13.Text = "rb13"
        Me.rb13.UseVisualStyleBackColor = True
        Me.rb13.Visible = False
        '
        'rb12
        '
        Me.rb12.AutoSize = True
        Me.rb12.Location = New System.Drawing.Point(30, 296)
        Me.rb12.Name = "rb12"
        Me.rb12.Size = New System.Drawing.Size(47, 17)
        Me.rb12.TabIndex = 15
        Me.rb12.Text = "rb12"
        Me.rb12.UseVisualStyleBackColor = True
        Me.rb12.Visible = False
        '
        'rb11
        '
        Me.rb11.AutoSize = True
        Me.rb11.Location = New System.Drawing.Point(30, 273)
        Me.rb11.Name = "rb11"
        Me.rb11.Size = New System.Drawing.Size(47, 17)
        Me.rb11.TabIndex = 14
        Me.rb11.Text = "rb11"
        Me.rb11.UseVisualStyleBackColor = True
        Me.rb11.Visible = False
        '
        'rb10
        '
        Me.rb10.AutoSize = True
        Me.rb10.Location = New System.Drawing.Point(30, 250)
        Me.rb10.Name = "rb10"
        Me.rb10.Size = New System.Drawing.Size(47, 17)
        Me.rb10.TabIndex = 13
        Me.rb10.Text = "rb10"
        Me.rb10.UseVisualStyleBackColor = True
        Me.rb10.Visible = False
        '
        'cboIzvor
        '
        Me.cboIzvor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIzvor.DropDownWidth = 160
        Me.cboIzvor.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboIzvor.FormattingEnabled = True
        Me.cboIzvor.LeaveFocusColor = System.Drawing.Color.White
        Me.cboIzvor.Location = New System.Drawing.Point(223, 89)
        Me.cboIzvor.MaxDropDownItems = 16
        Me.cboIzvor.Name = "cboIzvor"
        Me.cboIzvor.Size = New System.Drawing.Size(87, 21)
        Me.cboIzvor.TabIndex = 12
        Me.cboIzvor.Visible = False
        '
        'rb9
        '
        Me.rb9.AutoSize = True
        Me.rb9.Location = New System.Drawing.Point(30, 227)
        Me.rb9.Name = "rb9"
        Me.rb9.Size = New System.Drawing.Size(41, 17)
        Me.rb9.TabIndex = 11
        Me.rb9.Text = "rb9"
        Me.rb9.UseVisualStyleBackColor = True
        Me.rb9.Visible = False
        '
        'rb8
        '
        Me.rb8.AutoSize = True
        Me.rb8.Location = New System.Drawing.Point(30, 205)
        Me.rb8.Name = "rb8"
        Me.rb8.Size = New System.Drawing.Size(41, 17)
        Me.rb8.TabIndex = 10
        Me.rb8.Text = "rb8"
        Me.rb8.UseVisualStyleBackColor = True
        Me.rb8.Visible = False
        '
        'rb7
        '
        Me.rb7.AutoSize = True
        Me.rb7.Location = New System.Drawing.Point(30, 182)
        Me.rb7.Name = "rb7"
        Me.rb7.Size = New System.Drawing.Size(41, 17)
        Me.rb7.TabIndex = 9
        Me.rb7.Text = "rb7"
        Me.rb7.UseVisualStyleBackColor = True
        Me.rb7.Visible = False
        '
        'txtDoDat
        '
        Me.txtDoDat.DefaultNumber = 0.0R
        Me.txtDoDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDoDat.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDoDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDoDat.Location = New System.Drawing.Point(195, 20)
        Me.txtDoDat.MandatoryErrorText = Nothing
        Me.txtDoDat.MaxLength = 16
        Me.txtDoDat.Name = "txtDoDat"
        Me.txtDoDat.Size = New System.Drawing.Size(151, 21)
        Me.txtDoDat.TabIndex = 8
        Me.txtDoDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDoDat.Visible = False
        '
        'rb6
        '
        Me.rb6.AutoSize = True
        Me.rb6.Location = New System.Drawing.Point(30, 159)
        Me.rb6.Name = "rb6"
        Me.rb6.Size = New System.Drawing.Size(41, 17)
        Me.rb6.TabIndex = 7
        Me.rb6.Text = "rb6"
        Me.rb6.UseVisualStyleBackColor = True
        '
        'lblProject
        '
        Me.lblProject.AutoSize = True
        Me.lblProject.Location = New System.Drawing.Point(125, 23)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(51, 13)
        Me.lblProject.TabIndex = 0
        Me.lblProject.Text = "lblProject"
        '
        'cboProject
        '
        Me.cboProject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProject.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboProject.FormattingEnabled = True
        Me.cboProject.LeaveFocusColor = System.Drawing.Color.White
        Me.cboProject.Location = New System.Drawing.Point(195, 20)
        Me.cboProject.MaxDropDownItems = 16
        Me.cboProject.Name = "cboProject"
        Me.cboProject.Size = New System.Drawing.Size(151, 21)
        Me.cboProject.TabIndex = 1
        '
        'rb5
        '
        Me.rb5.AutoSize = True
        Me.rb5.Location = New System.Drawing.Point(30, 136)
        Me.rb5.Name = "rb5"
        Me.rb5.Size = New System.Drawing.Size(41, 17)
        Me.rb5.TabIndex = 6
        Me.rb5.Text = "rb5"
        Me.rb5.UseVisualStyleBackColor = True
        '
        'rb4
        '
        Me.rb4.AutoSize = True
        Me.rb4.Location = New System.Drawing.Point(30, 113)
        Me.rb4.Name = "rb4"
        Me.rb4.Size = New System.Drawing.Size(41, 17)
        Me.rb4.TabIndex = 5
        Me.rb4.Text = "rb4"
        Me.rb4.UseVisualStyleBackColor = True
        '
        'rb3
        '
        Me.rb3.AutoSize = True
        Me.rb3.Location = New System.Drawing.Point(30, 90)
        Me.rb3.Name = "rb3"
        Me.rb3.Size = New System.Drawing.Size(41, 17)
        Me.rb3.TabIndex = 4
        Me.rb3.Text = "rb3"
        Me.rb3.UseVisualStyleBackColor = True
        '
        'rb2
        '
        Me.rb2.AutoSize = True
        Me.rb2.Location = New System.Drawing.Point(30, 67)
        Me.rb2.Name = "rb2"
        Me.rb2.Size = New System.Drawing.Size(41, 17)
        Me.rb2.TabIndex = 3
        Me.rb2.Text = "rb2"
        Me.rb2.UseVisualStyleBackColor = True
        '
        'rb1
        '
        Me.rb1.AutoSize = True
        Me.rb1.Checked = True
        Me.rb1.Location = New System.Drawing.Point(30, 44)
        Me.rb1.Name = "rb1"
        Me.rb1.Size = New System.Drawing.Size(41, 17)
        Me.rb1.TabIndex = 2
        Me.rb1.TabStop = True
        Me.rb1.Text = "rb1"
        Me.rb1.UseVisualStyleBackColor = True
        '
        'lblIzvjestaj
        '
        Me.lblIzvjestaj.AutoSize = True
        Me.lblIzvjestaj.Location = New System.Drawing.Point(104, 600)
        Me.lblIzvjestaj.Name = "lblIzvjestaj"
        Me.lblIzvjestaj.Size = New System.Drawing.Size(59, 13)
        Me.lblIzvjestaj.TabIndex = 3
        Me.lblIzvjestaj.Text = "lblIzvjestaj"
        '
        'OptionsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(439, 628)
        Me.Controls.Add(Me.lblIzvjestaj)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OptionsForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "OptionsForm"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    ''' <summary>
    ''' cmdExit has DialogResult Cancel and is the form's CancelButton, so Esc or a click ends a
    ''' ShowDialog call with Cancel without a handler.
    ''' </summary>
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    ''' <summary>
    ''' cmdPrint has no DialogResult, so a click does not close a dialog by itself; it sits at the
    ''' bottom right with tab index 1.
    ''' </summary>
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    ''' <summary>
    ''' All rb, u and n option buttons share this group box, so checking one clears the others; rb1
    ''' starts checked.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Only rb1 to rb6 are visible at start; rb7 to rb16 and every u and n button begin hidden.
    ''' </summary>
    Friend WithEvents rb5 As System.Windows.Forms.RadioButton
    Friend WithEvents rb4 As System.Windows.Forms.RadioButton
    Friend WithEvents rb3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb1 As System.Windows.Forms.RadioButton
    Friend WithEvents lblProject As System.Windows.Forms.Label
    ''' <summary>
    ''' cboProject is a DropDownList with no design-time items, so it stays empty and allows no
    ''' typing until it is filled.
    ''' </summary>
    Friend WithEvents cboProject As ELComboVS8
    Friend WithEvents rb6 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' txtDoDat sits on the same spot as cboProject and starts hidden, so only one should be
    ''' visible at a time.
    ''' </summary>
    Friend WithEvents txtDoDat As ELTextVS8
    ''' <summary>
    ''' sfd is a component, not a control, so it is in no Controls collection and keeps its default
    ''' settings.
    ''' </summary>
    Friend WithEvents sfd As System.Windows.Forms.SaveFileDialog
    Friend WithEvents rb8 As System.Windows.Forms.RadioButton
    Friend WithEvents rb7 As System.Windows.Forms.RadioButton
    Friend WithEvents rb9 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' cboIzvor overlaps chkDio in the same way.
    ''' </summary>
    Friend WithEvents cboIzvor As ELComboVS8
    Friend WithEvents rb10 As System.Windows.Forms.RadioButton
    Friend WithEvents rb15 As System.Windows.Forms.RadioButton
    Friend WithEvents rb14 As System.Windows.Forms.RadioButton
    Friend WithEvents rb13 As System.Windows.Forms.RadioButton
    Friend WithEvents rb12 As System.Windows.Forms.RadioButton
    Friend WithEvents rb11 As System.Windows.Forms.RadioButton
    Friend WithEvents rb16 As System.Windows.Forms.RadioButton
    Friend WithEvents u01 As System.Windows.Forms.RadioButton
    Friend WithEvents u04 As System.Windows.Forms.RadioButton
    Friend WithEvents u03 As System.Windows.Forms.RadioButton
    Friend WithEvents u02 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' cboU03Tekst holds four fixed texts, and like any DropDownList it starts with SelectedIndex
    ''' -1 until one is chosen.
    ''' </summary>
    Friend WithEvents cboU03Tekst As ELComboVS8
    Friend WithEvents chkU03DodatniTekst As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' chkDodatniTroskovnik starts checked, so its Checked value reads True even while it stays
    ''' hidden.
    ''' </summary>
    Friend WithEvents chkDodatniTroskovnik As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' cboStatus is hidden and sits at x 316 on the same row as cboIzvor and chkDio.
    ''' </summary>
    Friend WithEvents cboStatus As CalnoVex.ELComboVS8
    Friend WithEvents chkDio As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' lblIzvjestaj lies outside the group box, between the two buttons, and shows its own name
    ''' until its Text is set.
    ''' </summary>
    Friend WithEvents lblIzvjestaj As System.Windows.Forms.Label
    ''' <summary>
    ''' n01 to n03 are the lowest buttons in the group; checking one of them unchecks rb1 like any
    ''' other member.
    ''' </summary>
    Friend WithEvents n03 As System.Windows.Forms.RadioButton
    Friend WithEvents n02 As System.Windows.Forms.RadioButton
    Friend WithEvents n01 As System.Windows.Forms.RadioButton
End Class
