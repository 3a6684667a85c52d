''' <summary>
''' Loads the test source through the button or the menu and checks what reaches the numeric boxes,
''' check boxes, both grids and the private flag filechanged. Source edits the data file in text
''' pairs before it is loaded, and it asserts that each original text is present, so a changed data
''' file fails there instead of quietly testing nothing. A clean load shows no message and leaves
''' filechanged False, while a missing key or a clamped value sets it True.
''' </summary>
Public Class LoadTests

    <Fact>
    Sub LoadButtonFillsTheFieldsAndTables()
        Dim driver As New FormDriver()
        driver.Run(Sub()
                       driver.Load(driver.Source())
                       Assert.Empty(driver.Messages)
                       Assert.Equal(1D, driver.Get(Of NumericUpDown)("tacho").Value)
                       Assert.Equal(1.98D, driver.Get(Of NumericUpDown)("radumfang").Value)
                       Assert.Equal(333D, driver.Get(Of NumericUpDown)("Intervall_Box").Value)
                       Assert.Equal(3D, driver.Get(Of NumericUpDown)("Offset_box").Value)
                       Assert.Equal(10D, driver.Get(Of NumericUpDown)("NoSignal_box").Value)
                       Assert.Equal(2D, driver.Get(Of NumericUpDown)("NotIntervall_box").Value)
                       Assert.Equal(50D, driver.Get(Of NumericUpDown)("WegCross_Box").Value)
                       Assert.Equal(40D, driver.Get(Of NumericUpDown)("PumpOff_Test_Box").Value)
                       Assert.Equal(180D, driver.Get(Of NumericUpDown)("PumpOff_Box").Value)
                       Assert.Equal(20D, driver.Get(Of NumericUpDown)("Delay_automatic_box").Value)
                       Assert.True(driver.Get(Of CheckBox)("Notlauf").Checked)
                       Assert.False(driver.Get(Of CheckBox)("Notlauf_Dynamisch").Checked)
                       Assert.True(driver.Get(Of CheckBox)("Blink_15sek_Cross").Checked)
                       Assert.False(driver.Get(Of CheckBox)("Blink_2sek_Cross").Checked)
                       Assert.False(driver.Get(Of Boolean)("filechanged"))

                       Dim hex As DataGridView = driver.Get(Of DataGridView)("Hex_schalter")
                       ' Hex_schalter has one row per hex digit 0 to F in column 0. Row 0 holds
                       ' the text Testmode, and the other rows hold numbers, which CDbl compares
                       ' whatever type the cell stores.
                       Assert.Equal("Testmode", hex.Rows(0).Cells(1).Value)
                       Assert.Equal("1", hex.Rows(1).Cells(0).Value)
                       Assert.Equal(3000.0, CDbl(hex.Rows(1).Cells(1).Value))
                       Assert.Equal("F", hex.Rows(15).Cells(0).Value)
                       Assert.Equal(7660.0, CDbl(hex.Rows(15).Cells(1).Value))

                       Dim table As DataGridView = driver.Get(Of DataGridView)("ProgressionTable")
                       ' ProgressionTable gets one row per .db line between the table labels: 80,
                       ' 120 and then 120, 140.
                       Assert.Equal(80, CInt(table.Rows(0).Cells(0).Value))
                       Assert.Equal(120, CInt(table.Rows(0).Cells(1).Value))
                       Assert.Equal(120, CInt(table.Rows(1).Cells(0).Value))
                       Assert.Equal(140, CInt(table.Rows(1).Cells(1).Value))
                   End Sub)
    End Sub

    <Fact>
    Sub LoadMenuFillsTheFieldsAndTable()
        Dim driver As New FormDriver()
        driver.Run(Sub()
                       ' The menu item opens the same open dialog, so the path is queued directly
                       ' instead of clicking Button3 through Load.
                       driver.Answer(driver.Source())
                       driver.Get(Of ToolStripMenuItem)("KonfigurationLadenToolStripMenuItem").PerformClick()
                       Assert.Empty(driver.Messages)
                       Assert.Equal(333D, driver.Get(Of NumericUpDown)("Intervall_Box").Value)
                       Assert.Equal(180D, driver.Get(Of NumericUpDown)("PumpOff_Box").Value)
                       Assert.Equal(140, CInt(driver.Get(Of DataGridView)("ProgressionTable").Rows(1).Cells(1).Value))
                       Assert.False(driver.Get(Of Boolean)("filechanged"))
                   End Sub)
    End Sub

    <Fact>
    Sub MissingKeyShowsItsMessageAndFallsBackToItsDefault()
        Dim driver As New FormDriver()
        driver.Run(Sub()
                       ' The whole pumpoff line and its CRLF are removed. The message names the
                       ' key as PumpOff, and the box then shows 200 and is disabled.
                       driver.Load(driver.Source(".equ pumpoff = 180" & vbCrLf, ""))
                       Assert.Equal({"Variable ""PumpOff"" nicht gefunden," & vbCr & "falsche Datei?"}, driver.Messages)
                       Assert.Equal(200D, driver.Get(Of NumericUpDown)("PumpOff_Box").Value)
                       Assert.False(driver.Get(Of NumericUpDown)("PumpOff_Box").Enabled)
                       Assert.True(driver.Get(Of Boolean)("filechanged"))
                   End Sub)
    End Sub

    <Fact>
    Sub ValuesOutOfRangeAreClamped()
        Dim driver As New FormDriver()
        driver.Run(Sub()
                       ' Each value is pushed past a limit: tachopulse 0 rises to the minimum of
                       ' 1, and pumpstoesse 99 falls to 40. Nosignal 400 is 100 in quarter units
                       ' and falls to the box's 60. Clamping shows no message, unlike a missing
                       ' key.
                       driver.Load(driver.Source(".equ tachopulse = 1", ".equ tachopulse = 0", ".equ pumpstoesse = 4", ".equ pumpstoesse = 99", ".equ nosignal = 40", ".equ nosignal = 400"))
                       Assert.Empty(driver.Messages)
                       Assert.Equal(1D, driver.Get(Of NumericUpDown)("tacho").Value)
                       Assert.Equal(40D, driver.Get(Of NumericUpDown)("pumpstoesse_box").Value)
                       ' NoSignal is kept in quarter units: the box's maximum 60 stands for 240.
                       Assert.Equal(60D, driver.Get(Of NumericUpDown)("NoSignal_box").Value)
                       ' The field follows the clamped box, not the file's 400.
                       Assert.Equal(240, driver.Get(Of Integer)("NoSignal"))
                       Assert.True(driver.Get(Of Boolean)("filechanged"))
                   End Sub)
    End Sub

End Class
