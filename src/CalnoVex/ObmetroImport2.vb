Imports ICSharpCode.SharpZipLib.Core
Imports ICSharpCode.SharpZipLib.Zip
Imports System.Reflection.Assembly

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ObmetroImport2
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblBrowse As System.Windows.Forms.Label
    Friend WithEvents cmdBrowse As System.Windows.Forms.Button
    ''' <summary>
    ''' Holds the folder path; MaxLength 1024 caps how much can be typed or pasted, and
    ''' InputDataType Tekst sets the control to plain text.
    ''' </summary>
    Friend WithEvents txtPath As ELTextVS8
    ''' <summary>
    ''' Checking an item is separate from selecting it, since the list has check boxes and single
    ''' selection. Subitem indexes follow the column order set in InitializeComponent: name 0,
    ''' obligor 1, period 2, date 3, size 4, exists 5.
    ''' </summary>
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents lblProject As System.Windows.Forms.Label
    ''' <summary>
    ''' Starts hidden together with lblProject; DropDownList style means only listed entries can be
    ''' chosen, never free text.
    ''' </summary>
    Friend WithEvents cboProject As ELComboVS8
    Friend WithEvents cmdImport As System.Windows.Forms.Button
    ''' <summary>
    ''' The form's CancelButton, so pressing Escape clicks it, and it returns DialogResult.Cancel
    ''' when the form is shown modally.
    ''' </summary>
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents colNaziv As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDatum As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Right-aligned so that numbers of different widths line up.
    ''' </summary>
    Friend WithEvents colVelicina As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' ShowNewFolderButton is False, so the user can pick only a folder that already exists.
    ''' </summary>
    Friend WithEvents FBD As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents colPostoji As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' The image is loaded from the form's resources and stretched to 64x64; anchoring it top-right
    ''' keeps it in place beside the list.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents chkSelektiraj As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbPAC As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The category buttons share GroupBox1, so only one can be checked at a time. This one starts
    ''' checked.
    ''' </summary>
    Friend WithEvents rbSVI As System.Windows.Forms.RadioButton
    Friend WithEvents rbELE As System.Windows.Forms.RadioButton
    Friend WithEvents colObveznik As System.Windows.Forms.ColumnHeader
    Friend WithEvents rbTYR As System.Windows.Forms.RadioButton
    Friend WithEvents rbVEH As System.Windows.Forms.RadioButton
    Friend WithEvents rbOIL As System.Windows.Forms.RadioButton
    Friend WithEvents rbBAT As System.Windows.Forms.RadioButton
    Friend WithEvents colPeriod As System.Windows.Forms.ColumnHeader

    ''' <summary>
    ''' Nothing creates this sorter in the constructor or InitializeComponent, so it is Nothing
    ''' after construction.
    ''' </summary>
    Private lvwColumnSorter As ListViewColumnSorter
    ''' <summary>
    ''' Starts True, and neither the constructor nor InitializeComponent sets it back to False.
    ''' </summary>
    Private isLoading As Boolean = True

    ''' <summary>
    ''' Every control field is Nothing until InitializeComponent runs here. The form's minimum and
    ''' maximum sizes are both 960x640, so it cannot be resized.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' InitializeComponent never assigns components, so it can still be Nothing here.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally so the base form is disposed even if disposing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ObmetroImport2))
        Me.lblBrowse = New System.Windows.Forms.Label
        Me.cmdBrowse = New System.Windows.Forms.Button
        Me.LV = New System.Windows.Forms.ListView
        Me.colNaziv = New System.Windows.Forms.ColumnHeader
        Me.colObveznik = New System.Windows.Forms.ColumnHeader
        Me.colPeriod = New System.Windows.Forms.ColumnHeader
        Me.colDatum = New System.Windows.Forms.ColumnHeader
        Me.colVelicina = New System.Windows.Forms.ColumnHeader
        Me.colPostoji = New System.Windows.Forms.ColumnHeader
        Me.lblProject = New System.Windows.Forms.Label
        Me.cmdImport = New System.Windows.Forms.Button
        Me.cmdExit = New System.Windows.Forms.Button
        Me.FBD = New System.Windows.Forms.FolderBrowserDialog
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.chkSelektiraj = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbTYR = New System.Windows.Forms.RadioButton
        Me.rbVEH = New System.Windows.Forms.RadioButton
        Me.rbOIL = New System.Windows.Forms.RadioButton
        Me.rbBAT = New System.Windows.Forms.RadioButton
        Me.rbELE = New System.Windows.Forms.RadioButton
        Me.rbPAC = New System.Windows.Forms.RadioButton
        Me.rbSVI = New System.Windows.Forms.RadioButton
        Me.cboProject = New ELComboVS8
        Me.txtPath = New ELTextVS8
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblBrowse
        '
        Me.lblBrowse.AutoSize = True
        Me.lblBrowse.Location = New System.Drawing.Point(12, 9)
        Me.lblBrowse.Name = "lblBrowse"
        Me.lblBrowse.Size = New System.Drawing.Size(111, 13)
        Me.lblBrowse.TabIndex = 28
        Me.lblBrowse.Text = "Folder XML Datoteka:"
        '
        'cmdBrowse
        '
        Me.cmdBrowse.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdBrowse.Location = New System.Drawing.Point(786, 6)
        Me.cmdBrowse.Name = "cmdBrowse"
        Me.cmdBrowse.Size = New System.Drawing.Size(61, 22)
        Me.cmdBrowse.TabIndex = 27
        Me.cmdBrowse.Text = "..."
        Me.cmdBrowse.UseVisualStyleBackColor = True
        '
        'LV
        '
        Me.LV.CheckBoxes = True
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colNaziv, Me.colObveznik, Me.colPeriod, Me.colDatum, Me.colVelicina, Me.colPostoji})
        Me.LV.GridLines = True
        Me.LV.Location = New System.Drawing.Point(12, 34)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(835, 511)
        Me.LV.TabIndex = 29
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'colNaziv
        '
        Me.colNaziv.Text = "Naziv"
        Me.colNaziv.Width = 220
        '
        'colObveznik
        '
        Me.colObveznik.Text = "Obveznik"
        Me.colObveznik.Width = 137
        '
        'colPeriod
        '
        Me.colPeriod.Text = "Period"
        Me.colPeriod.Width = 186
        '
        'colDatum
        '
        Me.colDatum.Text = "Datum"
        Me.colDatum.Width = 120
        '
        'colVelicina
        '
        Me.colVelicina.Text = "Velicina"
        Me.colVelicina.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.colVelicina.Width = 85
        '
        'colPostoji
        '
        Me.colPostoji.Text = "Postoji"
        Me.colPostoji.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colPostoji.Width = 46
        '
        'lblProject
        '
        Me.lblProject.AutoSize = True
        Me.lblProject.Location = New System.Drawing.Point(853, 486)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(49, 13)
        Me.lblProject.TabIndex = 32
        Me.lblProject.Text = "Projekat:"
        Me.lblProject.Visible = False
        '
        'cmdImport
        '
        Me.cmdImport.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdImport.Location = New System.Drawing.Point(856, 541)
        Me.cmdImport.Name = "cmdImport"
        Me.cmdImport.Size = New System.Drawing.Size(86, 26)
        Me.cmdImport.TabIndex = 31
        Me.cmdImport.Text = "Import"
        Me.cmdImport.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(856, 573)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 30
        Me.cmdExit.Text = "Izlaz"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'FBD
        '
        Me.FBD.ShowNewFolderButton = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.ErrorImage = Nothing
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.ImageLocation = ""
        Me.PictureBox1.Location = New System.Drawing.Point(858, 34)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 217
        Me.PictureBox1.TabStop = False
        '
        'chkSelektiraj
        '
        Me.chkSelektiraj.AutoSize = True
        Me.chkSelektiraj.Location = New System.Drawing.Point(12, 567)
        Me.chkSelektiraj.Name = "chkSelektiraj"
        Me.chkSelektiraj.Size = New System.Drawing.Size(69, 17)
        Me.chkSelektiraj.TabIndex = 218
        Me.chkSelektiraj.Text = "Selektiraj"
        Me.chkSelektiraj.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbTYR)
        Me.GroupBox1.Controls.Add(Me.rbVEH)
        Me.GroupBox1.Controls.Add(Me.rbOIL)
        Me.GroupBox1.Controls.Add(Me.rbBAT)
        Me.GroupBox1.Controls.Add(Me.rbELE)
        Me.GroupBox1.Controls.Add(Me.rbPAC)
        Me.GroupBox1.Controls.Add(Me.rbSVI)
        Me.GroupBox1.Location = New System.Drawing.Point(106, 551)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(741, 48)
        Me.GroupBox1.TabIndex = 219
        Me.GroupBox1.TabStop = False
        '
        'rbTYR
        '
        Me.rbTYR.AutoSize = True
        Me.rbTYR.Location = New System.Drawing.Point(622, 19)
        Me.rbTYR.Name = "rbTYR"
        Me.rbTYR.Size = New System.Drawing.Size(84, 17)
        Me.rbTYR.TabIndex = 6
        Me.rbTYR.Text = "TYR (Gume)"
        Me.rbTYR.UseVisualStyleBackColor = True
        '
        'rbVEH
        '
        Me.rbVEH.AutoSize = True
        Me.rbVEH.Location = New System.Drawing.Point(512, 19)
        Me.rbVEH.Name = "rbVEH"
        Me.rbVEH.Size = New System.Drawing.Size(84, 17)
        Me.rbVEH.TabIndex = 5
        Me.rbVEH.Text = "VEH (Vozila)"
        Me.rbVEH.UseVisualStyleBackColor = True
        '
        'rbOIL
        '
        Me.rbOIL.AutoSize = True
        Me.rbOIL.Location = New System.Drawing.Point(410, 19)
        Me.rbOIL.Name = "rbOIL"
        Me.rbOIL.Size = New System.Drawing.Size(69, 17)
        Me.rbOIL.TabIndex = 4
        Me.rbOIL.Text = "OIL (Ulje)"
        Me.rbOIL.UseVisualStyleBackColor = True
        '
        'rbBAT
        '
        Me.rbBAT.AutoSize = True
        Me.rbBAT.Location = New System.Drawing.Point(291, 19)
        Me.rbBAT.Name = "rbBAT"
        Me.rbBAT.Size = New System.Drawing.Size(90, 17)
        Me.rbBAT.TabIndex = 3
        Me.rbBAT.Text = "BAT (Baterije)"
        Me.rbBAT.UseVisualStyleBackColor = True
        '
        'rbELE
        '
        Me.rbELE.AutoSize = True
        Me.rbELE.Location = New System.Drawing.Point(194, 19)
        Me.rbELE.Name = "rbELE"
        Me.rbELE.Size = New System.Drawing.Size(68, 17)
        Me.rbELE.TabIndex = 2
        Me.rbELE.Text = "ELE (EE)"
        Me.rbELE.UseVisualStyleBackColor = True
        '
        'rbPAC
        '
        Me.rbPAC.AutoSize = True
        Me.rbPAC.Location = New System.Drawing.Point(96, 19)
        Me.rbPAC.Name = "rbPAC"
        Me.rbPAC.Size = New System.Drawing.Size(69, 17)
        Me.rbPAC.TabIndex = 1
        Me.rbPAC.Text = "PAC (AA)"
        Me.rbPAC.UseVisualStyleBackColor = True
        '
        'rbSVI
        '
        Me.rbSVI.AutoSize = True
        Me.rbSVI.Checked = True
        Me.rbSVI.Location = New System.Drawing.Point(18, 19)
        Me.rbSVI.Name = "rbSVI"
        Me.rbSVI.Size = New System.Drawing.Size(40, 17)
        Me.rbSVI.TabIndex = 0
        Me.rbSVI.TabStop = True
        Me.rbSVI.Text = "Svi"
        Me.rbSVI.UseVisualStyleBackColor = True
        '
        'cboProject
        '
        Me.cboProject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProject.DropDownWidth = 300
        Me.cboProject.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboProject.FormattingEnabled = True
        Me.cboProject.LeaveFocusColor = System.Drawing.Color.White
        Me.cboProject.Location = New System.Drawing.Point(856, 502)
        Me.cboProject.MaxDropDownItems = 16
        Me.cboProject.Name = "cboProject"
        Me.cboProject.Size = New System.Drawing.Size(86, 21)
        Me.cboProject.TabIndex = 33
        Me.cboProject.Visible = False
        '
        'txtPath
        '
        Me.txtPath.BackColor = System.Drawing.SystemColors.Control
        Me.txtPath.DefaultNumber = 0
        Me.txtPath.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPath.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtPath.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPath.Location = New System.Drawing.Point(129, 6)
        Me.txtPath.MandatoryErrorText = Nothing
        Me.txtPath.MaxLength = 1024
        Me.txtPath.Name = "txtPath"
        Me.txtPath.Size = New System.Drawing.Size(651, 20)
        Me.txtPath.TabIndex = 26
        '
        'ObmetroImport2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(944, 601)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.chkSelektiraj)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblProject)
        Me.Controls.Add(Me.cboProject)
        Me.Controls.Add(Me.cmdImport)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.LV)
        Me.Controls.Add(Me.lblBrowse)
        Me.Controls.Add(Me.cmdBrowse)
        Me.Controls.Add(Me.txtPath)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(960, 640)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(960, 640)
        Me.Name = "ObmetroImport2"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Import Obmetro XML"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
