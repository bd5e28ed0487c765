<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BudgetObrJedForm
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
        Me.LB = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LV = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmdModify = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.PN = New System.Windows.Forms.Panel()
        Me.lblProject = New System.Windows.Forms.Label()
        Me.lbnProject = New System.Windows.Forms.Label()
        Me.lblObrJed = New System.Windows.Forms.Label()
        Me.lbnObrJed = New System.Windows.Forms.Label()
        Me.lblIzvor = New System.Windows.Forms.Label()
        Me.lbnIzvor = New System.Windows.Forms.Label()
        Me.lblValuta = New System.Windows.Forms.Label()
        Me.lbnValuta = New System.Windows.Forms.Label()
        Me.lblIznosKM = New System.Windows.Forms.Label()
        Me.txtIznosKM = New CalnoVex.ELTextVS8()
        Me.lblIznosVal = New System.Windows.Forms.Label()
        Me.txtIznosVal = New CalnoVex.ELTextVS8()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.PN.SuspendLayout()
        Me.SuspendLayout()
        '
        'LB
        '
        Me.LB.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.LB.FullRowSelect = True
        Me.LB.GridLines = True
        Me.LB.HideSelection = False
        Me.LB.Location = New System.Drawing.Point(12, 12)
        Me.LB.MultiSelect = False
        Me.LB.Name = "LB"
        Me.LB.Size = New System.Drawing.Size(105, 400)
        Me.LB.TabIndex = 1
        Me.LB.UseCompatibleStateImageBehavior = False
        Me.LB.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 80
        '
        'LV
        '
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(125, 12)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(527, 400)
        Me.LV.TabIndex = 2
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 0
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 150
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Width = 150
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Width = 50
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Width = 80
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Width = 80
        '
        'cmdModify
        '
        Me.cmdModify.Location = New System.Drawing.Point(659, 279)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(86, 26)
        Me.cmdModify.TabIndex = 20
        Me.cmdModify.Text = "modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(659, 354)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 21
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(659, 386)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 22
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'PN
        '
        Me.PN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PN.Controls.Add(Me.lblProject)
        Me.PN.Controls.Add(Me.lbnProject)
        Me.PN.Controls.Add(Me.lblObrJed)
        Me.PN.Controls.Add(Me.lbnObrJed)
        Me.PN.Controls.Add(Me.lblIzvor)
        Me.PN.Controls.Add(Me.lbnIzvor)
        Me.PN.Controls.Add(Me.lblValuta)
        Me.PN.Controls.Add(Me.lbnValuta)
        Me.PN.Controls.Add(Me.lblIznosKM)
        Me.PN.Controls.Add(Me.txtIznosKM)
        Me.PN.Controls.Add(Me.lblIznosVal)
        Me.PN.Controls.Add(Me.txtIznosVal)
        Me.PN.Controls.Add(Me.lblCode)
        Me.PN.Location = New System.Drawing.Point(12, 462)
        Me.PN.Name = "PN"
        Me.PN.Size = New System.Drawing.Size(640, 400)
        Me.PN.TabIndex = 33
        Me.PN.Visible = False
        '
        'lblProject
        '
        Me.lblProject.AutoSize = True
        Me.lblProject.Location = New System.Drawing.Point(14, 23)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(43, 13)
        Me.lblProject.TabIndex = 101
        Me.lblProject.Text = "lblProject"
        '
        'lbnProject
        '
        Me.lbnProject.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbnProject.Location = New System.Drawing.Point(180, 20)
        Me.lbnProject.Name = "lbnProject"
        Me.lbnProject.Size = New System.Drawing.Size(150, 21)
        Me.lbnProject.TabIndex = 101
        Me.lbnProject.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblObrJed
        '
        Me.lblObrJed.AutoSize = True
        Me.lblObrJed.Location = New System.Drawing.Point(14, 50)
        Me.lblObrJed.Name = "lblObrJed"
        Me.lblObrJed.Size = New System.Drawing.Size(43, 13)
        Me.lblObrJed.TabIndex = 102
        Me.lblObrJed.Text = "lblObrJed"
        '
        'lbnObrJed
        '
        Me.lbnObrJed.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbnObrJed.Location = New System.Drawing.Point(180, 47)
        Me.lbnObrJed.Name = "lbnObrJed"
        Me.lbnObrJed.Size = New System.Drawing.Size(300, 21)
        Me.lbnObrJed.TabIndex = 102
        Me.lbnObrJed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblIzvor
        '
        Me.lblIzvor.AutoSize = True
        Me.lblIzvor.Location = New System.Drawing.Point(14, 77)
        Me.lblIzvor.Name = "lblIzvor"
        Me.lblIzvor.Size = New System.Drawing.Size(43, 13)
        Me.lblIzvor.TabIndex = 103
        Me.lblIzvor.Text = "lblIzvor"
        '
        'lbnIzvor
        '
        Me.lbnIzvor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbnIzvor.Location = New System.Drawing.Point(180, 74)
        Me.lbnIzvor.Name = "lbnIzvor"
        Me.lbnIzvor.Size = New System.Drawing.Size(300, 21)
        Me.lbnIzvor.TabIndex = 103
        Me.lbnIzvor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblValuta
        '
        Me.lblValuta.AutoSize = True
        Me.lblValuta.Location = New System.Drawing.Point(14, 104)
        Me.lblValuta.Name = "lblValuta"
        Me.lblValuta.Size = New System.Drawing.Size(43, 13)
        Me.lblValuta.TabIndex = 104
        Me.lblValuta.Text = "lblValuta"
        '
        'lbnValuta
        '
        Me.lbnValuta.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbnValuta.Location = New System.Drawing.Point(180, 101)
        Me.lbnValuta.Name = "lbnValuta"
        Me.lbnValuta.Size = New System.Drawing.Size(60, 21)
        Me.lbnValuta.TabIndex = 104
        Me.lbnValuta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblIznosKM
        '
        Me.lblIznosKM.AutoSize = True
        Me.lblIznosKM.Location = New System.Drawing.Point(14, 131)
        Me.lblIznosKM.Name = "lblIznosKM"
        Me.lblIznosKM.Size = New System.Drawing.Size(43, 13)
        Me.lblIznosKM.TabIndex = 105
        Me.lblIznosKM.Text = "lblIznosKM"
        '
        'txtIznosKM
        '
        Me.txtIznosKM.Decimals = 2
        Me.txtIznosKM.DefaultNumber = 0.0R
        Me.txtIznosKM.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIznosKM.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIznosKM.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIznosKM.Location = New System.Drawing.Point(180, 128)
        Me.txtIznosKM.MandatoryErrorText = Nothing
        Me.txtIznosKM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtIznosKM.Name = "txtIznosKM"
        Me.txtIznosKM.Size = New System.Drawing.Size(120, 21)
        Me.txtIznosKM.TabIndex = 5
        '
        'lblIznosVal
        '
        Me.lblIznosVal.AutoSize = True
        Me.lblIznosVal.Location = New System.Drawing.Point(14, 158)
        Me.lblIznosVal.Name = "lblIznosVal"
        Me.lblIznosVal.Size = New System.Drawing.Size(43, 13)
        Me.lblIznosVal.TabIndex = 106
        Me.lblIznosVal.Text = "lblIznosVal"
        '
        'txtIznosVal
        '
        Me.txtIznosVal.Decimals = 2
        Me.txtIznosVal.DefaultNumber = 0.0R
        Me.txtIznosVal.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIznosVal.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIznosVal.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIznosVal.Location = New System.Drawing.Point(180, 155)
        Me.txtIznosVal.MandatoryErrorText = Nothing
        Me.txtIznosVal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtIznosVal.Name = "txtIznosVal"
        Me.txtIznosVal.Size = New System.Drawing.Size(120, 21)
        Me.txtIznosVal.TabIndex = 6
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblCode.Location = New System.Drawing.Point(579, 3)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(42, 13)
        Me.lblCode.TabIndex = 99
        Me.lblCode.Text = "lblCode"
        Me.lblCode.Visible = False
        '
        'BudgetObrJedForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(757, 427)
        Me.Controls.Add(Me.PN)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdModify)
        Me.Controls.Add(Me.LV)
        Me.Controls.Add(Me.LB)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BudgetObrJedForm"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BudgetObrJedForm"
        Me.PN.ResumeLayout(False)
        Me.PN.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LB As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdModify As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents PN As System.Windows.Forms.Panel
    Friend WithEvents lblProject As System.Windows.Forms.Label
    Friend WithEvents lbnProject As System.Windows.Forms.Label
    Friend WithEvents lblObrJed As System.Windows.Forms.Label
    Friend WithEvents lbnObrJed As System.Windows.Forms.Label
    Friend WithEvents lblIzvor As System.Windows.Forms.Label
    Friend WithEvents lbnIzvor As System.Windows.Forms.Label
    Friend WithEvents lblValuta As System.Windows.Forms.Label
    Friend WithEvents lbnValuta As System.Windows.Forms.Label
    Friend WithEvents lblIznosKM As System.Windows.Forms.Label
    Friend WithEvents txtIznosKM As CalnoVex.ELTextVS8
    Friend WithEvents lblIznosVal As System.Windows.Forms.Label
    Friend WithEvents txtIznosVal As CalnoVex.ELTextVS8
    Friend WithEvents lblCode As System.Windows.Forms.Label
End Class
