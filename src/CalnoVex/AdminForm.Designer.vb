<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AdminForm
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
        Me.lblServer = New System.Windows.Forms.Label()
        Me.txtServer = New CalnoVex.ELTextVS8()
        Me.lblBaza = New System.Windows.Forms.Label()
        Me.txtBaza = New CalnoVex.ELTextVS8()
        Me.lblVerzijaPrograma = New System.Windows.Forms.Label()
        Me.txtVerzijaPrograma = New CalnoVex.ELTextVS8()
        Me.lblVerzijaBaze = New System.Windows.Forms.Label()
        Me.txtVerzijaBaze = New CalnoVex.ELTextVS8()
        Me.cbSamoSP = New System.Windows.Forms.CheckBox()
        Me.lblProgress = New System.Windows.Forms.Label()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdUpdate = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblServer
        '
        Me.lblServer.AutoSize = True
        Me.lblServer.Location = New System.Drawing.Point(12, 18)
        Me.lblServer.Name = "lblServer"
        Me.lblServer.Size = New System.Drawing.Size(100, 13)
        Me.lblServer.TabIndex = 0
        Me.lblServer.Text = "lblServer"
        '
        'txtServer
        '
        Me.txtServer.DefaultNumber = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtServer.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtServer.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtServer.LeaveFocusColor = System.Drawing.Color.White
        Me.txtServer.Location = New System.Drawing.Point(140, 15)
        Me.txtServer.ReadOnly = True
        Me.txtServer.Name = "txtServer"
        Me.txtServer.Size = New System.Drawing.Size(240, 21)
        Me.txtServer.TabIndex = 1
        '
        'lblBaza
        '
        Me.lblBaza.AutoSize = True
        Me.lblBaza.Location = New System.Drawing.Point(12, 45)
        Me.lblBaza.Name = "lblBaza"
        Me.lblBaza.Size = New System.Drawing.Size(100, 13)
        Me.lblBaza.TabIndex = 2
        Me.lblBaza.Text = "lblBaza"
        '
        'txtBaza
        '
        Me.txtBaza.DefaultNumber = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtBaza.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtBaza.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtBaza.LeaveFocusColor = System.Drawing.Color.White
        Me.txtBaza.Location = New System.Drawing.Point(140, 42)
        Me.txtBaza.ReadOnly = True
        Me.txtBaza.Name = "txtBaza"
        Me.txtBaza.Size = New System.Drawing.Size(240, 21)
        Me.txtBaza.TabIndex = 3
        '
        'lblVerzijaPrograma
        '
        Me.lblVerzijaPrograma.AutoSize = True
        Me.lblVerzijaPrograma.Location = New System.Drawing.Point(12, 72)
        Me.lblVerzijaPrograma.Name = "lblVerzijaPrograma"
        Me.lblVerzijaPrograma.Size = New System.Drawing.Size(100, 13)
        Me.lblVerzijaPrograma.TabIndex = 4
        Me.lblVerzijaPrograma.Text = "lblVerzijaPrograma"
        '
        'txtVerzijaPrograma
        '
        Me.txtVerzijaPrograma.DefaultNumber = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtVerzijaPrograma.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtVerzijaPrograma.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtVerzijaPrograma.LeaveFocusColor = System.Drawing.Color.White
        Me.txtVerzijaPrograma.Location = New System.Drawing.Point(140, 69)
        Me.txtVerzijaPrograma.ReadOnly = True
        Me.txtVerzijaPrograma.Name = "txtVerzijaPrograma"
        Me.txtVerzijaPrograma.Size = New System.Drawing.Size(240, 21)
        Me.txtVerzijaPrograma.TabIndex = 5
        '
        'lblVerzijaBaze
        '
        Me.lblVerzijaBaze.AutoSize = True
        Me.lblVerzijaBaze.Location = New System.Drawing.Point(12, 99)
        Me.lblVerzijaBaze.Name = "lblVerzijaBaze"
        Me.lblVerzijaBaze.Size = New System.Drawing.Size(100, 13)
        Me.lblVerzijaBaze.TabIndex = 6
        Me.lblVerzijaBaze.Text = "lblVerzijaBaze"
        '
        'txtVerzijaBaze
        '
        Me.txtVerzijaBaze.DefaultNumber = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtVerzijaBaze.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtVerzijaBaze.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtVerzijaBaze.LeaveFocusColor = System.Drawing.Color.White
        Me.txtVerzijaBaze.Location = New System.Drawing.Point(140, 96)
        Me.txtVerzijaBaze.ReadOnly = True
        Me.txtVerzijaBaze.Name = "txtVerzijaBaze"
        Me.txtVerzijaBaze.Size = New System.Drawing.Size(240, 21)
        Me.txtVerzijaBaze.TabIndex = 7
        '
        'cbSamoSP
        '
        Me.cbSamoSP.AutoSize = True
        Me.cbSamoSP.Location = New System.Drawing.Point(140, 127)
        Me.cbSamoSP.Name = "cbSamoSP"
        Me.cbSamoSP.Size = New System.Drawing.Size(200, 17)
        Me.cbSamoSP.TabIndex = 8
        Me.cbSamoSP.Text = "cbSamoSP"
        Me.cbSamoSP.UseVisualStyleBackColor = True
        '
        'lblProgress
        '
        Me.lblProgress.Location = New System.Drawing.Point(12, 155)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(370, 13)
        Me.lblProgress.TabIndex = 9
        Me.lblProgress.Text = ""
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 179)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 10
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdUpdate
        '
        Me.cmdUpdate.Location = New System.Drawing.Point(294, 179)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.Size = New System.Drawing.Size(86, 26)
        Me.cmdUpdate.TabIndex = 11
        Me.cmdUpdate.Text = "update"
        Me.cmdUpdate.UseVisualStyleBackColor = True
        '
        'AdminForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(392, 217)
        Me.Controls.Add(Me.cmdUpdate)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.lblProgress)
        Me.Controls.Add(Me.cbSamoSP)
        Me.Controls.Add(Me.txtVerzijaBaze)
        Me.Controls.Add(Me.lblVerzijaBaze)
        Me.Controls.Add(Me.txtVerzijaPrograma)
        Me.Controls.Add(Me.lblVerzijaPrograma)
        Me.Controls.Add(Me.txtBaza)
        Me.Controls.Add(Me.lblBaza)
        Me.Controls.Add(Me.txtServer)
        Me.Controls.Add(Me.lblServer)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.KeyPreview = True
        Me.Name = "AdminForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AdminForm"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblServer As System.Windows.Forms.Label
    Friend WithEvents txtServer As CalnoVex.ELTextVS8
    Friend WithEvents lblBaza As System.Windows.Forms.Label
    Friend WithEvents txtBaza As CalnoVex.ELTextVS8
    Friend WithEvents lblVerzijaPrograma As System.Windows.Forms.Label
    Friend WithEvents txtVerzijaPrograma As CalnoVex.ELTextVS8
    Friend WithEvents lblVerzijaBaze As System.Windows.Forms.Label
    Friend WithEvents txtVerzijaBaze As CalnoVex.ELTextVS8
    Friend WithEvents cbSamoSP As System.Windows.Forms.CheckBox
    Friend WithEvents lblProgress As System.Windows.Forms.Label
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdUpdate As System.Windows.Forms.Button
End Class
