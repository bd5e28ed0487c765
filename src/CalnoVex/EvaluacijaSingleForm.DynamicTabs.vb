' Shows and hides the tab pages of the evaluation form from the values of three combo boxes. While
' myLoading is set, each handler does nothing. Otherwise it may copy "DA" into related combos and
' then calls DynamicTabs, which rebuilds the visible page set from the current selections. Index 0
' of cboMetodologija selects TabPage2 to TabPage4. Any other index selects TabPage5, then TabPage6
' depending on cboN_PRE_16, then TabPage7 and TabPage8 also depending on cboN_MIN_04.
Imports CalnoVex.MainForm
Imports CalnoVex.Globals
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraExport
Imports DevExpress.Export

Partial Public Class EvaluacijaSingleForm
    Inherits System.Windows.Forms.Form

#Region "Variables"

    ''' <summary>
    ''' Recomputes the page set from scratch on every call, and the Contains checks make repeated
    ''' calls harmless, so any handler can call it after any change. Added pages are appended at the
    ''' end of TabControl1, so a page that returns appears after the pages still shown. TabPage1 is
    ''' never touched.
    ''' </summary>
    Private Sub DynamicTabs()

        If Me.cboMetodologija.SelectedIndex = 0 Then

            ' Pages from the other branch are removed first, so the two sets never appear
            ' together.
            If Me.TabControl1.TabPages.Contains(Me.TabPage5) Then Me.TabControl1.TabPages.Remove(Me.TabPage5)
            If Me.TabControl1.TabPages.Contains(Me.TabPage6) Then Me.TabControl1.TabPages.Remove(Me.TabPage6)
            If Me.TabControl1.TabPages.Contains(Me.TabPage7) Then Me.TabControl1.TabPages.Remove(Me.TabPage7)
            If Me.TabControl1.TabPages.Contains(Me.TabPage8) Then Me.TabControl1.TabPages.Remove(Me.TabPage8)


            If Not Me.TabControl1.TabPages.Contains(Me.TabPage2) Then
                TabControl1.TabPages.Add(TabPage2)
            End If
            If Not Me.TabControl1.TabPages.Contains(Me.TabPage3) Then
                TabControl1.TabPages.Add(TabPage3)
            End If
            If Not Me.TabControl1.TabPages.Contains(Me.TabPage4) Then
                TabControl1.TabPages.Add(TabPage4)
            End If


        Else
            If Me.TabControl1.TabPages.Contains(Me.TabPage2) Then Me.TabControl1.TabPages.Remove(Me.TabPage2)
            If Me.TabControl1.TabPages.Contains(Me.TabPage3) Then Me.TabControl1.TabPages.Remove(Me.TabPage3)
            If Me.TabControl1.TabPages.Contains(Me.TabPage4) Then Me.TabControl1.TabPages.Remove(Me.TabPage4)

            If Not Me.TabControl1.TabPages.Contains(Me.TabPage5) Then
                TabControl1.TabPages.Add(TabPage5)
            End If

            ' Only the exact text "NE" hides TabPage6 to TabPage8. Any other text, including an
            ' empty one, falls through and shows TabPage6. Example: "DA" here with "NE" on
            ' cboN_MIN_04 leaves TabPage5 and TabPage6.
            If Me.cboN_PRE_16.Text = "NE" Then


                ' TabPage7 and TabPage8 are dropped together with TabPage6, so they never show
                ' without it.
                If Me.TabControl1.TabPages.Contains(Me.TabPage6) Then Me.TabControl1.TabPages.Remove(Me.TabPage6)
                If Me.TabControl1.TabPages.Contains(Me.TabPage7) Then Me.TabControl1.TabPages.Remove(Me.TabPage7)
                If Me.TabControl1.TabPages.Contains(Me.TabPage8) Then Me.TabControl1.TabPages.Remove(Me.TabPage8)

            Else

                If Not Me.TabControl1.TabPages.Contains(Me.TabPage6) Then
                    TabControl1.TabPages.Add(TabPage6)
                End If

                If Me.cboN_MIN_04.Text = "NE" Then

                    If Me.TabControl1.TabPages.Contains(Me.TabPage7) Then Me.TabControl1.TabPages.Remove(Me.TabPage7)
                    If Me.TabControl1.TabPages.Contains(Me.TabPage8) Then Me.TabControl1.TabPages.Remove(Me.TabPage8)

                Else

                    If Not Me.TabControl1.TabPages.Contains(Me.TabPage7) Then
                        TabControl1.TabPages.Add(TabPage7)
                    End If
                    If Not Me.TabControl1.TabPages.Contains(Me.TabPage8) Then
                        TabControl1.TabPages.Add(TabPage8)
                    End If

                End If
            End If


        End If


    End Sub

    Private Sub cboMetodologija_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMetodologija.SelectedIndexChanged
        ' Leaves the tabs unchanged while myLoading is true.
        If myLoading Then Exit Sub
        DynamicTabs()
    End Sub


    Private Sub cboN_PRE_16_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboN_PRE_16.SelectedIndexChanged
        If myLoading Then Exit Sub

        ' Choosing "DA" here sets every other listed cboN_PRE_ combo to "DA" as well; any other
        ' choice leaves them as they are. The tabs are rebuilt in both cases.
        If Me.cboN_PRE_16.Text = "DA" Then
            Me.cboN_PRE_01.Text = "DA"
            Me.cboN_PRE_02.Text = "DA"
            Me.cboN_PRE_03.Text = "DA"
            Me.cboN_PRE_04.Text = "DA"
            Me.cboN_PRE_05.Text = "DA"
            Me.cboN_PRE_06.Text = "DA"
            Me.cboN_PRE_07.Text = "DA"
            Me.cboN_PRE_08.Text = "DA"
            Me.cboN_PRE_09.Text = "DA"
            Me.cboN_PRE_10A.Text = "DA"
            Me.cboN_PRE_10B.Text = "DA"
            Me.cboN_PRE_11.Text = "DA"
            Me.cboN_PRE_12.Text = "DA"
            Me.cboN_PRE_13A.Text = "DA"
            Me.cboN_PRE_13B.Text = "DA"
            Me.cboN_PRE_14.Text = "DA"
            Me.cboN_PRE_15.Text = "DA"
            Me.cboN_PRE_17.Text = "DA"
            Me.cboN_PRE_18.Text = "DA"

        End If

        DynamicTabs()

    End Sub

    Private Sub cboN_MIN_04_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboN_MIN_04.SelectedIndexChanged
        If myLoading Then Exit Sub

        ' Same pattern for the cboN_MIN_ group: "DA" is copied to the 01 to 03 combos before the
        ' page set is recomputed.
        If Me.cboN_MIN_04.Text = "DA" Then
            Me.cboN_MIN_01.Text = "DA"
            Me.cboN_MIN_02.Text = "DA"
            Me.cboN_MIN_03.Text = "DA"


        End If

        DynamicTabs()
    End Sub
#End Region
End Class
