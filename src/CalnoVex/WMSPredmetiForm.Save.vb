Partial Public Class WMSPredmetiForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the form back to dbo.wmsPredmeti, the inverse of Modify: every column of the table that
    ''' has a box named "txt" and the column (numbers from number boxes, text from the others) or a
    ''' tick named "chk" and the column, plus the year, the partner and the activity code from their
    ''' lists. myID -1 inserts a new record, any other value updates that record.
    ''' </summary>
    Private Sub Save()
        Dim Kolone As New List(Of String)
        Dim i As Integer
        ' WHERE 1=0 returns no rows but still carries the table's schema, so the column list
        ' always follows the table as it currently stands.
        Dim cmdKolone As New SqlClient.SqlCommand("SELECT * FROM dbo.wmsPredmeti WHERE 1=0", modDatabase.AppGetDB)
        cmdKolone.CommandType = CommandType.Text
        Dim drKolone As SqlClient.SqlDataReader = cmdKolone.ExecuteReader()
        cmdKolone.Dispose()
        ' Names come back in table order, and that order later fixes the order of the columns in
        ' the INSERT or UPDATE.
        For i = 0 To drKolone.FieldCount - 1
            Kolone.Add(drKolone.GetName(i))
        Next
        drKolone.Close()

        Dim cmd As New SqlClient.SqlCommand("", modDatabase.AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim Polja As New List(Of String)
        Dim Kolona As String
        Dim Nadjeni() As Control
        For Each Kolona In Kolone
            Select Case Kolona.ToUpper
                Case "ID"
                    ' ID is never written from the form; it only appears as the WHERE key or as
                    ' the output of an insert.
                    Continue For
                Case "GODINA"
                    ' If the year text is empty or not a number, CInt throws and nothing is saved.
                    cmd.Parameters.AddWithValue("@GODINA", CInt(Me.cboGodina.Text))
                Case "PARTNERID"
                    ' With no partner selected, 0 is stored; with no activity selected, an empty
                    ' string is stored.
                    If Me.cboPartner.SelectedIndex = -1 Then
                        cmd.Parameters.AddWithValue("@" & Kolona, 0)
                    Else
                        cmd.Parameters.AddWithValue("@" & Kolona, CInt(Me.cboPartner.SelectedItem.ID))
                    End If
                Case "SIFRADJELATNOSTI"
                    If Me.cboDjelatnost.SelectedIndex = -1 Then
                        cmd.Parameters.AddWithValue("@" & Kolona, "")
                    Else
                        cmd.Parameters.AddWithValue("@" & Kolona, CStr(Me.cboDjelatnost.SelectedItem.ID))
                    End If
                Case Else
                    ' The search descends into child containers, and a tick box takes precedence
                    ' over a text box for the same column.
                    Nadjeni = Me.Controls.Find("chk" & Kolona, True)
                    If Nadjeni.Length > 0 Then
                        cmd.Parameters.AddWithValue("@" & Kolona, Boolean2Bit(CType(Nadjeni(0), CheckBox).Checked))
                    Else
                        Nadjeni = Me.Controls.Find("txt" & Kolona, True)
                        ' A column with no matching control gets no parameter and is left out of
                        ' the statement.
                        If Nadjeni.Length = 0 Then Continue For
                        If TypeOf Nadjeni(0) Is ELTextVS8 AndAlso CType(Nadjeni(0), ELTextVS8).InputDataType = ELTextVS8.TipPodataka.Brojevi Then
                            ' Text that IsNumeric rejects, such as "12a", is replaced by 0 before
                            ' conversion.
                            cmd.Parameters.AddWithValue("@" & Kolona, CDbl(NullToNula(If(IsNumeric(Nadjeni(0).Text), Nadjeni(0).Text, 0))))
                        Else
                            cmd.Parameters.AddWithValue("@" & Kolona, Nadjeni(0).Text.Trim)
                        End If
                    End If
            End Select
            ' Only columns that received a parameter reach this line, so the names in Polja always
            ' match the parameters.
            Polja.Add(Kolona)
        Next

        Dim Param As New SqlClient.SqlParameter("@ID", SqlDbType.Int)
        If myID = -1 Then
            ' For example, Polja GODINA, PARTNERID gives "(GODINA, PARTNERID) VALUES (@GODINA,
            ' @PARTNERID)", and @@IDENTITY is copied into the output parameter @ID.
            cmd.CommandText = "INSERT INTO dbo.wmsPredmeti (" & String.Join(", ", Polja) & ") VALUES (@" & String.Join(", @", Polja) & ") SELECT @ID=@@IDENTITY "
            Param.Direction = ParameterDirection.Output
        Else
            Dim Postavke As New List(Of String)
            For Each Kolona In Polja
                Postavke.Add(Kolona & "=@" & Kolona)
            Next
            cmd.CommandText = "UPDATE dbo.wmsPredmeti SET " & String.Join(", ", Postavke) & " WHERE ID=@ID"
            Param.Value = myID
        End If
        cmd.Parameters.Add(Param)
        cmd.ExecuteNonQuery()
        ' The new key is read only after execution, so that later saves from this form update the
        ' record instead of inserting another.
        If myID = -1 Then myID = CInt(cmd.Parameters("@ID").Value)
        cmd.Dispose()

        Log("Save WMS:" & myID)
        PopulateLV()
        ' After the refill, the saved record is found by comparing each item's first-column text
        ' with the ID, and then selected.
        For i = 0 To LV.Items.Count - 1
            If LV.Items(i).Text = CStr(myID) Then
                LV.Items(i).Selected = True
                LV.Items(i).Focused = True
                LV.Items(i).EnsureVisible()
                Exit For
            End If
        Next
        Sviraj("STAVKA")
        Lock(False)
    End Sub

End Class
