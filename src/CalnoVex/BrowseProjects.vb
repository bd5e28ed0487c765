''' <summary>
''' A dialog lists the current user's projects from the ProjectsFilter stored procedure and, when
''' opened for the "Virmani" caller, copies the chosen project's details into VirmaniForm.
''' SetPosiljalac must be called before Load, because Resursi and PopulateLV read MyPosiljalac to
''' choose the extra columns and the radio captions. The transfer button, a double-click and Enter
''' all lead to Prenesi_Virman for that caller. Any other caller value shows only ID and name, and
''' transferring does nothing.
''' </summary>
Public Class BrowseProjects

    ''' <summary>
    ''' Stays empty until SetPosiljalac runs, which leaves the list at two columns with no transfer.
    ''' </summary>
    Private MyPosiljalac As String = ""

    Private Sub BrowseProjects_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Resursi()
        PopulateLV()
    End Sub

    Private Sub Resursi()
        Me.Text = LoadRes(26, -1)
        Me.CancelButton = cmdExit

        cmdPrenesi.Text = LoadRes(116, 0)
        cmdExit.Text = LoadRes(22, 0)

        ColumnHeader1.Text = "ID"
        ColumnHeader2.Text = LoadRes(53, -1)

        ' Only the "Virmani" caller gets headers for the two account columns and captions for the
        ' radio buttons that choose between them.
        Select Case MyPosiljalac
            Case "Virmani"
                ColumnHeader3.Text = LoadRes(371, -1)
                ColumnHeader4.Text = LoadRes(370, -1)

                rbLocal.Text = LoadRes(371, -1)
                rbSpecial.Text = LoadRes(370, -1)

        End Select
    End Sub

    Friend Sub SetPosiljalac(ByVal Posiljalac As String)
        MyPosiljalac = Posiljalac
    End Sub

    Private Sub PopulateLV()
        Dim SQLCmd As New SqlClient.SqlCommand("ProjectsFilter", AppGetDB)
        SQLCmd.CommandType = CommandType.StoredProcedure

        Dim SQLParam1 As New SqlClient.SqlParameter("@UserID", SqlDbType.Int)
        SQLParam1.Value = UserStuff.CurrentUser.UserID

        SQLCmd.Parameters.Add(SQLParam1)

        Dim sdr As SqlClient.SqlDataReader = SQLCmd.ExecuteReader

        SQLCmd.Dispose()

        LV.Items.Clear()
        Dim TempLI As ListViewItem
        Do While sdr.Read
            TempLI = New ListViewItem
            TempLI.Text = sdr("ProjectID")
            TempLI.SubItems.Add(NullToPrazno(sdr("ProjectShortName")))
            ' Subitem order matters: Prenesi_Virman reads index 1 as the short name, 2 as
            ' BrRacunLoc and 3 as BrRacunSpec.
            Select Case MyPosiljalac

                Case "Virmani"
                    TempLI.SubItems.Add(NullToPrazno(sdr("BrRacunLoc")))
                    TempLI.SubItems.Add(NullToPrazno(sdr("BrRacunSpec")))

            End Select

            LV.Items.Add(TempLI)
        Loop
        sdr.Close()
        ' Preselecting the first row lets Enter or the transfer button act without a click first.
        If LV.Items.Count > 0 Then LV.Items(0).Selected = True
    End Sub

    Private Sub cmdPrenesi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrenesi.Click
        Select Case MyPosiljalac
            Case "Virmani"
                Prenesi_Virman()
            Case Else

        End Select
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("OTKAZ")
        Me.Close()
    End Sub

    Private Sub LV_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.DoubleClick
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Select Case MyPosiljalac
            Case "Virmani"
                Prenesi_Virman()
            Case Else
        End Select
    End Sub

    Private Sub LV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LV.KeyDown
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case MyPosiljalac
                    Case "Virmani"
                        Prenesi_Virman()
                    Case Else
                End Select
            Case Else

        End Select
    End Sub

    Private Sub Prenesi_Virman()
        Dim x As String
        ' cmdPrenesi_Click calls this without checking the selection, so this guard is the only
        ' check on that path.
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Try

            x = ""
            ' Builds the payer text as four lines, for example the company name, address and phone
            ' followed by the project short name.
            x = MojaFirma.Name & vbCrLf

            x = x & MojaFirma.Address & vbCrLf

            x = x & MojaFirma.Phone & vbCrLf

            x = x & LV.SelectedItems(0).SubItems(1).Text

            VirmaniForm.txtUplatio.Text = x

            ' With rbLocal checked, the account comes from subitem 2; otherwise it comes from
            ' subitem 3.
            If rbLocal.Checked Then
                VirmaniForm.txtRac1.Text = LV.SelectedItems(0).SubItems(2).Text
            Else
                VirmaniForm.txtRac1.Text = LV.SelectedItems(0).SubItems(3).Text
            End If

        Catch ex As Exception

        End Try

        Sviraj("OTKAZ")

        ' The dialog closes first, then focus moves to the purpose field on VirmaniForm.
        Me.Close()
        VirmaniForm.txtSvrha.Focus()
    End Sub

End Class
