<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SqlExplorer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Must run first: the Load handler relies on cmdExit and the other controls that
    ''' InitializeComponent creates.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' InitializeComponent never assigns components, so it stays Nothing here and the check is
        ' needed.
        If disposing AndAlso components IsNot Nothing Then
            ' Only the designer's component container is disposed here, and only on an explicit
            ' dispose.
            components.Dispose()
        End If
        ' The base Form is disposed in both paths, whether or not disposing is true.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.txtCommand = New System.Windows.Forms.TextBox()
        Me.cmdRun = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cboSQL = New System.Windows.Forms.ComboBox()
        Me.cmdExport = New System.Windows.Forms.Button()
        Me.sfd = New System.Windows.Forms.SaveFileDialog()
        Me.cmdExportCSV = New System.Windows.Forms.Button()
        Me.cmdCopy = New System.Windows.Forms.Button()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DG
        '
        Me.DG.AllowUserToAddRows = False
        Me.DG.AllowUserToDeleteRows = False
        Me.DG.AllowUserToOrderColumns = True
        Me.DG.AllowUserToResizeRows = False
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DG.Location = New System.Drawing.Point(12, 121)
        Me.DG.Name = "DG"
        Me.DG.Size = New System.Drawing.Size(679, 435)
        Me.DG.TabIndex = 1
        '
        'txtCommand
        '
        Me.txtCommand.Location = New System.Drawing.Point(12, 39)
        Me.txtCommand.MaxLength = 0
        Me.txtCommand.Multiline = True
        Me.txtCommand.Name = "txtCommand"
        Me.txtCommand.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtCommand.Size = New System.Drawing.Size(679, 76)
        Me.txtCommand.TabIndex = 2
        '
        'cmdRun
        '
        Me.cmdRun.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdRun.Location = New System.Drawing.Point(697, 427)
        Me.cmdRun.Name = "cmdRun"
        Me.cmdRun.Size = New System.Drawing.Size(86, 26)
        Me.cmdRun.TabIndex = 4
        Me.cmdRun.Text = "Run"
        Me.cmdRun.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(697, 529)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 5
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cboSQL
        '
        Me.cboSQL.FormattingEnabled = True
        Me.cboSQL.Location = New System.Drawing.Point(12, 12)
        Me.cboSQL.MaxDropDownItems = 17
        Me.cboSQL.Name = "cboSQL"
        Me.cboSQL.Size = New System.Drawing.Size(679, 21)
        Me.cboSQL.TabIndex = 6
        '
        'cmdExport
        '
        Me.cmdExport.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExport.Location = New System.Drawing.Point(697, 459)
        Me.cmdExport.Name = "cmdExport"
        Me.cmdExport.Size = New System.Drawing.Size(86, 26)
        Me.cmdExport.TabIndex = 7
        Me.cmdExport.Text = "Excel"
        Me.cmdExport.UseVisualStyleBackColor = True
        '
        'cmdExportCSV
        '
        Me.cmdExportCSV.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExportCSV.Location = New System.Drawing.Point(696, 491)
        Me.cmdExportCSV.Name = "cmdExportCSV"
        Me.cmdExportCSV.Size = New System.Drawing.Size(86, 26)
        Me.cmdExportCSV.TabIndex = 8
        Me.cmdExportCSV.Text = "CSV"
        Me.cmdExportCSV.UseVisualStyleBackColor = True
        '
        'cmdCopy
        '
        Me.cmdCopy.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCopy.Location = New System.Drawing.Point(697, 12)
        Me.cmdCopy.Name = "cmdCopy"
        Me.cmdCopy.Size = New System.Drawing.Size(86, 26)
        Me.cmdCopy.TabIndex = 9
        Me.cmdCopy.Text = "Copy"
        Me.cmdCopy.UseVisualStyleBackColor = True
        '
        'SqlExplorer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(794, 568)
        Me.Controls.Add(Me.cmdCopy)
        Me.Controls.Add(Me.cmdExportCSV)
        Me.Controls.Add(Me.cmdExport)
        Me.Controls.Add(Me.cboSQL)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdRun)
        Me.Controls.Add(Me.txtCommand)
        Me.Controls.Add(Me.DG)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SqlExplorer"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SQL Data Explorer"
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    ''' <summary>
    ''' WithEvents lets the Handles clauses in the other part of this class, such as cmdRun.Click
    ''' and cmdExport.Click, attach their handlers when InitializeComponent assigns these fields.
    ''' </summary>
    Friend WithEvents DG As System.Windows.Forms.DataGridView
    Friend WithEvents txtCommand As System.Windows.Forms.TextBox
    Friend WithEvents cmdRun As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cboSQL As System.Windows.Forms.ComboBox
    Friend WithEvents cmdExport As System.Windows.Forms.Button
    Friend WithEvents sfd As System.Windows.Forms.SaveFileDialog
    Friend WithEvents cmdExportCSV As System.Windows.Forms.Button
    Friend WithEvents cmdCopy As System.Windows.Forms.Button

    Private Sub SqlExplorer_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Pressing Escape now clicks cmdExit, whose DialogResult of Cancel closes the form when it
        ' is shown modally.
        Me.CancelButton = cmdExit
        ' The saved-query list is read again from the database each time the form loads.
        PopulateCBOSQL()
    End Sub

    ''' <summary>
    ''' Lists the saved queries of tblSQLExplorer by name; each item carries its SQL in Naziv2.
    ''' </summary>
    Private Sub PopulateCBOSQL()
        ' Rows with no Naziv are left out, so SQL that cmdRun_Click stores with only Tekst stays
        ' out of the list while its Naziv is NULL.
        Dim SQLCom As New SqlClient.SqlCommand("SELECT Naziv, Tekst FROM dbo.tblSQLExplorer WHERE Naziv IS NOT NULL ORDER BY Naziv", AppGetDB)
        Dim SQLReader As SqlClient.SqlDataReader
        Dim cboh As clsComboHolder

        ' Clearing first keeps a repeated load from listing each saved query twice.
        cboSQL.Items.Clear()
        SQLCom.CommandType = CommandType.Text
        SQLReader = SQLCom.ExecuteReader()
        SQLCom.Dispose()
        Do While SQLReader.Read
            cboh = New clsComboHolder
            cboh.Naziv = NullToPrazno(SQLReader("Naziv"))
            cboh.Naziv2 = NullToPrazno(SQLReader("Tekst"))
            cboSQL.Items.Add(cboh)
        Loop
        ' Closing the reader releases the connection it was opened on before any other command
        ' uses it.
        SQLReader.Close()
    End Sub

End Class
