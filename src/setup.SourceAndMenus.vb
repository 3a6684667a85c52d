' Takes the form's settings and writes them into an assembler source text held in Inhalt. The
' values go into its .equ and #define lines, and the speed progression table is read and rewritten
' between its speedprogression: and end_speedprogression labels. find_position is the line matcher
' that every reader and writer here relies on. The speed array holds the progression table:
' speed(0,0) is the entry count, speed(1,0) is a scratch index, and entries 1 to N pair a speed in
' index 0 with a percentage in index 1; the grid handlers keep it in step with ProgressionTable,
' muted by cleared while the grid is refilled. Saving rewrites Inhalt and writes it out, building
' the hex file saves first when filechanged is set, and programming builds the hex file before
' running a generated batch file.
Partial Public Class setup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds ProgressionTable from the speed array and refreshes the hex switch distances.
    ''' speed(1,0) serves as the row counter, and entry k goes to grid row k - 1. cleared is held
    ''' True during the refill so the cell event handlers ignore the rows being added.
    ''' </summary>
    Private Sub fill_progressiontable()
        Dim n As Integer
        ProgressionTable.Enabled = Enable_SpeedProgression
        speed(1, 0) = 0
        cleared = True
        ProgressionTable.Rows.Clear()
        While speed(1, 0) < speed(0, 0)
            speed(1, 0) = speed(1, 0) + 1
            ProgressionTable.Rows.Add()
            ProgressionTable.Rows(speed(1, 0) - 1).Cells(0).Value = speed(0, speed(1, 0))

            ' A percentage above round(252 / Rad * 100) is lowered to that cap and counted as an
            ' unsaved change. Example: with Rad = 150 the cap is 168, so a stored 180 becomes 168.
            If speed(1, speed(1, 0)) > Math.Round(252 / Rad * 100) Then
                speed(1, speed(1, 0)) = Math.Round(252 / Rad * 100)
                filechanged = True
            End If

            ProgressionTable.Rows(speed(1, 0) - 1).Cells(1).Value = speed(1, speed(1, 0))
        End While
        cleared = False

        ' Rows 1 to 15 get the distance of hex position n, Intervall times (OffSet + n), rounded
        ' to tens. Example: Intervall 300 and OffSet 3 give 1200 for n = 1 and 5400 for n = 15.
        ' With show_correct_values checked, the unrounded radumfang.Value * Rad * (OffSet + n) is
        ' shown instead.
        For n = 1 To 15
            Hex_schalter.Rows(n).Cells(1).Value = Math.Round(((Intervall * (OffSet + n)) / 10)) * 10
            If show_correct_values.Checked Then
                Hex_schalter.Rows(n).Cells(1).Value = radumfang.Value * Rad * (OffSet + n)
            End If

        Next n

    End Sub

    Private Sub KonfigurationSpeichernToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KonfigurationSpeichernToolStripMenuItem.Click

        ' Does nothing until a configuration is loaded (fileopened = 1).
        If fileopened <> 1 Then
            Exit Sub
        End If

        ' Button2's click handler runs before any value is written into Inhalt.
        Button2_Click(Button2, Nothing)

        ' Each call rewrites the number after the first line that starts with the given text. The
        ' #define flags below are written as 1 for True and 0 for False by Convert.ToInt32.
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

        ' Replaces the .db entries of the progression table in Inhalt with the current speed
        ' array.
        schreibe_speedprogression()

        ' Inhalt is already updated here even if the dialog is cancelled. In that case filechanged
        ' stays True, and the hex build checks it to abort.
        If SaveFileDialog1.ShowDialog = DialogResult.OK Then

            ' False overwrites an existing file, and Encoding.Default matches the encoding the
            ' readers below use.
            Dim speicher As New IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.Default)

            ' The open dialog takes the saved name, so a later hex build with no further changes
            ' uses this file.
            OpenFileDialog1.FileName = SaveFileDialog1.FileName
            speicher.Write(Inhalt)
            speicher.Close()
            filechanged = False
        End If
    End Sub

    ''' <summary>
    ''' Finds the first line of Inhalt that starts with the given text and replaces the digits right
    ''' after the match with value. Lines are cut at each vbCr. The extra increment skips the vbLf
    ''' that follows, so position becomes the start of the next line. A last line with no vbCr after
    ''' it is not examined. The loop stops once counter2 is nonzero, so at most one line changes.
    ''' </summary>
    Private Sub updatevalue(ByVal line As String, ByVal value As Integer)

        Dim counter1, counter2, position As Integer

        counter1 = 0
        counter2 = 0
        position = 0
        While counter1 < Len(Inhalt) And counter2 = 0

            If Inhalt(counter1) = vbCr Then
                counter2 = find_position(Inhalt.Substring(position, counter1 - position), line)
                counter1 = counter1 + 1
                If counter2 = 0 Then
                    position = counter1 + 1
                End If
            End If
            ' counter2 is the line index of the match's last character, so position + counter2 + 1
            ' is the character just after it in Inhalt. Spaces and tabs are stepped over by
            ' advancing position. The run of ASCII digits 48 to 57 is then removed and value
            ' inserted in its place. Example: ".equ rad= 168" with value 150 becomes ".equ rad=
            ' 150".
            If counter2 > 0 Then
                While (Inhalt.Substring(position + counter2 + 1, 1) = " ") Or (Inhalt.Substring(position + counter2 + 1, 1) = vbTab)
                    position = position + 1
                End While

                While (Asc(Inhalt.Substring(position + counter2 + 1, 1)) > 47 And Asc(Inhalt.Substring(position + counter2 + 1, 1)) < 58)
                    Inhalt = Inhalt.Remove(position + counter2 + 1, 1)
                End While
                Inhalt = Inhalt.Insert(position + counter2 + 1, value.ToString)
            End If
            counter1 = counter1 + 1
        End While

    End Sub

    ''' <summary>
    ''' Sets value from the first line of the file that starts with text and returns True. Val reads
    ''' the number after the match and stops at the first character that is not part of it. When no
    ''' line matches, it returns False and leaves value unchanged.
    ''' </summary>
    Private Function lies_variable(ByVal filename As String, ByVal text As String, ByRef value As Integer) As Boolean

        Dim position As Integer

        Dim auslesen As New IO.StreamReader(filename, System.Text.Encoding.Default)
        Dim Zeile As String
        Zeile = auslesen.ReadLine
        While Zeile IsNot Nothing

            position = find_position(Zeile, text)
            If position <> 0 Then
                ' position is 0-based but Mid is 1-based, so position + 2 starts right after the
                ' match. Example: "  .equ rad=168" against ".equ rad=" gives position 10, and Mid
                ' from 12 reads "168".
                value = Val(Mid(Zeile, position + 2))
                auslesen.Close()
                Return True
            End If
            Zeile = auslesen.ReadLine
        End While
        auslesen.Close()
        Return False
    End Function

    ''' <summary>
    ''' Tests whether zeile begins with text after leading spaces and tabs, ignoring letter case.
    ''' Returns the 0-based index in zeile of the character matching text's last character, or 0 for
    ''' no match. For text of two or more characters a match cannot end at index 0, so 0 is
    ''' unambiguous.
    ''' </summary>
    Private Function find_position(ByVal zeile As String, ByVal text As String) As Integer

        Dim zeige_position, j As Integer
        Dim p_ok As Boolean

        zeige_position = 0
        j = 0
        p_ok = False
        If zeile <> "" Then

            ' Leading whitespace is skipped only while two more characters remain, which keeps the
            ' lookahead below inside the line.
            While (zeile(zeige_position) = " " Or zeile(zeige_position) = vbTab) And zeige_position + 2 < Len(zeile)
                zeige_position = zeige_position + 1
            End While
            If zeile(zeige_position).ToString.ToLower <> (text(j)).ToString.ToLower Then
                Return 0
            End If
            p_ok = True


            ' Each step compares the next character of both strings. Whitespace in text matches
            ' whitespace in zeile, extra whitespace in zeile is absorbed while text sits on
            ' whitespace, and whitespace may stand before text's last character. Example: ".equ
            ' rad =5" matches ".equ rad=" and ends on the '=' at index 10.
            While p_ok And j < Len(text) - 1
                ' No next character in zeile, so the match fails.
                If zeige_position + 2 > Len(zeile) Then
                    p_ok = False
                ElseIf zeile(zeige_position + 1).ToString.ToLower = (text(j + 1)).ToString.ToLower Then
                    zeige_position = zeige_position + 1
                    j = j + 1
                ElseIf (zeile(zeige_position + 1) = " " Or zeile(zeige_position + 1) = vbTab) And (text(j + 1) = " " Or text(j + 1) = vbTab) Then
                    zeige_position = zeige_position + 1
                    j = j + 1
                ElseIf (zeile(zeige_position + 1) = " " Or zeile(zeige_position + 1) = vbTab) And (text(j) = " " Or text(j) = vbTab) Then
                    zeige_position = zeige_position + 1
                ElseIf (zeile(zeige_position + 1) = " " Or zeile(zeige_position + 1) = vbTab) And (j = Len(text) - 2) Then
                    zeige_position = zeige_position + 1

                Else
                    p_ok = False
                End If
            End While
            If p_ok Then
                Return zeige_position
            End If
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Loads the progression table from the file into speed. Lines are skipped until one starts
    ''' with "speedprogression:"; the end label does not match it because it begins with a different
    ''' letter. Each following ".db" line adds one entry, and a line starting with
    ''' "end_speedprogression" returns True. If there is no end line, it returns False and keeps the
    ''' entries read so far.
    ''' </summary>
    Private Function lies_speedprogression(ByVal filename As String) As Boolean

        Dim auslesen As New IO.StreamReader(filename, System.Text.Encoding.Default)
        Dim Zeile As String
        Dim Position As Integer

        Zeile = auslesen.ReadLine
        speed(0, 0) = 0
        speed(1, 0) = 0
        While Zeile IsNot Nothing And Position <= 0
            Position = find_position(Zeile, "speedprogression:")
            Zeile = auslesen.ReadLine
        End While

        While Zeile IsNot Nothing
            If find_position(Zeile, "end_speedprogression") <> 0 Then
                auslesen.Close()
                Return True
            End If
            Position = find_position(Zeile, ".db")
            If Position > 0 Then
                ' ReDim Preserve may change only the last dimension, which here is the entry
                ' index.
                ReDim Preserve speed(1, speed(0, 0) + 1)
                speed(0, 0) = speed(0, 0) + 1

                speed(0, speed(0, 0)) = Val(Mid(Zeile, Position + 2))
                ' speed(1,0) briefly keeps the .db match position, because Position is reused for
                ' the second search. The percentage is found by matching the speed just read plus
                ' a comma in the rest of the line. Example: ".db 50, 120" gives speed 50; " 50,
                ' 120" against "50," ends at index 3, and Val of " 120" gives 120.
                speed(1, 0) = Position
                Position = find_position(Mid(Zeile, Position + 2), speed(0, speed(0, 0)).ToString + ",")

                speed(1, speed(0, 0)) = Val(Mid(Mid(Zeile, speed(1, 0) + 2), Position + 2))
            End If
            Zeile = auslesen.ReadLine
        End While
        auslesen.Close()
        Return False
    End Function

    ''' <summary>
    ''' Rewrites the progression table inside Inhalt. It finds the "speedprogression:" line, deletes
    ''' each ".db" line up to the end label, and inserts fresh ".db speed, percent" lines at the
    ''' start of the end label. Other lines between the labels are kept.
    ''' </summary>
    Private Sub schreibe_speedprogression()

        Dim counter1, position, i As Integer
        counter1 = 0
        position = 0
        i = 0

        'Suche nach dem Beginn der Speedprogression-Definition
        While counter1 < Len(Inhalt) And i = 0
            If Inhalt(counter1) = vbCr Then
                i = find_position(Inhalt.Substring(position, counter1 - position), "speedprogression:")
                counter1 = counter1 + 1
                If i = 0 Then
                    position = counter1 + 1
                End If
            End If
            counter1 = counter1 + 1
        End While

        'Suche und lösche alle ".db"-Zeilen, bis zum Abschluß-Kriterium
        i = 0
        ' After the first loop, counter1 is the start of the line after the label, and the
        ' deletion scan begins there.
        position = counter1

        While counter1 < Len(Inhalt) And i = 0
            If Inhalt(counter1) = vbCr Then
                ' A whole end line, nothing after its colon, ends the search here.
                If find_position(Inhalt.Substring(position, counter1 - position), "end_speedprogression:") <> 0 Then Exit While
                i = find_position(Inhalt.Substring(position, counter1 - position), ".db")
                If i <> 0 Then
                    ' The +2 removes the line's vbCr and vbLf with it. The two steps below bring
                    ' counter1 back to position, the start of the next line.
                    Inhalt = Inhalt.Remove(position, counter1 - position + 2)
                    counter1 = position - 2
                End If

                counter1 = counter1 + 1
                If i = 0 Then
                    position = counter1 + 1
                End If
            End If
            If counter1 > position Then
                ' Checked against the partial line read so far, which finds an end line with text
                ' after its colon. When it matches, position is the start of the end line and
                ' becomes the insert point.
                i = find_position(Inhalt.Substring(position, counter1 - position), "end_speedprogression:")
            Else
                i = 0
            End If
            counter1 = counter1 + 1
        End While
        ' nun nur noch die Programmierung der Abschaltgeschwindigkeiten einfügen

        speed(1, 0) = speed(0, 0)
        ' Entries are inserted from last to first at the same point, each ahead of the one before,
        ' so they end up in order 1 to N. Example: entries (50, 120) and (100, 90) come out as
        ' ".db 50, 120" then ".db 100, 90". speed(1,0) is left at 0.
        While speed(1, 0) >= 1
            Inhalt = Inhalt.Insert(position, _
                    ".db " + speed(0, speed(1, 0)).ToString + ", " + speed(1, speed(1, 0)).ToString + vbCrLf)
            speed(1, 0) = speed(1, 0) - 1
        End While

    End Sub

    Private Sub ZendaTiaSetupBeendenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZendaTiaSetupBeendenToolStripMenuItem.Click
        Programm_beenden()
    End Sub

    ''' <summary>
    ''' Assembles the configuration file into a hex file. Returns the file's path, or "" when
    ''' nothing is loaded or unsaved changes remain. When filechanged is set, the save handler and
    ''' its dialog run first.
    ''' </summary>
    Private Function HexDateiErstellenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) As String Handles HexDateiErstellenToolStripMenuItem.Click

        Dim dateiname As String = ""

        If fileopened <> 1 Then
            MessageBox.Show("noch keine Konfiguration geladen")
            Return dateiname
        End If

        If filechanged Then
            KonfigurationSpeichernToolStripMenuItem_Click(Button2, Nothing)
            dateiname = SaveFileDialog1.FileName
            OpenFileDialog1.FileName = dateiname
        Else
            dateiname = OpenFileDialog1.FileName
        End If

        ' Still set at this point only if the save dialog was cancelled, since a completed save
        ' clears it.
        If filechanged Then
            MessageBox.Show("Geänderte Konfiguration muß zuerst gespeichert werden")
            Return ""
        End If

        ' A batch file beside the source runs the assembler on the quoted path, then pauses so its
        ' output stays readable. Shell with Wait = True blocks until the batch window closes, and
        ' the batch file is deleted afterwards.
        Dim batchdatei As New IO.StreamWriter(dateiname + ".bat")

        batchdatei.WriteLine("avrasm2 -fI """ + dateiname + """")
        batchdatei.WriteLine("pause")

        batchdatei.Close()
        Shell(dateiname + ".bat", vbNormal, True)
        My.Computer.FileSystem.DeleteFile(dateiname + ".bat")
        Return dateiname
    End Function

    ''' <summary>
    ''' Builds the hex file, then writes and runs a batch file that flashes it with the adapter
    ''' chosen by the radio buttons.
    ''' </summary>
    Private Sub ZendaTiaProgrammierenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZendaTiaProgrammierenToolStripMenuItem.Click
        Dim dateiname As String = ""
        If fileopened <> 1 Then
            Exit Sub
        End If
        dateiname = HexDateiErstellenToolStripMenuItem_Click(Button2, Nothing)

        If dateiname = "" Then
            Exit Sub
        End If
        ' Characters are cut from the end until the name ends in its dot, giving the base for the
        ' "bat" and "hex" names. Example: "setup.asm" becomes "setup.".
        Do Until dateiname(Len(dateiname) - 1) = "."
            dateiname = dateiname.Remove(Len(dateiname) - 1)
        Loop

        Dim batchdatei As New IO.StreamWriter(dateiname + "bat")

        ' Schnittstellauswahl runs before the radio buttons are read.
        Schnittstellauswahl()

        ' The three commands differ only in their adapter and port options. Each erases the chip,
        ' writes the same fuse bytes, then writes the flash from the Intel hex file with the same
        ' base name.
        If RadioButton1.Checked Then
            batchdatei.WriteLine("avrdude.exe -p attiny2313 -c stk200 -e -U lfuse:w:0xE2:m -U hfuse:w:0xDF:m -U efuse:w:0xFF:m -U f:w:""" + dateiname + "hex:i""")
        ElseIf RadioButton2.Checked Then
            batchdatei.WriteLine("avrdude.exe -p attiny2313 -P usb -c usbasp -e -U lfuse:w:0xE2:m -U hfuse:w:0xDF:m -U efuse:w:0xFF:m -U f:w:""" + dateiname + "hex:i""")
        ElseIf RadioButton3.Checked Then
            batchdatei.WriteLine("avrdude.exe -p attiny2313 -c ponyser -P com1 -e -U lfuse:w:0xE2:m -U hfuse:w:0xDF:m -U efuse:w:0xFF:m -U f:w:""" + dateiname + "hex:i""")
        Else
            ' With no adapter chosen, the half-written batch file is closed and deleted before
            ' returning.
            MsgBox("Es wurde kein Programmieradapter ausgewählt" + vbCr + vbCr + _
                "Der Programmier-Vorgang wird abgebrochen!")
            batchdatei.Close()
            My.Computer.FileSystem.DeleteFile(dateiname + "bat")
            Exit Sub
        End If

        batchdatei.WriteLine("pause")

        batchdatei.Close()

        Shell(dateiname + "bat", vbNormal, True)
        My.Computer.FileSystem.DeleteFile(dateiname + "bat")
    End Sub


    Private Sub Button1_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        MessageBox.Show(filechanged)

    End Sub

    ''' <summary>
    ''' Like the handlers below, this marks a change only when the box differs from the stored flag,
    ''' so setting the box to the value already held leaves filechanged alone. The table can be
    ''' edited only while progression is enabled.
    ''' </summary>
    Private Sub Speedprogression_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Speedprogression.CheckedChanged
        If Enable_SpeedProgression <> Speedprogression.Checked Then
            filechanged = True
        End If
        Enable_SpeedProgression = Speedprogression.Checked
        ProgressionTable.Enabled = Speedprogression.Checked

    End Sub

    Private Sub LED_Test_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LED_Test.CheckedChanged
        If Enable_LED_Test <> LED_Test.Checked Then
            filechanged = True
        End If
        Enable_LED_Test = LED_Test.Checked
    End Sub

    Private Sub BlinkRain_for_Cross_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BlinkRain_for_Cross.CheckedChanged
        If Enable_BlinkRain_for_Cross <> BlinkRain_for_Cross.Checked Then
            filechanged = True
        End If
        Enable_BlinkRain_for_Cross = BlinkRain_for_Cross.Checked
    End Sub

    Private Sub Blink_NotLauf_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Blink_NotLauf.CheckedChanged
        If Enable_BlinkNotlauf <> Blink_NotLauf.Checked Then
            filechanged = True
        End If
        Enable_BlinkNotlauf = Blink_NotLauf.Checked
    End Sub

    Private Sub Notlauf_Dynamisch_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Notlauf_Dynamisch.CheckedChanged
        If Enable_Notlauf_Dynamisch <> Notlauf_Dynamisch.Checked Then
            filechanged = True
        End If
        Enable_Notlauf_Dynamisch = Notlauf_Dynamisch.Checked
        ' NotIntervall_box can be edited only while Notlauf_Dynamisch is off.
        NotIntervall_box.Enabled = Not Enable_Notlauf_Dynamisch

    End Sub

    Private Sub Blink_2sek_Regen_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Blink_2sek_Regen.CheckedChanged
        If Enable_Blink2sek_extRegenLED <> Blink_2sek_Regen.Checked Then
            filechanged = True
        End If
        Enable_Blink2sek_extRegenLED = Blink_2sek_Regen.Checked

    End Sub

    Private Sub Blink_15sek_Regen_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Blink_15sek_Regen.CheckedChanged
        If Enable_Blink15sek_extRegenLED <> Blink_15sek_Regen.Checked Then
            filechanged = True
        End If
        Enable_Blink15sek_extRegenLED = Blink_15sek_Regen.Checked

    End Sub

    Private Sub Blink_2sek_Cross_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Blink_2sek_Cross.CheckedChanged
        If Enable_Blink2sek_CrossLED <> Blink_2sek_Cross.Checked Then
            filechanged = True
        End If
        Enable_Blink2sek_CrossLED = Blink_2sek_Cross.Checked

    End Sub

    Private Sub Blink_15sek_Cross_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Blink_15sek_Cross.CheckedChanged
        If Enable_Blink15sek_CrossLED <> Blink_15sek_Cross.Checked Then
            filechanged = True
        End If
        Enable_Blink15sek_CrossLED = Blink_15sek_Cross.Checked

    End Sub

    Private Sub umfang_direkt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles umfang_direkt.CheckedChanged
        ' CheckState converts to Boolean, so Checked and Indeterminate enable the field and
        ' Unchecked disables it.
        radumfang.Enabled = umfang_direkt.CheckState
    End Sub

    Private Sub berechne_radumfang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles berechne_radumfang.Click

        ' 2.54 turns the rim size from inches into centimetres, and the tyre term is width / 10 *
        ' aspect / 50. The sum times 3.14 / 100 is rounded to two decimals. Example: 17, 180 and
        ' 55 give (43.18 + 19.8) * 3.14 / 100 = 1.98.
        umfang = Math.Round((Felgendurchmesser.Value * 2.54 + (Reifenbreite.Value / 10 * Querschnitt.Value / 50)) * 3.14 / 100, 2)
        ' Below radumfang's minimum, the interval limit is set to round(umfang * 255).
        If umfang < radumfang.Minimum Then
            Intervall_Box.Maximum = Math.Round(umfang * 255)
        End If
        umfang = umfang + 1
        radumfang.Value = Math.Round(umfang - 1, 2)
    End Sub

    Private Sub ProgressionTable_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ProgressionTable.CellEnter
        ' Stores the cell that CellLeave and CellEndEdit use instead of their event arguments; X
        ' is the column and Y the row.
        cell = ProgressionTable.CurrentCellAddress
    End Sub

    ''' <summary>
    ''' Writes the stored value back so the cell shows any cap applied. Grid row Y maps to entry Y +
    ''' 1 because index 0 holds the counters.
    ''' </summary>
    Private Sub ProgressionTable_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ProgressionTable.CellEndEdit
        If Not cleared Then
            ' Mono raises CellEndEdit before CellLeave, so the typed value is taken into speed here.
            ProgressionTable_CellLeave(sender, e)
            ProgressionTable.Rows(cell.Y).Cells(cell.X).Value = speed(cell.X, cell.Y + 1)
        End If
    End Sub

    ''' <summary>
    ''' Copies the text being edited into speed. ReDim Preserve up to RowCount gives a newly added
    ''' row its entry, and speed(0,0) follows the row count. Val yields 0 for text that is not a
    ''' number.
    ''' </summary>
    Private Sub ProgressionTable_CellLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ProgressionTable.CellLeave

        If Not cleared Then
            ReDim Preserve speed(1, ProgressionTable.RowCount)
            speed(0, 0) = ProgressionTable.RowCount
            If speed(cell.X, cell.Y + 1) <> Val(ProgressionTable.Rows(cell.Y).Cells(cell.X).EditedFormattedValue) Then
                filechanged = True
            End If

            speed(cell.X, cell.Y + 1) = Val(ProgressionTable.Rows(cell.Y).Cells(cell.X).EditedFormattedValue)
            ' Percentages are capped at round(252 / Rad * 100) and every value at 255. Example:
            ' with Rad = 150, a typed 200 percent becomes 168 and a typed speed of 300 becomes
            ' 255.
            If cell.X = 1 And speed(cell.X, cell.Y + 1) > 252 / Rad * 100 Then
                speed(cell.X, cell.Y + 1) = Math.Round(252 / Rad * 100)
            End If
            If speed(cell.X, cell.Y + 1) > 255 Then
                speed(cell.X, cell.Y + 1) = 255
            End If
        End If

    End Sub

    ''' <summary>
    ''' Tidies the table when focus leaves the grid. It removes a trailing entry with speed 0, drops
    ''' duplicate speeds, sorts by speed and redraws the grid.
    ''' </summary>
    Private Sub ProgressionTable_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProgressionTable.Leave
        Dim n, i As Integer
        Dim vergleich_ok As Boolean
        vergleich_ok = True

        If speed(0, speed(0, 0)) = 0 Then
            speed(0, 0) = speed(0, 0) - 1
            ReDim Preserve speed(1, speed(0, 0))
        End If

        'Werte redundant sind, den 2 Eintrag auf einen Hohen Wert setzen, damit er 
        'beim nächsten Sortievorgang nach oben wandert und dann gelöscht wird

        speed(1, 0) = 0
        ' Later entries with the same speed get 300, above any allowed speed, so the sort moves
        ' them to the end and the trim loop removes them. The first occurrence keeps its
        ' percentage. Example: speeds 80, 50, 80 become 80, 50, 300, sort to 50, 80, 300 and trim
        ' to 50, 80.
        While speed(1, 0) < speed(0, 0)
            speed(1, 0) = speed(1, 0) + 1

            For n = speed(1, 0) + 1 To speed(0, 0)
                If speed(0, n) = speed(0, speed(1, 0)) Then
                    speed(0, n) = 300
                End If
            Next n
        End While
        ' Bubble sort on speed, with each percentage swapped alongside. speed(1,0) is the pass
        ' limit and shrinks by one each pass; the loop ends after a pass with no swap.
        speed(1, 0) = speed(0, 0) - 1
        While vergleich_ok And speed(1, 0) > 0
            vergleich_ok = False
            For n = 1 To speed(1, 0)
                If speed(0, n) > speed(0, n + 1) Then
                    i = speed(0, n)
                    speed(0, n) = speed(0, n + 1)
                    speed(0, n + 1) = i
                    i = speed(1, n)
                    speed(1, n) = speed(1, n + 1)
                    speed(1, n + 1) = i
                    vergleich_ok = True
                End If
            Next n
            speed(1, 0) = speed(1, 0) - 1
        End While

        While speed(0, speed(0, 0)) > 255
            speed(0, 0) = speed(0, 0) - 1
            ReDim Preserve speed(1, speed(0, 0))
        End While

        ' cleared mutes the cell handlers while the rows are rebuilt.
        cleared = True
        ProgressionTable.Rows.Clear()
        speed(1, 0) = 0

        While speed(1, 0) < speed(0, 0)
            speed(1, 0) = speed(1, 0) + 1
            ProgressionTable.Rows.Add()
            ProgressionTable.Rows(speed(1, 0) - 1).Cells(0).Value = speed(0, speed(1, 0))
            ProgressionTable.Rows(speed(1, 0) - 1).Cells(1).Value = speed(1, speed(1, 0))
        End While
        cleared = False
    End Sub

    Private Sub LinkLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        System.Diagnostics.Process.Start("http://www.oiler-project.example")
    End Sub

    Private Sub LinkLabel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        System.Diagnostics.Process.Start("http://forum.oiler-project.example")
    End Sub

    Sub New()
        ' speed starts with just its counter column, so the entry count reads 0 until a table is
        ' loaded.
        ReDim speed(1, 0)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Dim i As Integer
        ' Ensures 16 rows for hex positions 0 to F. Row 0 is test mode and rows 1 to 15 hold
        ' distances. The grid has no new-row placeholder, which would keep no values under Mono.
        If Hex_schalter.RowCount = 0 Then
            Hex_schalter.Rows.Add(16)
        End If
        For i = 0 To 15
            ' Column 0 gets the hex digit 0 to F and column 1 is cleared; row 0 is then labelled
            ' as test mode.
            Hex_schalter.Rows(i).Cells(0).Value = Hex(i)
            Hex_schalter.Rows(i).Cells(1).Value = ""
        Next
        Hex_schalter.Rows(0).Cells(1).Value = "Testmode"
        ' The three labels carry the help texts for the wheel, distance and progression settings.
        Label7.Text = _
                "Der ZendaTia benötigt Angaben über" + vbCr + _
                "den Radumfang und die Anzahl der" + vbCr + _
                "Tachoimpulse pro Radumdrehung," + vbCr + _
                "zur Ermittelung der Wegstrecken" + vbCr + _
                vbCr + vbCr + _
                "Der Radumfang kann entweder" + vbCr + _
                "aus den Reifendimensionen berechnet" + vbCr + _
                "oder direkt eingegeben werden." + vbCr + vbCr + vbCr + _
                "Tachoimpulse bei Verwendung des" + vbCr + _
                "Reedsensors auf 1 setzen"
        Label17.Text = _
                "Einstellung der Pumpentfernungen:" + vbCr + vbCr + _
                "Wegstrecke Hex1: die kürzester wählbare Entfernung" + vbCr + _
                "       der tatsächliche Weg (siehe Tabelle) kann davon abweichen, da er" + vbCr + _
                "       immer ein Vielfaches von ""Intervall HEX-Schalter"" betragen muß" + vbCr + vbCr + _
                "Intervall HEX-Schalter: Wegverlängerung zwischen den HEX-Werten" + vbCr + vbCr + _
                "%Weg Regenmode: Streckenlänge im Regen, in Prozent" + vbCr + _
                "      100% = keine Wegverkürzung im Regen" + vbCr + vbCr + _
                "%Weg Crossmode: Streckenlänge im Crossmode, in Prozent" + vbCr + _
                "      100% = keine Wegverkürzung im Crossmode"

        Label19.Text = _
                "Geschwindigkeitsabhängige Verkürzung der Pumpintervalle, um verstärktes Abschleudern von Öl bei höheren Geschwindigkeiten zu kompensieren" + _
                vbCr + vbCr + vbCr + _
                "Eine Tabellenzeile enthält in der ersten Spalte die Geschwindigkeit, welche überschritten werden muß, um den in der zweiten Spalte angegebenen Verkürzungwert zu aktivieren." + _
                vbCr + vbCr + _
                "Ist das gefahrene Tempo niedriger als die kleinste Geschwindigkeit in der Progressionstabelle, dann wird keine Wegverkürzung berechnet." + vbCr + vbCr + _
                "Die Angabe des Verkürzungswertes erfolgt nach dem gleichen Prinzip wie die Einstellung für Regen- und Crossmode: 100% = keine Wegverkürzung." + vbCr + vbCr + _
                "Es ist hier auch möglich, Wegverlängerungen zu konfigurieren, um z.B. bei besonders niedrigem Tempo das Ölintervall etwas auszudehnen. Die maximal mögliche Verlängerung ist abhängig vom ""Intervall HEX-Schalter"" (z.B. 150% bei Intervall 333m)." + _
                vbCr + vbCr + _
                "Um eine Zeile zu löschen, auf das Kästchen links von ihr klicken, und dann ""Entf"" drücken."

    End Sub

    Private Sub Intervall_Box_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Intervall_Box.Enter
        ' Selecting the first four characters lets typing replace the value shown.
        Intervall_Box.Select(0, 4)
    End Sub

    ''' <summary>
    ''' Recomputes the dependent limits when the interval changes. This happens only once a
    ''' configuration is loaded, and only when the rounded value differs from Intervall.
    ''' </summary>
    Private Sub Intervall_Box_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Intervall_Box.ValueChanged
        Dim n As Integer
        If fileopened <> 1 Then
            Exit Sub
        End If
        If Intervall <> Math.Round(Intervall_Box.Value) Then
            filechanged = True
            Intervall = Intervall_Box.Value
            ' Offset_box * 1000 is set against Intervall, giving a range from one interval to 240
            ' intervals, bounded at 0.1 and 20. Example: Intervall 300 gives 0.3 to 72, which is
            ' then capped to 20.
            Offset_box.Minimum = Math.Round(Intervall / 1000, 1)
            If Offset_box.Minimum < 0.1 Then
                Offset_box.Minimum = 0.1D
            End If
            Offset_box.Maximum = Math.Round(240 * Intervall / 1000, 1)
            If Offset_box.Maximum > 20 Then
                Offset_box.Maximum = 20
            End If
            ' Intervall may be at most 255 times radumfang (and at most 500), and at least
            ' Offset_box * 1000 / 240 (and at least 10). radumfang may not fall below Intervall /
            ' 255 (and at least 0.5).
            Intervall_Box.Maximum = Math.Round(255 * radumfang.Value)
            If Intervall_Box.Maximum > 500 Then
                Intervall_Box.Maximum = 500
            End If
            Intervall_Box.Minimum = Math.Round((Offset_box.Value * 1000 / 240))
            If Intervall_Box.Minimum < 10 Then
                Intervall_Box.Minimum = 10
            End If
            radumfang.Minimum = Math.Round(Intervall / 255, 2)
            If radumfang.Minimum < 0.5 Then
                radumfang.Minimum = 0.5D
            End If
            ' Rad is Intervall divided by the circumference. OffSet is set so that hex position 1
            ' lands at Offset_box * 1000. Example: Intervall 300, radumfang 2 and Offset_box 1.2
            ' give Rad = 150 and OffSet = 1200 / 300 - 1 = 3.
            Rad = Intervall / radumfang.Value
            OffSet = Offset_box.Value * 1000 / (radumfang.Value * Rad) - 1
            If OffSet > 240 Then OffSet = 240
            fill_progressiontable()
        End If

        updatelabel()
        ' A grid with only the test-mode row gets 15 more rows, so rows 1 to 15 exist for the
        ' distances below.
        If Hex_schalter.RowCount = 1 Then
            Hex_schalter.Rows.Add(15)
        End If
        For n = 1 To 15
            Hex_schalter.Rows(n).Cells(1).Value = Math.Round(((Intervall * (OffSet + n)) / 10)) * 10
            If show_correct_values.Checked Then
                Hex_schalter.Rows(n).Cells(1).Value = radumfang.Value * Rad * (OffSet + n)
            End If
        Next n

    End Sub

    Private Sub Offset_box_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Offset_box.Enter
        ' Same selection behaviour as the interval box, so typing replaces the value.
        Offset_box.Select(0, 4)

    End Sub

End Class
