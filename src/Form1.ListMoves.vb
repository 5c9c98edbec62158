' Moves one row of a list up or down by one place. It does this by swapping the selected element
' of an array in BS_Master or BS_Device with its neighbour, then moving the list box selection
' onto the slot the row now occupies. Each handler serves two buttons and tells them apart by the
' sender's Tag, "up" or "down". Which row moves is read from shared form state such as
' currentCuelist, currentCue, currentDeviceNum, currentProgramChange, currentControlChange and
' currentMapStep. When the MoveSettingsAswell check boxes are ticked, the program-change and
' control-change handlers also renumber footswitch, pedal and patch references to the two swapped
' rows, so those references keep pointing at the same row contents. Each handler ends by
' refreshing the affected lists.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Swaps the selected cue list with its neighbour in BS_Master.cuelist. The bounds used here
    ''' allow indices 0 to 29, so "up" does nothing at 0 and "down" does nothing at 29. Nothing that
    ''' refers to a cue list by number is renumbered.
    ''' </summary>
    Private Sub Cuelist_move_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Cuelist_Up.Click, Button_Cuelist_Down.Click
        ' sender is typed as Object, so .tag is resolved by late binding, which needs Option
        ' Strict off. VB's And evaluates both sides, and a move happens only when the tag matches
        ' and there is a slot in that direction. Any other tag skips both branches and only the
        ' refresh runs.
        If sender.tag = "up" And currentCuelist > 0 Then
            ' The three assignments through temp make the two cue lists trade slots.
            Dim temp As PBObjects.cue_list = BS_Master.cuelist(currentCuelist)
            BS_Master.cuelist(currentCuelist) = BS_Master.cuelist(currentCuelist - 1)
            BS_Master.cuelist(currentCuelist - 1) = temp
            ' Puts the list box selection on the slot the moved cue list now occupies.
            Cuelist_ListBox.SelectedIndex = currentCuelist - 1
        End If
        ' 29 is the last cue list index this handler allows, so a "down" move from 29 has no slot
        ' to go to.
        If sender.tag = "down" And currentCuelist < 29 Then
            Dim temp As PBObjects.cue_list = BS_Master.cuelist(currentCuelist)
            BS_Master.cuelist(currentCuelist) = BS_Master.cuelist(currentCuelist + 1)
            BS_Master.cuelist(currentCuelist + 1) = temp
            Cuelist_ListBox.SelectedIndex = currentCuelist + 1
        End If
        ' Runs whether or not a swap happened, so the list text always matches the current order
        ' of BS_Master.cuelist.
        update_cuelist_listbox_display()
    End Sub

    ''' <summary>
    ''' Same neighbour swap as for cue lists, applied to the cues inside the current cue list. Cue
    ''' indices run from 0 to 127 here, and only the cue list at currentCuelist is changed.
    ''' </summary>
    Private Sub Cuelist_patch_move_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Cuelist_patchDown.Click, Button_Cuelist_patchUp.Click
        If sender.tag = "up" And currentCue > 0 Then
            Dim temp As PBObjects.cue = BS_Master.cuelist(currentCuelist).cue(currentCue)
            BS_Master.cuelist(currentCuelist).cue(currentCue) = BS_Master.cuelist(currentCuelist).cue(currentCue - 1)
            BS_Master.cuelist(currentCuelist).cue(currentCue - 1) = temp
            Cue_ListBox.SelectedIndex = currentCue - 1
        End If
        If sender.tag = "down" And currentCue < 127 Then
            Dim temp As PBObjects.cue = BS_Master.cuelist(currentCuelist).cue(currentCue)
            BS_Master.cuelist(currentCuelist).cue(currentCue) = BS_Master.cuelist(currentCuelist).cue(currentCue + 1)
            BS_Master.cuelist(currentCuelist).cue(currentCue + 1) = temp
            Cue_ListBox.SelectedIndex = currentCue + 1
        End If
        ' Refreshes the cue list display after either branch, or neither.
        update_cue_listbox_display()
    End Sub

    ''' <summary>
    ''' Swaps two rows of BS_Device(currentDeviceNum).prog_change and can renumber references to
    ''' them. Footswitches and patch steps are checked here; pedal settings are not renumbered for
    ''' program changes.
    ''' </summary>
    Private Sub Progchange_move_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Progchange_Up.Click, Button_Progchange_Down.Click

        ' Rows run from 0 to 127, so "up" needs currentProgramChange to be at least 1.
        If sender.tag = "up" And currentProgramChange > 0 Then
            ' Three passes over the 144 footswitches swap references between rows
            ' currentProgramChange and currentProgramChange - 1. For example, with
            ' currentProgramChange = 5, entries of 5 become 255, entries of 4 become 5, and then
            ' entries of 255 become 4. A footswitch that pointed at row 5 therefore ends up at 4,
            ' where that row's data is moved below.
            If PC_Foot_CheckBox_MoveSettingsAswell.Checked = True Then
                Dim i As Integer = 0
                For i = 0 To 143 'footswitches
                    ' Only footswitches that point at this device's program-change rows are
                    ' touched: bankstick equals currentDeviceNum and event_type is STAT_PROGRAM. References
                    ' to other devices, or to other event types, keep their entry number.
                    If BS_Master.footswitch(i).bankstick = currentDeviceNum And BS_Master.footswitch(i).event_type = Event_type.STAT_PROGRAM And BS_Master.footswitch(i).entry = currentProgramChange Then
                        ' 255 is a placeholder outside the 0–127 row range, so the next pass
                        ' cannot catch these footswitches. Writing the neighbour index straight
                        ' away would let the second pass send them back to the original number.
                        BS_Master.footswitch(i).entry = 255
                    End If
                Next
                For i = 0 To 143 'footswitches
                    ' Moves references from the row above into the slot being vacated.
                    If BS_Master.footswitch(i).bankstick = currentDeviceNum And BS_Master.footswitch(i).event_type = Event_type.STAT_PROGRAM And BS_Master.footswitch(i).entry = currentProgramChange - 1 Then
                        BS_Master.footswitch(i).entry = currentProgramChange
                    End If
                Next
                For i = 0 To 143 'footswitches
                    ' Resolves the placeholder to the neighbour row, which completes the swap of
                    ' references.
                    If BS_Master.footswitch(i).bankstick = currentDeviceNum And BS_Master.footswitch(i).event_type = Event_type.STAT_PROGRAM And BS_Master.footswitch(i).entry = 255 Then
                        BS_Master.footswitch(i).entry = currentProgramChange - 1
                    End If
                Next
            End If
            ' Runs the same three passes over each of the 32 steps of every one of the 128
            ' patches. Repeating the passes per patch gives the same result as one global pass,
            ' because each step's new entry depends only on its own old entry.
            If PC_Patch_CheckBox_MoveSettingsAswell.Checked = True Then
                Dim i As Integer = 0
                Dim j As Integer = 0
                For i = 0 To 127 'patches
                    For j = 0 To 31 'steps
                        If BS_Master.patch(i).patch_action(j).bankstick = currentDeviceNum And BS_Master.patch(i).patch_action(j).event_type = Event_type.STAT_PROGRAM And BS_Master.patch(i).patch_action(j).event_entry = currentProgramChange Then
                            ' Uses the same 255 placeholder as the footswitch passes, so a step
                            ' pointing at the moving row is not remapped twice.
                            BS_Master.patch(i).patch_action(j).event_entry = 255
                        End If
                    Next
                    For j = 0 To 31 'steps
                        If BS_Master.patch(i).patch_action(j).bankstick = currentDeviceNum And BS_Master.patch(i).patch_action(j).event_type = Event_type.STAT_PROGRAM And BS_Master.patch(i).patch_action(j).event_entry = currentProgramChange - 1 Then
                            BS_Master.patch(i).patch_action(j).event_entry = currentProgramChange
                        End If
                    Next
                    For j = 0 To 31 'steps
                        If BS_Master.patch(i).patch_action(j).bankstick = currentDeviceNum And BS_Master.patch(i).patch_action(j).event_type = Event_type.STAT_PROGRAM And BS_Master.patch(i).patch_action(j).event_entry = 255 Then
                            BS_Master.patch(i).patch_action(j).event_entry = currentProgramChange - 1
                        End If
                    Next
                Next
            End If
            ' The rows are swapped after the references have been renumbered. The remap passes
            ' read only entry numbers and currentProgramChange, so the rows' contents do not
            ' affect them.
            Dim temp As PBObjects.midi_row = BS_Device(currentDeviceNum).prog_change(currentProgramChange)
            BS_Device(currentDeviceNum).prog_change(currentProgramChange) = BS_Device(currentDeviceNum).prog_change(currentProgramChange - 1)
            BS_Device(currentDeviceNum).prog_change(currentProgramChange - 1) = temp
            ' Moves the selection onto the slot the row now occupies.
            Device_ListBox_PC.SelectedIndex = currentProgramChange - 1
        End If
        ' Mirror of the "up" case with +1. For example, with currentProgramChange = 5, entries of
        ' 5 become 255, entries of 6 become 5, and entries of 255 become 6. 127 is the last row,
        ' so "down" stops there.
        If sender.tag = "down" And currentProgramChange < 127 Then
            If PC_Foot_CheckBox_MoveSettingsAswell.Checked = True Then
                Dim i As Integer = 0
                For i = 0 To 143 'footswitches
                    If BS_Master.footswitch(i).bankstick = currentDeviceNum And BS_Master.footswitch(i).event_type = Event_type.STAT_PROGRAM And BS_Master.footswitch(i).entry = currentProgramChange Then
                        BS_Master.footswitch(i).entry = 255
                    End If
                Next
                For i = 0 To 143 'footswitches
                    If BS_Master.footswitch(i).bankstick = currentDeviceNum And BS_Master.footswitch(i).event_type = Event_type.STAT_PROGRAM And BS_Master.footswitch(i).entry = currentProgramChange + 1 Then
                        BS_Master.footswitch(i).entry = currentProgramChange
                    End If
                Next
                For i = 0 To 143 'footswitches
                    If BS_Master.footswitch(i).bankstick = currentDeviceNum And BS_Master.footswitch(i).event_type = Event_type.STAT_PROGRAM And BS_Master.footswitch(i).entry = 255 Then
                        BS_Master.footswitch(i).entry = currentProgramChange + 1
                    End If
                Next
            End If
            ' Same per-patch three-pass remap for the downward move, over 128 patches and 32 steps
            ' each.
            If PC_Patch_CheckBox_MoveSettingsAswell.Checked = True Then
                Dim i As Integer = 0
                Dim j As Integer = 0
                For i = 0 To 127
                    For j = 0 To 31
                        If BS_Master.patch(i).patch_action(j).bankstick = currentDeviceNum And BS_Master.patch(i).patch_action(j).event_type = Event_type.STAT_PROGRAM And BS_Master.patch(i).patch_action(j).event_entry = currentProgramChange Then
                            BS_Master.patch(i).patch_action(j).event_entry = 255
                        End If
                    Next
                    For j = 0 To 31
                        If BS_Master.patch(i).patch_action(j).bankstick = currentDeviceNum And BS_Master.patch(i).patch_action(j).event_type = Event_type.STAT_PROGRAM And BS_Master.patch(i).patch_action(j).event_entry = currentProgramChange + 1 Then
                            BS_Master.patch(i).patch_action(j).event_entry = currentProgramChange
                        End If
                    Next
                    For j = 0 To 31
                        If BS_Master.patch(i).patch_action(j).bankstick = currentDeviceNum And BS_Master.patch(i).patch_action(j).event_type = Event_type.STAT_PROGRAM And BS_Master.patch(i).patch_action(j).event_entry = 255 Then
                            BS_Master.patch(i).patch_action(j).event_entry = currentProgramChange + 1
                        End If
                    Next
                Next
            End If
            ' Swaps the row with the one below it after the references have been remapped.
            Dim temp As PBObjects.midi_row = BS_Device(currentDeviceNum).prog_change(currentProgramChange)
            BS_Device(currentDeviceNum).prog_change(currentProgramChange) = BS_Device(currentDeviceNum).prog_change(currentProgramChange + 1)
            BS_Device(currentDeviceNum).prog_change(currentProgramChange + 1) = temp
            Device_ListBox_PC.SelectedIndex = currentProgramChange + 1
        End If
        ' Refreshes the device lists so the swapped rows show in their new order.
        update_device_display()
        update_footswitch_event_combobox()
        ' After each event combo box is refreshed, its SelectedIndex is set directly from the
        ' stored entry number. An entry renumbered by the passes above therefore shows the row it
        ' now points at, even when that footswitch is the one being edited.
        Foot_ComboBox_Event.SelectedIndex = BS_Master.footswitch(currentFootSwitch).entry
        update_pedal_event_combobox()
        ' Does the same for the selected pedal setting; pedal entries are not renumbered for
        ' program changes, so this only reselects.
        Pedal_Patch_ComboBox_Event.SelectedIndex = BS_Master.pedal(currentPedal).midi_setting(currentPedalPatch).entry
        update_master_event_combobox()
        ' Does the same for the selected patch step, using event_entry rather than entry.
        Patch_ComboBox_entry.SelectedIndex = BS_Master.patch(currentPatch).patch_action(currentPatchStep).event_entry

    End Sub

    ''' <summary>
    ''' Swaps two rows of BS_Device(currentDeviceNum).cc_change. Unlike the program-change handler,
    ''' it can also renumber pedal settings, under its own check box, in addition to footswitches
    ''' and patch steps.
    ''' </summary>
    Private Sub Control_move_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Control_Down.Click, Button_Control_Up.Click

        ' Control-change moves follow the same three-pass remap as program changes, but match
        ' STAT_CONTROL instead of STAT_PROGRAM.
        If sender.tag = "up" And currentControlChange > 0 Then
            ' Footswitch passes. For example, with currentControlChange = 10 and "up", entries of
            ' 10 become 255, entries of 9 become 10, and entries of 255 become 9.
            If CC_Foot_CheckBox_MoveSettingsAswell.Checked = True Then
                Dim i As Integer = 0
                For i = 0 To 143 'footswitches
                    If BS_Master.footswitch(i).bankstick = currentDeviceNum And BS_Master.footswitch(i).event_type = Event_type.STAT_CONTROL And BS_Master.footswitch(i).entry = currentControlChange Then
                        BS_Master.footswitch(i).entry = 255
                    End If
                Next
                For i = 0 To 143 'footswitches
                    If BS_Master.footswitch(i).bankstick = currentDeviceNum And BS_Master.footswitch(i).event_type = Event_type.STAT_CONTROL And BS_Master.footswitch(i).entry = currentControlChange - 1 Then
                        BS_Master.footswitch(i).entry = currentControlChange
                    End If
                Next
                For i = 0 To 143 'footswitches
                    If BS_Master.footswitch(i).bankstick = currentDeviceNum And BS_Master.footswitch(i).event_type = Event_type.STAT_CONTROL And BS_Master.footswitch(i).entry = 255 Then
                        BS_Master.footswitch(i).entry = currentControlChange - 1
                    End If
                Next
            End If
            ' Covers 8 pedals with 128 midi settings each. The passes repeat per pedal, and each
            ' setting's new entry depends only on its old one.
            If CC_Pedal_CheckBox_MoveSettingsAswell.Checked = True Then
                Dim i As Integer = 0
                Dim j As Integer = 0
                For i = 0 To 7
                    For j = 0 To 127
                        If BS_Master.pedal(i).midi_setting(j).bankstick = currentDeviceNum And BS_Master.pedal(i).midi_setting(j).event_type = Event_type.STAT_CONTROL And BS_Master.pedal(i).midi_setting(j).entry = currentControlChange Then
                            ' 255 keeps the settings of the moving row apart from those of the
                            ' neighbour during the second pass.
                            BS_Master.pedal(i).midi_setting(j).entry = 255
                        End If
                    Next
                    For j = 0 To 127
                        If BS_Master.pedal(i).midi_setting(j).bankstick = currentDeviceNum And BS_Master.pedal(i).midi_setting(j).event_type = Event_type.STAT_CONTROL And BS_Master.pedal(i).midi_setting(j).entry = currentControlChange - 1 Then
                            BS_Master.pedal(i).midi_setting(j).entry = currentControlChange
                        End If
                    Next
                    For j = 0 To 127
                        If BS_Master.pedal(i).midi_setting(j).bankstick = currentDeviceNum And BS_Master.pedal(i).midi_setting(j).event_type = Event_type.STAT_CONTROL And BS_Master.pedal(i).midi_setting(j).entry = 255 Then
                            BS_Master.pedal(i).midi_setting(j).entry = currentControlChange - 1
                        End If
                    Next
                Next
            End If
            ' Patch steps use event_entry rather than entry, but follow the same placeholder
            ' sequence.
            If CC_Patch_CheckBox_MoveSettingsAswell.Checked = True Then
                Dim i As Integer = 0
                Dim j As Integer = 0
                For i = 0 To 127
                    For j = 0 To 31
                        If BS_Master.patch(i).patch_action(j).bankstick = currentDeviceNum And BS_Master.patch(i).patch_action(j).event_type = Event_type.STAT_CONTROL And BS_Master.patch(i).patch_action(j).event_entry = currentControlChange Then
                            BS_Master.patch(i).patch_action(j).event_entry = 255
                        End If
                    Next
                    For j = 0 To 31
                        If BS_Master.patch(i).patch_action(j).bankstick = currentDeviceNum And BS_Master.patch(i).patch_action(j).event_type = Event_type.STAT_CONTROL And BS_Master.patch(i).patch_action(j).event_entry = currentControlChange - 1 Then
                            BS_Master.patch(i).patch_action(j).event_entry = currentControlChange
                        End If
                    Next
                    For j = 0 To 31
                        If BS_Master.patch(i).patch_action(j).bankstick = currentDeviceNum And BS_Master.patch(i).patch_action(j).event_type = Event_type.STAT_CONTROL And BS_Master.patch(i).patch_action(j).event_entry = 255 Then
                            BS_Master.patch(i).patch_action(j).event_entry = currentControlChange - 1
                        End If
                    Next
                Next
            End If
            ' Swaps the control-change rows after all chosen references are remapped.
            Dim temp As PBObjects.midi_row = BS_Device(currentDeviceNum).cc_change(currentControlChange)
            BS_Device(currentDeviceNum).cc_change(currentControlChange) = BS_Device(currentDeviceNum).cc_change(currentControlChange - 1)
            BS_Device(currentDeviceNum).cc_change(currentControlChange - 1) = temp
            ' Selects the slot the moved control-change row now occupies.
            Device_ListBox_CC.SelectedIndex = currentControlChange - 1
        End If
        ' Mirror case with +1; 127 is the last control-change row.
        If sender.tag = "down" And currentControlChange < 127 Then
            If CC_Foot_CheckBox_MoveSettingsAswell.Checked = True Then
                Dim i As Integer = 0
                For i = 0 To 143 'footswitches
                    If BS_Master.footswitch(i).bankstick = currentDeviceNum And BS_Master.footswitch(i).event_type = Event_type.STAT_CONTROL And BS_Master.footswitch(i).entry = currentControlChange Then
                        BS_Master.footswitch(i).entry = 255
                    End If
                Next
                For i = 0 To 143 'footswitches
                    If BS_Master.footswitch(i).bankstick = currentDeviceNum And BS_Master.footswitch(i).event_type = Event_type.STAT_CONTROL And BS_Master.footswitch(i).entry = currentControlChange + 1 Then
                        BS_Master.footswitch(i).entry = currentControlChange
                    End If
                Next
                For i = 0 To 143 'footswitches
                    If BS_Master.footswitch(i).bankstick = currentDeviceNum And BS_Master.footswitch(i).event_type = Event_type.STAT_CONTROL And BS_Master.footswitch(i).entry = 255 Then
                        BS_Master.footswitch(i).entry = currentControlChange + 1
                    End If
                Next
            End If
            ' Pedal passes for the downward move. For example, with currentControlChange = 10,
            ' entries of 10 become 255, entries of 11 become 10, and entries of 255 become 11.
            If CC_Pedal_CheckBox_MoveSettingsAswell.Checked = True Then
                Dim i As Integer = 0
                Dim j As Integer = 0
                For i = 0 To 7
                    For j = 0 To 127
                        If BS_Master.pedal(i).midi_setting(j).bankstick = currentDeviceNum And BS_Master.pedal(i).midi_setting(j).event_type = Event_type.STAT_CONTROL And BS_Master.pedal(i).midi_setting(j).entry = currentControlChange Then
                            BS_Master.pedal(i).midi_setting(j).entry = 255
                        End If
                    Next
                    For j = 0 To 127
                        If BS_Master.pedal(i).midi_setting(j).bankstick = currentDeviceNum And BS_Master.pedal(i).midi_setting(j).event_type = Event_type.STAT_CONTROL And BS_Master.pedal(i).midi_setting(j).entry = currentControlChange + 1 Then
                            BS_Master.pedal(i).midi_setting(j).entry = currentControlChange
                        End If
                    Next
                    For j = 0 To 127
                        If BS_Master.pedal(i).midi_setting(j).bankstick = currentDeviceNum And BS_Master.pedal(i).midi_setting(j).event_type = Event_type.STAT_CONTROL And BS_Master.pedal(i).midi_setting(j).entry = 255 Then
                            BS_Master.pedal(i).midi_setting(j).entry = currentControlChange + 1
                        End If
                    Next
                Next
            End If
            ' Patch-step passes for the downward move, over 128 patches with 32 steps each.
            If CC_Patch_CheckBox_MoveSettingsAswell.Checked = True Then
                Dim i As Integer = 0
                Dim j As Integer = 0
                For i = 0 To 127
                    For j = 0 To 31
                        If BS_Master.patch(i).patch_action(j).bankstick = currentDeviceNum And BS_Master.patch(i).patch_action(j).event_type = Event_type.STAT_CONTROL And BS_Master.patch(i).patch_action(j).event_entry = currentControlChange Then
                            BS_Master.patch(i).patch_action(j).event_entry = 255
                        End If
                    Next
                    For j = 0 To 31
                        If BS_Master.patch(i).patch_action(j).bankstick = currentDeviceNum And BS_Master.patch(i).patch_action(j).event_type = Event_type.STAT_CONTROL And BS_Master.patch(i).patch_action(j).event_entry = currentControlChange + 1 Then
                            BS_Master.patch(i).patch_action(j).event_entry = currentControlChange
                        End If
                    Next
                    For j = 0 To 31
                        If BS_Master.patch(i).patch_action(j).bankstick = currentDeviceNum And BS_Master.patch(i).patch_action(j).event_type = Event_type.STAT_CONTROL And BS_Master.patch(i).patch_action(j).event_entry = 255 Then
                            BS_Master.patch(i).patch_action(j).event_entry = currentControlChange + 1
                        End If
                    Next
                Next
            End If
            ' Swaps the control-change rows with the one below.
            Dim temp As PBObjects.midi_row = BS_Device(currentDeviceNum).cc_change(currentControlChange)
            BS_Device(currentDeviceNum).cc_change(currentControlChange) = BS_Device(currentDeviceNum).cc_change(currentControlChange + 1)
            BS_Device(currentDeviceNum).cc_change(currentControlChange + 1) = temp
            Device_ListBox_CC.SelectedIndex = currentControlChange + 1
        End If
        ' Refreshes the displays in the same order as the program-change handler, then reselects
        ' the combo boxes from the stored entries.
        update_device_display()
        update_footswitch_event_combobox()
        Foot_ComboBox_Event.SelectedIndex = BS_Master.footswitch(currentFootSwitch).entry
        update_pedal_event_combobox()
        ' The pedal selection may have changed here, because pedal settings can be renumbered for
        ' control changes.
        Pedal_Patch_ComboBox_Event.SelectedIndex = BS_Master.pedal(currentPedal).midi_setting(currentPedalPatch).entry
        update_master_event_combobox()
        Patch_ComboBox_entry.SelectedIndex = BS_Master.patch(currentPatch).patch_action(currentPatchStep).event_entry
    End Sub

    ''' <summary>
    ''' Swaps two value_name rows inside map currentMapNum of the current device. Steps run from 0
    ''' to 127, and nothing that refers to a map step is renumbered.
    ''' </summary>
    Private Sub Button_Valuemap_move_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Valuemap_Up.Click, Button_Valuemap_Down.Click
        ' Stays 0 when neither branch runs, in which case the selection set at the end goes to the
        ' first row.
        Dim selected_item As Integer = 0
        If sender.tag = "up" And currentMapStep > 0 Then
            Dim temp As PBObjects.value_name_row = BS_Device(currentDeviceNum).value_map(currentMapNum).value_name(currentMapStep)
            BS_Device(currentDeviceNum).value_map(currentMapNum).value_name(currentMapStep) = BS_Device(currentDeviceNum).value_map(currentMapNum).value_name(currentMapStep - 1)
            BS_Device(currentDeviceNum).value_map(currentMapNum).value_name(currentMapStep - 1) = temp
            selected_item = currentMapStep - 1
            ' Sets the selection now; it is set again after the map list is rebuilt below.
            Device_ListBox_VM.SelectedIndex = currentMapStep - 1
        End If
        If sender.tag = "down" And currentMapStep < 127 Then
            Dim temp As PBObjects.value_name_row = BS_Device(currentDeviceNum).value_map(currentMapNum).value_name(currentMapStep)
            BS_Device(currentDeviceNum).value_map(currentMapNum).value_name(currentMapStep) = BS_Device(currentDeviceNum).value_map(currentMapNum).value_name(currentMapStep + 1)
            BS_Device(currentDeviceNum).value_map(currentMapNum).value_name(currentMapStep + 1) = temp
            selected_item = currentMapStep + 1
            ' Records the target row so the selection can be restored after the rebuild.
            Device_ListBox_VM.SelectedIndex = currentMapStep + 1
        End If

        ' Re-invoking the matching map button rebuilds the value-map list from the swapped data.
        If currentMapNum = 0 Then
            ' Map numbers 0 to 9 pair with Map_Button1 to Map_Button10. Any other value skips the
            ' rebuild, but the selection below is still set.
            Map_Button_Click(Map_Button1, New EventArgs)
        ElseIf currentMapNum = 1 Then
            Map_Button_Click(Map_Button2, New EventArgs)
        ElseIf currentMapNum = 2 Then
            Map_Button_Click(Map_Button3, New EventArgs)
        ElseIf currentMapNum = 3 Then
            Map_Button_Click(Map_Button4, New EventArgs)
        ElseIf currentMapNum = 4 Then
            Map_Button_Click(Map_Button5, New EventArgs)
        ElseIf currentMapNum = 5 Then
            Map_Button_Click(Map_Button6, New EventArgs)
        ElseIf currentMapNum = 6 Then
            Map_Button_Click(Map_Button7, New EventArgs)
        ElseIf currentMapNum = 7 Then
            Map_Button_Click(Map_Button8, New EventArgs)
        ElseIf currentMapNum = 8 Then
            Map_Button_Click(Map_Button9, New EventArgs)
        ElseIf currentMapNum = 9 Then
            Map_Button_Click(Map_Button10, New EventArgs)
        End If
        ' Applied after the Map_Button_Click call so the moved row is selected in the refreshed
        ' list.
        Device_ListBox_VM.SelectedIndex = selected_item
    End Sub

End Class
