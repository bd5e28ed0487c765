<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReconsiliationForm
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
        Me.LVStavke = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdModify = New System.Windows.Forms.Button()
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.PN = New System.Windows.Forms.Panel()
        Me.txtRTotal = New CalnoVex.ELTextVS8()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtRemarks = New CalnoVex.ELTextVS8()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtP3_AmountA = New CalnoVex.ELTextVS8()
        Me.txtP3_Date = New CalnoVex.ELTextVS8()
        Me.txtP3_Amount = New CalnoVex.ELTextVS8()
        Me.txtP3_Application = New CalnoVex.ELTextVS8()
        Me.txtP2_AmountA = New CalnoVex.ELTextVS8()
        Me.txtP2_Date = New CalnoVex.ELTextVS8()
        Me.txtP2_Amount = New CalnoVex.ELTextVS8()
        Me.txtP2_Application = New CalnoVex.ELTextVS8()
        Me.txtP1_AmountA = New CalnoVex.ELTextVS8()
        Me.txtP1_Date = New CalnoVex.ELTextVS8()
        Me.txtP1_Amount = New CalnoVex.ELTextVS8()
        Me.txtP1_Application = New CalnoVex.ELTextVS8()
        Me.txtRIznos9 = New CalnoVex.ELTextVS8()
        Me.txtRIznos8 = New CalnoVex.ELTextVS8()
        Me.txtRIznos7 = New CalnoVex.ELTextVS8()
        Me.txtRIznos6 = New CalnoVex.ELTextVS8()
        Me.txtRIznos5 = New CalnoVex.ELTextVS8()
        Me.txtRIznos4 = New CalnoVex.ELTextVS8()
        Me.txtRIznos3 = New CalnoVex.ELTextVS8()
        Me.txtRIznos2 = New CalnoVex.ELTextVS8()
        Me.txtRNaziv9 = New CalnoVex.ELTextVS8()
        Me.txtRNaziv8 = New CalnoVex.ELTextVS8()
        Me.txtRNaziv7 = New CalnoVex.ELTextVS8()
        Me.txtRNaziv6 = New CalnoVex.ELTextVS8()
        Me.txtRNaziv5 = New CalnoVex.ELTextVS8()
        Me.txtRNaziv4 = New CalnoVex.ELTextVS8()
        Me.txtRNaziv3 = New CalnoVex.ELTextVS8()
        Me.txtRNaziv2 = New CalnoVex.ELTextVS8()
        Me.txtRIznos1 = New CalnoVex.ELTextVS8()
        Me.txtRNaziv1 = New CalnoVex.ELTextVS8()
        Me.lblF10 = New System.Windows.Forms.Label()
        Me.lblF9 = New System.Windows.Forms.Label()
        Me.lblF8 = New System.Windows.Forms.Label()
        Me.lblF7 = New System.Windows.Forms.Label()
        Me.lblF6 = New System.Windows.Forms.Label()
        Me.txtF10 = New CalnoVex.ELTextVS8()
        Me.txtF9 = New CalnoVex.ELTextVS8()
        Me.txtF8 = New CalnoVex.ELTextVS8()
        Me.txtF7 = New CalnoVex.ELTextVS8()
        Me.txtF6 = New CalnoVex.ELTextVS8()
        Me.lblF5 = New System.Windows.Forms.Label()
        Me.txtF5 = New CalnoVex.ELTextVS8()
        Me.lblF4 = New System.Windows.Forms.Label()
        Me.txtF4 = New CalnoVex.ELTextVS8()
        Me.lblF3 = New System.Windows.Forms.Label()
        Me.txtF3 = New CalnoVex.ELTextVS8()
        Me.lblF2 = New System.Windows.Forms.Label()
        Me.txtF2 = New CalnoVex.ELTextVS8()
        Me.lblF1 = New System.Windows.Forms.Label()
        Me.txtF1 = New CalnoVex.ELTextVS8()
        Me.lblValuta = New System.Windows.Forms.Label()
        Me.txtValuta = New CalnoVex.ELTextVS8()
        Me.lblAccountNo = New System.Windows.Forms.Label()
        Me.txtAccountNo = New CalnoVex.ELTextVS8()
        Me.lblBank = New System.Windows.Forms.Label()
        Me.txtBank = New CalnoVex.ELTextVS8()
        Me.lblGrantNo = New System.Windows.Forms.Label()
        Me.txtGrantNo = New CalnoVex.ELTextVS8()
        Me.lblDatum = New System.Windows.Forms.Label()
        Me.txtDatum = New CalnoVex.ELTextVS8()
        Me.lblBroj = New System.Windows.Forms.Label()
        Me.txtBroj = New CalnoVex.ELTextVS8()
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
        Me.LV.Size = New System.Drawing.Size(105, 684)
        Me.LV.TabIndex = 3
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 80
        '
        'LVStavke
        '
        Me.LVStavke.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7})
        Me.LVStavke.FullRowSelect = True
        Me.LVStavke.GridLines = True
        Me.LVStavke.HideSelection = False
        Me.LVStavke.Location = New System.Drawing.Point(123, 12)
        Me.LVStavke.MultiSelect = False
        Me.LVStavke.Name = "LVStavke"
        Me.LVStavke.Size = New System.Drawing.Size(707, 684)
        Me.LVStavke.TabIndex = 4
        Me.LVStavke.UseCompatibleStateImageBehavior = False
        Me.LVStavke.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 100
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Width = 160
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Width = 160
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader7.Width = 190
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(836, 669)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 61
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(836, 637)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 60
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdDelete.Location = New System.Drawing.Point(836, 594)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(86, 26)
        Me.cmdDelete.TabIndex = 19
        Me.cmdDelete.Text = "delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdModify
        '
        Me.cmdModify.Location = New System.Drawing.Point(836, 562)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(86, 26)
        Me.cmdModify.TabIndex = 18
        Me.cmdModify.Text = "modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Location = New System.Drawing.Point(836, 530)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(86, 26)
        Me.cmdNew.TabIndex = 17
        Me.cmdNew.Text = "new"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'PN
        '
        Me.PN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PN.Controls.Add(Me.txtRTotal)
        Me.PN.Controls.Add(Me.Label8)
        Me.PN.Controls.Add(Me.txtRemarks)
        Me.PN.Controls.Add(Me.Label7)
        Me.PN.Controls.Add(Me.Label6)
        Me.PN.Controls.Add(Me.Label5)
        Me.PN.Controls.Add(Me.Label4)
        Me.PN.Controls.Add(Me.Label3)
        Me.PN.Controls.Add(Me.Label2)
        Me.PN.Controls.Add(Me.Label1)
        Me.PN.Controls.Add(Me.txtP3_AmountA)
        Me.PN.Controls.Add(Me.txtP3_Date)
        Me.PN.Controls.Add(Me.txtP3_Amount)
        Me.PN.Controls.Add(Me.txtP3_Application)
        Me.PN.Controls.Add(Me.txtP2_AmountA)
        Me.PN.Controls.Add(Me.txtP2_Date)
        Me.PN.Controls.Add(Me.txtP2_Amount)
        Me.PN.Controls.Add(Me.txtP2_Application)
        Me.PN.Controls.Add(Me.txtP1_AmountA)
        Me.PN.Controls.Add(Me.txtP1_Date)
        Me.PN.Controls.Add(Me.txtP1_Amount)
        Me.PN.Controls.Add(Me.txtP1_Application)
        Me.PN.Controls.Add(Me.txtRIznos9)
        Me.PN.Controls.Add(Me.txtRIznos8)
        Me.PN.Controls.Add(Me.txtRIznos7)
        Me.PN.Controls.Add(Me.txtRIznos6)
        Me.PN.Controls.Add(Me.txtRIznos5)
        Me.PN.Controls.Add(Me.txtRIznos4)
        Me.PN.Controls.Add(Me.txtRIznos3)
        Me.PN.Controls.Add(Me.txtRIznos2)
        Me.PN.Controls.Add(Me.txtRNaziv9)
        Me.PN.Controls.Add(Me.txtRNaziv8)
        Me.PN.Controls.Add(Me.txtRNaziv7)
        Me.PN.Controls.Add(Me.txtRNaziv6)
        Me.PN.Controls.Add(Me.txtRNaziv5)
        Me.PN.Controls.Add(Me.txtRNaziv4)
        Me.PN.Controls.Add(Me.txtRNaziv3)
        Me.PN.Controls.Add(Me.txtRNaziv2)
        Me.PN.Controls.Add(Me.txtRIznos1)
        Me.PN.Controls.Add(Me.txtRNaziv1)
        Me.PN.Controls.Add(Me.lblF10)
        Me.PN.Controls.Add(Me.lblF9)
        Me.PN.Controls.Add(Me.lblF8)
        Me.PN.Controls.Add(Me.lblF7)
        Me.PN.Controls.Add(Me.lblF6)
        Me.PN.Controls.Add(Me.txtF10)
        Me.PN.Controls.Add(Me.txtF9)
        Me.PN.Controls.Add(Me.txtF8)
        Me.PN.Controls.Add(Me.txtF7)
        Me.PN.Controls.Add(Me.txtF6)
        Me.PN.Controls.Add(Me.lblF5)
        Me.PN.Controls.Add(Me.txtF5)
        Me.PN.Controls.Add(Me.lblF4)
        Me.PN.Controls.Add(Me.txtF4)
        Me.PN.Controls.Add(Me.lblF3)
        Me.PN.Controls.Add(Me.txtF3)
        Me.PN.Controls.Add(Me.lblF2)
        Me.PN.Controls.Add(Me.txtF2)
        Me.PN.Controls.Add(Me.lblF1)
        Me.PN.Controls.Add(Me.txtF1)
        Me.PN.Controls.Add(Me.lblValuta)
        Me.PN.Controls.Add(Me.txtValuta)
        Me.PN.Controls.Add(Me.lblAccountNo)
        Me.PN.Controls.Add(Me.txtAccountNo)
        Me.PN.Controls.Add(Me.lblBank)
        Me.PN.Controls.Add(Me.txtBank)
        Me.PN.Controls.Add(Me.lblGrantNo)
        Me.PN.Controls.Add(Me.txtGrantNo)
        Me.PN.Controls.Add(Me.lblDatum)
        Me.PN.Controls.Add(Me.txtDatum)
        Me.PN.Controls.Add(Me.lblBroj)
        Me.PN.Controls.Add(Me.txtBroj)
        Me.PN.Controls.Add(Me.lblCode)
        Me.PN.Location = New System.Drawing.Point(189, 1)
        Me.PN.Name = "PN"
        Me.PN.Size = New System.Drawing.Size(707, 684)
        Me.PN.TabIndex = 22
        Me.PN.Visible = False
        '
        'txtRTotal
        '
        Me.txtRTotal.Decimals = 2
        Me.txtRTotal.DefaultNumber = 0.0R
        Me.txtRTotal.Enabled = False
        Me.txtRTotal.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtRTotal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtRTotal.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtRTotal.LeaveFocusColor = System.Drawing.Color.White
        Me.txtRTotal.Location = New System.Drawing.Point(579, 538)
        Me.txtRTotal.MandatoryErrorText = Nothing
        Me.txtRTotal.MaxLength = 32
        Me.txtRTotal.Name = "txtRTotal"
        Me.txtRTotal.Size = New System.Drawing.Size(123, 23)
        Me.txtRTotal.TabIndex = 79
        Me.txtRTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(3, 92)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(52, 13)
        Me.Label8.TabIndex = 78
        Me.Label8.Text = "Remarks:"
        '
        'txtRemarks
        '
        Me.txtRemarks.DefaultNumber = 0.0R
        Me.txtRemarks.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtRemarks.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtRemarks.LeaveFocusColor = System.Drawing.Color.White
        Me.txtRemarks.Location = New System.Drawing.Point(143, 92)
        Me.txtRemarks.MandatoryErrorText = Nothing
        Me.txtRemarks.MaxLength = 4000
        Me.txtRemarks.Multiline = True
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Size = New System.Drawing.Size(559, 59)
        Me.txtRemarks.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Gray
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(175, 303)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(347, 16)
        Me.Label7.TabIndex = 76
        Me.Label7.Text = "10. Discriptancies between 3. and 9:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Gray
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(362, 567)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(275, 17)
        Me.Label6.TabIndex = 75
        Me.Label6.Text = "(2) Debits from S/A after Bank Staments Date"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Gray
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(80, 567)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(262, 17)
        Me.Label5.TabIndex = 74
        Me.Label5.Text = "(1) Pending to be Replenished"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(491, 584)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(146, 13)
        Me.Label4.TabIndex = 73
        Me.Label4.Text = "Amount"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(362, 584)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(123, 13)
        Me.Label3.TabIndex = 72
        Me.Label3.Text = "Date of Debit"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(219, 584)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(123, 13)
        Me.Label2.TabIndex = 71
        Me.Label2.Text = "Amount"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(80, 584)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(133, 13)
        Me.Label1.TabIndex = 70
        Me.Label1.Text = "Application No."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtP3_AmountA
        '
        Me.txtP3_AmountA.Decimals = 2
        Me.txtP3_AmountA.DefaultNumber = 0.0R
        Me.txtP3_AmountA.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtP3_AmountA.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtP3_AmountA.LeaveFocusColor = System.Drawing.Color.White
        Me.txtP3_AmountA.Location = New System.Drawing.Point(491, 654)
        Me.txtP3_AmountA.MandatoryErrorText = Nothing
        Me.txtP3_AmountA.MaxLength = 32
        Me.txtP3_AmountA.Name = "txtP3_AmountA"
        Me.txtP3_AmountA.Size = New System.Drawing.Size(146, 21)
        Me.txtP3_AmountA.TabIndex = 47
        Me.txtP3_AmountA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtP3_Date
        '
        Me.txtP3_Date.DefaultNumber = 0.0R
        Me.txtP3_Date.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtP3_Date.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtP3_Date.LeaveFocusColor = System.Drawing.Color.White
        Me.txtP3_Date.Location = New System.Drawing.Point(362, 654)
        Me.txtP3_Date.MandatoryErrorText = Nothing
        Me.txtP3_Date.MaxLength = 64
        Me.txtP3_Date.Name = "txtP3_Date"
        Me.txtP3_Date.Size = New System.Drawing.Size(123, 21)
        Me.txtP3_Date.TabIndex = 46
        '
        'txtP3_Amount
        '
        Me.txtP3_Amount.Decimals = 2
        Me.txtP3_Amount.DefaultNumber = 0.0R
        Me.txtP3_Amount.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtP3_Amount.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtP3_Amount.LeaveFocusColor = System.Drawing.Color.White
        Me.txtP3_Amount.Location = New System.Drawing.Point(219, 654)
        Me.txtP3_Amount.MandatoryErrorText = Nothing
        Me.txtP3_Amount.MaxLength = 32
        Me.txtP3_Amount.Name = "txtP3_Amount"
        Me.txtP3_Amount.Size = New System.Drawing.Size(123, 21)
        Me.txtP3_Amount.TabIndex = 45
        Me.txtP3_Amount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtP3_Application
        '
        Me.txtP3_Application.DefaultNumber = 0.0R
        Me.txtP3_Application.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtP3_Application.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtP3_Application.LeaveFocusColor = System.Drawing.Color.White
        Me.txtP3_Application.Location = New System.Drawing.Point(83, 654)
        Me.txtP3_Application.MandatoryErrorText = Nothing
        Me.txtP3_Application.MaxLength = 32
        Me.txtP3_Application.Name = "txtP3_Application"
        Me.txtP3_Application.Size = New System.Drawing.Size(130, 21)
        Me.txtP3_Application.TabIndex = 44
        '
        'txtP2_AmountA
        '
        Me.txtP2_AmountA.Decimals = 2
        Me.txtP2_AmountA.DefaultNumber = 0.0R
        Me.txtP2_AmountA.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtP2_AmountA.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtP2_AmountA.LeaveFocusColor = System.Drawing.Color.White
        Me.txtP2_AmountA.Location = New System.Drawing.Point(491, 627)
        Me.txtP2_AmountA.MandatoryErrorText = Nothing
        Me.txtP2_AmountA.MaxLength = 32
        Me.txtP2_AmountA.Name = "txtP2_AmountA"
        Me.txtP2_AmountA.Size = New System.Drawing.Size(146, 21)
        Me.txtP2_AmountA.TabIndex = 43
        Me.txtP2_AmountA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtP2_Date
        '
        Me.txtP2_Date.DefaultNumber = 0.0R
        Me.txtP2_Date.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtP2_Date.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtP2_Date.LeaveFocusColor = System.Drawing.Color.White
        Me.txtP2_Date.Location = New System.Drawing.Point(362, 627)
        Me.txtP2_Date.MandatoryErrorText = Nothing
        Me.txtP2_Date.MaxLength = 64
        Me.txtP2_Date.Name = "txtP2_Date"
        Me.txtP2_Date.Size = New System.Drawing.Size(123, 21)
        Me.txtP2_Date.TabIndex = 42
        '
        'txtP2_Amount
        '
        Me.txtP2_Amount.Decimals = 2
        Me.txtP2_Amount.DefaultNumber = 0.0R
        Me.txtP2_Amount.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtP2_Amount.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtP2_Amount.LeaveFocusColor = System.Drawing.Color.White
        Me.txtP2_Amount.Location = New System.Drawing.Point(219, 627)
        Me.txtP2_Amount.MandatoryErrorText = Nothing
        Me.txtP2_Amount.MaxLength = 32
        Me.txtP2_Amount.Name = "txtP2_Amount"
        Me.txtP2_Amount.Size = New System.Drawing.Size(123, 21)
        Me.txtP2_Amount.TabIndex = 41
        Me.txtP2_Amount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtP2_Application
        '
        Me.txtP2_Application.DefaultNumber = 0.0R
        Me.txtP2_Application.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtP2_Application.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtP2_Application.LeaveFocusColor = System.Drawing.Color.White
        Me.txtP2_Application.Location = New System.Drawing.Point(83, 627)
        Me.txtP2_Application.MandatoryErrorText = Nothing
        Me.txtP2_Application.MaxLength = 32
        Me.txtP2_Application.Name = "txtP2_Application"
        Me.txtP2_Application.Size = New System.Drawing.Size(130, 21)
        Me.txtP2_Application.TabIndex = 40
        '
        'txtP1_AmountA
        '
        Me.txtP1_AmountA.Decimals = 2
        Me.txtP1_AmountA.DefaultNumber = 0.0R
        Me.txtP1_AmountA.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtP1_AmountA.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtP1_AmountA.LeaveFocusColor = System.Drawing.Color.White
        Me.txtP1_AmountA.Location = New System.Drawing.Point(491, 600)
        Me.txtP1_AmountA.MandatoryErrorText = Nothing
        Me.txtP1_AmountA.MaxLength = 32
        Me.txtP1_AmountA.Name = "txtP1_AmountA"
        Me.txtP1_AmountA.Size = New System.Drawing.Size(146, 21)
        Me.txtP1_AmountA.TabIndex = 39
        Me.txtP1_AmountA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtP1_Date
        '
        Me.txtP1_Date.DefaultNumber = 0.0R
        Me.txtP1_Date.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtP1_Date.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtP1_Date.LeaveFocusColor = System.Drawing.Color.White
        Me.txtP1_Date.Location = New System.Drawing.Point(362, 600)
        Me.txtP1_Date.MandatoryErrorText = Nothing
        Me.txtP1_Date.MaxLength = 64
        Me.txtP1_Date.Name = "txtP1_Date"
        Me.txtP1_Date.Size = New System.Drawing.Size(123, 21)
        Me.txtP1_Date.TabIndex = 38
        '
        'txtP1_Amount
        '
        Me.txtP1_Amount.Decimals = 2
        Me.txtP1_Amount.DefaultNumber = 0.0R
        Me.txtP1_Amount.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtP1_Amount.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtP1_Amount.LeaveFocusColor = System.Drawing.Color.White
        Me.txtP1_Amount.Location = New System.Drawing.Point(219, 600)
        Me.txtP1_Amount.MandatoryErrorText = Nothing
        Me.txtP1_Amount.MaxLength = 32
        Me.txtP1_Amount.Name = "txtP1_Amount"
        Me.txtP1_Amount.Size = New System.Drawing.Size(123, 21)
        Me.txtP1_Amount.TabIndex = 37
        Me.txtP1_Amount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtP1_Application
        '
        Me.txtP1_Application.DefaultNumber = 0.0R
        Me.txtP1_Application.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtP1_Application.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtP1_Application.LeaveFocusColor = System.Drawing.Color.White
        Me.txtP1_Application.Location = New System.Drawing.Point(83, 600)
        Me.txtP1_Application.MandatoryErrorText = Nothing
        Me.txtP1_Application.MaxLength = 32
        Me.txtP1_Application.Name = "txtP1_Application"
        Me.txtP1_Application.Size = New System.Drawing.Size(130, 21)
        Me.txtP1_Application.TabIndex = 36
        '
        'txtRIznos9
        '
        Me.txtRIznos9.Decimals = 2
        Me.txtRIznos9.DefaultNumber = 0.0R
        Me.txtRIznos9.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtRIznos9.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtRIznos9.LeaveFocusColor = System.Drawing.Color.White
        Me.txtRIznos9.Location = New System.Drawing.Point(399, 538)
        Me.txtRIznos9.MandatoryErrorText = Nothing
        Me.txtRIznos9.MaxLength = 32
        Me.txtRIznos9.Name = "txtRIznos9"
        Me.txtRIznos9.Size = New System.Drawing.Size(123, 21)
        Me.txtRIznos9.TabIndex = 35
        Me.txtRIznos9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRIznos8
        '
        Me.txtRIznos8.Decimals = 2
        Me.txtRIznos8.DefaultNumber = 0.0R
        Me.txtRIznos8.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtRIznos8.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtRIznos8.LeaveFocusColor = System.Drawing.Color.White
        Me.txtRIznos8.Location = New System.Drawing.Point(399, 511)
        Me.txtRIznos8.MandatoryErrorText = Nothing
        Me.txtRIznos8.MaxLength = 32
        Me.txtRIznos8.Name = "txtRIznos8"
        Me.txtRIznos8.Size = New System.Drawing.Size(123, 21)
        Me.txtRIznos8.TabIndex = 33
        Me.txtRIznos8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRIznos7
        '
        Me.txtRIznos7.Decimals = 2
        Me.txtRIznos7.DefaultNumber = 0.0R
        Me.txtRIznos7.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtRIznos7.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtRIznos7.LeaveFocusColor = System.Drawing.Color.White
        Me.txtRIznos7.Location = New System.Drawing.Point(399, 484)
        Me.txtRIznos7.MandatoryErrorText = Nothing
        Me.txtRIznos7.MaxLength = 32
        Me.txtRIznos7.Name = "txtRIznos7"
        Me.txtRIznos7.Size = New System.Drawing.Size(123, 21)
        Me.txtRIznos7.TabIndex = 31
        Me.txtRIznos7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRIznos6
        '
        Me.txtRIznos6.Decimals = 2
        Me.txtRIznos6.DefaultNumber = 0.0R
        Me.txtRIznos6.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtRIznos6.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtRIznos6.LeaveFocusColor = System.Drawing.Color.White
        Me.txtRIznos6.Location = New System.Drawing.Point(399, 457)
        Me.txtRIznos6.MandatoryErrorText = Nothing
        Me.txtRIznos6.MaxLength = 32
        Me.txtRIznos6.Name = "txtRIznos6"
        Me.txtRIznos6.Size = New System.Drawing.Size(123, 21)
        Me.txtRIznos6.TabIndex = 29
        Me.txtRIznos6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRIznos5
        '
        Me.txtRIznos5.Decimals = 2
        Me.txtRIznos5.DefaultNumber = 0.0R
        Me.txtRIznos5.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtRIznos5.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtRIznos5.LeaveFocusColor = System.Drawing.Color.White
        Me.txtRIznos5.Location = New System.Drawing.Point(399, 430)
        Me.txtRIznos5.MandatoryErrorText = Nothing
        Me.txtRIznos5.MaxLength = 32
        Me.txtRIznos5.Name = "txtRIznos5"
        Me.txtRIznos5.Size = New System.Drawing.Size(123, 21)
        Me.txtRIznos5.TabIndex = 27
        Me.txtRIznos5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRIznos4
        '
        Me.txtRIznos4.Decimals = 2
        Me.txtRIznos4.DefaultNumber = 0.0R
        Me.txtRIznos4.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtRIznos4.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtRIznos4.LeaveFocusColor = System.Drawing.Color.White
        Me.txtRIznos4.Location = New System.Drawing.Point(399, 403)
        Me.txtRIznos4.MandatoryErrorText = Nothing
        Me.txtRIznos4.MaxLength = 32
        Me.txtRIznos4.Name = "txtRIznos4"
        Me.txtRIznos4.Size = New System.Drawing.Size(123, 21)
        Me.txtRIznos4.TabIndex = 25
        Me.txtRIznos4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRIznos3
        '
        Me.txtRIznos3.Decimals = 2
        Me.txtRIznos3.DefaultNumber = 0.0R
        Me.txtRIznos3.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtRIznos3.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtRIznos3.LeaveFocusColor = System.Drawing.Color.White
        Me.txtRIznos3.Location = New System.Drawing.Point(399, 376)
        Me.txtRIznos3.MandatoryErrorText = Nothing
        Me.txtRIznos3.MaxLength = 32
        Me.txtRIznos3.Name = "txtRIznos3"
        Me.txtRIznos3.Size = New System.Drawing.Size(123, 21)
        Me.txtRIznos3.TabIndex = 23
        Me.txtRIznos3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRIznos2
        '
        Me.txtRIznos2.Decimals = 2
        Me.txtRIznos2.DefaultNumber = 0.0R
        Me.txtRIznos2.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtRIznos2.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtRIznos2.LeaveFocusColor = System.Drawing.Color.White
        Me.txtRIznos2.Location = New System.Drawing.Point(399, 349)
        Me.txtRIznos2.MandatoryErrorText = Nothing
        Me.txtRIznos2.MaxLength = 32
        Me.txtRIznos2.Name = "txtRIznos2"
        Me.txtRIznos2.Size = New System.Drawing.Size(123, 21)
        Me.txtRIznos2.TabIndex = 21
        Me.txtRIznos2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRNaziv9
        '
        Me.txtRNaziv9.DefaultNumber = 0.0R
        Me.txtRNaziv9.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtRNaziv9.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtRNaziv9.LeaveFocusColor = System.Drawing.Color.White
        Me.txtRNaziv9.Location = New System.Drawing.Point(175, 538)
        Me.txtRNaziv9.MandatoryErrorText = Nothing
        Me.txtRNaziv9.MaxLength = 32
        Me.txtRNaziv9.Name = "txtRNaziv9"
        Me.txtRNaziv9.Size = New System.Drawing.Size(218, 21)
        Me.txtRNaziv9.TabIndex = 34
        '
        'txtRNaziv8
        '
        Me.txtRNaziv8.DefaultNumber = 0.0R
        Me.txtRNaziv8.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtRNaziv8.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtRNaziv8.LeaveFocusColor = System.Drawing.Color.White
        Me.txtRNaziv8.Location = New System.Drawing.Point(175, 511)
        Me.txtRNaziv8.MandatoryErrorText = Nothing
        Me.txtRNaziv8.MaxLength = 32
        Me.txtRNaziv8.Name = "txtRNaziv8"
        Me.txtRNaziv8.Size = New System.Drawing.Size(218, 21)
        Me.txtRNaziv8.TabIndex = 32
        '
        'txtRNaziv7
        '
        Me.txtRNaziv7.DefaultNumber = 0.0R
        Me.txtRNaziv7.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtRNaziv7.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtRNaziv7.LeaveFocusColor = System.Drawing.Color.White
        Me.txtRNaziv7.Location = New System.Drawing.Point(175, 484)
        Me.txtRNaziv7.MandatoryErrorText = Nothing
        Me.txtRNaziv7.MaxLength = 32
        Me.txtRNaziv7.Name = "txtRNaziv7"
        Me.txtRNaziv7.Size = New System.Drawing.Size(218, 21)
        Me.txtRNaziv7.TabIndex = 30
        '
        'txtRNaziv6
        '
        Me.txtRNaziv6.DefaultNumber = 0.0R
        Me.txtRNaziv6.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtRNaziv6.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtRNaziv6.LeaveFocusColor = System.Drawing.Color.White
        Me.txtRNaziv6.Location = New System.Drawing.Point(175, 457)
        Me.txtRNaziv6.MandatoryErrorText = Nothing
        Me.txtRNaziv6.MaxLength = 32
        Me.txtRNaziv6.Name = "txtRNaziv6"
        Me.txtRNaziv6.Size = New System.Drawing.Size(218, 21)
        Me.txtRNaziv6.TabIndex = 28
        '
        'txtRNaziv5
        '
        Me.txtRNaziv5.DefaultNumber = 0.0R
        Me.txtRNaziv5.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtRNaziv5.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtRNaziv5.LeaveFocusColor = System.Drawing.Color.White
        Me.txtRNaziv5.Location = New System.Drawing.Point(175, 430)
        Me.txtRNaziv5.MandatoryErrorText = Nothing
        Me.txtRNaziv5.MaxLength = 32
        Me.txtRNaziv5.Name = "txtRNaziv5"
        Me.txtRNaziv5.Size = New System.Drawing.Size(218, 21)
        Me.txtRNaziv5.TabIndex = 26
        '
        'txtRNaziv4
        '
        Me.txtRNaziv4.DefaultNumber = 0.0R
        Me.txtRNaziv4.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtRNaziv4.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtRNaziv4.LeaveFocusColor = System.Drawing.Color.White
        Me.txtRNaziv4.Location = New System.Drawing.Point(175, 403)
        Me.txtRNaziv4.MandatoryErrorText = Nothing
        Me.txtRNaziv4.MaxLength = 32
        Me.txtRNaziv4.Name = "txtRNaziv4"
        Me.txtRNaziv4.Size = New System.Drawing.Size(218, 21)
        Me.txtRNaziv4.TabIndex = 24
        '
        'txtRNaziv3
        '
        Me.txtRNaziv3.DefaultNumber = 0.0R
        Me.txtRNaziv3.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtRNaziv3.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtRNaziv3.LeaveFocusColor = System.Drawing.Color.White
        Me.txtRNaziv3.Location = New System.Drawing.Point(175, 376)
        Me.txtRNaziv3.MandatoryErrorText = Nothing
        Me.txtRNaziv3.MaxLength = 32
        Me.txtRNaziv3.Name = "txtRNaziv3"
        Me.txtRNaziv3.Size = New System.Drawing.Size(218, 21)
        Me.txtRNaziv3.TabIndex = 22
        '
        'txtRNaziv2
        '
        Me.txtRNaziv2.DefaultNumber = 0.0R
        Me.txtRNaziv2.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtRNaziv2.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtRNaziv2.LeaveFocusColor = System.Drawing.Color.White
        Me.txtRNaziv2.Location = New System.Drawing.Point(175, 349)
        Me.txtRNaziv2.MandatoryErrorText = Nothing
        Me.txtRNaziv2.MaxLength = 32
        Me.txtRNaziv2.Name = "txtRNaziv2"
        Me.txtRNaziv2.Size = New System.Drawing.Size(218, 21)
        Me.txtRNaziv2.TabIndex = 20
        '
        'txtRIznos1
        '
        Me.txtRIznos1.Decimals = 2
        Me.txtRIznos1.DefaultNumber = 0.0R
        Me.txtRIznos1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtRIznos1.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtRIznos1.LeaveFocusColor = System.Drawing.Color.White
        Me.txtRIznos1.Location = New System.Drawing.Point(399, 322)
        Me.txtRIznos1.MandatoryErrorText = Nothing
        Me.txtRIznos1.MaxLength = 32
        Me.txtRIznos1.Name = "txtRIznos1"
        Me.txtRIznos1.Size = New System.Drawing.Size(123, 21)
        Me.txtRIznos1.TabIndex = 19
        Me.txtRIznos1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRNaziv1
        '
        Me.txtRNaziv1.DefaultNumber = 0.0R
        Me.txtRNaziv1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtRNaziv1.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtRNaziv1.LeaveFocusColor = System.Drawing.Color.White
        Me.txtRNaziv1.Location = New System.Drawing.Point(175, 322)
        Me.txtRNaziv1.MandatoryErrorText = Nothing
        Me.txtRNaziv1.MaxLength = 32
        Me.txtRNaziv1.Name = "txtRNaziv1"
        Me.txtRNaziv1.Size = New System.Drawing.Size(218, 21)
        Me.txtRNaziv1.TabIndex = 18
        '
        'lblF10
        '
        Me.lblF10.AutoSize = True
        Me.lblF10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblF10.Location = New System.Drawing.Point(339, 268)
        Me.lblF10.Name = "lblF10"
        Me.lblF10.Size = New System.Drawing.Size(183, 13)
        Me.lblF10.TabIndex = 39
        Me.lblF10.Text = "10. Discriptancies between 3. and 9:"
        '
        'lblF9
        '
        Me.lblF9.AutoSize = True
        Me.lblF9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblF9.Location = New System.Drawing.Point(339, 241)
        Me.lblF9.Name = "lblF9"
        Me.lblF9.Size = New System.Drawing.Size(129, 13)
        Me.lblF9.TabIndex = 38
        Me.lblF9.Text = "9. Total (4+5+6+7-8)"
        '
        'lblF8
        '
        Me.lblF8.AutoSize = True
        Me.lblF8.Location = New System.Drawing.Point(339, 214)
        Me.lblF8.Name = "lblF8"
        Me.lblF8.Size = New System.Drawing.Size(237, 13)
        Me.lblF8.TabIndex = 37
        Me.lblF8.Text = "8. - Debits from S/A after Bank Statement date:"
        '
        'lblF7
        '
        Me.lblF7.AutoSize = True
        Me.lblF7.Location = New System.Drawing.Point(339, 187)
        Me.lblF7.Name = "lblF7"
        Me.lblF7.Size = New System.Drawing.Size(184, 13)
        Me.lblF7.TabIndex = 36
        Me.lblF7.Text = "7. + Debits from S/A not claimed (2):"
        '
        'lblF6
        '
        Me.lblF6.AutoSize = True
        Me.lblF6.Location = New System.Drawing.Point(339, 160)
        Me.lblF6.Name = "lblF6"
        Me.lblF6.Size = New System.Drawing.Size(176, 13)
        Me.lblF6.TabIndex = 35
        Me.lblF6.Text = "6. + Pending to be replenished (1):"
        '
        'txtF10
        '
        Me.txtF10.Decimals = 2
        Me.txtF10.DefaultNumber = 0.0R
        Me.txtF10.Enabled = False
        Me.txtF10.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF10.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtF10.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtF10.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF10.Location = New System.Drawing.Point(579, 265)
        Me.txtF10.MandatoryErrorText = Nothing
        Me.txtF10.MaxLength = 32
        Me.txtF10.Name = "txtF10"
        Me.txtF10.Size = New System.Drawing.Size(123, 23)
        Me.txtF10.TabIndex = 17
        Me.txtF10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF9
        '
        Me.txtF9.Decimals = 2
        Me.txtF9.DefaultNumber = 0.0R
        Me.txtF9.Enabled = False
        Me.txtF9.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtF9.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtF9.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF9.Location = New System.Drawing.Point(579, 238)
        Me.txtF9.MandatoryErrorText = Nothing
        Me.txtF9.MaxLength = 32
        Me.txtF9.Name = "txtF9"
        Me.txtF9.Size = New System.Drawing.Size(123, 21)
        Me.txtF9.TabIndex = 16
        Me.txtF9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF8
        '
        Me.txtF8.Decimals = 2
        Me.txtF8.DefaultNumber = 0.0R
        Me.txtF8.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF8.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtF8.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF8.Location = New System.Drawing.Point(579, 211)
        Me.txtF8.MandatoryErrorText = Nothing
        Me.txtF8.MaxLength = 32
        Me.txtF8.Name = "txtF8"
        Me.txtF8.Size = New System.Drawing.Size(123, 21)
        Me.txtF8.TabIndex = 15
        Me.txtF8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF7
        '
        Me.txtF7.Decimals = 2
        Me.txtF7.DefaultNumber = 0.0R
        Me.txtF7.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF7.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtF7.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF7.Location = New System.Drawing.Point(579, 184)
        Me.txtF7.MandatoryErrorText = Nothing
        Me.txtF7.MaxLength = 32
        Me.txtF7.Name = "txtF7"
        Me.txtF7.Size = New System.Drawing.Size(123, 21)
        Me.txtF7.TabIndex = 14
        Me.txtF7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF6
        '
        Me.txtF6.Decimals = 2
        Me.txtF6.DefaultNumber = 0.0R
        Me.txtF6.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF6.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtF6.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF6.Location = New System.Drawing.Point(579, 157)
        Me.txtF6.MandatoryErrorText = Nothing
        Me.txtF6.MaxLength = 32
        Me.txtF6.Name = "txtF6"
        Me.txtF6.Size = New System.Drawing.Size(123, 21)
        Me.txtF6.TabIndex = 13
        Me.txtF6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblF5
        '
        Me.lblF5.AutoSize = True
        Me.lblF5.Location = New System.Drawing.Point(3, 268)
        Me.lblF5.Name = "lblF5"
        Me.lblF5.Size = New System.Drawing.Size(149, 13)
        Me.lblF5.TabIndex = 29
        Me.lblF5.Text = "5. Amount of this Application:"
        '
        'txtF5
        '
        Me.txtF5.Decimals = 2
        Me.txtF5.DefaultNumber = 0.0R
        Me.txtF5.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF5.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtF5.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF5.Location = New System.Drawing.Point(206, 265)
        Me.txtF5.MandatoryErrorText = Nothing
        Me.txtF5.MaxLength = 32
        Me.txtF5.Name = "txtF5"
        Me.txtF5.Size = New System.Drawing.Size(124, 21)
        Me.txtF5.TabIndex = 12
        Me.txtF5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblF4
        '
        Me.lblF4.AutoSize = True
        Me.lblF4.Location = New System.Drawing.Point(3, 241)
        Me.lblF4.Name = "lblF4"
        Me.lblF4.Size = New System.Drawing.Size(147, 13)
        Me.lblF4.TabIndex = 27
        Me.lblF4.Text = "4. Balance of S/A as of Date:"
        '
        'txtF4
        '
        Me.txtF4.Decimals = 2
        Me.txtF4.DefaultNumber = 0.0R
        Me.txtF4.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF4.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtF4.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF4.Location = New System.Drawing.Point(206, 238)
        Me.txtF4.MandatoryErrorText = Nothing
        Me.txtF4.MaxLength = 32
        Me.txtF4.Name = "txtF4"
        Me.txtF4.Size = New System.Drawing.Size(124, 21)
        Me.txtF4.TabIndex = 11
        Me.txtF4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblF3
        '
        Me.lblF3.AutoSize = True
        Me.lblF3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblF3.Location = New System.Drawing.Point(3, 214)
        Me.lblF3.Name = "lblF3"
        Me.lblF3.Size = New System.Drawing.Size(174, 13)
        Me.lblF3.TabIndex = 25
        Me.lblF3.Text = "3. Balance to be Documented:"
        '
        'txtF3
        '
        Me.txtF3.Decimals = 2
        Me.txtF3.DefaultNumber = 0.0R
        Me.txtF3.Enabled = False
        Me.txtF3.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtF3.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtF3.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF3.Location = New System.Drawing.Point(206, 211)
        Me.txtF3.MandatoryErrorText = Nothing
        Me.txtF3.MaxLength = 32
        Me.txtF3.Name = "txtF3"
        Me.txtF3.Size = New System.Drawing.Size(124, 21)
        Me.txtF3.TabIndex = 10
        Me.txtF3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblF2
        '
        Me.lblF2.AutoSize = True
        Me.lblF2.Location = New System.Drawing.Point(3, 187)
        Me.lblF2.Name = "lblF2"
        Me.lblF2.Size = New System.Drawing.Size(152, 13)
        Me.lblF2.TabIndex = 23
        Me.lblF2.Text = "2. Less - Amounts Recovered:"
        '
        'txtF2
        '
        Me.txtF2.Decimals = 2
        Me.txtF2.DefaultNumber = 0.0R
        Me.txtF2.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF2.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtF2.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF2.Location = New System.Drawing.Point(206, 184)
        Me.txtF2.MandatoryErrorText = Nothing
        Me.txtF2.MaxLength = 32
        Me.txtF2.Name = "txtF2"
        Me.txtF2.Size = New System.Drawing.Size(124, 21)
        Me.txtF2.TabIndex = 9
        Me.txtF2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblF1
        '
        Me.lblF1.AutoSize = True
        Me.lblF1.Location = New System.Drawing.Point(3, 160)
        Me.lblF1.Name = "lblF1"
        Me.lblF1.Size = New System.Drawing.Size(89, 13)
        Me.lblF1.TabIndex = 21
        Me.lblF1.Text = "1. Initial Deposit:"
        '
        'txtF1
        '
        Me.txtF1.Decimals = 2
        Me.txtF1.DefaultNumber = 0.0R
        Me.txtF1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF1.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtF1.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF1.Location = New System.Drawing.Point(206, 157)
        Me.txtF1.MandatoryErrorText = Nothing
        Me.txtF1.MaxLength = 32
        Me.txtF1.Name = "txtF1"
        Me.txtF1.Size = New System.Drawing.Size(124, 21)
        Me.txtF1.TabIndex = 8
        Me.txtF1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblValuta
        '
        Me.lblValuta.AutoSize = True
        Me.lblValuta.Location = New System.Drawing.Point(375, 68)
        Me.lblValuta.Name = "lblValuta"
        Me.lblValuta.Size = New System.Drawing.Size(55, 13)
        Me.lblValuta.TabIndex = 19
        Me.lblValuta.Text = "Currency:"
        '
        'txtValuta
        '
        Me.txtValuta.DefaultNumber = 0.0R
        Me.txtValuta.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtValuta.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtValuta.LeaveFocusColor = System.Drawing.Color.White
        Me.txtValuta.Location = New System.Drawing.Point(475, 65)
        Me.txtValuta.MandatoryErrorText = Nothing
        Me.txtValuta.MaxLength = 4
        Me.txtValuta.Name = "txtValuta"
        Me.txtValuta.Size = New System.Drawing.Size(227, 21)
        Me.txtValuta.TabIndex = 6
        '
        'lblAccountNo
        '
        Me.lblAccountNo.AutoSize = True
        Me.lblAccountNo.Location = New System.Drawing.Point(3, 68)
        Me.lblAccountNo.Name = "lblAccountNo"
        Me.lblAccountNo.Size = New System.Drawing.Size(66, 13)
        Me.lblAccountNo.TabIndex = 17
        Me.lblAccountNo.Text = "Account No:"
        '
        'txtAccountNo
        '
        Me.txtAccountNo.DefaultNumber = 0.0R
        Me.txtAccountNo.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtAccountNo.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtAccountNo.LeaveFocusColor = System.Drawing.Color.White
        Me.txtAccountNo.Location = New System.Drawing.Point(143, 65)
        Me.txtAccountNo.MandatoryErrorText = Nothing
        Me.txtAccountNo.MaxLength = 32
        Me.txtAccountNo.Name = "txtAccountNo"
        Me.txtAccountNo.Size = New System.Drawing.Size(217, 21)
        Me.txtAccountNo.TabIndex = 5
        '
        'lblBank
        '
        Me.lblBank.AutoSize = True
        Me.lblBank.Location = New System.Drawing.Point(375, 41)
        Me.lblBank.Name = "lblBank"
        Me.lblBank.Size = New System.Drawing.Size(64, 13)
        Me.lblBank.TabIndex = 15
        Me.lblBank.Text = "Bank Name:"
        '
        'txtBank
        '
        Me.txtBank.DefaultNumber = 0.0R
        Me.txtBank.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtBank.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtBank.LeaveFocusColor = System.Drawing.Color.White
        Me.txtBank.Location = New System.Drawing.Point(475, 38)
        Me.txtBank.MandatoryErrorText = Nothing
        Me.txtBank.MaxLength = 32
        Me.txtBank.Name = "txtBank"
        Me.txtBank.Size = New System.Drawing.Size(227, 21)
        Me.txtBank.TabIndex = 4
        '
        'lblGrantNo
        '
        Me.lblGrantNo.AutoSize = True
        Me.lblGrantNo.Location = New System.Drawing.Point(3, 41)
        Me.lblGrantNo.Name = "lblGrantNo"
        Me.lblGrantNo.Size = New System.Drawing.Size(81, 13)
        Me.lblGrantNo.TabIndex = 13
        Me.lblGrantNo.Text = "Grant/Loan No:"
        '
        'txtGrantNo
        '
        Me.txtGrantNo.DefaultNumber = 0.0R
        Me.txtGrantNo.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtGrantNo.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtGrantNo.LeaveFocusColor = System.Drawing.Color.White
        Me.txtGrantNo.Location = New System.Drawing.Point(143, 38)
        Me.txtGrantNo.MandatoryErrorText = Nothing
        Me.txtGrantNo.MaxLength = 32
        Me.txtGrantNo.Name = "txtGrantNo"
        Me.txtGrantNo.Size = New System.Drawing.Size(217, 21)
        Me.txtGrantNo.TabIndex = 3
        '
        'lblDatum
        '
        Me.lblDatum.AutoSize = True
        Me.lblDatum.Location = New System.Drawing.Point(375, 14)
        Me.lblDatum.Name = "lblDatum"
        Me.lblDatum.Size = New System.Drawing.Size(34, 13)
        Me.lblDatum.TabIndex = 11
        Me.lblDatum.Text = "Date:"
        '
        'txtDatum
        '
        Me.txtDatum.DefaultNumber = 0.0R
        Me.txtDatum.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDatum.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDatum.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDatum.Location = New System.Drawing.Point(475, 11)
        Me.txtDatum.MandatoryErrorText = Nothing
        Me.txtDatum.MaxLength = 64
        Me.txtDatum.Name = "txtDatum"
        Me.txtDatum.Size = New System.Drawing.Size(227, 21)
        Me.txtDatum.TabIndex = 2
        '
        'lblBroj
        '
        Me.lblBroj.AutoSize = True
        Me.lblBroj.Location = New System.Drawing.Point(3, 14)
        Me.lblBroj.Name = "lblBroj"
        Me.lblBroj.Size = New System.Drawing.Size(48, 13)
        Me.lblBroj.TabIndex = 6
        Me.lblBroj.Text = "Number:"
        '
        'txtBroj
        '
        Me.txtBroj.DefaultNumber = 0.0R
        Me.txtBroj.Enabled = False
        Me.txtBroj.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtBroj.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtBroj.LeaveFocusColor = System.Drawing.Color.White
        Me.txtBroj.Location = New System.Drawing.Point(143, 11)
        Me.txtBroj.MandatoryErrorText = Nothing
        Me.txtBroj.MaxLength = 64
        Me.txtBroj.Name = "txtBroj"
        Me.txtBroj.Size = New System.Drawing.Size(217, 21)
        Me.txtBroj.TabIndex = 1
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblCode.Location = New System.Drawing.Point(3, 0)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(42, 13)
        Me.lblCode.TabIndex = 4
        Me.lblCode.Text = "lblCode"
        Me.lblCode.Visible = False
        '
        'ReconsiliationForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(934, 708)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.PN)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdModify)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.LVStavke)
        Me.Controls.Add(Me.LV)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ReconsiliationForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ReconsiliationForm"
        Me.PN.ResumeLayout(False)
        Me.PN.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVStavke As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdModify As System.Windows.Forms.Button
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PN As System.Windows.Forms.Panel
    Friend WithEvents lblAccountNo As System.Windows.Forms.Label
    Friend WithEvents txtAccountNo As CalnoVex.ELTextVS8
    Friend WithEvents lblBank As System.Windows.Forms.Label
    Friend WithEvents txtBank As CalnoVex.ELTextVS8
    Friend WithEvents lblGrantNo As System.Windows.Forms.Label
    Friend WithEvents txtGrantNo As CalnoVex.ELTextVS8
    Friend WithEvents lblDatum As System.Windows.Forms.Label
    Friend WithEvents txtDatum As CalnoVex.ELTextVS8
    Friend WithEvents lblBroj As System.Windows.Forms.Label
    Friend WithEvents txtBroj As CalnoVex.ELTextVS8
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents lblValuta As System.Windows.Forms.Label
    Friend WithEvents txtValuta As CalnoVex.ELTextVS8
    Friend WithEvents lblF2 As System.Windows.Forms.Label
    Friend WithEvents txtF2 As CalnoVex.ELTextVS8
    Friend WithEvents lblF1 As System.Windows.Forms.Label
    Friend WithEvents txtF1 As CalnoVex.ELTextVS8
    Friend WithEvents lblF3 As System.Windows.Forms.Label
    Friend WithEvents txtF3 As CalnoVex.ELTextVS8
    Friend WithEvents lblF4 As System.Windows.Forms.Label
    Friend WithEvents txtF4 As CalnoVex.ELTextVS8
    Friend WithEvents lblF10 As System.Windows.Forms.Label
    Friend WithEvents lblF9 As System.Windows.Forms.Label
    Friend WithEvents lblF8 As System.Windows.Forms.Label
    Friend WithEvents lblF7 As System.Windows.Forms.Label
    Friend WithEvents lblF6 As System.Windows.Forms.Label
    Friend WithEvents txtF10 As CalnoVex.ELTextVS8
    Friend WithEvents txtF9 As CalnoVex.ELTextVS8
    Friend WithEvents txtF8 As CalnoVex.ELTextVS8
    Friend WithEvents txtF7 As CalnoVex.ELTextVS8
    Friend WithEvents txtF6 As CalnoVex.ELTextVS8
    Friend WithEvents lblF5 As System.Windows.Forms.Label
    Friend WithEvents txtF5 As CalnoVex.ELTextVS8
    Friend WithEvents txtRNaziv8 As CalnoVex.ELTextVS8
    Friend WithEvents txtRNaziv7 As CalnoVex.ELTextVS8
    Friend WithEvents txtRNaziv6 As CalnoVex.ELTextVS8
    Friend WithEvents txtRNaziv5 As CalnoVex.ELTextVS8
    Friend WithEvents txtRNaziv4 As CalnoVex.ELTextVS8
    Friend WithEvents txtRNaziv3 As CalnoVex.ELTextVS8
    Friend WithEvents txtRNaziv2 As CalnoVex.ELTextVS8
    Friend WithEvents txtRIznos1 As CalnoVex.ELTextVS8
    Friend WithEvents txtRNaziv1 As CalnoVex.ELTextVS8
    Friend WithEvents txtRIznos5 As CalnoVex.ELTextVS8
    Friend WithEvents txtRIznos4 As CalnoVex.ELTextVS8
    Friend WithEvents txtRIznos3 As CalnoVex.ELTextVS8
    Friend WithEvents txtRIznos2 As CalnoVex.ELTextVS8
    Friend WithEvents txtRNaziv9 As CalnoVex.ELTextVS8
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtP3_AmountA As CalnoVex.ELTextVS8
    Friend WithEvents txtP3_Date As CalnoVex.ELTextVS8
    Friend WithEvents txtP3_Amount As CalnoVex.ELTextVS8
    Friend WithEvents txtP3_Application As CalnoVex.ELTextVS8
    Friend WithEvents txtP2_AmountA As CalnoVex.ELTextVS8
    Friend WithEvents txtP2_Date As CalnoVex.ELTextVS8
    Friend WithEvents txtP2_Amount As CalnoVex.ELTextVS8
    Friend WithEvents txtP2_Application As CalnoVex.ELTextVS8
    Friend WithEvents txtP1_AmountA As CalnoVex.ELTextVS8
    Friend WithEvents txtP1_Date As CalnoVex.ELTextVS8
    Friend WithEvents txtP1_Amount As CalnoVex.ELTextVS8
    Friend WithEvents txtP1_Application As CalnoVex.ELTextVS8
    Friend WithEvents txtRIznos9 As CalnoVex.ELTextVS8
    Friend WithEvents txtRIznos8 As CalnoVex.ELTextVS8
    Friend WithEvents txtRIznos7 As CalnoVex.ELTextVS8
    Friend WithEvents txtRIznos6 As CalnoVex.ELTextVS8
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtRemarks As CalnoVex.ELTextVS8
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtRTotal As CalnoVex.ELTextVS8
End Class
