<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrometNalogaUpitna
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblDoDat = New System.Windows.Forms.Label()
        Me.lblOdDat = New System.Windows.Forms.Label()
        Me.LVVN = New System.Windows.Forms.ListView()
        Me.colVN = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colVNNaziv = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cboDatum = New CalnoVex.ELComboVS8()
        Me.txtDoDat = New CalnoVex.ELTextVS8()
        Me.txtOdDat = New CalnoVex.ELTextVS8()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cboDatum)
        Me.GroupBox1.Controls.Add(Me.lblDoDat)
        Me.GroupBox1.Controls.Add(Me.txtDoDat)
        Me.GroupBox1.Controls.Add(Me.txtOdDat)
        Me.GroupBox1.Controls.Add(Me.lblOdDat)
        Me.GroupBox1.Location = New System.Drawing.Point(106, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(228, 100)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'lblDoDat
        '
        Me.lblDoDat.AutoSize = True
        Me.lblDoDat.Location = New System.Drawing.Point(6, 59)
        Me.lblDoDat.Name = "lblDoDat"
        Me.lblDoDat.Size = New System.Drawing.Size(47, 13)
        Me.lblDoDat.TabIndex = 2
        Me.lblDoDat.Text = "lblDoDat"
        '
        'lblOdDat
        '
        Me.lblOdDat.AutoSize = True
        Me.lblOdDat.Location = New System.Drawing.Point(6, 32)
        Me.lblOdDat.Name = "lblOdDat"
        Me.lblOdDat.Size = New System.Drawing.Size(48, 13)
        Me.lblOdDat.TabIndex = 0
        Me.lblOdDat.Text = "lblOdDat"
        '
        'LVVN
        '
        Me.LVVN.CheckBoxes = True
        Me.LVVN.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colVN, Me.colVNNaziv})
        Me.LVVN.FullRowSelect = True
        Me.LVVN.GridLines = True
        Me.LVVN.HideSelection = False
        Me.LVVN.Location = New System.Drawing.Point(12, 118)
        Me.LVVN.MultiSelect = False
        Me.LVVN.Name = "LVVN"
        Me.LVVN.Size = New System.Drawing.Size(427, 389)
        Me.LVVN.TabIndex = 4
        Me.LVVN.UseCompatibleStateImageBehavior = False
        Me.LVVN.View = System.Windows.Forms.View.Details
        '
        'colVN
        '
        Me.colVN.Text = "VN"
        '
        'colVNNaziv
        '
        Me.colVNNaziv.Text = "Naziv"
        Me.colVNNaziv.Width = 331
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 513)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 7
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(353, 513)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 6
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cboDatum
        '
        Me.cboDatum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDatum.DropDownWidth = 200
        Me.cboDatum.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboDatum.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboDatum.FormattingEnabled = True
        Me.cboDatum.LeaveFocusColor = System.Drawing.Color.White
        Me.cboDatum.Location = New System.Drawing.Point(204, 30)
        Me.cboDatum.Name = "cboDatum"
        Me.cboDatum.Size = New System.Drawing.Size(18, 21)
        Me.cboDatum.TabIndex = 35
        '
        'txtDoDat
        '
        Me.txtDoDat.DefaultNumber = 0.0R
        Me.txtDoDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDoDat.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDoDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDoDat.Location = New System.Drawing.Point(89, 56)
        Me.txtDoDat.MandatoryErrorText = Nothing
        Me.txtDoDat.MaxLength = 0
        Me.txtDoDat.Name = "txtDoDat"
        Me.txtDoDat.Size = New System.Drawing.Size(109, 21)
        Me.txtDoDat.TabIndex = 3
        Me.txtDoDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOdDat
        '
        Me.txtOdDat.DefaultNumber = 0.0R
        Me.txtOdDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOdDat.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtOdDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOdDat.Location = New System.Drawing.Point(89, 29)
        Me.txtOdDat.MandatoryErrorText = Nothing
        Me.txtOdDat.MaxLength = 0
        Me.txtOdDat.Name = "txtOdDat"
        Me.txtOdDat.Size = New System.Drawing.Size(109, 21)
        Me.txtOdDat.TabIndex = 1
        Me.txtOdDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PrometNalogaUpitna
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(451, 551)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.LVVN)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PrometNalogaUpitna"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Promet Naloga"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cboDatum As ELComboVS8
    Friend WithEvents lblDoDat As System.Windows.Forms.Label
    Friend WithEvents txtDoDat As ELTextVS8
    Friend WithEvents txtOdDat As ELTextVS8
    Friend WithEvents lblOdDat As System.Windows.Forms.Label
    Friend WithEvents LVVN As System.Windows.Forms.ListView
    Friend WithEvents colVN As System.Windows.Forms.ColumnHeader
    Friend WithEvents colVNNaziv As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
End Class
