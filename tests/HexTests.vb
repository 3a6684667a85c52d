Imports System.Runtime.InteropServices

Public Class HexTests

    <DllImport("libc")>
    Private Shared Function dup(ByVal fd As Integer) As Integer
    End Function

    <DllImport("libc")>
    Private Shared Function dup2(ByVal oldfd As Integer, ByVal newfd As Integer) As Integer
    End Function

    ''' <summary>Runs work with this process's standard output going to a file, where the programs
    ''' that the batch files start write too, and returns what was written.</summary>
    Private Shared Function Output(ByVal folder As String, ByVal work As Action) As String
        Dim path As String = IO.Path.Combine(folder, "stdout.txt")
        Dim saved As Integer = dup(1)
        Using file As IO.FileStream = IO.File.Create(path)
            dup2(file.SafeFileHandle.DangerousGetHandle().ToInt32(), 1)
            Try
                work()
            Finally
                dup2(saved, 1)
            End Try
        End Using
        Return IO.File.ReadAllText(path)
    End Function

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
                       driver.Get(Of ToolStripMenuItem)("HexDateiErstellenToolStripMenuItem").PerformClick()
                   End Sub)
        AssertIntelHex(IO.Path.Combine(driver.Folder, "zendatia.hex"))
        Assert.Empty(IO.Directory.GetFiles(driver.Folder, "*.bat"))
    End Sub

    ''' <summary>Loads the source, chooses the adapter, starts flashing with start and returns
    ''' what the programs that the batch files ran wrote.</summary>
    Private Shared Function Flash(ByVal driver As FormDriver, ByVal adapter As String, ByVal start As Action) As String
        Return Output(driver.Folder, Sub()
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
        Assert.Contains("part attiny2313, programmer stk200", report)
        Assert.Contains("14 flash bytes from " & IO.Path.Combine(driver.Folder, "zendatia.hex"), report)
        Assert.Empty(IO.Directory.GetFiles(driver.Folder, "*.bat"))
    End Sub

    <Fact>
    Sub ProgramMenuFlashesTheHexFileThroughTheChosenAdapter()
        Dim driver As New FormDriver()
        Dim report As String = Flash(driver, "RadioButton2", Sub() driver.Get(Of ToolStripMenuItem)("ZendaTiaProgrammierenToolStripMenuItem").PerformClick())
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
