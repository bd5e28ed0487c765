<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UpitnaDatumiFrom
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Chooses which branch runs in Load.
    ''' </summary>
    Dim MyPosiljalac As String = ""

    ''' <summary>
    ''' xDT is created and added to xDS by the field initializers. Those run before the constructor
    ''' body, so the table already belongs to the DataSet when InitializeComponent and Load execute.
    ''' </summary>
    Dim xDS As New DataSet("GlavniDS")
    Dim xDR As DataRow
    Dim xDT As DataTable = xDS.Tables.Add("TablicaOdGlavnogDS")

    ''' <summary>
    ''' InitializeComponent has to run before Load. Load fills and selects items in the combo boxes
    ''' and text boxes that InitializeComponent creates.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Form is always disposed, even if disposing the
        ' component container throws.
        Try
            ' components stays Nothing unless the designer assigned it. When disposing is False,
            ' the container is not touched and only the base cleanup runs.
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkSS = New System.Windows.Forms.CheckBox()
        Me.chkSOE = New System.Windows.Forms.CheckBox()
        Me.chkZbirno = New System.Windows.Forms.CheckBox()
        Me.txtBroj = New CalnoVex.ELTextVS8()
        Me.lblIzvor = New System.Windows.Forms.Label()
        Me.cboIzvor = New CalnoVex.ELComboVS8()
        Me.cboDatum = New CalnoVex.ELComboVS8()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbSin2 = New System.Windows.Forms.RadioButton()
        Me.rbSin = New System.Windows.Forms.RadioButton()
        Me.rbAna = New System.Windows.Forms.RadioButton()
        Me.lblValuta = New System.Windows.Forms.Label()
        Me.cboValuta = New CalnoVex.ELComboVS8()
        Me.lblProject = New System.Windows.Forms.Label()
        Me.cboProject = New CalnoVex.ELComboVS8()
        Me.lblDoDat = New System.Windows.Forms.Label()
        Me.lblOdDat = New System.Windows.Forms.Label()
        Me.txtDoDat = New CalnoVex.ELTextVS8()
        Me.txtOdDat = New CalnoVex.ELTextVS8()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkSS)
        Me.GroupBox1.Controls.Add(Me.chkSOE)
        Me.GroupBox1.Controls.Add(Me.chkZbirno)
        Me.GroupBox1.Controls.Add(Me.txtBroj)
        Me.GroupBox1.Controls.Add(Me.lblIzvor)
        Me.GroupBox1.Controls.Add(Me.cboIzvor)
        Me.GroupBox1.Controls.Add(Me.cboDatum)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.lblValuta)
        Me.GroupBox1.Controls.Add(Me.cboValuta)
        Me.GroupBox1.Controls.Add(Me.lblProject)
        Me.GroupBox1.Controls.Add(Me.cboProject)
        Me.GroupBox1.Controls.Add(Me.lblDoDat)
        Me.GroupBox1.Controls.Add(Me.lblOdDat)
        Me.GroupBox1.Controls.Add(Me.txtDoDat)
        Me.GroupBox1.Controls.Add(Me.txtOdDat)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(268, 243)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'chkSS
        '
        Me.chkSS.AutoSize = True
        Me.chkSS.Location = New System.Drawing.Point(9, 201)
        Me.chkSS.Name = "chkSS"
        Me.chkSS.Size = New System.Drawing.Size(38, 17)
        Me.chkSS.TabIndex = 40
        Me.chkSS.Text = "SS"
        Me.chkSS.UseVisualStyleBackColor = True
        Me.chkSS.Visible = False
        '
        'chkSOE
        '
        Me.chkSOE.AutoSize = True
        Me.chkSOE.Location = New System.Drawing.Point(9, 178)
        Me.chkSOE.Name = "chkSOE"
        Me.chkSOE.Size = New System.Drawing.Size(46, 17)
        Me.chkSOE.TabIndex = 40
        Me.chkSOE.Text = "SOE"
        Me.chkSOE.UseVisualStyleBackColor = True
        Me.chkSOE.Visible = False
        '
        'chkZbirno
        '
        Me.chkZbirno.AutoSize = True
        Me.chkZbirno.Location = New System.Drawing.Point(9, 155)
        Me.chkZbirno.Name = "chkZbirno"
        Me.chkZbirno.Size = New System.Drawing.Size(72, 17)
        Me.chkZbirno.TabIndex = 39
        Me.chkZbirno.Text = "chkZbirno"
        Me.chkZbirno.UseVisualStyleBackColor = True
        Me.chkZbirno.Visible = False
        '
        'txtBroj
        '
        Me.txtBroj.Decimals = 2
        Me.txtBroj.DefaultNumber = 0.0R
        Me.txtBroj.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtBroj.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtBroj.LeaveFocusColor = System.Drawing.Color.White
        Me.txtBroj.Location = New System.Drawing.Point(123, 101)
        Me.txtBroj.MandatoryErrorText = Nothing
        Me.txtBroj.MaxLength = 16
        Me.txtBroj.Name = "txtBroj"
        Me.txtBroj.Size = New System.Drawing.Size(115, 21)
        Me.txtBroj.TabIndex = 38
        Me.txtBroj.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBroj.Visible = False
        '
        'lblIzvor
        '
        Me.lblIzvor.AutoSize = True
        Me.lblIzvor.Location = New System.Drawing.Point(6, 131)
        Me.lblIzvor.Name = "lblIzvor"
        Me.lblIzvor.Size = New System.Drawing.Size(42, 13)
        Me.lblIzvor.TabIndex = 37
        Me.lblIzvor.Text = "lblIzvor"
        Me.lblIzvor.Visible = False
        '
        'cboIzvor
        '
        Me.cboIzvor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIzvor.DropDownWidth = 300
        Me.cboIzvor.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboIzvor.FormattingEnabled = True
        Me.cboIzvor.LeaveFocusColor = System.Drawing.Color.White
        Me.cboIzvor.Location = New System.Drawing.Point(123, 128)
        Me.cboIzvor.MaxDropDownItems = 16
        Me.cboIzvor.Name = "cboIzvor"
        Me.cboIzvor.Size = New System.Drawing.Size(115, 21)
        Me.cboIzvor.TabIndex = 36
        Me.cboIzvor.Visible = False
        '
        'cboDatum
        '
        Me.cboDatum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDatum.DropDownWidth = 200
        Me.cboDatum.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboDatum.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboDatum.FormattingEnabled = True
        Me.cboDatum.LeaveFocusColor = System.Drawing.Color.White
        Me.cboDatum.Location = New System.Drawing.Point(244, 47)
        Me.cboDatum.Name = "cboDatum"
        Me.cboDatum.Size = New System.Drawing.Size(18, 21)
        Me.cboDatum.TabIndex = 35
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbSin2)
        Me.GroupBox2.Controls.Add(Me.rbSin)
        Me.GroupBox2.Controls.Add(Me.rbAna)
        Me.GroupBox2.Location = New System.Drawing.Point(123, 155)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(115, 82)
        Me.GroupBox2.TabIndex = 21
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Visible = False
        '
        'rbSin2
        '
        Me.rbSin2.AutoSize = True
        Me.rbSin2.Location = New System.Drawing.Point(6, 57)
        Me.rbSin2.Name = "rbSin2"
        Me.rbSin2.Size = New System.Drawing.Size(55, 17)
        Me.rbSin2.TabIndex = 2
        Me.rbSin2.Text = "rbSin2"
        Me.rbSin2.UseVisualStyleBackColor = True
        Me.rbSin2.Visible = False
        '
        'rbSin
        '
        Me.rbSin.AutoSize = True
        Me.rbSin.Location = New System.Drawing.Point(6, 34)
        Me.rbSin.Name = "rbSin"
        Me.rbSin.Size = New System.Drawing.Size(49, 17)
        Me.rbSin.TabIndex = 1
        Me.rbSin.Text = "rbSin"
        Me.rbSin.UseVisualStyleBackColor = True
        '
        'rbAna
        '
        Me.rbAna.AutoSize = True
        Me.rbAna.Checked = True
        Me.rbAna.Location = New System.Drawing.Point(6, 11)
        Me.rbAna.Name = "rbAna"
        Me.rbAna.Size = New System.Drawing.Size(54, 17)
        Me.rbAna.TabIndex = 0
        Me.rbAna.TabStop = True
        Me.rbAna.Text = "rbAna"
        Me.rbAna.UseVisualStyleBackColor = True
        '
        'lblValuta
        '
        Me.lblValuta.AutoSize = True
        Me.lblValuta.Location = New System.Drawing.Point(6, 104)
        Me.lblValuta.Name = "lblValuta"
        Me.lblValuta.Size = New System.Drawing.Size(47, 13)
        Me.lblValuta.TabIndex = 11
        Me.lblValuta.Text = "lblValuta"
        '
        'cboValuta
        '
        Me.cboValuta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboValuta.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboValuta.FormattingEnabled = True
        Me.cboValuta.LeaveFocusColor = System.Drawing.Color.White
        Me.cboValuta.Location = New System.Drawing.Point(123, 101)
        Me.cboValuta.MaxDropDownItems = 16
        Me.cboValuta.Name = "cboValuta"
        Me.cboValuta.Size = New System.Drawing.Size(115, 21)
        Me.cboValuta.TabIndex = 10
        Me.cboValuta.Visible = False
        '
        'lblProject
        '
        Me.lblProject.AutoSize = True
        Me.lblProject.Location = New System.Drawing.Point(6, 23)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(51, 13)
        Me.lblProject.TabIndex = 0
        Me.lblProject.Text = "lblProject"
        '
        'cboProject
        '
        Me.cboProject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProject.DropDownWidth = 300
        Me.cboProject.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboProject.FormattingEnabled = True
        Me.cboProject.LeaveFocusColor = System.Drawing.Color.White
        Me.cboProject.Location = New System.Drawing.Point(123, 20)
        Me.cboProject.MaxDropDownItems = 16
        Me.cboProject.Name = "cboProject"
        Me.cboProject.Size = New System.Drawing.Size(115, 21)
        Me.cboProject.TabIndex = 1
        '
        'lblDoDat
        '
        Me.lblDoDat.AutoSize = True
        Me.lblDoDat.Location = New System.Drawing.Point(6, 77)
        Me.lblDoDat.Name = "lblDoDat"
        Me.lblDoDat.Size = New System.Drawing.Size(47, 13)
        Me.lblDoDat.TabIndex = 4
        Me.lblDoDat.Text = "lblDoDat"
        '
        'lblOdDat
        '
        Me.lblOdDat.AutoSize = True
        Me.lblOdDat.Location = New System.Drawing.Point(6, 50)
        Me.lblOdDat.Name = "lblOdDat"
        Me.lblOdDat.Size = New System.Drawing.Size(48, 13)
        Me.lblOdDat.TabIndex = 2
        Me.lblOdDat.Text = "lblOdDat"
        '
        'txtDoDat
        '
        Me.txtDoDat.DefaultNumber = 0R
        Me.txtDoDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDoDat.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDoDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDoDat.Location = New System.Drawing.Point(123, 74)
        Me.txtDoDat.MandatoryErrorText = Nothing
        Me.txtDoDat.MaxLength = 16
        Me.txtDoDat.Name = "txtDoDat"
        Me.txtDoDat.Size = New System.Drawing.Size(115, 21)
        Me.txtDoDat.TabIndex = 5
        Me.txtDoDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOdDat
        '
        Me.txtOdDat.DefaultNumber = 0R
        Me.txtOdDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOdDat.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtOdDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOdDat.Location = New System.Drawing.Point(123, 47)
        Me.txtOdDat.MandatoryErrorText = Nothing
        Me.txtOdDat.MaxLength = 16
        Me.txtOdDat.Name = "txtOdDat"
        Me.txtOdDat.Size = New System.Drawing.Size(115, 21)
        Me.txtOdDat.TabIndex = 3
        Me.txtOdDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(194, 261)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 1
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 261)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 2
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'UpitnaDatumiFrom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 299)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "UpitnaDatumiFrom"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "UpitnaDatumiFrom"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    ''' <summary>
    ''' These controls are declared WithEvents so that Handles clauses can attach to them.
    ''' InitializeComponent assigns every one before any event handler can fire.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents lblDoDat As System.Windows.Forms.Label
    Friend WithEvents lblOdDat As System.Windows.Forms.Label
    Friend WithEvents txtDoDat As CalnoVex.ELTextVS8
    Friend WithEvents txtOdDat As CalnoVex.ELTextVS8
    Friend WithEvents lblProject As System.Windows.Forms.Label
    Friend WithEvents cboProject As CalnoVex.ELComboVS8
    Friend WithEvents lblValuta As System.Windows.Forms.Label
    Friend WithEvents cboValuta As CalnoVex.ELComboVS8
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbSin As System.Windows.Forms.RadioButton
    Friend WithEvents rbAna As System.Windows.Forms.RadioButton
    Friend WithEvents cboDatum As CalnoVex.ELComboVS8
    Friend WithEvents lblIzvor As System.Windows.Forms.Label
    Friend WithEvents cboIzvor As CalnoVex.ELComboVS8
    Friend WithEvents txtBroj As CalnoVex.ELTextVS8
    Friend WithEvents chkZbirno As System.Windows.Forms.CheckBox
    Friend WithEvents chkSS As System.Windows.Forms.CheckBox
    Friend WithEvents chkSOE As System.Windows.Forms.CheckBox
    Friend WithEvents rbSin2 As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Every sender runs the same six setup calls in this fixed order. Only the branch that follows
    ''' depends on MyPosiljalac, and it runs once, when the form first loads.
    ''' </summary>
    Private Sub UpitnaDatumiFrom_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Call Resursi()
        Call PopulateCBOProject()
        Call PopulateCBOValuta()
        Call PopulateCBODatum()
        Call PopulateCBOIzvor()
        Call Defaults()

        ' Each branch changes controls that were already filled above, so it has to run after the
        ' populate calls. Any other sender keeps the defaults.
        If MyPosiljalac = "KUF" Then
            Call PopulateCBOValuta_VrstaIzvjestaja()
        ElseIf MyPosiljalac = "Krediti1" Or MyPosiljalac = "KreditiFMF" Then
            ' Uses the current culture's short date format.
            txtOdDat.Text = FormatDateTime(Now(), DateFormat.ShortDate)
            ' Removing the first project entry throws if the list is empty, and that is not
            ' caught. At least one item must remain for the next line.
            cboProject.Items.RemoveAt(0)
            cboProject.SelectedIndex = 0
            Try
                ' If fewer than four projects remain, this throws ArgumentOutOfRangeException. The
                ' empty Catch then leaves the first entry selected.
                cboProject.SelectedIndex = 3
            Catch ex As Exception

            End Try

        ElseIf MyPosiljalac = "DPObrasci" Then
            ' DPObrasci runs two further fill calls, one for cboValuta and one for cboIzvor, after
            ' the general fill calls above have already run.
            Call PopulateCBOValuta_DPVrstaIzvjestaja()
            Call PopulateCBOIzvori_DPKategorijaTroska()
        End If
    End Sub

    ''' <summary>
    ''' Only F1 is handled, and it passes a fixed number together with this form to CallHelp. All
    ''' other keys are left for the focused control to process as usual.
    ''' </summary>
    Private Sub OvaForma_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' KeyPreview is True, so the form sees F1 even while a child control has focus.
        If e.KeyCode = Keys.F1 Then modPomocneFunkcije.CallHelp(303, Me)
    End Sub

End Class
