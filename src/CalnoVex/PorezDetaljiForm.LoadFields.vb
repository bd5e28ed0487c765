Partial Public Class PorezDetaljiForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the form from the tblUsers row of UserID. Each column goes into the text box named
    ''' "txt" and the column (the columns Snimi writes), with the decimals ClearFields uses: 2 for
    ''' own income, 0 for the share of support, 3 for coefficients. A relationship code selects the
    ''' item with that ID in its list. NULL columns keep the cleared value.
    ''' </summary>
    Private Sub LoadFields()
        Dim Cmd As New SqlClient.SqlCommand("SELECT * FROM dbo.tblUsers WHERE UserID=@UserID", AppGetDB)
        Cmd.CommandType = CommandType.Text
        Cmd.Parameters.Add("@UserID", SqlDbType.Int).Value = UserID
        Dim DR As SqlClient.SqlDataReader = Cmd.ExecuteReader
        Cmd.Dispose()

        Dim i, j As Integer
        Dim Kolona As String
        Dim Polja() As Control
        While DR.Read
            For i = 0 To DR.FieldCount - 1
                Kolona = DR.GetName(i)
                If IsDBNull(DR(i)) Then Continue For
                If Kolona.EndsWith("_SrodstvoCode") Then
                    Polja = Me.Controls.Find("CBO" & Kolona.Replace("Code", ""), True)
                    If Polja.Length = 0 Then Continue For
                    Dim CBO As ComboBox = Polja(0)
                    For j = 0 To CBO.Items.Count - 1
                        If CBO.Items(j).ID = DR(i) Then CBO.SelectedIndex = j
                    Next
                    Continue For
                End If
                Polja = Me.Controls.Find("txt" & Kolona, True)
                If Polja.Length = 0 Then Continue For
                If Kolona.EndsWith("PrezimeIme") Or Kolona.EndsWith("JMB") Then
                    Polja(0).Text = DR(i)
                ElseIf Kolona.EndsWith("Prihod") Then
                    Polja(0).Text = FormatNumber(DR(i), 2)
                ElseIf Kolona.EndsWith("UdioUIzdrzavanju") Then
                    Polja(0).Text = FormatNumber(DR(i), 0)
                Else
                    Polja(0).Text = FormatNumber(DR(i), 3)
                End If
            Next
        End While
        DR.Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Snimi()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

End Class
