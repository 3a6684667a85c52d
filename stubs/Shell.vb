' Stand-in for the VB run-time member Interaction.Shell, compiled into the program when it is built
' off Windows (see README). Mono's Shell cannot run a .bat file; this one hands the batch file's
' commands to /bin/sh, which finds avrasm2 and avrdude.exe on PATH. "pause" needs no console here
' and is skipped. Style has no window to act on.
Module BatchShell

    Function Shell(ByVal PathName As String, Optional ByVal Style As AppWinStyle = AppWinStyle.MinimizedFocus, Optional ByVal Wait As Boolean = False, Optional ByVal Timeout As Integer = -1) As Integer
        Dim start As New ProcessStartInfo("/bin/sh")
        start.UseShellExecute = False
        start.RedirectStandardInput = True
        Dim sh As System.Diagnostics.Process = System.Diagnostics.Process.Start(start)
        For Each zeile As String In IO.File.ReadAllLines(PathName)
            If zeile.Trim.ToLower <> "pause" Then
                sh.StandardInput.WriteLine(zeile)
            End If
        Next
        sh.StandardInput.Close()
        ' As Interaction.Shell: 0 once a waited-for program has ended, else its process ID.
        If Wait AndAlso sh.WaitForExit(Timeout) Then
            Return 0
        End If
        Return sh.Id
    End Function

End Module
