' Edits one message row in tblPoruke. On load it fills the delegate combo with users, then either
' clears the fields for a new message (lblCode "-1") or reads the existing row by its ID. Saving
' checks the subject and date, then calls PorukeNew or PorukeModify with the same parameter set.
' It then reloads InfoForm's list and selects the saved entry. PopulateCBODelegate must run before
' LoadFields so that the stored delegate can be matched to a combo item.
Imports System
Imports System.Data
Imports System.Data.SqlClient

Public Class InfoSingleForm
    Private MyUserID As Integer = 0

    Private Sub InfoSingleForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Resursi()

        PopulateCBODelegate()

        ' lblCode holds the message ID, and "-1" means a new message; Snimi uses the same test to
        ' choose the procedure and the direction of @ID.
        If lblCode.Text = "-1" Then
            ClearFields()
            txtPredmet.Focus()
        Else
            LoadFields()
            txtPredmet.Focus()
        End If
    End Sub

    Private Sub Resursi()
        Me.Text = LoadRes(787, -1)          'Nova poruka

        CancelButton = cmdExit
        cmdSave.Text = LoadRes(55, 0)      'Save
        cmdExit.Text = LoadRes(22, 0)      'Exit

        lblPredmet.Text = LoadRes(696, -1) & Chr(58)    'Predmet:
        lblDatum.Text = LoadRes(90, -1) & Chr(58)       'Datum:
        lblTekst.Text = "Text" & Chr(58)            'Text:
        lblDelegiraj.Text = LoadRes(788, -1) & Chr(58)  'Delegate:
    End Sub

    Private Sub PopulateCBODelegate()
        ' Only users with NEPLATE=0 are offered, sorted by UserName.
        Dim cmd As New SqlCommand("SELECT * FROM tblUsers WHERE NEPLATE=0 Order By UserName", AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim reader As SqlDataReader
        reader = cmd.ExecuteReader
        ' Disposing the command leaves the open reader usable; the reader itself is closed after
        ' the loop.
        cmd.Dispose()

        cboDelegate.Items.Clear()

        Dim hold As New clsComboHolder

        ' A blank first entry with id 0 lets the delegate stay empty; Snimi sends 0 whenever the
        ' combo text is empty.
        hold.id = CStr(0)
        hold.Naziv = ""
        cboDelegate.Items.Add(hold)

        While reader.Read
            hold = New clsComboHolder

            hold.id = CStr(reader("UserID"))
            hold.Naziv = NullToPrazno(reader("UserName"))

            cboDelegate.Items.Add(hold)
        End While

        reader.Close()
    End Sub

    Private Sub ClearFields()
        txtPredmet.Text = ""
        txtDatum.Text = FormatDateTime(Now, DateFormat.ShortDate)
        txtTekst.Text = ""
        cboDelegate.SelectedIndex = -1

        ' A new message belongs to the current user.
        MyUserID = gUserID
    End Sub

    Private Sub LoadFields()
        Dim sSQL As String = "SELECT * FROM dbo.tblPoruke WHERE ID=@ID"
        Dim cmd As New SqlCommand(sSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@ID", Me.lblCode.Text)
        Dim reader As SqlDataReader
        reader = cmd.ExecuteReader
        While reader.Read
            txtPredmet.Text = NullToPrazno(reader("Predmet"))
            txtDatum.Text = NullToPrazno(reader("Datum"))
            txtTekst.Text = NullToPrazno(reader("Tekst"))

            Dim iCount As Integer
            ' Finds the combo item whose id equals the row's DelegateID; for example, DelegateID 5
            ' selects the item with id "5". If no item matches, the selection is left as it was.
            For iCount = 0 To cboDelegate.Items.Count - 1
                If cboDelegate.Items(iCount).ID = NullToNula(reader("DelegateID")) Then
                    Me.cboDelegate.SelectedIndex = iCount
                    Exit For
                End If
            Next iCount

            MyUserID = reader("UserID")
        End While
        reader.Close()
        cmd.Dispose()

        ' When the message is delegated to the current user, the subject and delegate are locked,
        ' so only the date and text stay editable.
        If cboDelegate.Text <> "" Then
            If cboDelegate.SelectedItem.id = gUserID Then
                txtPredmet.Enabled = False
                cboDelegate.Enabled = False
            End If
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Snimi()
    End Sub

    Private Sub Snimi()
        Dim sSproc As String
        Dim lParam As SqlParameter
        Dim iCount As Integer
        Dim iNewCode As Integer = 0

        Dim strErrorMessage As String = ""

        ' Each empty required field adds its label through MM, so every missing field is reported
        ' in one message box and nothing is saved.
        If txtPredmet.Text = "" Then
            strErrorMessage = strErrorMessage & MM(lblPredmet.Text)
        End If

        If txtDatum.Text = "" Then
            strErrorMessage = strErrorMessage & MM(lblDatum.Text)
        End If

        If strErrorMessage <> "" Then
            MsgBox(MME(strErrorMessage))
            Exit Sub
        End If

        If lblCode.Text = "-1" Then
            sSproc = "PorukeNew"
        Else
            sSproc = "PorukeModify"
        End If

        Dim cmd As New SqlCommand(sSproc, AppGetDB)
        cmd.CommandType = CommandType.StoredProcedure

        lParam = New SqlParameter("@ID", SqlDbType.Int)
        ' For a new message, @ID is an output that receives the new ID after execution; otherwise
        ' it carries the existing ID.
        If lblCode.Text = "-1" Then lParam.Direction = ParameterDirection.Output Else lParam.Value = lblCode.Text
        cmd.Parameters.Add(lParam)

        lParam = New SqlParameter("@Predmet", SqlDbType.NVarChar, 64)
        lParam.Value = txtPredmet.Text
        cmd.Parameters.Add(lParam)

        lParam = New SqlParameter("@Datum", SqlDbType.SmallDateTime)
        ' The date text is passed unchanged and converted to SmallDateTime only when the command
        ' executes, so text that can't be converted fails at that point.
        lParam.Value = txtDatum.Text
        cmd.Parameters.Add(lParam)

        lParam = New SqlParameter("@Tekst", SqlDbType.NVarChar, 4000)
        lParam.Value = txtTekst.Text
        cmd.Parameters.Add(lParam)

        lParam = New SqlParameter("@UserID", SqlDbType.Int)
        lParam.Value = MyUserID
        cmd.Parameters.Add(lParam)

        lParam = New SqlParameter("@DelegateID", SqlDbType.Int)
        If Me.cboDelegate.Text = "" Then
            lParam.Value = 0
        Else
            lParam.Value = cboDelegate.SelectedItem.id
        End If
        cmd.Parameters.Add(lParam)

        cmd.ExecuteNonQuery()

        ' iNewCode is the ID to reselect in InfoForm's list after the reload.
        If lblCode.Text = "-1" Then
            iNewCode = cmd.Parameters("@ID").Value
        Else
            iNewCode = lblCode.Text
        End If

        cmd.Dispose()

        ' After the reload, rows tagged "3" whose ToolTipText equals the saved ID are candidates,
        ' and the first one found is selected, focused and scrolled into view.
        InfoForm.PopulateLV()
        For iCount = 0 To InfoForm.LV.Items.Count - 1
            If InfoForm.LV.Items(iCount).Tag = "3" Then
                If InfoForm.LV.Items(iCount).ToolTipText = iNewCode Then
                    InfoForm.LV.Items(iCount).Selected = True
                    InfoForm.LV.Items(iCount).Focused = True
                    InfoForm.LV.Items(iCount).EnsureVisible()
                    Exit For
                End If
            End If
        Next iCount

        Sviraj("STAVKA")

        Me.Close()
    End Sub
End Class
