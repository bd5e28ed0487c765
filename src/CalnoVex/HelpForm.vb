''' <summary>
''' Lists help topics built from the entries of mColJezici, where each entry is split at "|" into a
''' topic name and its text, and shows the selected topic's text in txtText. SetPosiljalac must be
''' called before the form loads, so that PopulateLB can preselect the entry whose number equals
''' MyPosiljalac. Otherwise the first entry stays selected. Print builds a two-column table from the
''' same entries and passes it to OpenReport.
''' </summary>
Public Class HelpForm
    ''' <summary>
    ''' Number of the entry to preselect. The value -1 matches no entry, because entries are
    ''' numbered from 1.
    ''' </summary>
    Private MyPosiljalac As Integer = -1

    Private Sub HelpForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Resursi()
        '-----
        Call PopulateLB()
        '-----
    End Sub
    ''' <summary>
    ''' Takes effect only if called before Load runs PopulateLB.
    ''' </summary>
    Friend Sub SetPosiljalac(ByVal Posiljalac As Integer)
        MyPosiljalac = Posiljalac
    End Sub
    Private Sub PopulateLB()
        Dim I As Integer = 0
        Dim S As String = ""
        Me.LB.Items.Clear()
        Dim LI As ListViewItem
        ' Entries are looked up by the string keys "1", "2" and so on, up to the count. The item's
        ' Text keeps that key even when entries without "|" are skipped. For example,
        ' "Intro|Welcome" under key "3" gives ID 3, topic "Intro" and Tag "Welcome".
        For I = 1 To mColJezici.Count
            Try
                S = mColJezici.Item(I.ToString).ToString
                If S.IndexOf("|") <> -1 Then
                    ' Only the first two parts are used, so any text after a second "|" is
                    ' dropped.
                    Dim arrTMP() As String = S.Split("|")
                    LI = New ListViewItem
                    LI.Text = I
                    LI.SubItems.Add(arrTMP(0))
                    LI.Tag = arrTMP(1)
                    Me.LB.Items.Add(LI)
                End If
            Catch ex As Exception
                'pri loadu li.tag se izgubilo znakove <U+2265> i 'SIGMA'!!!
            End Try
        Next

        ' The first row is selected by default before the search for MyPosiljalac.
        Me.LB.Items(0).Selected = True
        For I = 0 To Me.LB.Items.Count - 1
            If CDbl(Me.LB.Items(I).Text) = MyPosiljalac Then
                Me.LB.Items(I).Selected = True
                Me.txtText.Text = CStr(Me.LB.SelectedItems(0).Tag)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Any typed change is overwritten with the selected topic's text, and the box is cleared when
    ''' nothing is selected.
    ''' </summary>
    Private Sub txtText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtText.TextChanged
        If Me.LB.SelectedItems.Count > 0 Then
            Me.txtText.Text = CStr(Me.LB.SelectedItems(0).Tag)
        Else
            Me.txtText.Text = ""
        End If
    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Call Sviraj("IZLAZ")
        '==========================
        Me.Close()
    End Sub
    Private Sub Resursi()
        Me.Text = "Help"
        Me.CancelButton = Me.cmdExit
        With Me
            Me.cmdExit.Text = LoadRes(22)
            Me.cmdPrint.Text = LoadRes(44)
            Me.ColumnHeader1.Text = "ID"
            Me.ColumnHeader2.Text = "Topic"
        End With
    End Sub

    Private Sub LB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB.SelectedIndexChanged
        If Me.LB.SelectedItems.Count > 0 Then
            Me.txtText.Text = CStr(Me.LB.SelectedItems(0).Tag)
        End If
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Dim dstemp As New System.Data.DataSet("DS")
        Dim drTEMP As System.Data.DataRow
        Dim dttemp As System.Data.DataTable = dstemp.Tables.Add("DT")
        Dim I As Integer = 0
        Dim S As String = ""

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        dttemp.Columns.Clear()
        dttemp.Rows.Clear()

        With dttemp
            .Columns.Add("TOPIC", System.Type.GetType("System.String"))
            .Columns.Add("TEKST", System.Type.GetType("System.String"))
            ' Rows are built as in PopulateLB, but without the ID. Entries that throw are skipped
            ' silently.
            For I = 1 To mColJezici.Count
                Try
                S = mColJezici.Item(I.ToString).ToString
                If S.IndexOf("|") <> -1 Then
                    Dim arrTMP() As String = S.Split("|")
                    drTEMP = dttemp.NewRow
                    drTEMP.Item("TOPIC") = arrTMP(0)
                    drTEMP.Item("TEKST") = arrTMP(1)
                    dttemp.Rows.Add(drTEMP)
                End If
                Catch ex As Exception
                End Try
            Next
        End With

        Call OpenReport("Help", dstemp, "", "", "", "", "", "", "", "", "", "", "")

        ' The dataset is disposed only after OpenReport returns.
        dstemp.Dispose()
    End Sub
End Class
