' Switches the form between browsing a list and editing in a tabbed panel, keeps the panel's tab
' pages in step with three checkboxes, and acts on the selected list row. Lock(True) hides the
' list and filters, centres PNL and swaps the button captions, while Lock(False) reverses this and
' returns focus to LV. PostavkeTabova reads the shared myID and the checkbox states, and the
' checkbox handler calls it only when myLoading is False. Enter and double-click pass the selected
' row to Modify, and Delete removes it from dbo.wmsPredmeti, logs it and reloads the list through
' PopulateLV.
Option Explicit On
Imports System.Data.SqlClient

Partial Public Class WMSPredmetiForm
    Inherits System.Windows.Forms.Form

#Region "Osnovne Procedure"

    ''' <summary>
    ''' Ulaz False means browse mode and True means edit mode. cmdDelete and cmdExit serve both
    ''' modes, so their captions are reloaded through LoadRes on every switch.
    ''' </summary>
    Private Sub Lock(ByVal Ulaz As Boolean)
        If Ulaz = False Then
            PNL.Visible = False
            cboGodinaFilter.Visible = True
            txtFilter.Visible = True
            LV.Visible = True
            cmdNew.Visible = True
            cmdModify.Visible = True
            cmdDelete.Text = LoadRes(43, False)
            cmdExit.Text = LoadRes(22, False)
            LV.Focus()

        Else
            LV.Visible = False
            cboGodinaFilter.Visible = False
            txtFilter.Visible = False
            ' Integer division centres the panel on the form. For example, a form 800 wide and a
            ' panel 400 wide give X = 400 - 200 = 200.
            PNL.Location = New Point(Me.Width \ 2 - PNL.Width \ 2, Me.Height \ 2 - PNL.Height \ 2)
            PNL.Visible = True

            cmdNew.Visible = False
            cmdModify.Visible = False
            ' If GetBRITENEXRight(BRITENEXRight.BRITENEX_WMS) returns 1, cmdDelete stays hidden in edit mode. Any
            ' other value shows it with its edit-mode caption.
            If GetBRITENEXRight(BRITENEXRight.BRITENEX_WMS) = 1 Then
                cmdDelete.Visible = False
            Else
                cmdDelete.Visible = True
                cmdDelete.Text = LoadRes(55, False)
            End If
            cmdExit.Text = LoadRes(45, False)
        End If
    End Sub
    Private Sub chkF2OVI_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkF2C.CheckedChanged, chkF2B.CheckedChanged, chkF2A.CheckedChanged
        ' Tab pages are rebuilt only when myLoading is False, so checkbox changes made while it is
        ' set leave the tabs as they are.
        If myLoading = False Then
            PostavkeTabova()
        End If
    End Sub

    ''' <summary>
    ''' When myID is -1, all nine pages are removed whatever the checkboxes say. Otherwise chkF2A
    ''' controls TP1 and TP1A to TP1D, chkF2B controls TP2, and chkF2C controls TP3, TP3A and TP3B.
    ''' The Contains checks make repeated calls harmless. Add appends at the end, so unchecking and
    ''' then rechecking chkF2A places its five pages after TP2 and TP3 if those are present.
    ''' </summary>
    Private Sub PostavkeTabova()
        If myID = -1 Then
            If PNL.TabPages.Contains(TP1) = True Then PNL.TabPages.Remove(TP1)
            If PNL.TabPages.Contains(TP1A) = True Then PNL.TabPages.Remove(TP1A)
            If PNL.TabPages.Contains(TP1B) = True Then PNL.TabPages.Remove(TP1B)
            If PNL.TabPages.Contains(TP1C) = True Then PNL.TabPages.Remove(TP1C)
            If PNL.TabPages.Contains(TP1D) = True Then PNL.TabPages.Remove(TP1D)
            If PNL.TabPages.Contains(TP2) = True Then PNL.TabPages.Remove(TP2)
            If PNL.TabPages.Contains(TP3) = True Then PNL.TabPages.Remove(TP3)
            If PNL.TabPages.Contains(TP3A) = True Then PNL.TabPages.Remove(TP3A)
            If PNL.TabPages.Contains(TP3B) = True Then PNL.TabPages.Remove(TP3B)
        Else
            If chkF2A.Checked = False Then
                If PNL.TabPages.Contains(TP1) = True Then PNL.TabPages.Remove(TP1)
                If PNL.TabPages.Contains(TP1A) = True Then PNL.TabPages.Remove(TP1A)
                If PNL.TabPages.Contains(TP1B) = True Then PNL.TabPages.Remove(TP1B)
                If PNL.TabPages.Contains(TP1C) = True Then PNL.TabPages.Remove(TP1C)
                If PNL.TabPages.Contains(TP1D) = True Then PNL.TabPages.Remove(TP1D)

            Else
                If PNL.TabPages.Contains(TP1) = False Then PNL.TabPages.Add(TP1)
                If PNL.TabPages.Contains(TP1A) = False Then PNL.TabPages.Add(TP1A)
                If PNL.TabPages.Contains(TP1B) = False Then PNL.TabPages.Add(TP1B)
                If PNL.TabPages.Contains(TP1C) = False Then PNL.TabPages.Add(TP1C)
                If PNL.TabPages.Contains(TP1D) = False Then PNL.TabPages.Add(TP1D)
            End If

            If chkF2B.Checked = False Then
                If PNL.TabPages.Contains(TP2) = True Then PNL.TabPages.Remove(TP2)
            Else
                If PNL.TabPages.Contains(TP2) = False Then PNL.TabPages.Add(TP2)
            End If

            If chkF2C.Checked = False Then
                If PNL.TabPages.Contains(TP3) = True Then PNL.TabPages.Remove(TP3)
                If PNL.TabPages.Contains(TP3A) = True Then PNL.TabPages.Remove(TP3A)
                If PNL.TabPages.Contains(TP3B) = True Then PNL.TabPages.Remove(TP3B)
            Else
                If PNL.TabPages.Contains(TP3) = False Then PNL.TabPages.Add(TP3)
                If PNL.TabPages.Contains(TP3A) = False Then PNL.TabPages.Add(TP3A)
                If PNL.TabPages.Contains(TP3B) = False Then PNL.TabPages.Add(TP3B)

            End If
        End If
    End Sub

    Private Sub LV_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.DoubleClick
        If LV.SelectedItems.Count <> 0 Then Modify()
    End Sub

    Private Sub LV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LV.KeyDown
        ' Both keys need a selected row, and without one the key press is ignored.
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            Modify()
        ElseIf e.KeyCode = Keys.Delete Then
            Delete()
        End If
    End Sub

    Private Sub Delete()
        Dim SQL As String
        Dim str As String
        Dim str1 As String
        If LV.SelectedItems.Count = 0 Then Exit Sub
        str = ""
        If str <> "" Then
            str1 = LoadRes(263, True) & ":" & vbCrLf & str & vbCrLf & LoadRes(264, True)
            WarningMessage(str1)
            Exit Sub
        End If
        ' The prompt shows the first selected row's text and its third column. A gYesNo of 0
        ' cancels the delete.
        ShowYesNo(LoadRes(58, True), LV.SelectedItems.Item(0).Text & " " & LV.SelectedItems.Item(0).SubItems(2).Text, LoadRes(17, True))
        If gYesNo = 0 Then Exit Sub
        SQL = "DELETE FROM dbo.wmsPredmeti WHERE ID=@ID"
        Dim cmd As New SqlCommand(SQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        ' The ID comes from the first selected row's text, so only that row is deleted even when
        ' several rows are selected.
        cmd.Parameters.AddWithValue("@ID", LV.SelectedItems.Item(0).Text)
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        ' The selection is read for the log before PopulateLV reloads the list.
        Log("Delete WMS:" & LV.SelectedItems.Item(0).Text)
        PopulateLV()
    End Sub

#End Region
End Class
