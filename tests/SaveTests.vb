''' <summary>
''' Saves the loaded source through the button or the menu and checks the written text. Changed .equ
''' values are written back, and the grid rows become .db lines between speedprogression: and
''' end_speedprogression:, each ending in CRLF. Table is that block as the test data holds it.
''' </summary>
Public Class SaveTests

    Private Const Table As String = "speedprogression:" & vbCrLf & ".db 80, 120" & vbCrLf & ".db 120, 140" & vbCrLf & "end_speedprogression:"

    <Fact>
    Sub SaveButtonWritesTheSettingsAndTheTableBetweenItsLabels()
        Dim driver As New FormDriver()
        driver.Run(Sub()
                       driver.Load(driver.Source())
                       driver.Get(Of NumericUpDown)("PumpOn_Box").Value = 190
                       Dim saved As String = driver.Save("gespeichert.asm")
                       Assert.Contains(".equ pumpon = 190" & vbCrLf, saved)
                       Assert.Contains(Table & vbCrLf, saved)
                       ' A save clears filechanged, and loading the saved file must give back the
                       ' same grid.
                       Assert.False(driver.Get(Of Boolean)("filechanged"))

                       driver.Load(IO.Path.Combine(driver.Folder, "gespeichert.asm"))
                       Dim grid As DataGridView = driver.Get(Of DataGridView)("ProgressionTable")
                       Assert.Equal({80, 120, 120, 140}, {grid.Rows(0).Cells(0).Value, grid.Rows(0).Cells(1).Value, grid.Rows(1).Cells(0).Value, grid.Rows(1).Cells(1).Value}.Select(Function(v) CInt(v)))
                   End Sub)
    End Sub

    <Fact>
    Sub SaveMenuKeepsTextAfterTheEndLabel()
        Dim driver As New FormDriver()
        driver.Run(Sub()
                       ' Text after the end label on its own line, here " ; Ende", must survive
                       ' the rewrite.
                       driver.Load(driver.Source("end_speedprogression:", "end_speedprogression: ; Ende"))
                       Assert.Contains(Table & " ; Ende" & vbCrLf, driver.Save("gespeichert.asm", "KonfigurationSpeichernToolStripMenuItem"))
                   End Sub)
    End Sub

    <Fact>
    Sub SaveKeepsTheTableBeforeTheEndLabelAfterAnEmptyLine()
        Dim driver As New FormDriver()
        driver.Run(Sub()
                       ' The end label is moved below an empty line, with a .db 1, 2 line after
                       ' it. The save must keep the empty line and put the rows before the end
                       ' label, leaving the line after it untouched.
                       driver.Load(driver.Source("end_speedprogression:" & vbCrLf, vbCrLf & "end_speedprogression:" & vbCrLf & ".db 1, 2" & vbCrLf))
                       Dim saved As String = driver.Save("gespeichert.asm")
                       Assert.Contains("speedprogression:" & vbCrLf & vbCrLf & ".db 80, 120" & vbCrLf & ".db 120, 140" & vbCrLf & "end_speedprogression:" & vbCrLf & ".db 1, 2" & vbCrLf, saved)
                   End Sub)
    End Sub

End Class
