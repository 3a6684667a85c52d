' Handles the menu command that loads a configuration file. It shows an open dialog, then disables
' every setting control and resets every feature flag. It reads each ".equ" value and "#define"
' switch from the chosen file through lies_variable, and re-enables only the controls whose value
' was found. Next it derives the wheel circumference, the interval and the offset from one another
' in a fixed order, clamps every other value into its control's range, fills in defaults for
' missing values and sets filechanged whenever something was altered. Finally it syncs the
' checkboxes and the progression table and keeps the whole file text in Inhalt. The shared field
' fileopened holds the dialog result: 1 means a file is loaded, 3 marks a cancel while one was
' loaded, and 0 is set only while the Offset_box limits change.
Imports System.IO

Partial Public Class setup
	Inherits System.Windows.Forms.Form

	Private Sub KonfigurationLadenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KonfigurationLadenToolStripMenuItem.Click
		' DialogResult.OK is 1, so fileopened = 1 here means a configuration is already loaded.
		' Cancelling the dialog then turns Cancel (2) into 3. That skips the loading block, and
		' the final line turns 3 back into 1, so the earlier configuration stays active.
		If fileopened = 1 Then
			fileopened = OpenFileDialog1.ShowDialog
			If fileopened = DialogResult.Cancel Then
				fileopened = 3
			End If
		Else
			' With nothing loaded yet, the raw dialog result is kept: OK (1) loads the file, while
			' Cancel (2) matches neither the load block nor the final restore. A fresh load also
			' starts with direct circumference entry unchecked.
			fileopened = OpenFileDialog1.ShowDialog
			umfang_direkt.Checked = False
		End If
		' The status bar shows the dialog's file name before the result is checked.
		ToolStripStatusLabel5.Text = OpenFileDialog1.FileName
		If fileopened = 1 Then
			' Every control is disabled before reading, and only a successful read re-enables it.
			' Later, a control that is still disabled marks its value as missing, and that value
			' gets a default.
			filechanged = False
			tacho.Enabled = False
			' radumfang follows the direct-entry checkbox instead of being disabled outright.
			radumfang.Enabled = umfang_direkt.Checked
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
			show_correct_values.Enabled = False
			show_correct_values.Checked = False
			' cleared is True only while the progression table is emptied and the switch flags are
			' reset.
			cleared = True
			ProgressionTable.Rows.Clear()
			' Each switch starts False for this file instead of keeping the state of a previously
			' loaded file.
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

			'Werte aus Datei Lesen....
			If lies_variable(OpenFileDialog1.FileName, ".equ tachopulse=", Tachopulse) = False Then
				' lies_variable returns False when the key is not in the file. The message is
				' shown, reading goes on with the next key, and the matching control stays
				' disabled.
				MessageBox.Show("Variable ""Tachopulse"" nicht gefunden," + vbCr + "falsche Datei?")
			Else
				tacho.Enabled = True
			End If

			If lies_variable(OpenFileDialog1.FileName, ".equ reeddelay=", ReedDelay) = False Then
				MessageBox.Show("Variable ""ReedDelay"" nicht gefunden," + vbCr + "falsche Datei?")
			Else
				' A found ReedDelay also enables and checks the automatic reed-delay option
				' alongside its numeric box.
				Reed_Delay_automatic.Enabled = True
				Reed_Delay_automatic.Checked = True
				ReedDelay_box.Enabled = True
			End If

			If lies_variable(OpenFileDialog1.FileName, ".equ delay_automatic=", Delay_automatic) = False Then
				MessageBox.Show("Variable ""Delay_automatic"" nicht gefunden," + vbCr + "falsche Datei?")
			Else
				Delay_automatic_box.Enabled = True
			End If

			If lies_variable(OpenFileDialog1.FileName, ".equ intervall=", Intervall) = False Then
				MessageBox.Show("Variable ""Intervall"" nicht gefunden," + vbCr + "falsche Datei?")
			Else
				Intervall_Box.Enabled = True
			End If

			If lies_variable(OpenFileDialog1.FileName, ".equ rad=", Rad) = False Then
				MessageBox.Show("Variable ""Rad"" nicht gefunden," + vbCr + "falsche Datei?")
			Else
				' A found Rad enables the tire-size inputs and direct circumference entry. The
				' circumference calculation further down depends on umfang_direkt being enabled
				' here.
				Reifenbreite.Enabled = True
				Querschnitt.Enabled = True
				Felgendurchmesser.Enabled = True
				umfang_direkt.Enabled = True
				berechne_radumfang.Enabled = True
			End If

			' The offset is stored in the file under the key hex_offset and is converted to a
			' display value further down.
			If lies_variable(OpenFileDialog1.FileName, ".equ hex_offset=", OffSet) = False Then
				MessageBox.Show("Variable ""Hex_Offset"" nicht gefunden," + vbCr + "falsche Datei?")
			Else
				Offset_box.Enabled = True
			End If

			If lies_variable(OpenFileDialog1.FileName, ".equ rstrecke=", RStrecke) = False Then
				MessageBox.Show("Variable ""RStrecke"" nicht gefunden," + vbCr + "falsche Datei?")
			Else
				rstrecke_box.Enabled = True
			End If

			If lies_variable(OpenFileDialog1.FileName, ".equ tstrecke=", TStrecke) = False Then
				MessageBox.Show("Variable ""TStrecke"" nicht gefunden," + vbCr + "falsche Datei?")
			Else
				tstrecke_box.Enabled = True
			End If

			If lies_variable(OpenFileDialog1.FileName, ".equ pumpstoesse=", Pumpstoesse) = False Then
				MessageBox.Show("Variable ""Pumpstoesse"" nicht gefunden," + vbCr + "falsche Datei?")
			Else
				pumpstoesse_box.Enabled = True
			End If

			If lies_variable(OpenFileDialog1.FileName, ".equ nosignal=", NoSignal) = False Then
				MessageBox.Show("Variable ""NoSignal"" nicht gefunden," + vbCr + "falsche Datei?")
			Else
				NoSignal_box.Enabled = True
			End If

			If lies_variable(OpenFileDialog1.FileName, ".equ notintervall=", NotIntervall) = False Then
				MessageBox.Show("Variable ""NotIntervall"" nicht gefunden," + vbCr + "falsche Datei?")
			Else
				NotIntervall_box.Enabled = True
			End If

			If lies_variable(OpenFileDialog1.FileName, ".equ pumpcross=", PumpCross) = False Then
				MessageBox.Show("Variable ""PumpCross"" nicht gefunden," + vbCr + "falsche Datei?")
			Else
				PumpCross_Box.Enabled = True
			End If

			If lies_variable(OpenFileDialog1.FileName, ".equ wegcross=", WegCross) = False Then
				MessageBox.Show("Variable ""WegCross"" nicht gefunden," + vbCr + "falsche Datei?")
			Else
				WegCross_Box.Enabled = True
			End If

			If lies_variable(OpenFileDialog1.FileName, ".equ pumpnormal=", PumpNormal) = False Then
				MessageBox.Show("Variable ""Pumpnormal"" nicht gefunden," + vbCr + "falsche Datei?")
			Else
				PumpNormal_Box.Enabled = True
			End If

			If lies_variable(OpenFileDialog1.FileName, ".equ wegregen=", WegRegen) = False Then
				MessageBox.Show("Variable ""WegRegen"" nicht gefunden," + vbCr + "falsche Datei?")
			Else
				WegRegen_Box.Enabled = True
			End If

			If lies_variable(OpenFileDialog1.FileName, ".equ regendelay=", RegenDelay) = False Then
				MessageBox.Show("Variable ""RegenDelay"" nicht gefunden," + vbCr + "falsche Datei?")
			Else
				RegenDelay_box.Enabled = True
			End If

			If lies_variable(OpenFileDialog1.FileName, ".equ PumpRegen=", PumpRegen) = False Then
				MessageBox.Show("Variable ""PumpRegen"" nicht gefunden," + vbCr + "falsche Datei?")
			Else
				PumpRegen_Box.Enabled = True
			End If

			If lies_variable(OpenFileDialog1.FileName, ".equ pumptest=", PumpTest) = False Then
				MessageBox.Show("Variable ""PumpTest"" nicht gefunden," + vbCr + "falsche Datei?")
			Else
				PumpTest_box.Enabled = True
			End If

			If lies_variable(OpenFileDialog1.FileName, ".equ pumpontest=", PumpOnTest) = False Then
				MessageBox.Show("Variable ""PumpOnTest"" nicht gefunden," + vbCr + "falsche Datei?")
			Else
				PumpOn_Test_Box.Enabled = True
			End If

			If lies_variable(OpenFileDialog1.FileName, ".equ pumpofftest=", PumpOffTest) = False Then
				MessageBox.Show("Variable ""PumpOffTest"" nicht gefunden," + vbCr + "falsche Datei?")
			Else
				PumpOff_Test_Box.Enabled = True
			End If

			If lies_variable(OpenFileDialog1.FileName, ".equ pumpon=", PumpOn) = False Then
				MessageBox.Show("Variable ""PumpOn"" nicht gefunden," + vbCr + "falsche Datei?")
			Else
				PumpOn_Box.Enabled = True
			End If

			If lies_variable(OpenFileDialog1.FileName, ".equ pumpoff=", PumpOff) = False Then
				MessageBox.Show("Variable ""PumpOff"" nicht gefunden," + vbCr + "falsche Datei?")
			Else
				PumpOff_Box.Enabled = True
			End If

			' For the switches, the search text runs up to the macro's opening parenthesis, and
			' the Boolean fields receive the value.
			If lies_variable(OpenFileDialog1.FileName, "#define force_reeddelay_on(", Force_ReedDelay_On) = False Then
				MessageBox.Show("Variable ""Force_ReedDelay_On"" nicht gefunden," + vbCr + "falsche Datei?")
			Else
				Reed_Delay_On.Enabled = True
			End If

			If lies_variable(OpenFileDialog1.FileName, "#define force_reeddelay_off(", Force_ReedDelay_Off) = False Then
				MessageBox.Show("Variable ""Force_ReedDelay_Off"" nicht gefunden," + vbCr + "falsche Datei?")
			Else
				Reed_Delay_Off.Enabled = True
			End If

			If lies_variable(OpenFileDialog1.FileName, "#define enable_extraoelen(", Enable_ExtraOelen) = False Then
				MessageBox.Show("Variable ""Enable_ExtraOelen"" nicht gefunden," + vbCr + "falsche Datei?")
			Else
				ExtraOelen.Enabled = True

			End If

			If lies_variable(OpenFileDialog1.FileName, "#define add_rain(", Add_Rain) = False Then
				MessageBox.Show("Variable ""Add_Rain"" nicht gefunden," + vbCr + "falsche Datei?")
			Else
				AddRain.Enabled = True
			End If

			If lies_variable(OpenFileDialog1.FileName, "#define enable_speedprogression(", Enable_SpeedProgression) = False Then
				MessageBox.Show("Variable ""Enable_SpeedProgression"" nicht gefunden," + vbCr + "falsche Datei?")
			Else
				Speedprogression.Enabled = True
			End If

			If lies_variable(OpenFileDialog1.FileName, "#define enable_blinknotlauf(", Enable_BlinkNotlauf) = False Then
				MessageBox.Show("Variable ""Enable_BlinkNotlauf"" nicht gefunden," + vbCr + "falsche Datei?")
			Else
				Blink_NotLauf.Enabled = True

			End If

			If lies_variable(OpenFileDialog1.FileName, "#define enable_notlauf(", Enable_Notlauf) = False Then
				MessageBox.Show("Variable ""Enable_Notlauf"" nicht gefunden," + vbCr + "falsche Datei?")
			Else
				Notlauf.Enabled = True
			End If

			If lies_variable(OpenFileDialog1.FileName, "#define enable_notlauf_dynamisch(", Enable_Notlauf_Dynamisch) = False Then
				MessageBox.Show("Variable ""Enable_Notlauf_Dynamisch"" nicht gefunden," + vbCr + "falsche Datei?")
			Else
				Notlauf_Dynamisch.Enabled = True

			End If

			If lies_variable(OpenFileDialog1.FileName, "#define enable_led_test(", Enable_LED_Test) = False Then
				MessageBox.Show("Variable ""Enable_LED_Test"" nicht gefunden," + vbCr + "falsche Datei?")
			Else
				LED_Test.Enabled = True
			End If

			If lies_variable(OpenFileDialog1.FileName, "#define enable_blinkrain_for_cross(", Enable_BlinkRain_for_Cross) = False Then
				MessageBox.Show("Variable ""Enable_BlinkRain_for_Cross"" nicht gefunden," + vbCr + "falsche Datei?")
			Else
				BlinkRain_for_Cross.Enabled = True
			End If

			If lies_variable(OpenFileDialog1.FileName, "#define enable_blink2sek_extregenled(", Enable_Blink2sek_extRegenLED) = False Then
				MessageBox.Show("Variable ""Enable_Blink2sek_extRegenLED"" nicht gefunden," + vbCr + "falsche Datei?")
			Else
				Blink_2sek_Regen.Enabled = True
			End If

			If lies_variable(OpenFileDialog1.FileName, "#define enable_blink15sek_extregenled(", Enable_Blink15sek_extRegenLED) = False Then
				MessageBox.Show("Variable ""Enable_Blink15sek_extRegenLED"" nicht gefunden," + vbCr + "falsche Datei?")
			Else
				Blink_15sek_Regen.Enabled = True
			End If

			If lies_variable(OpenFileDialog1.FileName, "#define enable_blink2sek_crossled(", Enable_Blink2sek_CrossLED) = False Then
				MessageBox.Show("Variable ""Enable_Blink2sek_CrossLED"" nicht gefunden," + vbCr + "falsche Datei?")
			Else
				Blink_2sek_Cross.Enabled = True
			End If

			If lies_variable(OpenFileDialog1.FileName, "#define enable_blink15sek_crossled(", Enable_Blink15sek_CrossLED) = False Then
				MessageBox.Show("Variable ""Enable_Blink15sek_CrossLED"" nicht gefunden," + vbCr + "falsche Datei?")
			Else
				Blink_15sek_Cross.Enabled = True
			End If

			' The speed progression table is read by a separate routine. Only its success enables
			' the table control, which is filled from the read data near the end.
			If lies_speedprogression(OpenFileDialog1.FileName) = False Then
				MessageBox.Show("Es ist ein Fehler beim Einlesen der Speedprogressions-Tabelle aufgetreten," + vbCr + "falsche Datei?")
			Else
				ProgressionTable.Enabled = True
			End If
			' The option is enabled whether or not the table was read.
			show_correct_values.Enabled = True

			' The lower limit of the circumference keeps Rad = Intervall / umfang below 255. For
			' example, Intervall 333 gives 333/255 + 0.01 = 1.3159, which rounds to 1.32, and
			' 333/1.32 is about 252.
			radumfang.Minimum = Math.Round(Intervall / 255 + 0.01, 2)
			radumfang.Maximum = 10
			' This needs both Intervall and Rad from the file, because umfang_direkt is only
			' enabled when Rad was found. And evaluates both sides, which is harmless here.
			If Intervall_Box.Enabled = True And umfang_direkt.Enabled = True Then
				' The circumference comes from interval and count. For example, 333/168 = 1.982,
				' which rounds to 1.98. A value outside the range is pulled in, and the change is
				' flagged.
				umfang = Math.Round(Intervall / Rad, 2)
				If radumfang.Minimum > umfang Then
					umfang = radumfang.Minimum
					filechanged = True
				End If
				If radumfang.Maximum < umfang Then
					umfang = radumfang.Maximum
					filechanged = True
				End If
			Else
				' Default circumference when Intervall or Rad is missing, or the lower limit if higher.
				umfang = 1.98
				' The default still respects the lower limit. For example, Intervall 600 gives
				' 600/255 + 0.01 = 2.363, which rounds to 2.36 and replaces 1.98.
				If radumfang.Minimum > umfang Then umfang = radumfang.Minimum
				filechanged = True
			End If
			' umfang was kept inside Minimum and Maximum above, so setting Value here stays within
			' the control's range.
			radumfang.Value = umfang

			Intervall_Box.Minimum = Math.Round(radumfang.Value + 1)
			Intervall_Box.Maximum = Math.Round(radumfang.Value * 255 - 1)
			If Intervall_Box.Maximum > 500 Then Intervall_Box.Maximum = 500
			If Intervall_Box.Enabled = True Then
				If Intervall_Box.Minimum > Intervall Then
					Intervall = Intervall_Box.Minimum
					filechanged = True
				End If
				If Intervall_Box.Maximum < Intervall Then 'Original Intervall wurde nicht gefunden, aber Begrenzung in File?
					Intervall = Intervall_Box.Maximum
					filechanged = True
				End If
			Else 'Intervall nicht gefunden
				' A missing interval falls back to 333 and is not checked against the limits just
				' computed.
				Intervall = 333
				filechanged = True
			End If
			Intervall_Box.Value = Intervall

			' Rad is rebuilt from the clamped interval and circumference, so all three values
			' agree. For example, 333/1.98 = 168.18, and CInt rounds that to 168.
			Rad = CInt(Intervall / umfang)

			' fileopened is 0 only during these two limit assignments. Any code that tests for
			' fileopened = 1 sees no loaded file while Offset_box's range changes.
			fileopened = 0
			' The displayed offset is (OffSet + 1) * Rad * umfang / 1000. The range covers 1 to
			' 240 steps. With Rad 168 and umfang 1.98, the minimum is 0.33264 (rounded to 0.3) and
			' the maximum is 79.8, which is capped at 20.
			Offset_box.Minimum = Math.Round(radumfang.Value * Rad / 1000, 1)
			Offset_box.Maximum = Math.Round(240 * radumfang.Value * Rad / 1000, 1)
			fileopened = 1
			If Offset_box.Maximum > 20 Then
				Offset_box.Maximum = 20
			End If
			If Offset_box.Enabled = True Then
				' The file value is converted to display units before the range check. For
				' example, OffSet 9 gives 10 * 168 * 1.98 / 1000 = 3.3264, which rounds to 3.3.
				If Offset_box.Minimum > Math.Round(((OffSet + 1) * Rad) * radumfang.Value / 1000, 1) Then
					Offset_box.Value = Offset_box.Minimum
					filechanged = True
				ElseIf Offset_box.Maximum < Math.Round(((OffSet + 1) * Rad) * radumfang.Value / 1000, 1) Then
					Offset_box.Value = Offset_box.Maximum
					filechanged = True
				Else    '(OffSet)_from_File*Distance_Config between Magneten + 1 > 0 and OffSet_from_File*Distance_config between Magneten +1 < 0.9999
					Offset_box.Value = Math.Round(((OffSet + 1) * Rad) * radumfang.Value / 1000, 1)
				End If
			Else
				' A missing offset shows 3, which is then converted back below.
				Offset_box.Value = 3
				filechanged = True
			End If

			' OffSet is recomputed from the displayed value, so it matches what the box shows
			' rather than the raw file value. For example, 3.3 gives 3300 / 332.64 − 1 ≈ 8.92
			' before conversion to OffSet's type.
			OffSet = ((Offset_box.Value * 1000) / (radumfang.Value * Rad)) - 1	'Offset now after checkup min and max for setting box (without exact calculation boxes two setting arrangements could make same HEX Offset In File, changing of radumfang.Value get same Magnets from original File Offset value)

			' From here on each value follows the same pattern. A value read from the file is
			' clamped into its control's range, a missing value gets a fixed default, and either
			' adjustment sets filechanged so the loaded data counts as modified.
			If tacho.Enabled = True Then
				If tacho.Minimum > Tachopulse Then
					Tachopulse = tacho.Minimum
					filechanged = True
				ElseIf tacho.Maximum < Tachopulse Then 'Original Tachopulse wurde nicht gefunden, aber Begrenzung in File?
					Tachopulse = tacho.Maximum
					filechanged = True
				End If
			Else 'Tachopulse nicht gefunden
				Tachopulse = 1
				filechanged = True
			End If
			tacho.Value = Tachopulse

			If NoSignal_box.Enabled = True Then
				' NoSignal is stored in the file at four times the displayed value, so the
				' comparison and the box use NoSignal / 4. For example, a stored 40 shows as 10.
				If NoSignal_box.Minimum > NoSignal / 4 Then
					NoSignal = NoSignal_box.Minimum * 4
					filechanged = True
				ElseIf NoSignal_box.Maximum < NoSignal / 4 Then 'Original NoSignal wurde nicht gefunden, aber Begrenzung in File?
					NoSignal = NoSignal_box.Maximum * 4
					filechanged = True
				End If
			Else 'NoSignal nicht gefunden
				' The default 40 shows as 10 in the box.
				NoSignal = 40
				filechanged = True
			End If
			NoSignal_box.Value = NoSignal / 4

			' NotIntervall uses the same factor of 4. The default 8 shows as 2.
			If NotIntervall_box.Enabled = True Then
				If NotIntervall_box.Minimum > NotIntervall / 4 Then
					NotIntervall = NotIntervall_box.Minimum * 4
					filechanged = True
				ElseIf NotIntervall_box.Maximum < NotIntervall / 4 Then 'Original NotIntervall wurde nicht gefunden, aber Begrenzung in File?
					NotIntervall = NotIntervall_box.Maximum * 4
					filechanged = True
				End If
			Else 'NotIntervall nicht gefunden
				NotIntervall = 8
				filechanged = True
			End If
			NotIntervall_box.Value = NotIntervall / 4

			If rstrecke_box.Enabled = True Then
				If rstrecke_box.Minimum > RStrecke Then
					RStrecke = rstrecke_box.Minimum
					filechanged = True
				ElseIf rstrecke_box.Maximum < RStrecke Then 'Original RStrecke wurde nicht gefunden, aber Begrenzung in File?
					RStrecke = rstrecke_box.Maximum
					filechanged = True
				End If
			Else 'RStrecke nicht gefunden
				' The default for RStrecke is 5, and TStrecke below defaults to 1.
				RStrecke = 5
				filechanged = True
			End If
			rstrecke_box.Value = RStrecke

			If tstrecke_box.Enabled = True Then
				If tstrecke_box.Minimum > TStrecke Then
					TStrecke = tstrecke_box.Minimum
					filechanged = True
				ElseIf tstrecke_box.Maximum < TStrecke Then 'Original TStrecke wurde nicht gefunden, aber Begrenzung in File?
					TStrecke = tstrecke_box.Maximum
					filechanged = True
				End If
			Else 'TStrecke nicht gefunden
				TStrecke = 1
				filechanged = True
			End If
			tstrecke_box.Value = TStrecke

			' Pump strokes default to 4 when the key is missing.
			If pumpstoesse_box.Enabled = True Then
				If pumpstoesse_box.Minimum > Pumpstoesse Then
					Pumpstoesse = pumpstoesse_box.Minimum
					filechanged = True
				ElseIf pumpstoesse_box.Maximum < Pumpstoesse Then 'Original Pumpstoesse wurde nicht gefunden, aber Begrenzung in File?
					Pumpstoesse = pumpstoesse_box.Maximum
					filechanged = True
				End If
			Else 'Pumpstoesse nicht gefunden
				Pumpstoesse = 4
				filechanged = True
			End If
			pumpstoesse_box.Value = Pumpstoesse

			' Both distance values, WegRegen and WegCross, default to 100.
			If WegRegen_Box.Enabled = True Then
				If WegRegen_Box.Minimum > WegRegen Then
					WegRegen = WegRegen_Box.Minimum
					filechanged = True
				ElseIf WegRegen_Box.Maximum < WegRegen Then 'Original WegRegen wurde nicht gefunden, aber Begrenzung in File?
					WegRegen = WegRegen_Box.Maximum
					filechanged = True
				End If
			Else 'WegRegen nicht gefunden
				WegRegen = 100
				filechanged = True
			End If
			WegRegen_Box.Value = WegRegen

			If WegCross_Box.Enabled = True Then
				If WegCross_Box.Minimum > WegCross Then
					WegCross = WegCross_Box.Minimum
					filechanged = True
				ElseIf WegCross_Box.Maximum < WegCross Then 'Original WegCross wurde nicht gefunden, aber Begrenzung in File?
					WegCross = WegCross_Box.Maximum
					filechanged = True
				End If
			Else 'WegCross nicht gefunden
				WegCross = 100
				filechanged = True
			End If
			WegCross_Box.Value = WegCross

			' The pump counts for normal, cross and rain modes default to 1, 8 and 1.
			If PumpNormal_Box.Enabled = True Then
				If PumpNormal_Box.Minimum > PumpNormal Then
					PumpNormal = PumpNormal_Box.Minimum
					filechanged = True
				ElseIf PumpNormal_Box.Maximum < PumpNormal Then 'Original PumpNormal wurde nicht gefunden, aber Begrenzung in File?
					PumpNormal = PumpNormal_Box.Maximum
					filechanged = True
				End If
			Else 'PumpNormal nicht gefunden
				PumpNormal = 1
				filechanged = True
			End If
			PumpNormal_Box.Value = PumpNormal

			If PumpCross_Box.Enabled = True Then
				If PumpCross_Box.Minimum > PumpCross Then
					PumpCross = PumpCross_Box.Minimum
					filechanged = True
				ElseIf PumpCross_Box.Maximum < PumpCross Then 'Original PumpCross wurde nicht gefunden, aber Begrenzung in File?
					PumpCross = PumpCross_Box.Maximum
					filechanged = True
				End If
			Else 'PumpCross nicht gefunden
				PumpCross = 8
				filechanged = True
			End If
			PumpCross_Box.Value = PumpCross

			If PumpRegen_Box.Enabled = True Then
				If PumpRegen_Box.Minimum > PumpRegen Then
					PumpRegen = PumpRegen_Box.Minimum
					filechanged = True
				ElseIf PumpRegen_Box.Maximum < PumpRegen Then 'Original PumpRegen wurde nicht gefunden, aber Begrenzung in File?
					PumpRegen = PumpRegen_Box.Maximum
					filechanged = True
				End If
			Else 'PumpRegen nicht gefunden
				PumpRegen = 1
				filechanged = True
			End If
			PumpRegen_Box.Value = PumpRegen

			' The test on and off times both default to 50, while the test, on and off values
			' below default to 200.
			If PumpOn_Test_Box.Enabled = True Then
				If PumpOn_Test_Box.Minimum > PumpOnTest Then
					PumpOnTest = PumpOn_Test_Box.Minimum
					filechanged = True
				ElseIf PumpOn_Test_Box.Maximum < PumpOnTest Then 'Original PumpOnTest wurde nicht gefunden, aber Begrenzung in File?
					PumpOnTest = PumpOn_Test_Box.Maximum
					filechanged = True
				End If
			Else 'PumpOnTest nicht gefunden
				PumpOnTest = 50
				filechanged = True
			End If
			PumpOn_Test_Box.Value = PumpOnTest

			If PumpOff_Test_Box.Enabled = True Then
				If PumpOff_Test_Box.Minimum > PumpOffTest Then
					PumpOffTest = PumpOff_Test_Box.Minimum
					filechanged = True
				ElseIf PumpOff_Test_Box.Maximum < PumpOffTest Then 'Original PumpOffTest wurde nicht gefunden, aber Begrenzung in File?
					PumpOffTest = PumpOff_Test_Box.Maximum
					filechanged = True
				End If
			Else 'PumpOffTest nicht gefunden
				PumpOffTest = 50
				filechanged = True
			End If
			PumpOff_Test_Box.Value = PumpOffTest

			If PumpTest_box.Enabled = True Then
				If PumpTest_box.Minimum > PumpTest Then
					PumpTest = PumpTest_box.Minimum
					filechanged = True
				ElseIf PumpTest_box.Maximum < PumpTest Then 'Original PumpTest wurde nicht gefunden, aber Begrenzung in File?
					PumpTest = PumpTest_box.Maximum
					filechanged = True
				End If
			Else 'PumpTest nicht gefunden
				PumpTest = 200
				filechanged = True
			End If
			PumpTest_box.Value = PumpTest

			If PumpOn_Box.Enabled = True Then
				If PumpOn_Box.Minimum > PumpOn Then
					PumpOn = PumpOn_Box.Minimum
					filechanged = True
				ElseIf PumpOn_Box.Maximum < PumpOn Then 'Original PumpOn wurde nicht gefunden, aber Begrenzung in File?
					PumpOn = PumpOn_Box.Maximum
					filechanged = True
				End If
			Else 'PumpOn nicht gefunden
				PumpOn = 200
				filechanged = True
			End If
			PumpOn_Box.Value = PumpOn

			If PumpOff_Box.Enabled = True Then
				If PumpOff_Box.Minimum > PumpOff Then
					PumpOff = PumpOff_Box.Minimum
					filechanged = True
				ElseIf PumpOff_Box.Maximum < PumpOff Then 'Original PumpOff wurde nicht gefunden, aber Begrenzung in File?
					PumpOff = PumpOff_Box.Maximum
					filechanged = True
				End If
			Else 'PumpOff nicht gefunden
				PumpOff = 200
				filechanged = True
			End If
			PumpOff_Box.Value = PumpOff

			If RegenDelay_box.Enabled = True Then
				If RegenDelay_box.Minimum > RegenDelay Then
					RegenDelay = RegenDelay_box.Minimum
					filechanged = True
				ElseIf RegenDelay_box.Maximum < RegenDelay Then 'Original RegenDelay wurde nicht gefunden, aber Begrenzung in File?
					RegenDelay = RegenDelay_box.Maximum
					filechanged = True
				End If
			Else 'RegenDelay nicht gefunden
				RegenDelay = 2
				filechanged = True
			End If
			RegenDelay_box.Value = RegenDelay

			' The reed delay defaults to 15 when it is missing. The automatic delay below defaults
			' to 1.
			If ReedDelay_box.Enabled = True Then
				If ReedDelay_box.Minimum > ReedDelay Then
					ReedDelay = ReedDelay_box.Minimum
					filechanged = True
				ElseIf ReedDelay_box.Maximum < ReedDelay Then 'Original ReedDelay wurde nicht gefunden, aber Begrenzung in File?
					ReedDelay = ReedDelay_box.Maximum
					filechanged = True
				End If
			Else 'ReedDelay nicht gefunden
				ReedDelay = 15
				filechanged = True
			End If
			ReedDelay_box.Value = ReedDelay

			If Delay_automatic_box.Enabled = True Then
				If Delay_automatic_box.Minimum > Delay_automatic Then
					Delay_automatic = Delay_automatic_box.Minimum
					filechanged = True
				ElseIf Delay_automatic_box.Maximum < Delay_automatic Then 'Original Delay_automatic wurde nicht gefunden, aber Begrenzung in File?
					Delay_automatic = Delay_automatic_box.Maximum
					filechanged = True
				End If
			Else 'Delay_automatic nicht gefunden
				Delay_automatic = 1
				filechanged = True
			End If
			Delay_automatic_box.Value = Delay_automatic

			' The checkboxes are set only after all values are clamped, so any handlers they
			' trigger see the final numbers.
			Speedprogression.Checked = Enable_SpeedProgression
			Blink_NotLauf.Checked = Enable_BlinkNotlauf
			Notlauf_Dynamisch.Checked = Enable_Notlauf_Dynamisch
			' Dynamic emergency mode disables the fixed emergency interval box, even though it may
			' have been enabled while reading.
			NotIntervall_box.Enabled = Not Enable_Notlauf_Dynamisch
			Notlauf.Checked = Enable_Notlauf
			' The handlers are called directly because CheckedChanged fires only on a change. This
			' makes the dependent controls update even when the loaded value equals the current
			' one.
			Notlauf_CheckedChanged(Button2, Nothing)
			ExtraOelen.Checked = Enable_ExtraOelen
			ExtraOelen_CheckedChanged(Button2, Nothing)
			LED_Test.Checked = Enable_LED_Test
			AddRain.Checked = Add_Rain
			' Automatic reed delay is always checked after loading, whatever the file held.
			Reed_Delay_automatic.Checked = True
			Reed_Delay_On.Checked = Force_ReedDelay_On
			Reed_Delay_Off.Checked = Force_ReedDelay_Off
			BlinkRain_for_Cross.Checked = Enable_BlinkRain_for_Cross
			Blink_2sek_Cross.Checked = Enable_Blink2sek_CrossLED
			Blink_15sek_Cross.Checked = Enable_Blink15sek_CrossLED
			Blink_2sek_Regen.Checked = Enable_Blink2sek_extRegenLED
			Blink_15sek_Regen.Checked = Enable_Blink15sek_extRegenLED
			' The table is filled only after the values it depends on are settled.
			fill_progressiontable()
			Dim reader As StreamReader
			' The whole file is read once more with the system's default encoding and kept in
			' Inhalt, after all single-key reads have finished.
			reader = New StreamReader(OpenFileDialog1.FileName, System.Text.Encoding.Default)
			Inhalt = reader.ReadToEnd
			reader.Close()
		End If
		' This turns the cancel marker back into 1, so an already loaded configuration still
		' counts as open after a cancelled dialog.
		If fileopened = 3 Then fileopened = 1

	End Sub
End Class
