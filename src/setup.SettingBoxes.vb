' Partial form class that copies each setup control's value into a matching form field and sets
' filechanged when a value really changes, but only once fileopened is 1. The offset and
' wheel-size handlers also recompute OffSet and Rad, tighten the Minimum and Maximum of the
' related boxes so they stay consistent, and refill rows 1 to 15 of Hex_schalter. Most handlers
' finish with updatelabel, which shows all shared fields in Label3. The checkboxes switch feature
' flags and enable or disable their dependent boxes. The radio buttons choose which programmer
' command line and status texts are shown.
Partial Public Class setup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns the offset box value into the OffSet step count, re-derives the limits of the three
    ''' linked boxes and redraws the switch table.
    ''' </summary>
    Private Sub Offset_box_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Offset_box.ValueChanged
        If fileopened = 1 Then
            ' The freshly computed offset is rounded before the comparison, so a change only
            ' counts when it moves the rounded value away from the stored OffSet.
            If (OffSet <> Math.Round((Offset_box.Value * 1000) / (radumfang.Value * Rad) - 1)) Then
                filechanged = True
                ' Example: Offset_box 2.0 with radumfang times Rad equal to 100 gives 2000 / 100 -
                ' 1 = 19.
                OffSet = ((Offset_box.Value * 1000) / (radumfang.Value * Rad) - 1)
                ' The offset is capped at 240 steps, the same 240 that scales Offset_box.Maximum
                ' and Intervall_Box.Minimum below.
                If (OffSet > 240) Then
                    OffSet = 240
                End If
                ' Setting a NumericUpDown Minimum or Maximum can clamp its Value, which raises
                ' that box's ValueChanged handler again while this one is still running. Example:
                ' Intervall 100 gives a minimum of 0.1 seconds.
                Offset_box.Minimum = Math.Round(Intervall / 1000, 1)
                If (Offset_box.Minimum < 0.1) Then
                    Offset_box.Minimum = 0.1
                End If

                ' Example: Intervall 100 gives 240 * 100 / 1000 = 24, which is then lowered to the
                ' ceiling of 20.
                Offset_box.Maximum = Math.Round(240 * Intervall / 1000, 1)
                If (Offset_box.Maximum > 20) Then
                    Offset_box.Maximum = 20
                End If

                ' Example: a circumference of 2.0 allows 510, which is then lowered to 500.
                Intervall_Box.Maximum = Math.Round(255 * radumfang.Value)
                If (Intervall_Box.Maximum > 500) Then
                    Intervall_Box.Maximum = 500
                End If

                ' Example: an offset of 2.0 gives 2000 / 240 = 8.33, rounded to 8 and then raised
                ' to the floor of 10.
                Intervall_Box.Minimum = Math.Round(Offset_box.Value * 1000 / 240)
                If (Intervall_Box.Minimum < 10) Then
                    Intervall_Box.Minimum = 10
                End If

                ' Example: Intervall 100 gives 100 / 255 = 0.39, which is then raised to the floor
                ' of 0.5.
                radumfang.Minimum = Math.Round(Intervall / 255, 2)
                If (radumfang.Minimum < 0.5) Then
                    radumfang.Minimum = 0.5
                End If
            End If
            ' The label and the table are refreshed even when the rounded offset did not change.
            updatelabel()
            ' When the grid holds a single row, 15 rows are added so that the indexes 1 to 15 used
            ' in the loop exist. Row 0 is never written here.
            If (Hex_schalter.RowCount = 1) Then
                Hex_schalter.Rows.Add(15)
            End If
            For i = 1 To 15
                ' The value is rounded to the nearest ten, and Math.Round rounds halves to even.
                ' Example: Intervall 100 and OffSet 19 give 100 * 20 / 10 = 200 for row 1, so the
                ' cell shows 2000.
                Hex_schalter.Rows(i).Cells(1).Value = Math.Round(Intervall * (OffSet + i) / 10) * 10
                If (show_correct_values.Checked) Then
                    ' When the checkbox is set, the rounded value is overwritten with the exact
                    ' product of circumference, Rad and step.
                    Hex_schalter.Rows(i).Cells(1).Value = radumfang.Value * Rad * (OffSet + i)
                End If
            Next
        End If
    End Sub

    Private Sub radumfang_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles radumfang.Enter
        radumfang.Select(0, 4)
    End Sub

    ''' <summary>
    ''' A new circumference recomputes Rad and OffSet, re-derives the same box limits as the offset
    ''' handler and rebuilds the progression table.
    ''' </summary>
    Private Sub radumfang_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radumfang.ValueChanged
        If (fileopened = 1) Then
            ' The stored umfang is compared with the box value rounded to two decimals, so finer
            ' changes do not count as an edit.
            If (umfang <> Math.Round(radumfang.Value, 2)) Then
                filechanged = True
                umfang = radumfang.Value
                ' Rad is chosen so that radumfang.Value * Rad equals Intervall. Example: Intervall
                ' 100 and circumference 2.0 give Rad 50.
                Rad = Intervall / radumfang.Value

                ' With that Rad the denominator is Intervall, so Offset_box 2.0 and Intervall 100
                ' again give 19.
                OffSet = (Offset_box.Value * 1000) / (radumfang.Value * Rad) - 1
                If (OffSet > 240) Then
                    OffSet = 240
                End If
                Offset_box.Minimum = Math.Round(Intervall / 1000, 1)
                If (Offset_box.Minimum < 0.1) Then
                    Offset_box.Minimum = 0.1
                End If

                Offset_box.Maximum = Math.Round(240 * Intervall / 1000, 1)
                If (Offset_box.Maximum > 20) Then
                    Offset_box.Maximum = 20
                End If

                Intervall_Box.Maximum = Math.Round(255 * radumfang.Value)
                If (Intervall_Box.Maximum > 500) Then
                    Intervall_Box.Maximum = 500
                End If

                Intervall_Box.Minimum = Math.Round(Offset_box.Value * 1000 / 240)
                If (Intervall_Box.Minimum < 10) Then
                    Intervall_Box.Minimum = 10
                End If

                radumfang.Minimum = Math.Round(Intervall / 255, 2)
                If (radumfang.Minimum < 0.5) Then
                    radumfang.Minimum = 0.5
                End If
                ' Only a change of circumference rebuilds the progression table; the offset
                ' handler does not.
                fill_progressiontable()
            End If
            updatelabel()

            If (Hex_schalter.RowCount = 1) Then
                Hex_schalter.Rows.Add(15)
            End If
            For i = 1 To 15
                Hex_schalter.Rows(i).Cells(1).Value = Math.Round(Intervall * (OffSet + i) / 10) * 10
                If (show_correct_values.Checked) Then
                    Hex_schalter.Rows(i).Cells(1).Value = radumfang.Value * Rad * (OffSet + i)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Stores the box value times 4 in NoSignal, then writes NoSignal / 4 back so the box shows the
    ''' stored value. The write-back re-enters this handler, but by then the values match and
    ''' nothing more changes.
    ''' </summary>
    Private Sub NoSignal_box_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoSignal_box.ValueChanged
        If (fileopened = 1) Then
            If Not (NoSignal_box.Value * 4 = NoSignal) Then
                filechanged = True
                NoSignal = NoSignal_box.Value * 4
                NoSignal_box.Value = NoSignal / 4
            End If
            updatelabel()
        End If
    End Sub

    ''' <summary>
    ''' Builds a multi-line diagnostic text for Label3 from the shared fields and live box values,
    ''' with the lines separated by carriage returns. RegenDelay, ReedDelay and Delay_automatic are
    ''' not part of it.
    ''' </summary>
    Private Sub updatelabel()
        Label3.Text = "Tachopulse: " & Tachopulse.ToString & vbCr & _
                                          "OffSet: " & OffSet.ToString & vbCr & _
                                          "Radkonstante :" & Rad.ToString & vbCr & _
                                          "Intervall :" & Intervall.ToString & vbCr & _
                                          "Umfang*Radkonstante: " & (radumfang.Value * Rad).ToString & vbCr & _
                                          "Umfang:" & (radumfang.Value).ToString & vbCr & _
                                          " Offsetbox: " & (Offset_box.Value).ToString & vbCr & _
                                          "Intervallbox: " & (Intervall_Box.Value).ToString & vbCr & _
                                          "NoSignal: " & NoSignal.ToString & vbCr & _
                                          "NotIntervall: " & NotIntervall.ToString & vbCr & _
                                          "RStrecke: " & RStrecke.ToString & vbCr & _
                                          "TStrecke: " & TStrecke.ToString & vbCr & _
                                          "Pumpstoesse: " & Pumpstoesse.ToString & vbCr & _
                                          "PumpCross :" & PumpCross.ToString & vbCr & _
                                          "WegCross: " & WegCross.ToString & vbCr & _
                                          "PumpRegen: " & PumpRegen.ToString & vbCr & _
                                          "WegRegen: " & WegRegen.ToString & vbCr & _
                                          "PumpNormal: " & PumpNormal.ToString & vbCr & _
                                          "PumpTest: " & PumpTest.ToString & vbCr & _
                                          "PumpOnTest: " & PumpOnTest.ToString & vbCr & _
                                          "PumpOffTest: " & PumpOffTest.ToString & vbCr & _
                                          "PumpOn: " & PumpOn.ToString & vbCr & _
                                          "PumpOff: " & PumpOff.ToString

    End Sub

    ''' <summary>
    ''' Works like the NoSignal handler: NotIntervall holds four times the box value, and the
    ''' write-back shows the value as stored.
    ''' </summary>
    Private Sub NotIntervall_box_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotIntervall_box.ValueChanged
        If (fileopened = 1) Then
            If Not (NotIntervall_box.Value * 4 = NotIntervall) Then
                filechanged = True
                NotIntervall = NotIntervall_box.Value * 4
                NotIntervall_box.Value = NotIntervall / 4
            End If
            updatelabel()
        End If
    End Sub

    ''' <summary>
    ''' Selecting the first four characters on entry lets typed digits replace the shown value
    ''' instead of being inserted into it.
    ''' </summary>
    Private Sub rstrecke_box_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rstrecke_box.Enter
        rstrecke_box.Select(0, 4)
    End Sub

    ''' <summary>
    ''' The remaining box handlers follow one rule: until fileopened is 1 a change is ignored, and
    ''' after that the field is copied and filechanged is set only when the value differs.
    ''' </summary>
    Private Sub rstrecke_box_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rstrecke_box.ValueChanged
        If (fileopened = 1) Then
            If Not (rstrecke_box.Value = RStrecke) Then
                filechanged = True
                RStrecke = rstrecke_box.Value
            End If
            updatelabel()
        End If
    End Sub

    Private Sub tstrecke_box_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tstrecke_box.Enter
        tstrecke_box.Select(0, 4)
    End Sub


    Private Sub tstrecke_box_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tstrecke_box.ValueChanged
        If (fileopened = 1) Then
            If Not (tstrecke_box.Value = TStrecke) Then
                filechanged = True
                TStrecke = tstrecke_box.Value
            End If
            updatelabel()
        End If
    End Sub

    Private Sub pumpstoesse_box_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pumpstoesse_box.Enter
        pumpstoesse_box.Select(0, 4)
    End Sub

    Private Sub pumpstoesse_box_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pumpstoesse_box.ValueChanged
        If (fileopened = 1) Then
            If Not (pumpstoesse_box.Value = Pumpstoesse) Then
                filechanged = True
                Pumpstoesse = pumpstoesse_box.Value
            End If
            updatelabel()
        End If
    End Sub

    Private Sub PumpCross_Box_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PumpCross_Box.Enter
        PumpCross_Box.Select(0, 4)
    End Sub

    Private Sub PumpCross_Box_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PumpCross_Box.ValueChanged
        If (fileopened = 1) Then
            If Not (PumpCross_Box.Value = PumpCross) Then
                filechanged = True
                PumpCross = PumpCross_Box.Value
            End If
            updatelabel()
        End If
    End Sub

    Private Sub WegCross_Box_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles WegCross_Box.Enter
        WegCross_Box.Select(0, 4)
    End Sub

    Private Sub WegCross_Box_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WegCross_Box.ValueChanged
        If (fileopened = 1) Then
            If Not (WegCross_Box.Value = WegCross) Then
                filechanged = True
                WegCross = WegCross_Box.Value
            End If
            updatelabel()
        End If
    End Sub

    Private Sub PumpRegen_Box_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PumpRegen_Box.Enter
        PumpRegen_Box.Select(0, 4)
    End Sub

    Private Sub PumpRegen_Box_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PumpRegen_Box.ValueChanged
        If fileopened = 1 Then
            If Not (PumpRegen_Box.Value = PumpRegen) Then
                filechanged = True
                PumpRegen = PumpRegen_Box.Value
            End If
            updatelabel()
        End If
    End Sub

    Private Sub WegRegen_Box_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles WegRegen_Box.Enter
        WegRegen_Box.Select(0, 4)
    End Sub

    Private Sub WegRegen_Box_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WegRegen_Box.ValueChanged
        If fileopened = 1 Then
            If Not (WegRegen_Box.Value = WegRegen) Then
                filechanged = True
                WegRegen = WegRegen_Box.Value
            End If
            updatelabel()
        End If
    End Sub

    Private Sub PumpNormal_Box_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PumpNormal_Box.Enter
        PumpNormal_Box.Select(0, 4)
    End Sub

    Private Sub PumpNormal_Box_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PumpNormal_Box.ValueChanged
        If fileopened = 1 Then
            If Not (PumpNormal_Box.Value = PumpNormal) Then
                filechanged = True
                PumpNormal = PumpNormal_Box.Value
            End If
            updatelabel()
        End If
    End Sub

    Private Sub PumpTest_box_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PumpTest_box.Enter
        PumpTest_box.Select(0, 4)
    End Sub

    Private Sub PumpTest_box_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PumpTest_box.ValueChanged
        If fileopened = 1 Then
            If Not (PumpTest_box.Value = PumpTest) Then
                filechanged = True
                PumpTest = PumpTest_box.Value
            End If
            updatelabel()
        End If
    End Sub

    Private Sub PumpOn_Box_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PumpOn_Box.Enter
        PumpOn_Box.Select(0, 4)
    End Sub

    Private Sub PumpOn_Box_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PumpOn_Box.ValueChanged
        If fileopened = 1 Then
            If Not (PumpOn_Box.Value = PumpOn) Then
                filechanged = True
                PumpOn = PumpOn_Box.Value
            End If
            updatelabel()
        End If
    End Sub

    Private Sub PumpOff_Box_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PumpOff_Box.Enter
        PumpOff_Box.Select(0, 4)
    End Sub

    Private Sub PumpOff_Box_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PumpOff_Box.ValueChanged
        If fileopened = 1 Then
            If Not (PumpOff_Box.Value = PumpOff) Then
                filechanged = True
                PumpOff = PumpOff_Box.Value
            End If
            updatelabel()
        End If
    End Sub

    Private Sub PumpOn_Test_Box_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PumpOn_Test_Box.Enter
        PumpOn_Test_Box.Select(0, 4)
    End Sub

    Private Sub PumpOn_Test_Box_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PumpOn_Test_Box.ValueChanged
        If fileopened = 1 Then
            If Not (PumpOn_Test_Box.Value = PumpOnTest) Then
                filechanged = True
                PumpOnTest = PumpOn_Test_Box.Value
            End If
            updatelabel()
        End If
    End Sub

    Private Sub PumpOff_Test_Box_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PumpOff_Test_Box.Enter
        PumpOff_Test_Box.Select(0, 4)
    End Sub


    Private Sub PumpOff_Test_Box_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PumpOff_Test_Box.ValueChanged
        If fileopened = 1 Then
            If Not (PumpOff_Test_Box.Value = PumpOffTest) Then
                filechanged = True
                PumpOffTest = PumpOff_Test_Box.Value
            End If
            updatelabel()
        End If
    End Sub

    ''' <summary>
    ''' Unless cleared is set, rebuilds speed from every row still in ProgressionTable. The removal
    ''' of the last row, the new-row placeholder that Mono takes out and puts back when the grid's
    ''' handle is created, holds no entry.
    ''' </summary>
    Private Sub ProgressionTable_RowsRemoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles ProgressionTable.RowsRemoved
        ' The condition skips the rebuild while cleared is set, and also when the removed index is
        ' not below the remaining row count, which is the case for the last row.
        If Not (cleared) And e.RowIndex < ProgressionTable.RowCount Then
            filechanged = True
            ' speed is rebuilt from scratch. Column 0 holds the row count in speed(0, 0), and
            ' columns 1 to n hold cells 0 and 1 of grid rows 0 to n-1.
            ReDim speed(1, 0)
            Dim i = 0
            Do While (i < ProgressionTable.RowCount)
                i = i + 1
                ' ReDim Preserve can only resize the last dimension, so the count grows in the
                ' second index. Example: three grid rows end as speed(1, 3) with speed(0, 0) = 3.
                ReDim Preserve speed(1, i)
                speed(0, 0) = i
                speed(0, i) = ProgressionTable.Rows(i - 1).Cells(0).Value
                speed(1, i) = ProgressionTable.Rows(i - 1).Cells(1).Value
            Loop
        End If
    End Sub


    ''' <summary>
    ''' Redraws the same 15 switch-table rows as the value handlers, without checking fileopened, so
    ''' Hex_schalter must already have those rows when the checkbox changes.
    ''' </summary>
    Private Sub show_correct_values_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles show_correct_values.CheckedChanged
        For i = 1 To 15
            Hex_schalter.Rows(i).Cells(1).Value = Math.Round(Intervall * (OffSet + i) / 10) * 10

            If show_correct_values.Checked Then
                Hex_schalter.Rows(i).Cells(1).Value = radumfang.Value * Rad * (OffSet + i)
            End If
        Next
    End Sub


    ''' <summary>
    ''' The emergency-mode flag controls its dependent boxes, and filechanged is set only when the
    ''' checkbox differs from the stored flag.
    ''' </summary>
    Private Sub Notlauf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Notlauf.CheckedChanged
        If Notlauf.Checked <> Enable_Notlauf Then
            filechanged = True
        End If
        Enable_Notlauf = Notlauf.Checked
        NoSignal_box.Enabled = Enable_Notlauf
        Notlauf_Dynamisch.Enabled = Enable_Notlauf
        If Enable_Notlauf = False Then
            NotIntervall_box.Enabled = False
        Else
            ' This assigns the result of the comparison, so the interval box is enabled only when
            ' emergency mode is on and its dynamic variant is off.
            NotIntervall_box.Enabled = Enable_Notlauf_Dynamisch = False
        End If
    End Sub

    ''' <summary>
    ''' Copies the checkbox into Add_Rain; it has no dependent controls.
    ''' </summary>
    Private Sub AddRain_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddRain.CheckedChanged
        If AddRain.Checked <> Add_Rain Then
            filechanged = True
        End If
        Add_Rain = AddRain.Checked
    End Sub


    ''' <summary>
    ''' The three extra-oiling boxes are enabled only while Enable_ExtraOelen is set.
    ''' </summary>
    Private Sub ExtraOelen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExtraOelen.CheckedChanged
        If ExtraOelen.Checked <> Enable_ExtraOelen Then
            filechanged = True
        End If
        Enable_ExtraOelen = ExtraOelen.Checked
        rstrecke_box.Enabled = Enable_ExtraOelen
        tstrecke_box.Enabled = Enable_ExtraOelen
        pumpstoesse_box.Enabled = Enable_ExtraOelen
    End Sub

    Private Sub Reed_Delay_Off_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reed_Delay_Off.CheckedChanged
        If Reed_Delay_Off.Checked <> Force_ReedDelay_Off Then
            filechanged = True
        End If
        Force_ReedDelay_Off = Reed_Delay_Off.Checked
        ' The delay box is enabled only while the forced-off flag is clear.
        ReedDelay_box.Enabled = Force_ReedDelay_Off = False
    End Sub

    ''' <summary>
    ''' Choosing automatic clears both force flags and enables the automatic delay box, but unlike
    ''' the other options it does not set filechanged.
    ''' </summary>
    Private Sub Reed_Delay_automatic_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reed_Delay_automatic.CheckedChanged
        If Reed_Delay_automatic.Checked Then
            Force_ReedDelay_Off = False
            Force_ReedDelay_On = False
            Delay_automatic_box.Enabled = True
        Else
            Delay_automatic_box.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Only the forced-on flag is stored here; no control is enabled or disabled.
    ''' </summary>
    Private Sub Reed_Delay_On_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reed_Delay_On.CheckedChanged
        If Reed_Delay_On.Checked <> Force_ReedDelay_On Then
            filechanged = True
        End If
        Force_ReedDelay_On = Reed_Delay_On.Checked
    End Sub

    Private Sub tacho_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tacho.Enter
        tacho.Select(0, 4)
    End Sub

    ''' <summary>
    ''' Tachopulse follows the box value with the same fileopened and change checks as the other
    ''' boxes.
    ''' </summary>
    Private Sub tacho_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tacho.ValueChanged
        If fileopened = 1 Then
            If Not (tacho.Value = Tachopulse) Then
                filechanged = True
                Tachopulse = tacho.Value
            End If
            updatelabel()
        End If
    End Sub

    ''' <summary>
    ''' Calls the progression table's cell-leave and leave handlers directly, with Nothing as the
    ''' event argument, so the button does the same work as leaving the grid. Those handlers must
    ''' therefore accept a null e.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ProgressionTable_CellLeave(Button2, Nothing)
        ProgressionTable_Leave(Button2, Nothing)
    End Sub

    Private Sub RegenDelay_box_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RegenDelay_box.Enter
        RegenDelay_box.Select(0, 4)
    End Sub

    ''' <summary>
    ''' This handler and the two delay handlers below do not call updatelabel, because their fields
    ''' are not shown in the label.
    ''' </summary>
    Private Sub RegenDelay_box_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RegenDelay_box.ValueChanged
        If fileopened = 1 Then
            If Not (RegenDelay_box.Value = RegenDelay) Then
                filechanged = True
                RegenDelay = RegenDelay_box.Value
            End If
        End If
    End Sub

    Private Sub ReedDelay_box_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReedDelay_box.Enter
        ReedDelay_box.Select(0, 4)
    End Sub

    Private Sub ReedDelay_box_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReedDelay_box.ValueChanged
        If fileopened = 1 Then
            If Not (ReedDelay_box.Value = ReedDelay) Then
                filechanged = True
                ReedDelay = ReedDelay_box.Value
            End If
        End If
    End Sub

    Private Sub Delay_automatic_box_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Delay_automatic_box.Enter
        Delay_automatic_box.Select(0, 4)
    End Sub

    Private Sub Delay_automatic_box_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Delay_automatic_box.ValueChanged
        If fileopened = 1 Then
            If Not (Delay_automatic_box.Value = Delay_automatic) Then
                filechanged = True
                Delay_automatic = Delay_automatic_box.Value
            End If
        End If
    End Sub

    Private Sub Reifenbreite_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Reifenbreite.Enter
        Reifenbreite.Select(0, 4)
    End Sub

    Private Sub Querschnitt_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Querschnitt.Enter
        Querschnitt.Select(0, 4)
    End Sub

    Private Sub Felgendurchmesser_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Felgendurchmesser.Enter
        Felgendurchmesser.Select(0, 4)
    End Sub

    Private Sub Label59_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label59.Click

    End Sub

    ''' <summary>
    ''' Each radio button forwards to Schnittstellauswahl. CheckedChanged fires for the button being
    ''' cleared as well as the one being set, so a switch runs it twice with the same result.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        Schnittstellauswahl()
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        Schnittstellauswahl()
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        Schnittstellauswahl()
    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        Schnittstellauswahl()
    End Sub

    ''' <summary>
    ''' Shows the command line for the selected programmer connection in Label61 and sets the chip
    ''' and connection names in the status bar.
    ''' </summary>
    Private Sub Schnittstellauswahl()
        ' Select Case True runs the first case whose radio button is checked. If no listed button
        ' is checked, the labels keep their previous text.
        Select Case True
            Case RadioButton1.Checked
                ' Each displayed command ends in a double quote.
                Label61.Text = "avrdude.exe -p attiny2313 -c stk200 -e -U lfuse:w:0xE2:m -U hfuse:w:0xDF:m -U efuse:w:0xFF:m -U f:w:filename.hex:i " & ControlChars.Quote
                ToolStripStatusLabel2.Text = "ATtiny2313"
                ToolStripStatusLabel1.Text = "parallel"
            Case RadioButton2.Checked
                Label61.Text = "avrdude.exe -p attiny2313 -P usb -c usbasp -e -U lfuse:w:0xE2:m -U hfuse:w:0xDF:m -U efuse:w:0xFF:m -U f:w:filename.hex:i " & ControlChars.Quote
                ToolStripStatusLabel2.Text = "ATtiny2313"
                ToolStripStatusLabel1.Text = "ISP-Stick"
            Case RadioButton3.Checked
                Label61.Text = "avrdude.exe -p attiny2313 -c ponyser -P com1 -e -U lfuse:w:0xE2:m -U hfuse:w:0xDF:m -U efuse:w:0xFF:m -U f:w:filename.hex:i " & ControlChars.Quote
                ToolStripStatusLabel2.Text = "ATtiny2313"
                ToolStripStatusLabel1.Text = "seriell"
            Case RadioButton5.Checked
                Label61.Text = "...Parameteranzeige..."
                ToolStripStatusLabel2.Text = "ATtiny2313"
                ToolStripStatusLabel1.Text = "no programmer"
        End Select
    End Sub

    Private Sub ToolStripStatusLabel5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel5.Click

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)

    End Sub

    ''' <summary>
    ''' Both link labels open a fixed web address with Process.Start, which hands it to the system's
    ''' default handler.
    ''' </summary>
    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Process.Start("http://www.hersteller.example")
    End Sub

    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        Process.Start("http://www.hersteller-forum.example")
    End Sub

End Class
