' Handles the setup form's buttons and section focus events. It writes the edited settings back
' into the loaded assembler source text, saves it, assembles it and flashes the result through a
' generated batch file. The file actions first check that fileopened equals 1. Saving runs
' Button2_Click, patches Inhalt with updatevalue, calls schreibe_speedprogression and then writes
' Inhalt out. Assembling and programming call the menu handlers to save or build first, then run a
' temporary batch file, wait for it and delete it.
Imports System.IO
Partial Public Class setup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Patches each .equ constant and #define flag in Inhalt with its current field value, then
    ''' asks for a target file and writes the whole text there.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If fileopened <> 1 Then
            Return
        End If
        ' Button2_Click runs first, so whatever it takes over from the form is in place before any
        ' value is patched into Inhalt.
        Button2_Click(Button2, Nothing)
        updatevalue(".equ delay_automatic=", Delay_automatic)
        updatevalue(".equ intervall=", Intervall)
        updatevalue(".equ rad=", Rad)
        updatevalue(".equ tachopulse=", Tachopulse)
        updatevalue(".equ hex_offset=", OffSet)
        updatevalue(".equ rstrecke=", RStrecke)
        updatevalue(".equ tstrecke=", TStrecke)
        updatevalue(".equ pumpstoesse=", Pumpstoesse)
        updatevalue(".equ nosignal=", NoSignal)
        updatevalue(".equ notintervall=", NotIntervall)
        updatevalue(".equ pumpcross=", PumpCross)
        updatevalue(".equ wegcross=", WegCross)
        updatevalue(".equ pumpnormal=", PumpNormal)
        updatevalue(".equ wegregen=", WegRegen)
        updatevalue(".equ regendelay=", RegenDelay)
        updatevalue(".equ PumpRegen=", PumpRegen)
        updatevalue(".equ pumptest=", PumpTest)
        updatevalue(".equ pumpontest=", PumpOnTest)
        updatevalue(".equ pumpofftest=", PumpOffTest)
        updatevalue(".equ pumpon=", PumpOn)
        updatevalue(".equ pumpoff=", PumpOff)

        ' Boolean options are turned into 0 or 1 by Convert.ToInt32 (True gives 1, False gives 0)
        ' before being written as the #define argument.
        updatevalue("#define force_reeddelay_on(", Convert.ToInt32(Force_ReedDelay_On))
        updatevalue("#define force_reeddelay_off(", Convert.ToInt32(Force_ReedDelay_Off))
        updatevalue("#define enable_extraoelen(", Convert.ToInt32(Enable_ExtraOelen))
        updatevalue("#define add_rain(", Convert.ToInt32(Add_Rain))
        updatevalue("#define enable_speedprogression(", Convert.ToInt32(Enable_SpeedProgression))
        updatevalue("#define enable_blinknotlauf(", Convert.ToInt32(Enable_BlinkNotlauf))
        updatevalue("#define enable_notlauf(", Convert.ToInt32(Enable_Notlauf))
        updatevalue("#define enable_notlauf_dynamisch(", Convert.ToInt32(Enable_Notlauf_Dynamisch))
        updatevalue("#define enable_led_test(", Convert.ToInt32(Enable_LED_Test))
        updatevalue("#define enable_blinkrain_for_cross(", Convert.ToInt32(Enable_BlinkRain_for_Cross))
        updatevalue("#define enable_blink2sek_extregenled(", Convert.ToInt32(Enable_Blink2sek_extRegenLED))
        updatevalue("#define enable_blink15sek_extregenled(", Convert.ToInt32(Enable_Blink15sek_extRegenLED))
        updatevalue("#define enable_blink2sek_crossled(", Convert.ToInt32(Enable_Blink2sek_CrossLED))
        updatevalue("#define enable_blink15sek_crossled(", Convert.ToInt32(Enable_Blink15sek_CrossLED))

        schreibe_speedprogression()

        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
            ' Passing False overwrites an existing file instead of appending, and Encoding.Default
            ' writes the text in the system's default encoding.
            Dim sw As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.Default)
            ' Keeping OpenFileDialog1.FileName in step makes the later assemble and program
            ' actions use the path just saved.
            OpenFileDialog1.FileName = SaveFileDialog1.FileName
            sw.Write(Inhalt)
            sw.Close()
            ' filechanged is cleared only when the dialog is confirmed; cancelling leaves the
            ' changes marked as unsaved.
            filechanged = False
        End If

    End Sub

    ''' <summary>
    ''' Assembles the current source. With unsaved changes the save menu handler runs first. If
    ''' filechanged is still True afterwards, for example because the dialog was cancelled, the
    ''' method stops before anything is written.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim dateiname As String = ""

        If fileopened <> 1 Then
            MessageBox.Show("noch keine Konfiguration geladen")
            Return
        End If
        If filechanged = True Then
            KonfigurationSpeichernToolStripMenuItem_Click(Button2, Nothing)
            dateiname = SaveFileDialog1.FileName
            OpenFileDialog1.FileName = dateiname
        Else
            dateiname = OpenFileDialog1.FileName
        End If
        If filechanged = True Then
            MessageBox.Show("Geänderte Konfiguration muß zuerst gespeichert werden")
            Return
        End If

        Dim batdatei As New StreamWriter(dateiname + ".bat")
        batdatei.WriteLine("avrasm2 -fI """ + dateiname + """")
        batdatei.WriteLine("pause")
        batdatei.Close()
        ' Shell with Wait set to True blocks until the batch window closes, and the pause line
        ' keeps that window open for reading the output. The batch file is therefore deleted only
        ' after the user dismisses it.
        Shell(dateiname + ".bat", AppWinStyle.NormalFocus, True)
        My.Computer.FileSystem.DeleteFile(dateiname + ".bat")

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If fileopened <> 1 Then
            Return
        End If
        Dim dateiname As String
        ' The menu handler builds the hex file and returns the source name; an empty string means
        ' that step was abandoned.
        dateiname = HexDateiErstellenToolStripMenuItem_Click(Button2, Nothing)
        If dateiname = "" Then
            Return
        End If

        ' Dateiname kürzen auf Dateiendung ".asm"
        While (dateiname.Chars(Len(dateiname) - 1) <> ".")
            ' Characters are removed from the end until the last one is a dot, e.g. "prog.asm"
            ' becomes "prog.". Appending "bat" or "hex" then gives files next to the source.
            dateiname = dateiname.Remove(Len(dateiname) - 1)
        End While

        Dim batdatei As New StreamWriter(dateiname + "bat")
        ' Schnittstellauswahl is called before the radio buttons are read.
        Schnittstellauswahl()
        If RadioButton1.Checked = True Then
            ' The three adapter choices write the same erase, fuse and flash command and differ
            ' only in programmer type and port. The flash image is the ".hex" sibling of the
            ' source.
            batdatei.WriteLine("avrdude.exe -p attiny2313 -c stk200 -e -U lfuse:w:0xE2:m -U hfuse:w:0xDF:m -U efuse:w:0xFF:m -U f:w:""" + dateiname + "hex:i""")
        ElseIf RadioButton2.Checked = True Then
            batdatei.WriteLine("avrdude.exe -p attiny2313 -P usb -c usbasp -e -U lfuse:w:0xE2:m -U hfuse:w:0xDF:m -U efuse:w:0xFF:m -U f:w:""" + dateiname + "hex:i""")
        ElseIf RadioButton3.Checked = True Then
            batdatei.WriteLine("avrdude.exe -p attiny2313 -c ponyser -P com1 -e -U lfuse:w:0xE2:m -U hfuse:w:0xDF:m -U efuse:w:0xFF:m -U f:w:""" + dateiname + "hex:i""")
        Else
            ' With no adapter chosen, the half-written batch file is closed and deleted before
            ' returning, so no stray file is left behind.
            MsgBox("Es wurde kein Programmieradapter ausgewählt" + vbCr + vbCr + "Der Programmier-Vorgang wird abgebrochen!")
            batdatei.Close()
            My.Computer.FileSystem.DeleteFile(dateiname + "bat")
            Return
        End If
        batdatei.WriteLine("pause")
        batdatei.Close()
        Shell(dateiname + "bat", AppWinStyle.NormalFocus, True)
        My.Computer.FileSystem.DeleteFile(dateiname + "bat")
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Programm_beenden()
    End Sub

    Private Sub Programm_beenden()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows 20 on the status bar once a configuration is loaded and 2 otherwise.
    ''' </summary>
    Private Sub fuer_statusanzeige()
        If fileopened = 1 Then
            ToolStripProgressBar1.Value = 20
        Else
            ToolStripProgressBar1.Value = 2
        End If
    End Sub

    Private Sub Radumfang_Tachoimpulse_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radumfang_Tachoimpulse.Enter
        ' The bar is set to 2 and then possibly raised to 20 by fuer_statusanzeige, depending on
        ' whether a file is loaded.
        ToolStripProgressBar1.Value = 2
        fuer_statusanzeige()
    End Sub

    Private Sub Wegstrecken_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Wegstrecken.Enter
        ' Entering each later section sets a fixed bar position, rising by 20 per section in
        ' order.
        ToolStripProgressBar1.Value = 40
    End Sub
    Private Sub Geschwindigkeitsprogression_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Geschwindigkeitsprogression.Enter
        ToolStripProgressBar1.Value = 60
    End Sub

    Private Sub Pumpe_Regenmodus_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pumpe_Regenmodus.Enter
        ToolStripProgressBar1.Value = 80
    End Sub

    Private Sub LEDs_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LEDs.Enter
        ToolStripProgressBar1.Value = 100
    End Sub

    Private Sub Notlaufmodus_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Notlaufmodus.Enter
        ToolStripProgressBar1.Value = 120
    End Sub

    Private Sub Adapter_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Adapter.Enter
        ToolStripProgressBar1.Value = 140
    End Sub

    Private Sub LinkLabel1_LinkClicked_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Process.Start on a URL or mailto target hands it to the shell's default handler.
        Process.Start("http://www.community-board.example")
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Process.Start("http://www.community-board.example")
    End Sub

    Private Sub LinkLabel5_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        Process.Start("http://www.vendor-site.example")
    End Sub

    Private Sub LinkLabel6_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel6.LinkClicked
        Process.Start("mailto:support@vendor-site.example")
    End Sub
End Class
