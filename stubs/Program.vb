' Entry point of the stand-ins for the outside programs (see README): the launchers avrasm2 and
' avrdude.exe beside this file pass the program's name first.
Module Program

    Function Main(ByVal args As String()) As Integer
        Dim rest As String() = args.Skip(1).ToArray()
        Select Case args(0)
            Case "avrasm2" : Return Avrasm2.Run(rest)
            Case "avrdude" : Return Avrdude.Run(rest)
        End Select
        Return 2
    End Function

End Module
