''' <summary>
''' Checks through FormDriver that the hex button and menu item assemble the source into a .hex
''' beside it, and that the programming button and menu item hand that hex file to avrdude with the
''' chosen adapter. The batch commands run under /bin/sh, whose children inherit this process's
''' standard output, so avrdude's report line is captured with FormDriver.Output. Every test also
''' checks that no .bat file remains in the test folder once the action has ended.
''' </summary>
Public Class HexTests

    ''' <summary>
    ''' Every line must be a record starting with a colon, and the last must be the end-of-file
    ''' record: count 00, address 0000, type 01, checksum FF (00+00+00+01 = 1, whose two's
    ''' complement is FF).
    ''' </summary>
    Private Shared Sub AssertIntelHex(ByVal path As String)
        Dim lines As String() = IO.File.ReadAllLines(path)
        Assert.All(lines, Sub(line) Assert.StartsWith(":", line))
        Assert.Equal(":00000001FF", lines.Last())
    End Sub

    <Fact>
    Sub HexButtonSavesAChangedSourceAndAssemblesItBesideIt()
        Dim driver As New FormDriver()
        driver.Run(Sub()
                       driver.Load(driver.Source())
                       driver.Get(Of NumericUpDown)("PumpOn_Box").Value = 190
                       ' Button5 opens a save dialog first, which takes this path, so the changed
                       ' source is saved as neu.asm and Avrasm2 derives neu.hex from it with
                       ' ChangeExtension.
                       driver.Answer(IO.Path.Combine(driver.Folder, "neu.asm"))
                       driver.Get(Of Button)("Button5").PerformClick()
                   End Sub)
        Assert.Contains(".equ pumpon = 190", IO.File.ReadAllText(IO.Path.Combine(driver.Folder, "neu.asm")))
        AssertIntelHex(IO.Path.Combine(driver.Folder, "neu.hex"))
        Assert.Empty(IO.Directory.GetFiles(driver.Folder, "*.bat"))
    End Sub

    <Fact>
    Sub HexMenuItemAssemblesTheSourceBesideIt()
        Dim driver As New FormDriver()
        driver.Run(Sub()
                       driver.Load(driver.Source())
                       ' No answer is queued, so the loaded file is assembled as it stands:
                       ' zendatia.asm gives zendatia.hex.
                       driver.Get(Of ToolStripMenuItem)("HexDateiErstellenToolStripMenuItem").PerformClick()
                   End Sub)
        AssertIntelHex(IO.Path.Combine(driver.Folder, "zendatia.hex"))
        Assert.Empty(IO.Directory.GetFiles(driver.Folder, "*.bat"))
    End Sub

    ''' <summary>Loads the source, chooses the adapter, starts flashing with start and returns
    ''' what the programs that the batch files ran wrote.</summary>
    Private Shared Function Flash(ByVal driver As FormDriver, ByVal adapter As String, ByVal start As Action) As String
        ' Output wraps the whole form run, so everything the batch file starts writes to the
        ' captured file.
        Return driver.Output(Sub()
                                 driver.Run(Sub()
                                                driver.Load(driver.Source())
                                                driver.Get(Of RadioButton)(adapter).Checked = True
                                                start()
                                            End Sub)
                             End Sub)
    End Function

    <Fact>
    Sub ProgramButtonFlashesTheHexFileThroughTheChosenAdapter()
        Dim driver As New FormDriver()
        Dim report As String = Flash(driver, "RadioButton1", Sub() driver.Get(Of Button)("Button6").PerformClick())
        ' Avrdude returns 1 without a report line unless both the part and the programmer are in
        ' its lists.
        Assert.Contains("part attiny2313, programmer stk200", report)
        ' FlashBytes adds up the byte counts of the type-00 records up to the end record, and the
        ' assembled test source totals 14.
        Assert.Contains("14 flash bytes from " & IO.Path.Combine(driver.Folder, "zendatia.hex"), report)
        Assert.Empty(IO.Directory.GetFiles(driver.Folder, "*.bat"))
    End Sub

    <Fact>
    Sub ProgramMenuFlashesTheHexFileThroughTheChosenAdapter()
        Dim driver As New FormDriver()
        Dim report As String = Flash(driver, "RadioButton2", Sub() driver.Get(Of ToolStripMenuItem)("ZendaTiaProgrammierenToolStripMenuItem").PerformClick())
        ' usbasp is flashed with port usb; the byte count is not checked here.
        Assert.Contains("programmer usbasp, port usb", report)
        Assert.Contains("flash bytes from " & IO.Path.Combine(driver.Folder, "zendatia.hex"), report)
        Assert.Empty(IO.Directory.GetFiles(driver.Folder, "*.bat"))
    End Sub

    <Fact>
    Sub ProgramButtonWithoutAdapterStopsAndLeavesNoBatchFile()
        Dim driver As New FormDriver()
        driver.Run(Sub()
                       driver.Load(driver.Source())
                       driver.Get(Of Button)("Button6").PerformClick()
                   End Sub)
        Assert.Equal({"Es wurde kein Programmieradapter ausgewählt" & vbCr & vbCr & "Der Programmier-Vorgang wird abgebrochen!"}, driver.Messages)
        Assert.Empty(IO.Directory.GetFiles(driver.Folder, "*.bat"))
    End Sub

End Class
