' Stand-in for avrdude with a programming adapter and an ATtiny2313: there is no adapter and no chip
' here. It checks the part and the adapter it is given and reads the Intel hex file of the flash
' write, then says what it would write; it writes nothing.
Module Avrdude

    Private ReadOnly Teile As String() = {"attiny2313", "t2313"}
    Private ReadOnly Adapter As String() = {"stk200", "usbasp", "ponyser"}

    Function Run(ByVal args As String()) As Integer
        Dim teil As String = "", adapterName As String = "", port As String = "default"
        Dim fuses As New List(Of String)
        Dim hexdatei As String = Nothing
        Dim i As Integer = 0
        While i < args.Length
            Select Case args(i)
                Case "-p" : i += 1 : teil = args(i)
                Case "-c" : i += 1 : adapterName = args(i)
                Case "-P" : i += 1 : port = args(i)
                Case "-U"
                    i += 1
                    ' memory:operation:file-or-value[:format]; a Windows path may hold a colon too.
                    Dim teile As String() = args(i).Split(":"c)
                    Dim wert As String = String.Join(":", teile, 2, teile.Length - 3)
                    If teile(0) = "f" OrElse teile(0) = "flash" Then
                        hexdatei = wert
                    Else
                        fuses.Add(teile(0) & " " & wert)
                    End If
            End Select
            i += 1
        End While
        If Array.IndexOf(Teile, teil.ToLower) < 0 Then
            Console.Error.WriteLine("avrdude: unknown part """ & teil & """")
            Return 1
        End If
        If Array.IndexOf(Adapter, adapterName.ToLower) < 0 Then
            Console.Error.WriteLine("avrdude: unknown programmer """ & adapterName & """")
            Return 1
        End If
        Dim bytes As Integer = 0
        If hexdatei IsNot Nothing Then
            If Not IO.File.Exists(hexdatei) Then
                Console.Error.WriteLine("avrdude: can't open input file " & hexdatei)
                Return 1
            End If
            bytes = FlashBytes(hexdatei)
            If bytes < 0 Then
                Console.Error.WriteLine("avrdude: " & hexdatei & " is not an Intel hex file")
                Return 1
            End If
        End If
        Console.WriteLine("avrdude stand-in, no device written: part " & teil & ", programmer " & adapterName & _
            ", port " & port & ", fuses " & String.Join(", ", fuses) & ", " & bytes & " flash bytes from " & hexdatei)
        Return 0
    End Function

    ' Counts the data bytes of an Intel hex file; -1 when a record is malformed, its checksum is
    ' wrong or the end-of-file record is missing.
    Private Function FlashBytes(ByVal datei As String) As Integer
        Dim anzahl As Integer = 0
        For Each zeile As String In IO.File.ReadAllLines(datei)
            zeile = zeile.Trim
            If zeile = "" Then Continue For
            If Not zeile.StartsWith(":") OrElse zeile.Length < 11 OrElse zeile.Length Mod 2 = 0 Then Return -1
            Dim record((zeile.Length - 1) \ 2 - 1) As Byte
            Dim summe As Integer = 0
            For k As Integer = 0 To record.Length - 1
                If Not Byte.TryParse(zeile.Substring(1 + 2 * k, 2), Globalization.NumberStyles.HexNumber, Nothing, record(k)) Then Return -1
                summe += record(k)
            Next
            If record(0) + 5 <> record.Length OrElse summe Mod 256 <> 0 Then Return -1
            Select Case record(3)
                Case 0 : anzahl += record(0)
                Case 1 : Return anzahl
            End Select
        Next
        Return -1
    End Function

End Module
