' Stand-in for Windows' Notepad (notepad.exe), which CalnoVex starts by the name "notepad" with a text file it wrote:
' a window that shows that file's text (UTF-8, or as its byte order mark says). The whole command line is the file's
' name, as Notepad takes it.
Module Program

    Sub Main(ByVal args() As String)
        Dim file = String.Join(" ", args)
        Dim f As New Form
        f.Text = If(file = "", "Untitled", Path.GetFileName(file)) & " - Notepad"
        f.Size = New Size(800, 600)
        Dim txt As New TextBox
        txt.Multiline = True
        txt.ReadOnly = True
        txt.ScrollBars = ScrollBars.Both
        txt.WordWrap = False
        txt.Font = New Font(FontFamily.GenericMonospace, 10)
        txt.Dock = DockStyle.Fill
        f.Controls.Add(txt)
        If file <> "" Then
            If IO.File.Exists(file) Then
                txt.Text = IO.File.ReadAllText(file)
                txt.Select(0, 0)
            Else
                MessageBox.Show("Cannot find the " & file & " file.", "Notepad", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If
        Application.Run(f)
    End Sub

End Module
