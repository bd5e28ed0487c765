Imports System.Data.SqlClient

''' <summary>
''' The organisation's own web page: the text about it in English and in the local language and
''' the picture that goes with it. They stand in tblSingles (WEB_Note..., WEB_ImageFile) as plain
''' text, RTF and HTML, and the web exchange sends them as they are saved here.
''' </summary>
Public Class WebOrganization

    Private MyReadOnly As Boolean = False

    ''' <summary>
    ''' Resursi runs first so the buttons have their captions, then UserRights sets MyReadOnly and
    ''' locks the boxes, and only then does LoadFields fill them; filling through Text and Rtf from
    ''' code still works on a read-only box.
    ''' </summary>
    Private Sub WebOrganization_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Resursi()
        UserRights()
        LoadFields()
    End Sub

    ''' <summary>
    ''' CancelButton makes Esc act like cmdExit, so it plays the same exit sound and closes without
    ''' saving.
    ''' </summary>
    Private Sub Resursi()
        Me.Text = "Web - " & LoadRes(24, -1)
        Me.CancelButton = cmdExit
        cmdSave.Text = LoadRes(55, 0)
        cmdExit.Text = LoadRes(22, 0)
        cmdImage.Text = LoadRes(550, 0)
        TabPage1.Text = "English"
        TabPage2.Text = "Local"
        lblImage.Text = LoadRes(551, -1) & ":"
        cmdBold.Text = "B"
        cmdItalic.Text = "I"
        cmdRed.Text = "R"
        cmdBlack.Text = "K"
    End Sub

    Private Sub UserRights()
        ' A WEB value of 1 means view-only.
        If CurrentUser.WEB = 1 Then
            MyReadOnly = True
            cmdSave.Visible = False
            txtNoteEng.ReadOnly = True
            txtNoteLoc.ReadOnly = True
        End If
    End Sub

    Private Sub LoadFields()
        ' The query has no WHERE clause, so it reads every row of tblSingles. ISNULL turns a
        ' missing image path into an empty string, so txtImage never gets DBNull.
        Dim cmd As New SqlCommand("SELECT WEB_NoteEng, WEB_NoteLoc, WEB_NoteEngRTF, WEB_NoteLocRTF, ISNULL(WEB_ImageFile,N'') AS WEB_ImageFile FROM dbo.tblSingles", AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dr As SqlDataReader = cmd.ExecuteReader
        cmd.Dispose()
        ' If the table has no rows, the loop never runs and the boxes stay empty. If it has
        ' several, the last row read is what stays on screen.
        Do While dr.Read
            ' The RTF keeps the styles; a text saved without one is shown as plain text.
            If NullToPrazno(dr("WEB_NoteEngRTF")) <> "" Then
                txtNoteEng.Rtf = NullToPrazno(dr("WEB_NoteEngRTF"))
            Else
                txtNoteEng.Text = NullToPrazno(dr("WEB_NoteEng"))
            End If
            If NullToPrazno(dr("WEB_NoteLocRTF")) <> "" Then
                txtNoteLoc.Rtf = NullToPrazno(dr("WEB_NoteLocRTF"))
            Else
                txtNoteLoc.Text = NullToPrazno(dr("WEB_NoteLoc"))
            End If
            txtImage.Text = NullToPrazno(dr("WEB_ImageFile"))
        Loop
        dr.Close()
    End Sub

    ''' <summary>
    ''' One UPDATE without a WHERE clause writes the same values into every row of tblSingles. Each
    ''' text is stored three ways: plain text, HTML and RTF.
    ''' </summary>
    Private Sub Snimi()
        If MyReadOnly Then Exit Sub
        ' The HTML is made before the texts are read, since the walk moves the selection only.
        Dim HTML_Eng As String = RTF_U_HTML(txtNoteEng)
        Dim HTML_Loc As String = RTF_U_HTML(txtNoteLoc)

        Dim strSQL As String
        strSQL = "UPDATE dbo.tblSingles SET WEB_NoteEng=@NoteEng, WEB_NoteLoc=@NoteLoc, "
        strSQL &= " WEB_NoteEngHTML=@NoteEngHTML, WEB_NoteLocHTML=@NoteLocHTML, "
        strSQL &= " WEB_NoteEngRTF=@NoteEngRTF, WEB_NoteLocRTF=@NoteLocRTF, WEB_ImageFile=@ImageFile "
        Dim cmd As New SqlCommand(strSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        ' Left returns the whole string when it is shorter than 255, so only the plain-text copy
        ' is cut. The HTML and RTF parameters use size -1 and keep the full text.
        cmd.Parameters.Add("@NoteEng", SqlDbType.NVarChar, 255).Value = Microsoft.VisualBasic.Left(txtNoteEng.Text, 255)
        cmd.Parameters.Add("@NoteLoc", SqlDbType.NVarChar, 255).Value = Microsoft.VisualBasic.Left(txtNoteLoc.Text, 255)
        cmd.Parameters.Add("@NoteEngHTML", SqlDbType.NVarChar, -1).Value = HTML_Eng
        cmd.Parameters.Add("@NoteLocHTML", SqlDbType.NVarChar, -1).Value = HTML_Loc
        cmd.Parameters.Add("@NoteEngRTF", SqlDbType.NVarChar, -1).Value = txtNoteEng.Rtf
        cmd.Parameters.Add("@NoteLocRTF", SqlDbType.NVarChar, -1).Value = txtNoteLoc.Rtf
        cmd.Parameters.Add("@ImageFile", SqlDbType.NVarChar, 255).Value = txtImage.Text
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        ' Logging, the sound and closing run only after ExecuteNonQuery returns without an
        ' exception.
        Log("Save Web Organization")
        Sviraj("STAVKA")
        Me.Close()
    End Sub

    ''' <summary>
    ''' The same walk as the web screens use: the text is cut at spaces and line feeds, each piece
    ''' takes the style of its selection (bold, italic, underline, red/blue/green), and a line feed
    ''' becomes &lt;BR&gt;.
    ''' </summary>
    Private Function RTF_U_HTML(ByVal RTB As RichTextBox) As String
        ' OvoJeHTML collects the output. ImaStartni is where the current piece starts, and
        ' ImaLength counts its characters including the one that ends it. With empty text the loop
        ' never runs and the result is "".
        Dim OvoJeHTML As String = ""
        Dim ImaStartni As Integer = 0
        Dim ImaLength As Integer = 1
        Dim ImaRijec As Boolean = False
        Dim ImaTeksta As Boolean = False
        Dim OvoRijec As String

        For i As Integer = 0 To RTB.TextLength - 1
            ' A piece ends at a space, a line feed or the last character. A space stays inside its
            ' piece, while the line feed is cut off (ImaLength - 1) and replaced by <BR>.
            If RTB.Text.Substring(i, 1) = " " Then
                ImaRijec = True
                ImaTeksta = False
            ElseIf RTB.Text.Substring(i, 1) = vbLf Then
                ImaTeksta = True
                ImaRijec = True
            ElseIf i = RTB.TextLength - 1 Then
                ImaRijec = True
                ImaTeksta = False
            End If

            ' Trace for "ab cd": at i = 2, Select(0, 3) takes "ab ", then the next piece starts at
            ' 3. At the last character, i = 4, Select(3, 2) takes "cd".
            If ImaRijec Then
                If ImaTeksta Then
                    RTB.Select(ImaStartni, ImaLength - 1)
                Else
                    RTB.Select(ImaStartni, ImaLength)
                End If
                ' The text is encoded before the tags are added, so characters such as < and & in
                ' the text are escaped but the tags stay as markup.
                OvoRijec = System.Net.WebUtility.HtmlEncode(RTB.SelectedText)
                ' SelectionFont is Nothing when the piece mixes fonts, and then no style tag is
                ' added. Only one style tag is used, chosen in the order bold, then italic, then
                ' underline.
                If RTB.SelectionFont IsNot Nothing Then
                    If RTB.SelectionFont.Bold Then
                        OvoRijec = "<STRONG>" & OvoRijec & "</STRONG>"
                    ElseIf RTB.SelectionFont.Italic Then
                        OvoRijec = "<EM>" & OvoRijec & "</EM>"
                    ElseIf RTB.SelectionFont.Underline Then
                        OvoRijec = "<U>" & OvoRijec & "</U>"
                    End If
                End If
                ' Only these three exact colours get a FONT tag; black and every other colour go
                ' out untagged.
                If RTB.SelectionColor = Color.Red Then
                    OvoRijec = "<FONT color=red>" & OvoRijec & "</FONT>"
                ElseIf RTB.SelectionColor = Color.Blue Then
                    OvoRijec = "<FONT color=blue>" & OvoRijec & "</FONT>"
                ElseIf RTB.SelectionColor = Color.Green Then
                    OvoRijec = "<FONT color=green>" & OvoRijec & "</FONT>"
                End If
                If ImaTeksta Then OvoRijec &= "<BR>"

                OvoJeHTML &= OvoRijec
                ImaRijec = False
                ImaTeksta = False
                ImaStartni = i + 1
                ImaLength = 0
            End If
            ImaLength += 1
        Next
        ' Clearing the selection puts the caret at the start, so the walk leaves no visible
        ' selection behind.
        RTB.Select(0, 0)
        Return OvoJeHTML
    End Function

    ''' <summary>
    ''' Tab 0 is the English text; any other tab means the local one.
    ''' </summary>
    Private Function AktivniTekst() As RichTextBox
        If TabControl1.SelectedIndex = 0 Then Return txtNoteEng
        Return txtNoteLoc
    End Function

    Private Sub cmdBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBold.Click
        Dim RTB As RichTextBox = AktivniTekst()
        ' Xor flips only the bold bit and keeps the other styles. A selection with mixed fonts has
        ' no SelectionFont, so nothing changes.
        If RTB.SelectionFont Is Nothing Then Exit Sub
        RTB.SelectionFont = New Font(RTB.SelectionFont, RTB.SelectionFont.Style Xor FontStyle.Bold)
    End Sub

    Private Sub cmdItalic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdItalic.Click
        Dim RTB As RichTextBox = AktivniTekst()
        If RTB.SelectionFont Is Nothing Then Exit Sub
        RTB.SelectionFont = New Font(RTB.SelectionFont, RTB.SelectionFont.Style Xor FontStyle.Italic)
    End Sub

    ''' <summary>
    ''' Red is one of the colours RTF_U_HTML turns into a FONT tag, whereas Black removes the colour
    ''' from the HTML.
    ''' </summary>
    Private Sub cmdRed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRed.Click
        AktivniTekst.SelectionColor = Color.Red
    End Sub

    Private Sub cmdBlack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBlack.Click
        AktivniTekst.SelectionColor = Color.Black
    End Sub

    ''' <summary>
    ''' Only the chosen path is stored in txtImage; the picture file itself is not read or copied.
    ''' </summary>
    Private Sub cmdImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImage.Click
        ofd.Filter = "Images (*.jpg;*.gif;*.png)|*.jpg;*.gif;*.png"
        If ofd.ShowDialog(Me) = DialogResult.OK Then txtImage.Text = ofd.FileName
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Snimi()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Me.Close()
    End Sub
End Class
