' The newer program that the switch tests leave in the temp folder: when started, it writes started.txt beside itself.
Module Program
    Sub Main()
        IO.File.WriteAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "started.txt"), "started")
    End Sub
End Module
