' Stand-in for VALTAVEL2005.exe, the SQL Server 2005 Express setup program that ships beside the program.
' It installs nothing: it appends the arguments it was given, as one line, to VALTAVEL2005.log in its own folder.
Module VALTAVEL2005

    Sub Main(ByVal args() As String)
        IO.File.AppendAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "VALTAVEL2005.log"), String.Join(" ", args) & Environment.NewLine)
    End Sub

End Module
