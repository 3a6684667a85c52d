' Stand-in for Atmel's avrasm2, which runs on Windows only: hands on to Debian's avra, which takes
' the same sources and options and writes NAME.hex beside NAME.asm. The program saves its sources
' with a UTF-8 byte-order mark under Mono, which avra rejects, so avra gets a copy without it.
Module Avrasm2

    Function Run(ByVal args As String()) As Integer
        Dim quelle As String = IO.Path.GetFullPath(args(args.Length - 1))
        Dim ordner As String = IO.Path.GetDirectoryName(quelle)
        Dim text As Byte() = IO.File.ReadAllBytes(quelle)
        Dim anfang As Integer = 0
        If text.Length >= 3 AndAlso text(0) = &HEF AndAlso text(1) = &HBB AndAlso text(2) = &HBF Then
            anfang = 3
        End If
        Dim temp As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(temp)
        Try
            Dim kopie As String = IO.Path.Combine(temp, IO.Path.GetFileName(quelle))
            Using aus As IO.FileStream = IO.File.Create(kopie)
                aus.Write(text, anfang, text.Length - anfang)
            End Using
            Dim argumente As New Text.StringBuilder()
            For i As Integer = 0 To args.Length - 2
                argumente.Append(Quote(args(i))).Append(" ")
            Next
            argumente.Append("-I ").Append(Quote(ordner))
            argumente.Append(" -o ").Append(Quote(IO.Path.ChangeExtension(quelle, ".hex")))
            argumente.Append(" ").Append(Quote(kopie))
            Dim start As New ProcessStartInfo("avra", argumente.ToString())
            start.UseShellExecute = False
            start.WorkingDirectory = ordner
            Using avra As Process = Process.Start(start)
                avra.WaitForExit()
                Return avra.ExitCode
            End Using
        Finally
            IO.Directory.Delete(temp, True)
        End Try
    End Function

    Private Function Quote(ByVal argument As String) As String
        Return """" & argument.Replace("\", "\\").Replace("""", "\""") & """"
    End Function

End Module
