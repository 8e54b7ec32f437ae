' Stand-in for the Windows programs the add-in starts with Shell: notepad (the protocol file) and
' hh.exe (the help file). It prints the file it was asked to show, as far as it is text.
Module Viewer

    Sub Main(ByVal args() As String)
        Dim name As String = IO.Path.GetFileName(Environment.GetCommandLineArgs()(0))
        Dim file As String = String.Join(" ", args).Replace("\"c, "/"c)
        If IO.File.Exists(file) AndAlso Not file.EndsWith(".chm", StringComparison.OrdinalIgnoreCase) Then
            Console.WriteLine(name & " zeigt " & file & ":")
            Console.Write(IO.File.ReadAllText(file))
        Else
            Console.WriteLine(name & " zeigt " & file & If(IO.File.Exists(file), "", " (nicht vorhanden)"))
        End If
    End Sub

End Module
