Imports System.IO

Partial Public Class setup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads a firmware source chosen in the open dialog. Every control is locked, each setting is
    ''' looked up and its control unlocked when found, values are clamped or defaulted into the
    ''' boxes' ranges, and the whole text ends up in Inhalt for the save routine. fileopened takes
    ''' the dialog result as a number, so OK gives 1 and Cancel gives 2.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click 'Button "Load"
        'load file to variables and enable textboxes
        If fileopened = 1 Then 'code to protect from passing to here twice
            ' With a file already loaded, OK (1) reloads everything from the newly chosen file and
            ' replaces all current values.
            fileopened = OpenFileDialog1.ShowDialog() 'Show File dialog
            ' A cancelled reload would otherwise leave fileopened at 2 and mark the form as
            ' unloaded, although the previous configuration is still in place.
            If fileopened = DialogResult.Cancel Then
                ' 3 is neither dialog result, so the whole loading block is skipped, and the check
                ' at the end of this method turns it back into 1.
                fileopened = 3
            End If
        Else
            ' A cancel here leaves fileopened at 2, so nothing is loaded and the next click on
            ' Load takes this branch again.
            fileopened = OpenFileDialog1.ShowDialog() 'Show File dialog
            ' This runs only when no file was loaded before, so a loaded file keeps the checkbox
            ' state that radumfang.Enabled uses below.
            umfang_direkt.Checked = False 'in case of new file input, clear this checkbox !
        End If
        ' This runs even after a cancel, so the label shows whatever name the dialog still holds.
        ToolStripStatusLabel5.Text = OpenFileDialog1.FileName 'write name to taskbar
        ' Every box is disabled first and is enabled again only when its variable is found. A box
        ' that stays disabled makes the clamp section below use a fixed default and set
        ' filechanged.
        If fileopened = 1 Then
            ' Loading starts as unchanged. Any clamp or default further down sets it True again,
            ' so after a load it tells whether the values on screen differ from the file on disk.
            filechanged = False
            tacho.Enabled = False
            radumfang.Enabled = umfang_direkt.Checked
            ' The direct-circumference checkbox stays locked until Rad is found, and its Enabled
            ' state is later used to decide whether umfang can be taken from the file.
            umfang_direkt.Enabled = False
            Querschnitt.Enabled = False
            Felgendurchmesser.Enabled = False
            Reifenbreite.Enabled = False
            Offset_box.Enabled = False
            ReedDelay_box.Enabled = False
            Delay_automatic_box.Enabled = False
            rstrecke_box.Enabled = False
            tstrecke_box.Enabled = False
            pumpstoesse_box.Enabled = False
            ProgressionTable.Enabled = False
            NoSignal_box.Enabled = False
            NotIntervall_box.Enabled = False
            PumpCross_Box.Enabled = False
            WegCross_Box.Enabled = False
            PumpRegen_Box.Enabled = False
            WegRegen_Box.Enabled = False
            RegenDelay_box.Enabled = False
            PumpNormal_Box.Enabled = False
            PumpTest_box.Enabled = False
            PumpOn_Box.Enabled = False
            PumpOff_Box.Enabled = False
            PumpOn_Test_Box.Enabled = False
            PumpOff_Test_Box.Enabled = False
            Intervall_Box.Enabled = False
            Speedprogression.Enabled = False
            Reed_Delay_On.Enabled = False
            Reed_Delay_Off.Enabled = False
            AddRain.Enabled = False
            Blink_NotLauf.Enabled = False
            Notlauf_Dynamisch.Enabled = False
            Notlauf.Enabled = False
            LED_Test.Enabled = False
            BlinkRain_for_Cross.Enabled = False
            Blink_15sek_Cross.Enabled = False
            Blink_15sek_Regen.Enabled = False
            Blink_2sek_Cross.Enabled = False
            Blink_2sek_Regen.Enabled = False
            ' show_correct_values is unchecked and locked while loading, and it is unlocked again
            ' after reading whether or not any variable was found.
            show_correct_values.Enabled = False
            show_correct_values.Checked = False
            ' cleared is True only while the table rows are removed and the switches are reset,
            ' and it is False again before the first variable is read.
            cleared = True
            ' Rows from a previously loaded file are removed, so the table is rebuilt only from
            ' what this file contains.
            ProgressionTable.Rows.Clear()
            ' The switches are reset to False before reading, so values from a previously loaded
            ' file start from False here.
            Force_ReedDelay_Off = False
            Force_ReedDelay_On = False
            Enable_SpeedProgression = False
            Enable_ExtraOelen = False
            Add_Rain = False
            Enable_Notlauf = False
            Enable_BlinkNotlauf = False
            Enable_Notlauf_Dynamisch = False
            Enable_LED_Test = False
            Enable_BlinkRain_for_Cross = False
            Enable_Blink2sek_CrossLED = False
            Enable_Blink15sek_CrossLED = False
            Enable_Blink2sek_extRegenLED = False
            Enable_Blink15sek_extRegenLED = False
            cleared = False
            ' A missing variable only shows a warning and leaves its box disabled, and loading
            ' goes on with the rest.
            If lies_variable(OpenFileDialog1.FileName, ".equ tachopulse=", Tachopulse) = False Then
                ' Every lookup is given the file name. Inhalt still holds the previous text at
                ' this point and is replaced only at the end of this method.
                MessageBox.Show("Variable ""Tachopulse"" nicht gefunden," & ControlChars.Cr & "falsche Datei?")
            Else
                ' Only a found value unlocks tacho, and that Enabled state later selects clamping
                ' instead of the default of 1.
                tacho.Enabled = True
            End If
            If lies_variable(OpenFileDialog1.FileName, ".equ reeddelay=", ReedDelay) = False Then
                MessageBox.Show("Variable ""ReedDelay"" nicht gefunden," & ControlChars.Cr & "falsche Datei?")
            Else
                ' Reed_Delay_automatic is not in the lock list above, so when reeddelay is missing
                ' it keeps whatever state it had. It is checked again unconditionally further
                ' down.
                Reed_Delay_automatic.Enabled = True
                Reed_Delay_automatic.Checked = True
                ReedDelay_box.Enabled = True
            End If
            If lies_variable(OpenFileDialog1.FileName, ".equ delay_automatic=", Delay_automatic) = False Then
                MessageBox.Show("Variable ""Delay_automatic"" nicht gefunden," & ControlChars.Cr & "falsche Datei?")
            Else
                Delay_automatic_box.Enabled = True
            End If
            If lies_variable(OpenFileDialog1.FileName, ".equ intervall=", Intervall) = False Then
                MessageBox.Show("Variable ""Intervall"" nicht gefunden," & ControlChars.Cr & "falsche Datei?")
            Else
                Intervall_Box.Enabled = True
            End If
            ' Rad is needed to derive umfang, so when Rad is found all the wheel-size controls are
            ' unlocked together.
            If lies_variable(OpenFileDialog1.FileName, ".equ rad=", Rad) = False Then
                MessageBox.Show("Variable ""Rad"" nicht gefunden," & ControlChars.Cr & "falsche Datei?")
            Else
                Reifenbreite.Enabled = True
                Querschnitt.Enabled = True
                Felgendurchmesser.Enabled = True
                umfang_direkt.Enabled = True
                berechne_radumfang.Enabled = True
            End If
            If lies_variable(OpenFileDialog1.FileName, ".equ hex_offset=", OffSet) = False Then
                MessageBox.Show("Variable ""Hex_Offset"" nicht gefunden," & ControlChars.Cr & "falsche Datei?")
            Else
                Offset_box.Enabled = True
            End If
            If lies_variable(OpenFileDialog1.FileName, ".equ rstrecke=", RStrecke) = False Then
                MessageBox.Show("Variable ""RStrecke"" nicht gefunden," & ControlChars.Cr & "falsche Datei?")
            Else
                rstrecke_box.Enabled = True
            End If
            If lies_variable(OpenFileDialog1.FileName, ".equ tstrecke=", TStrecke) = False Then
                MessageBox.Show("Variable ""TStrecke"" nicht gefunden," & ControlChars.Cr & "falsche Datei?")
            Else
                tstrecke_box.Enabled = True
            End If
            If lies_variable(OpenFileDialog1.FileName, ".equ pumpstoesse=", Pumpstoesse) = False Then
                MessageBox.Show("Variable ""Pumpstoesse"" nicht gefunden," & ControlChars.Cr & "falsche Datei?")
            Else
                pumpstoesse_box.Enabled = True
            End If
            If lies_variable(OpenFileDialog1.FileName, ".equ nosignal=", NoSignal) = False Then
                MessageBox.Show("Variable ""NoSignal"" nicht gefunden," & ControlChars.Cr & "falsche Datei?")
            Else
                NoSignal_box.Enabled = True
            End If
            If lies_variable(OpenFileDialog1.FileName, ".equ notintervall=", NotIntervall) = False Then
                MessageBox.Show("Variable ""NotIntervall"" nicht gefunden," & ControlChars.Cr & "falsche Datei?")
            Else
                NotIntervall_box.Enabled = True
            End If
            If lies_variable(OpenFileDialog1.FileName, ".equ pumpcross=", PumpCross) = False Then
                MessageBox.Show("Variable ""PumpCross"" nicht gefunden," & ControlChars.Cr & "falsche Datei?")
            Else
                PumpCross_Box.Enabled = True
            End If
            If lies_variable(OpenFileDialog1.FileName, ".equ wegcross=", WegCross) = False Then
                MessageBox.Show("Variable ""WegCross"" nicht gefunden," & ControlChars.Cr & "falsche Datei?")
            Else
                WegCross_Box.Enabled = True
            End If
            If lies_variable(OpenFileDialog1.FileName, ".equ pumpnormal=", PumpNormal) = False Then
                MessageBox.Show("Variable ""Pumpnormal"" nicht gefunden," & ControlChars.Cr & "falsche Datei?")
            Else
                PumpNormal_Box.Enabled = True
            End If
            If lies_variable(OpenFileDialog1.FileName, ".equ wegregen=", WegRegen) = False Then
                MessageBox.Show("Variable ""WegRegen"" nicht gefunden," & ControlChars.Cr & "falsche Datei?")
            Else
                WegRegen_Box.Enabled = True
            End If
            If lies_variable(OpenFileDialog1.FileName, ".equ regendelay=", RegenDelay) = False Then
                MessageBox.Show("Variable ""RegenDelay"" nicht gefunden," & ControlChars.Cr & "falsche Datei?")
            Else
                RegenDelay_box.Enabled = True
            End If
            ' Unlike the other keys, this one contains capitals. The save routine uses the
            ' identical spelling, so both must change together.
            If lies_variable(OpenFileDialog1.FileName, ".equ PumpRegen=", PumpRegen) = False Then
                MessageBox.Show("Variable ""PumpRegen"" nicht gefunden," & ControlChars.Cr & "falsche Datei?")
            Else
                PumpRegen_Box.Enabled = True
            End If
            If lies_variable(OpenFileDialog1.FileName, ".equ pumptest=", PumpTest) = False Then
                MessageBox.Show("Variable ""PumpTest"" nicht gefunden," & ControlChars.Cr & "falsche Datei?")
            Else
                PumpTest_box.Enabled = True
            End If
            If lies_variable(OpenFileDialog1.FileName, ".equ pumpontest=", PumpOnTest) = False Then
                MessageBox.Show("Variable ""PumpOnTest"" nicht gefunden," & ControlChars.Cr & "falsche Datei?")
            Else
                PumpOn_Test_Box.Enabled = True
            End If
            If lies_variable(OpenFileDialog1.FileName, ".equ pumpofftest=", PumpOffTest) = False Then
                MessageBox.Show("Variable ""PumpOffTest"" nicht gefunden," & ControlChars.Cr & "falsche Datei?")
            Else
                PumpOff_Test_Box.Enabled = True
            End If
            If lies_variable(OpenFileDialog1.FileName, ".equ pumpon=", PumpOn) = False Then
                MessageBox.Show("Variable ""PumpOn"" nicht gefunden," & ControlChars.Cr & "falsche Datei?")
            Else
                PumpOn_Box.Enabled = True
            End If
            If lies_variable(OpenFileDialog1.FileName, ".equ pumpoff=", PumpOff) = False Then
                MessageBox.Show("Variable ""PumpOff"" nicht gefunden," & ControlChars.Cr & "falsche Datei?")
            Else
                PumpOff_Box.Enabled = True
            End If
            'read the following from define passes, option activated
            If lies_variable(OpenFileDialog1.FileName, "#define force_reeddelay_on(", Force_ReedDelay_On) = False Then
                ' A missing #define only warns. Its flag keeps the False set above, and unlike a
                ' missing number it does not set filechanged.
                MessageBox.Show("Variable ""Force_ReedDelay_On"" nicht gefunden," & ControlChars.Cr & "falsche Datei?")
            Else
                Reed_Delay_On.Enabled = True
            End If
            If lies_variable(OpenFileDialog1.FileName, "#define force_reeddelay_off(", Force_ReedDelay_Off) = False Then
                MessageBox.Show("Variable ""Force_ReedDelay_Off"" nicht gefunden," & ControlChars.Cr & "falsche Datei?")
            Else
                Reed_Delay_Off.Enabled = True
            End If
            If lies_variable(OpenFileDialog1.FileName, "#define enable_extraoelen(", Enable_ExtraOelen) = False Then
                MessageBox.Show("Variable ""Enable_ExtraOelen"" nicht gefunden," & ControlChars.Cr & "falsche Datei?")
            Else
                ' ExtraOelen is not in the lock list above, so it keeps its previous Enabled state
                ' when enable_extraoelen is missing.
                ExtraOelen.Enabled = True
            End If
            If lies_variable(OpenFileDialog1.FileName, "#define add_rain(", Add_Rain) = False Then
                MessageBox.Show("Variable ""Add_Rain"" nicht gefunden," & ControlChars.Cr & "falsche Datei?")
            Else
                AddRain.Enabled = True
            End If
            If lies_variable(OpenFileDialog1.FileName, "#define enable_speedprogression(", Enable_SpeedProgression) = False Then
                MessageBox.Show("Variable ""Enable_SpeedProgression"" nicht gefunden," & ControlChars.Cr & "falsche Datei?")
            Else
                Speedprogression.Enabled = True
            End If
            If lies_variable(OpenFileDialog1.FileName, "#define enable_blinknotlauf(", Enable_BlinkNotlauf) = False Then
                MessageBox.Show("Variable ""Enable_BlinkNotlauf"" nicht gefunden," & ControlChars.Cr & "falsche Datei?")
            Else
                Blink_NotLauf.Enabled = True
            End If
            If lies_variable(OpenFileDialog1.FileName, "#define enable_notlauf(", Enable_Notlauf) = False Then
                MessageBox.Show("Variable ""Enable_Notlauf"" nicht gefunden," & ControlChars.Cr & "falsche Datei?")
            Else
                Notlauf.Enabled = True
            End If
            If lies_variable(OpenFileDialog1.FileName, "#define enable_notlauf_dynamisch(", Enable_Notlauf_Dynamisch) = False Then
                MessageBox.Show("Variable ""Enable_Notlauf_Dynamisch"" nicht gefunden," & ControlChars.Cr & "falsche Datei?")
            Else
                Notlauf_Dynamisch.Enabled = True
            End If
            If lies_variable(OpenFileDialog1.FileName, "#define enable_led_test(", Enable_LED_Test) = False Then
                MessageBox.Show("Variable ""Enable_LED_Test"" nicht gefunden," & ControlChars.Cr & "falsche Datei?")
            Else
                LED_Test.Enabled = True
            End If
            If lies_variable(OpenFileDialog1.FileName, "#define enable_blinkrain_for_cross(", Enable_BlinkRain_for_Cross) = False Then
                MessageBox.Show("Variable ""Enable_BlinkRain_for_Cross"" nicht gefunden," & ControlChars.Cr & "falsche Datei?")
            Else
                BlinkRain_for_Cross.Enabled = True
            End If
            If lies_variable(OpenFileDialog1.FileName, "#define enable_blink2sek_extregenled(", Enable_Blink2sek_extRegenLED) = False Then
                MessageBox.Show("Variable ""Enable_Blink2sek_extRegenLED"" nicht gefunden," & ControlChars.Cr & "falsche Datei?")
            Else
                Blink_2sek_Regen.Enabled = True
            End If
            If lies_variable(OpenFileDialog1.FileName, "#define enable_blink15sek_extregenled(", Enable_Blink15sek_extRegenLED) = False Then
                MessageBox.Show("Variable ""Enable_Blink15sek_extRegenLED"" nicht gefunden," & ControlChars.Cr & "falsche Datei?")
            Else
                Blink_15sek_Regen.Enabled = True
            End If
            If lies_variable(OpenFileDialog1.FileName, "#define enable_blink2sek_crossled(", Enable_Blink2sek_CrossLED) = False Then
                MessageBox.Show("Variable ""Enable_Blink2sek_CrossLED"" nicht gefunden," & ControlChars.Cr & "falsche Datei?")
            Else
                Blink_2sek_Cross.Enabled = True
            End If
            If lies_variable(OpenFileDialog1.FileName, "#define enable_blink15sek_crossled(", Enable_Blink15sek_CrossLED) = False Then
                MessageBox.Show("Variable ""Enable_Blink15sek_CrossLED"" nicht gefunden," & ControlChars.Cr & "falsche Datei?")
            Else
                Blink_15sek_Cross.Enabled = True
            End If
            ' The progression table is read by a separate routine. A failure leaves the table
            ' locked, but fill_progressiontable still runs later.
            If lies_speedprogression(OpenFileDialog1.FileName) = False Then
                MessageBox.Show("Es ist ein Fehler beim Einlesen der Speedprogressions-Tabelle aufgetreten," & ControlChars.Cr & "falsche Datei?")
            Else
                ProgressionTable.Enabled = True
            End If
            ' This is unlocked whatever the outcome of the lookups above.
            show_correct_values.Enabled = True
            ' The lower limit keeps Rad = Intervall / umfang at or below 255. For example,
            ' Intervall 333 gives 333 / 255 + 0.01 = 1.3159, which rounds to 1.32 and gives a Rad
            ' of at most 252.
            radumfang.Minimum = Math.Round(Intervall / 255 + 0.01, 2)
            ' The upper limit is fixed at 10 and does not depend on any file value.
            radumfang.Maximum = 10
            ' umfang_direkt is enabled only when Rad was found, so umfang is taken from the file
            ' only if both Intervall and Rad are present. Otherwise it falls back to 1.98, or to
            ' the lower limit if that is higher.
            If Intervall_Box.Enabled And umfang_direkt.Enabled Then
                ' The value is rounded to 2 decimals to match the circumference box. For example,
                ' 333 / 168 = 1.982 gives 1.98.
                umfang = Math.Round((Intervall / Rad), 2)
                ' Clamping umfang marks the file changed, because Rad is recomputed from the
                ' clamped value and will then differ from the file.
                If radumfang.Minimum > umfang Then
                    umfang = radumfang.Minimum
                    filechanged = True
                End If
                If radumfang.Maximum < umfang Then
                    umfang = radumfang.Maximum
                    filechanged = True
                End If
            Else
                ' Without Intervall or Rad in the file, 1.98 is used. With Intervall 333 the
                ' minimum is 1.32, so 1.98 stands.
                umfang = 1.98
                If radumfang.Minimum > umfang Then umfang = radumfang.Minimum
                ' Unlike the clamps, this fallback always marks the file changed.
                filechanged = True
            End If
            ' umfang lies within radumfang's limits here, so this assignment cannot fall outside
            ' Minimum..Maximum.
            radumfang.Value = umfang
            ' These limits depend on radumfang.Value, so radumfang must be set first. For example,
            ' umfang 1.98 gives a minimum of Round(2.98) = 3 and a maximum of Round(503.9) = 504,
            ' which is then capped to 500.
            Intervall_Box.Minimum = Math.Round(radumfang.Value + 1)
            Intervall_Box.Maximum = Math.Round((255 * radumfang.Value) - 1)
            ' The interval is capped at 500 no matter how large the circumference is.
            If Intervall_Box.Maximum > 500 Then
                Intervall_Box.Maximum = 500
            End If

            ' Every value is clamped before it is assigned to its box, because NumericUpDown.Value
            ' throws when set outside Minimum..Maximum.
            If Intervall_Box.Enabled Then
                ' With umfang 1.98 the limits are 3 and 500. An Intervall of 333 passes unchanged,
                ' while 600 would become 500 and mark the file changed.
                If Intervall_Box.Minimum > Intervall Then
                    Intervall = Intervall_Box.Minimum
                    filechanged = True
                End If
                If Intervall_Box.Maximum < Intervall Then
                    Intervall = Intervall_Box.Maximum
                    filechanged = True
                End If
            Else
                ' This default is used when Intervall was missing from the file, and the file is
                ' marked changed so the default gets saved.
                Intervall = 333
                filechanged = True
            End If
            Intervall_Box.Value = Intervall
            ' Rad is recomputed from the clamped Intervall and umfang so that the saved Rad agrees
            ' with both. For example, 333 / 1.98 = 168.18 gives 168.
            Rad = CInt(Intervall / umfang)
            ' fileopened is 0 only while Offset_box's limits are being changed, and it is set back
            ' to 1 right after.
            fileopened = 0
            'calculate values for Offset min/max
            Offset_box.Minimum = Math.Round((radumfang.Value * Rad) / 1000, 1)
            Offset_box.Maximum = Math.Round((240 * radumfang.Value * Rad) / 1000, 1)
            fileopened = 1
            ' The cap is applied after fileopened is back at 1.
            If Offset_box.Maximum > 20 Then
                Offset_box.Maximum = 20
            End If
            ' The shown value is (OffSet + 1) * Rad * umfang / 1000. For OffSet 9 with Rad 168 and
            ' umfang 1.98 that is 3.3264, shown as 3.3.
            If Offset_box.Enabled Then
                ' The value is compared after rounding to one decimal, the same way it is shown,
                ' so a value that only differs by rounding is not counted as a change.
                If Offset_box.Minimum > (Math.Round(((OffSet + 1) * Rad * radumfang.Value) / 1000, 1)) Then
                    ' An out-of-range offset is set to the nearer limit directly on the box.
                    ' OffSet itself is recomputed from the box afterwards, so it follows the
                    ' clamped value.
                    Offset_box.Value = Offset_box.Minimum
                    filechanged = True
                ElseIf Offset_box.Maximum < (Math.Round(((OffSet + 1) * Rad * radumfang.Value) / 1000, 1)) Then
                    Offset_box.Value = Offset_box.Maximum
                    filechanged = True
                Else
                    Offset_box.Value = Math.Round(((OffSet + 1) * Rad * radumfang.Value) / 1000, 1)
                End If
            Else
                ' The default 3 is assigned directly to the box and is turned into a count by the
                ' conversion below.
                Offset_box.Value = 3
                filechanged = True
            End If
            ' This converts the shown offset back to the stored count, the inverse of the formula
            ' used above. For example, 3.3 * 1000 / 332.64 - 1 = 8.92 gives 9. The default 3 gives
            ' 8.02, which gives 8.
            OffSet = ((Offset_box.Value * 1000) / (radumfang.Value * Rad)) - 1
            ' tacho's limits are not changed in this method, so the clamp uses whatever range the
            ' box already has.
            If tacho.Enabled Then
                If tacho.Minimum > Tachopulse Then
                    Tachopulse = tacho.Minimum
                    filechanged = True
                ElseIf tacho.Maximum < Tachopulse Then
                    Tachopulse = tacho.Maximum
                    filechanged = True
                End If
            Else
                ' These defaults are used for missing variables, and each one sets filechanged so
                ' the user knows the file differs from what is on disk.
                Tachopulse = 1
                filechanged = True
            End If
            tacho.Value = Tachopulse
            If NoSignal_box.Enabled Then
                ' NoSignal is stored in quarter units and shown divided by 4. For example, the
                ' default 40 shows as 10. Clamping multiplies the box limit by 4 again.
                If NoSignal_box.Minimum > NoSignal / 4 Then
                    ' The field is set to four times the box limit, so dividing by 4 below gives
                    ' exactly that limit.
                    NoSignal = NoSignal_box.Minimum * 4
                    filechanged = True
                ElseIf NoSignal_box.Maximum < NoSignal / 4 Then
                    NoSignal = NoSignal_box.Maximum * 4
                    filechanged = True
                End If
            Else
                NoSignal = 40
                filechanged = True
            End If
            NoSignal_box.Value = NoSignal / 4
            If NotIntervall_box.Enabled Then
                ' NotIntervall uses the same quarter units as NoSignal. For example, the default 8
                ' shows as 2.
                If NotIntervall_box.Minimum > NotIntervall / 4 Then
                    NotIntervall = NotIntervall_box.Minimum * 4
                    filechanged = True
                ElseIf NotIntervall_box.Maximum < NotIntervall / 4 Then
                    NotIntervall = NotIntervall_box.Maximum * 4
                    filechanged = True
                End If
            Else
                NotIntervall = 8
                filechanged = True
            End If
            NotIntervall_box.Value = NotIntervall / 4

            ' RStrecke and TStrecke are clamped in the box's own units with no scaling, unlike
            ' NoSignal and NotIntervall.
            If rstrecke_box.Enabled Then
                If rstrecke_box.Minimum > RStrecke Then
                    RStrecke = rstrecke_box.Minimum
                    filechanged = True
                ElseIf rstrecke_box.Maximum < RStrecke Then
                    RStrecke = rstrecke_box.Maximum
                    filechanged = True
                End If
            Else
                ' When rstrecke is missing the default is 5. For tstrecke it is 1, and for
                ' pumpstoesse it is 4.
                RStrecke = 5
                filechanged = True
            End If
            rstrecke_box.Value = RStrecke

            If tstrecke_box.Enabled Then
                If tstrecke_box.Minimum > TStrecke Then
                    TStrecke = tstrecke_box.Minimum
                    filechanged = True
                ElseIf tstrecke_box.Maximum < TStrecke Then
                    TStrecke = tstrecke_box.Maximum
                    filechanged = True
                End If
            Else
                TStrecke = 1
                filechanged = True
            End If
            tstrecke_box.Value = TStrecke

            If pumpstoesse_box.Enabled Then
                If pumpstoesse_box.Minimum > Pumpstoesse Then
                    Pumpstoesse = pumpstoesse_box.Minimum
                    filechanged = True
                ElseIf pumpstoesse_box.Maximum < Pumpstoesse Then
                    Pumpstoesse = pumpstoesse_box.Maximum
                    filechanged = True
                End If
            Else
                Pumpstoesse = 4
                filechanged = True
            End If
            pumpstoesse_box.Value = Pumpstoesse

            ' From here on every numeric field repeats the same three steps. A found value is
            ' clamped to the box's existing limits, a missing one gets a fixed default, and then
            ' the box is assigned. Each default and each clamp sets filechanged.
            If WegRegen_Box.Enabled Then
                If WegRegen_Box.Minimum > WegRegen Then
                    WegRegen = WegRegen_Box.Minimum
                    filechanged = True
                ElseIf WegRegen_Box.Maximum < WegRegen Then
                    WegRegen = WegRegen_Box.Maximum
                    filechanged = True
                End If
            Else
                ' WegRegen and WegCross both default to 100 when missing.
                WegRegen = 100
                filechanged = True
            End If
            WegRegen_Box.Value = WegRegen
            If WegCross_Box.Enabled Then
                If WegCross_Box.Minimum > WegCross Then
                    WegCross = WegCross_Box.Minimum
                    filechanged = True
                ElseIf WegCross_Box.Maximum < WegCross Then
                    WegCross = WegCross_Box.Maximum
                    filechanged = True
                End If
            Else
                WegCross = 100
                filechanged = True
            End If
            WegCross_Box.Value = WegCross
            If PumpNormal_Box.Enabled Then
                If PumpNormal_Box.Minimum > PumpNormal Then
                    PumpNormal = PumpNormal_Box.Minimum
                    filechanged = True
                ElseIf PumpNormal_Box.Maximum < PumpNormal Then
                    PumpNormal = PumpNormal_Box.Maximum
                    filechanged = True
                End If
            Else
                ' PumpNormal and PumpRegen default to 1, and PumpCross defaults to 8.
                PumpNormal = 1
                filechanged = True
            End If
            PumpNormal_Box.Value = PumpNormal
            If PumpCross_Box.Enabled Then
                If PumpCross_Box.Minimum > PumpCross Then
                    PumpCross = PumpCross_Box.Minimum
                    filechanged = True
                ElseIf PumpCross_Box.Maximum < PumpCross Then
                    PumpCross = PumpCross_Box.Maximum
                    filechanged = True
                End If
            Else
                PumpCross = 8
                filechanged = True
            End If
            PumpCross_Box.Value = PumpCross
            If PumpRegen_Box.Enabled Then
                If PumpRegen_Box.Minimum > PumpRegen Then
                    PumpRegen = PumpRegen_Box.Minimum
                    filechanged = True
                ElseIf PumpRegen_Box.Maximum < PumpRegen Then
                    PumpRegen = PumpRegen_Box.Maximum
                    filechanged = True
                End If
            Else
                PumpRegen = 1
                filechanged = True
            End If
            PumpRegen_Box.Value = PumpRegen
            If PumpOn_Test_Box.Enabled Then
                If PumpOn_Test_Box.Minimum > PumpOnTest Then
                    PumpOnTest = PumpOn_Test_Box.Minimum
                    filechanged = True
                ElseIf PumpOn_Test_Box.Maximum < PumpOnTest Then
                    PumpOnTest = PumpOn_Test_Box.Maximum
                    filechanged = True
                End If
            Else
                ' The two pump test on and off times default to 50, while PumpTest, PumpOn and
                ' PumpOff default to 200.
                PumpOnTest = 50
                filechanged = True
            End If
            PumpOn_Test_Box.Value = PumpOnTest
            If PumpOff_Test_Box.Enabled Then
                If PumpOff_Test_Box.Minimum > PumpOffTest Then
                    PumpOffTest = PumpOff_Test_Box.Minimum
                    filechanged = True
                ElseIf PumpOff_Test_Box.Maximum < PumpOffTest Then
                    PumpOffTest = PumpOff_Test_Box.Maximum
                    filechanged = True
                End If
            Else
                PumpOffTest = 50
                filechanged = True
            End If
            PumpOff_Test_Box.Value = PumpOffTest
            If PumpTest_box.Enabled Then
                If PumpTest_box.Minimum > PumpTest Then
                    PumpTest = PumpTest_box.Minimum
                    filechanged = True
                ElseIf PumpTest_box.Maximum < PumpTest Then
                    PumpTest = PumpTest_box.Maximum
                    filechanged = True
                End If
            Else
                PumpTest = 200
                filechanged = True
            End If
            PumpTest_box.Value = PumpTest
            If PumpOn_Box.Enabled Then
                If PumpOn_Box.Minimum > PumpOn Then
                    PumpOn = PumpOn_Box.Minimum
                    filechanged = True
                ElseIf PumpOn_Box.Maximum < PumpOn Then
                    PumpOn = PumpOn_Box.Maximum
                    filechanged = True
                End If
            Else
                PumpOn = 200
                filechanged = True
            End If
            PumpOn_Box.Value = PumpOn
            If PumpOff_Box.Enabled Then
                If PumpOff_Box.Minimum > PumpOff Then
                    PumpOff = PumpOff_Box.Minimum
                    filechanged = True
                ElseIf PumpOff_Box.Maximum < PumpOff Then
                    PumpOff = PumpOff_Box.Maximum
                    filechanged = True
                End If
            Else
                PumpOff = 200
                filechanged = True
            End If
            PumpOff_Box.Value = PumpOff

            If RegenDelay_box.Enabled Then
                If RegenDelay_box.Minimum > RegenDelay Then
                    RegenDelay = RegenDelay_box.Minimum
                    filechanged = True
                ElseIf RegenDelay_box.Maximum < RegenDelay Then
                    RegenDelay = RegenDelay_box.Maximum
                    filechanged = True
                End If
            Else
                ' RegenDelay defaults to 2 when regendelay is missing.
                RegenDelay = 2
                filechanged = True
            End If
            RegenDelay_box.Value = RegenDelay

            ' ReedDelay_box is unlocked only when reeddelay was found. Otherwise the default 15 is
            ' shown in a locked box.
            If ReedDelay_box.Enabled Then
                If ReedDelay_box.Minimum > ReedDelay Then
                    ReedDelay = ReedDelay_box.Minimum
                    filechanged = True
                ElseIf ReedDelay_box.Maximum < ReedDelay Then
                    ReedDelay = ReedDelay_box.Maximum
                    filechanged = True
                End If
            Else
                ReedDelay = 15
                filechanged = True
            End If
            ReedDelay_box.Value = ReedDelay

            If Delay_automatic_box.Enabled Then
                If Delay_automatic_box.Minimum > Delay_automatic Then
                    Delay_automatic = Delay_automatic_box.Minimum
                    filechanged = True
                ElseIf Delay_automatic_box.Maximum < Delay_automatic Then
                    Delay_automatic = Delay_automatic_box.Maximum
                    filechanged = True
                End If
            Else
                ' Delay_automatic defaults to 1 when missing.
                Delay_automatic = 1
                filechanged = True
            End If
            Delay_automatic_box.Value = Delay_automatic

            ' The switches are copied to the checkboxes after all numbers are set. A switch whose
            ' #define was missing shows unchecked.
            Speedprogression.Checked = Enable_SpeedProgression
            Blink_NotLauf.Checked = Enable_BlinkNotlauf
            Notlauf_Dynamisch.Checked = Enable_Notlauf_Dynamisch
            ' The emergency interval can only be edited while dynamic emergency mode is off.
            NotIntervall_box.Enabled = Not Enable_Notlauf_Dynamisch
            ' Notlauf gets its Checked state before its handler is called below, so the handler
            ' sees the loaded state.
            Notlauf.Checked = Enable_Notlauf
            ' The handler is called directly because setting Checked to its current value raises
            ' no CheckedChanged event, and the dependent controls must be updated either way.
            Notlauf_CheckedChanged(Button2, Nothing)
            ' ExtraOelen gets its state before its handler runs, just as Notlauf does.
            ExtraOelen.Checked = Enable_ExtraOelen
            ' This is called directly for the same reason as Notlauf above.
            ExtraOelen_CheckedChanged(Button2, Nothing)
            LED_Test.Checked = Enable_LED_Test
            AddRain.Checked = Add_Rain
            ' Automatic reed delay is selected after every load, whatever was found in the file.
            Reed_Delay_automatic.Checked = True
            Reed_Delay_On.Checked = Force_ReedDelay_On
            Reed_Delay_Off.Checked = Force_ReedDelay_Off
            ' BlinkRain_for_Cross and the four LED blink switches each map one to one onto their
            ' checkboxes.
            BlinkRain_for_Cross.Checked = Enable_BlinkRain_for_Cross
            Blink_2sek_Cross.Checked = Enable_Blink2sek_CrossLED
            Blink_15sek_Cross.Checked = Enable_Blink15sek_CrossLED
            Blink_2sek_Regen.Checked = Enable_Blink2sek_extRegenLED
            Blink_15sek_Regen.Checked = Enable_Blink15sek_extRegenLED

            ' This must run after lies_speedprogression has read the table values.
            fill_progressiontable() 'fill the speedprogressiontable appropriately

            'set inhalt for later compare in save routine
            Dim sr As New StreamReader(OpenFileDialog1.FileName, System.Text.Encoding.Default)
            'write var Inhalt
            Inhalt = sr.ReadToEnd()
            'close the file
            sr.Close()
        End If
        ' Only a cancelled reload arrives here with 3. Restoring 1 keeps the previous
        ' configuration usable for saving, assembling and flashing, which all require fileopened
        ' to be 1.
        If fileopened = 3 Then
            fileopened = 1
        End If
    End Sub

End Class
