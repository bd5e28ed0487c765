<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KreditiObavezePotrazivanjaForm
  Inherits System.Windows.Forms.Form

  'Form overrides dispose to clean up the component list.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.GroupBox1 = New System.Windows.Forms.GroupBox()
    Me.lblDatum = New System.Windows.Forms.Label()
    Me.lblNalogPotrazivanja = New System.Windows.Forms.Label()
    Me.lblNalogObaveza = New System.Windows.Forms.Label()
    Me.txtNalogObaveza = New CalnoVex.ELTextVS8()
    Me.txtNalogPotrazivanja = New CalnoVex.ELTextVS8()
    Me.txtDatum = New CalnoVex.ELTextVS8()
    Me.cmdExit = New System.Windows.Forms.Button()
    Me.cmdPost = New System.Windows.Forms.Button()
    Me.GroupBox1.SuspendLayout()
    Me.SuspendLayout()
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.lblDatum)
    Me.GroupBox1.Controls.Add(Me.lblNalogPotrazivanja)
    Me.GroupBox1.Controls.Add(Me.lblNalogObaveza)
    Me.GroupBox1.Controls.Add(Me.txtNalogObaveza)
    Me.GroupBox1.Controls.Add(Me.txtNalogPotrazivanja)
    Me.GroupBox1.Controls.Add(Me.txtDatum)
    Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(394, 208)
    Me.GroupBox1.TabIndex = 0
    Me.GroupBox1.TabStop = False
    '
    'lblDatum
    '
    Me.lblDatum.AutoSize = True
    Me.lblDatum.Location = New System.Drawing.Point(29, 118)
    Me.lblDatum.Name = "lblDatum"
    Me.lblDatum.Size = New System.Drawing.Size(48, 13)
    Me.lblDatum.TabIndex = 6
    Me.lblDatum.Text = "lblDatum"
    '
    'lblNalogPotrazivanja
    '
    Me.lblNalogPotrazivanja.AutoSize = True
    Me.lblNalogPotrazivanja.Location = New System.Drawing.Point(29, 91)
    Me.lblNalogPotrazivanja.Name = "lblNalogPotrazivanja"
    Me.lblNalogPotrazivanja.Size = New System.Drawing.Size(104, 13)
    Me.lblNalogPotrazivanja.TabIndex = 5
    Me.lblNalogPotrazivanja.Text = "lblNalogPotrazivanja"
    '
    'lblNalogObaveza
    '
    Me.lblNalogObaveza.AutoSize = True
    Me.lblNalogObaveza.Location = New System.Drawing.Point(29, 64)
    Me.lblNalogObaveza.Name = "lblNalogObaveza"
    Me.lblNalogObaveza.Size = New System.Drawing.Size(87, 13)
    Me.lblNalogObaveza.TabIndex = 4
    Me.lblNalogObaveza.Text = "lblNalogObaveza"
    Me.lblNalogObaveza.Visible = False
    '
    'txtNalogObaveza
    '
    Me.txtNalogObaveza.BackColor = System.Drawing.Color.White
    Me.txtNalogObaveza.DefaultNumber = 0.0R
    Me.txtNalogObaveza.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
    Me.txtNalogObaveza.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
    Me.txtNalogObaveza.LeaveFocusColor = System.Drawing.Color.White
    Me.txtNalogObaveza.Location = New System.Drawing.Point(191, 61)
    Me.txtNalogObaveza.MandatoryErrorText = Nothing
    Me.txtNalogObaveza.MaxLength = 128
    Me.txtNalogObaveza.Name = "txtNalogObaveza"
    Me.txtNalogObaveza.Size = New System.Drawing.Size(151, 21)
    Me.txtNalogObaveza.TabIndex = 1
    Me.txtNalogObaveza.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.txtNalogObaveza.Visible = False
    Me.txtNalogObaveza.WordWrap = False
    '
    'txtNalogPotrazivanja
    '
    Me.txtNalogPotrazivanja.BackColor = System.Drawing.Color.White
    Me.txtNalogPotrazivanja.DefaultNumber = 0.0R
    Me.txtNalogPotrazivanja.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
    Me.txtNalogPotrazivanja.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
    Me.txtNalogPotrazivanja.LeaveFocusColor = System.Drawing.Color.White
    Me.txtNalogPotrazivanja.Location = New System.Drawing.Point(191, 88)
    Me.txtNalogPotrazivanja.MandatoryErrorText = Nothing
    Me.txtNalogPotrazivanja.MaxLength = 16
    Me.txtNalogPotrazivanja.Name = "txtNalogPotrazivanja"
    Me.txtNalogPotrazivanja.Size = New System.Drawing.Size(151, 21)
    Me.txtNalogPotrazivanja.TabIndex = 2
    Me.txtNalogPotrazivanja.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txtDatum
    '
    Me.txtDatum.DefaultNumber = 0.0R
    Me.txtDatum.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
    Me.txtDatum.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
    Me.txtDatum.LeaveFocusColor = System.Drawing.Color.White
    Me.txtDatum.Location = New System.Drawing.Point(191, 115)
    Me.txtDatum.MandatoryErrorText = Nothing
    Me.txtDatum.MaxLength = 16
    Me.txtDatum.Name = "txtDatum"
    Me.txtDatum.Size = New System.Drawing.Size(151, 21)
    Me.txtDatum.TabIndex = 3
    Me.txtDatum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'cmdExit
    '
    Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.cmdExit.Location = New System.Drawing.Point(12, 226)
    Me.cmdExit.Name = "cmdExit"
    Me.cmdExit.Size = New System.Drawing.Size(86, 26)
    Me.cmdExit.TabIndex = 5
    Me.cmdExit.Text = "exit"
    Me.cmdExit.UseVisualStyleBackColor = True
    '
    'cmdPost
    '
    Me.cmdPost.Location = New System.Drawing.Point(320, 226)
    Me.cmdPost.Name = "cmdPost"
    Me.cmdPost.Size = New System.Drawing.Size(86, 26)
    Me.cmdPost.TabIndex = 4
    Me.cmdPost.Text = "post"
    Me.cmdPost.UseVisualStyleBackColor = True
    '
    'KreditiObavezePotrazivanjaForm
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(418, 264)
    Me.Controls.Add(Me.cmdExit)
    Me.Controls.Add(Me.cmdPost)
    Me.Controls.Add(Me.GroupBox1)
    Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "KreditiObavezePotrazivanjaForm"
    Me.ShowIcon = False
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "KreditiObavezePotrazivanjaForm"
    Me.GroupBox1.ResumeLayout(False)
    Me.GroupBox1.PerformLayout()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Friend WithEvents cmdExit As System.Windows.Forms.Button
  Friend WithEvents cmdPost As System.Windows.Forms.Button
  Friend WithEvents txtDatum As CalnoVex.ELTextVS8
  Friend WithEvents txtNalogPotrazivanja As CalnoVex.ELTextVS8
  Friend WithEvents txtNalogObaveza As CalnoVex.ELTextVS8
  Friend WithEvents lblDatum As System.Windows.Forms.Label
  Friend WithEvents lblNalogPotrazivanja As System.Windows.Forms.Label
  Friend WithEvents lblNalogObaveza As System.Windows.Forms.Label
End Class
