' Stand-in for Shell running a batch file where Windows' command interpreter is missing (Mono on
' Linux). It carries out the commands that Form1's scripts use: cd (/d), md, del and
' echo TEXT >> FILE. Other lines (blank, rem) are passed over. The current folder starts at the
' working folder.
Module BatchShell

    Public Function Shell(ByVal PathName As String, ByVal Style As AppWinStyle) As Integer
        Dim Folder As String = IO.Directory.GetCurrentDirectory()
        For Each Line As String In IO.File.ReadAllLines(PathName)
            If Line.StartsWith("cd ") Then
                ' Like the interpreter, cd stays where it is when the folder does not exist.
                ' There are no drives here, so /d changes nothing.
                Dim Target As String = IO.Path.Combine(Folder, Line.Substring(If(Line.StartsWith("cd /d "), 6, 3)).Replace(Chr(34), "").Trim())
                If IO.Directory.Exists(Target) Then Folder = Target
            ElseIf Line.StartsWith("md ") Then
                IO.Directory.CreateDirectory(IO.Path.Combine(Folder, Line.Substring(3).Trim()))
            ElseIf Line.StartsWith("del ") Then
                IO.File.Delete(IO.Path.Combine(Folder, Line.Substring(4).Trim()))
            ElseIf Line.StartsWith("echo ") AndAlso Line.Contains(">>") Then
                Dim Arrows As Integer = Line.IndexOf(">>")
                IO.File.AppendAllText(IO.Path.Combine(Folder, Line.Substring(Arrows + 2).Trim()), Line.Substring(5, Arrows - 5) + vbCrLf)
            End If
        Next
        Return 0
    End Function
End Module
