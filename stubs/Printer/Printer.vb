' Stands in for a printer when none is installed (PrinterSettings.InstalledPrinters is empty): each print job is a
' text file in the folder "printer" under the temp folder, every copy's text one after the other with a form feed
' between them. With a printer installed the text goes to the default printer. The report stand-ins
' (stubs/CrystalDecisions, stubs/DevExpress) each build this file into their own assembly.
Friend Module PlainPrinter

    ''' <summary>The folder the print jobs are written to when no printer is installed.</summary>
    Friend ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "printer")

    ''' <summary>Prints the text, copies times, page after page.</summary>
    Friend Sub Print(ByVal title As String, ByVal text As String, ByVal copies As Integer, ByVal collated As Boolean)
        If PrinterSettings.InstalledPrinters.Count = 0 Then
            IO.Directory.CreateDirectory(Folder)
            IO.File.WriteAllText(IO.Path.Combine(Folder, Now.ToString("yyyyMMdd-HHmmss-fffffff") & ".txt"), String.Join(vbFormFeed, Enumerable.Repeat(text, Math.Max(1, copies))))
            Return
        End If
        Dim lines() As String = text.Split(New String() {Environment.NewLine}, StringSplitOptions.None)
        Dim idx As Integer = 0
        Using pd As New PrintDocument
            pd.DocumentName = title
            pd.PrinterSettings.Copies = CShort(Math.Max(1, copies))
            pd.PrinterSettings.Collate = collated
            AddHandler pd.PrintPage, Sub(sender As Object, e As PrintPageEventArgs)
                                         Using f As New Font("Courier New", 10)
                                             Dim y As Single = e.MarginBounds.Top
                                             Do While idx < lines.Length AndAlso y + f.GetHeight(e.Graphics) <= e.MarginBounds.Bottom
                                                 e.Graphics.DrawString(lines(idx), f, Brushes.Black, e.MarginBounds.Left, y)
                                                 y += f.GetHeight(e.Graphics)
                                                 idx += 1
                                             Loop
                                         End Using
                                         e.HasMorePages = idx < lines.Length
                                     End Sub
            pd.Print()
        End Using
    End Sub

End Module
