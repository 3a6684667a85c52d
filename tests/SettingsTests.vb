''' <summary>The settings on the tabs, changed as a user does after loading, and the ways out.</summary>
Public Class SettingsTests

    <Fact>
    Sub CircumferenceIsComputedFromTheTyreAndSavedAsRad()
        Dim driver As New FormDriver()
        driver.Run(Sub()
                       driver.Load(driver.Source())
                       Dim radumfang As NumericUpDown = driver.Get(Of NumericUpDown)("radumfang")
                       driver.Get(Of NumericUpDown)("Felgendurchmesser").Value = 18
                       driver.Get(Of Button)("berechne_radumfang").PerformClick()
                       ' With an 18 inch rim the form fills in a circumference of 2.06, and Save
                       ' turns that value into the Rad constant.
                       Assert.Equal(2.06D, radumfang.Value)
                       ' Rad = 333 / 2.06 = 161.65, stored as an Integer.
                       Assert.Contains(".equ rad = 162" & vbCrLf, driver.Save("gespeichert.asm"))

                       ' The computed circumference cannot be typed over until umfang_direkt is
                       ' checked; checking it must enable the box again.
                       Assert.False(radumfang.Enabled)
                       driver.Get(Of CheckBox)("umfang_direkt").Checked = True
                       Assert.True(radumfang.Enabled)
                   End Sub)
    End Sub

    <Fact>
    Sub DistancesFollowTheIntervalAndTheOffset()
        Dim driver As New FormDriver()
        driver.Run(Sub()
                       driver.Load(driver.Source())
                       driver.Get(Of NumericUpDown)("Intervall_Box").Value = 400
                       driver.Get(Of NumericUpDown)("Offset_box").Value = 4
                       ' Rad = 400 / 1.98 = 202 and OffSet = 4000 / (1.98 * 202) - 1 = 9.
                       Dim hex As DataGridView = driver.Get(Of DataGridView)("Hex_schalter")
                       ' Each row adds one interval: from row 1 to row 15 the distance grows by 14
                       ' * 400 = 5600, from 4000 to 9600.
                       Assert.Equal({4000.0, 9600.0}, {CDbl(hex.Rows(1).Cells(1).Value), CDbl(hex.Rows(15).Cells(1).Value)})
                       Dim saved As String = driver.Save("gespeichert.asm")
                       Assert.Contains(".equ intervall = 400" & vbCrLf, saved)
                       ' Both the typed interval and the offset derived from it reach the saved
                       ' file as constants.
                       Assert.Contains(".equ hex_offset = 9" & vbCrLf, saved)

                       ' With show_correct_values the rows use the distance one Rad step really
                       ' covers, 1.98 * 202 = 399.96, instead of the nominal 400.
                       driver.Get(Of CheckBox)("show_correct_values").Checked = True
                       ' Row 1 is OffSet + 1 = 10 steps, so 10 * 399.96 = 3999.6; row 15 is 24
                       ' steps, so 24 * 399.96 = 9599.04.
                       Assert.Equal({3999.6, 9599.04}, {CDbl(hex.Rows(1).Cells(1).Value), CDbl(hex.Rows(15).Cells(1).Value)})
                   End Sub)
    End Sub

    <Fact>
    Sub OptionsAreSavedAsTheirFlags()
        Dim driver As New FormDriver()
        driver.Run(Sub()
                       driver.Load(driver.Source())
                       driver.Get(Of CheckBox)("LED_Test").Checked = True
                       driver.Get(Of CheckBox)("AddRain").Checked = True
                       driver.Get(Of RadioButton)("Reed_Delay_Off").Checked = True
                       ' Changing options must raise the form's filechanged field, read here by
                       ' its name.
                       Assert.True(driver.Get(Of Boolean)("filechanged"))
                       Dim saved As String = driver.Save("gespeichert.asm")
                       Assert.Contains("#define Enable_LED_Test (1)" & vbCrLf, saved)
                       Assert.Contains("#define Add_Rain (1)" & vbCrLf, saved)
                       Assert.Contains("#define Force_ReedDelay_Off (1)" & vbCrLf, saved)
                   End Sub)
    End Sub

    <Fact>
    Sub SerialAdapterShowsItsCommandAndStatus()
        Dim driver As New FormDriver()
        driver.Run(Sub()
                       ' The form is never loaded here, so choosing the serial adapter alone must
                       ' update the command label and both status fields.
                       driver.Get(Of RadioButton)("RadioButton3").Checked = True
                       Assert.Contains("-c ponyser -P com1", driver.Get(Of Label)("Label61").Text)
                       Assert.Equal("ATtiny2313", driver.Get(Of ToolStripStatusLabel)("ToolStripStatusLabel2").Text)
                       Assert.Equal("seriell", driver.Get(Of ToolStripStatusLabel)("ToolStripStatusLabel1").Text)
                   End Sub)
    End Sub

    <Fact>
    Sub ButtonAndMenuEndTheProgram()
        ' Each way out disposes the form, so every path gets a fresh driver.
        For Each via As String In {"Button7", "ZendaTiaSetupBeendenToolStripMenuItem"}
            Dim driver As New FormDriver()
            driver.Run(Sub()
                           ' The call is late-bound, so one line serves both the Button and the
                           ' menu item, which both have PerformClick.
                           driver.Get(Of Object)(via).PerformClick()
                           Assert.True(driver.Form.IsDisposed, via)
                       End Sub)
        Next
    End Sub

End Class
