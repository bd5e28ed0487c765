<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IzbornikForm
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
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdModify = New System.Windows.Forms.Button()
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.PN = New System.Windows.Forms.Panel()
        Me.lblTekst = New System.Windows.Forms.Label()
        Me.txtTekst = New CalnoVex.ELTextVS8()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.PN.SuspendLayout()
        Me.SuspendLayout()
        '
        'LV
        '
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(12, 12)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(321, 323)
        Me.LV.TabIndex = 5
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 290
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(339, 311)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 26
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(339, 279)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 25
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Location = New System.Drawing.Point(339, 236)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(86, 26)
        Me.cmdDelete.TabIndex = 24
        Me.cmdDelete.Text = "delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdModify
        '
        Me.cmdModify.Location = New System.Drawing.Point(339, 204)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(86, 26)
        Me.cmdModify.TabIndex = 23
        Me.cmdModify.Text = "modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Location = New System.Drawing.Point(339, 172)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(86, 26)
        Me.cmdNew.TabIndex = 22
        Me.cmdNew.Text = "new"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'PN
        '
        Me.PN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PN.Controls.Add(Me.lblTekst)
        Me.PN.Controls.Add(Me.txtTekst)
        Me.PN.Controls.Add(Me.lblCode)
        Me.PN.Location = New System.Drawing.Point(12, 351)
        Me.PN.Name = "PN"
        Me.PN.Size = New System.Drawing.Size(321, 323)
        Me.PN.TabIndex = 27
        Me.PN.Visible = False
        '
        'lblTekst
        '
        Me.lblTekst.AutoSize = True
        Me.lblTekst.Location = New System.Drawing.Point(3, 33)
        Me.lblTekst.Name = "lblTekst"
        Me.lblTekst.Size = New System.Drawing.Size(43, 13)
        Me.lblTekst.TabIndex = 6
        Me.lblTekst.Text = "lblTekst"
        '
        'txtTekst
        '
        Me.txtTekst.DefaultNumber = 0R
        Me.txtTekst.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtTekst.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtTekst.LeaveFocusColor = System.Drawing.Color.White
        Me.txtTekst.Location = New System.Drawing.Point(52, 30)
        Me.txtTekst.MandatoryErrorText = Nothing
        Me.txtTekst.MaxLength = 128
        Me.txtTekst.Name = "txtTekst"
        Me.txtTekst.Size = New System.Drawing.Size(261, 21)
        Me.txtTekst.TabIndex = 5
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblCode.Location = New System.Drawing.Point(271, 14)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(42, 13)
        Me.lblCode.TabIndex = 4
        Me.lblCode.Text = "lblCode"
        Me.lblCode.Visible = False
        '
        'IzbornikForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(433, 347)
        Me.Controls.Add(Me.PN)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdModify)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.LV)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "IzbornikForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "IzbornikForm"
        Me.PN.ResumeLayout(False)
        Me.PN.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdModify As System.Windows.Forms.Button
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents PN As System.Windows.Forms.Panel
    Friend WithEvents lblTekst As System.Windows.Forms.Label
    Friend WithEvents txtTekst As CalnoVex.ELTextVS8
    Friend WithEvents lblCode As System.Windows.Forms.Label
End Class
