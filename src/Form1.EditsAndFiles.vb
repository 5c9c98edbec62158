' Keeps the in-memory configuration in BS_Master and BS_Device in step with the form's pedal,
' footswitch and patch controls, and saves or loads it as files. Combo-box and numeric-box events
' lead into save_pedal_patch and save_foot_patch. Each of these copies every control of the
' selected row into the data, so the shared currentPedal, currentPedalPatch and currentFootSwitch
' fields decide which row an edit lands in. Footswitch buttons are dragged through a press timer,
' then mouse-move, then mouse-up, and their positions are stored in My.Settings. The copy buttons
' share one Copied_MIDI_Settings slot, and each paste converts it to its target's row type. The
' global save and load handlers write and read a short header followed by fixed-size bankstick
' blocks.
Imports WindowsApplication1.PBObjects
Imports WindowsApplication1.My.Resources
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rewrites the 128 existing items of the pedal event list in place, so the combo box must
    ''' already hold at least 128 items. Program and control types take their labels from the
    ''' bankstick chosen in Pedal_Patch_ComboBox_BS, which therefore needs a selected index inside
    ''' BS_Device. Any other type shows plain note numbers, e.g. item 60 becomes "Note 60".
    ''' </summary>
    Private Sub update_pedal_event_combobox()

        If Pedal_Patch_ComboBox_Type.SelectedIndex = Event_type.STAT_PROGRAM Then
            For i = 0 To 127
                Pedal_Patch_ComboBox_Event.Items(i) = i & ": " & BS_Device(Pedal_Patch_ComboBox_BS.SelectedIndex).prog_change(i).name
            Next
        ElseIf Pedal_Patch_ComboBox_Type.SelectedIndex = Event_type.STAT_CONTROL Then
            For i = 0 To 127
                Pedal_Patch_ComboBox_Event.Items(i) = i & ": " & BS_Device(Pedal_Patch_ComboBox_BS.SelectedIndex).cc_change(i).name
            Next
        Else
            For i = 0 To 127
                Pedal_Patch_ComboBox_Event.Items(i) = "Note " & i
            Next
        End If
    End Sub


    Private Sub Pedal_Stati_CheckBox_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pedal_Stati_CheckBox.Click
        ' Only the check box state is stored; no other pedal control is read or saved here.
        BS_Master.pedal(currentPedal).fixed = sender.checked
    End Sub

    Private Sub Pedal_Patch_ComboBox_Type_closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pedal_Patch_ComboBox_BS.DropDownClosed, Pedal_Patch_ComboBox_Type.DropDownClosed
        ' The event list is rebuilt before saving so its labels match the newly chosen bankstick
        ' or type. The save then stores whatever event index is still selected, now read against
        ' the new list.
        update_pedal_event_combobox()
        save_pedal_patch()
    End Sub

    ''' <summary>
    ''' Copies all five pedal-patch controls into the row chosen by currentPedal and
    ''' currentPedalPatch. Any single edit therefore also rewrites the other four fields with
    ''' whatever the controls show at that moment.
    ''' </summary>
    Private Sub save_pedal_patch()
        BS_Master.pedal(currentPedal).midi_setting(currentPedalPatch).bankstick = Pedal_Patch_ComboBox_BS.SelectedIndex
        BS_Master.pedal(currentPedal).midi_setting(currentPedalPatch).event_type = Pedal_Patch_ComboBox_Type.SelectedIndex
        BS_Master.pedal(currentPedal).midi_setting(currentPedalPatch).entry = Pedal_Patch_ComboBox_Event.SelectedIndex
        BS_Master.pedal(currentPedal).midi_setting(currentPedalPatch).high_value = Pedal_Patch_Numeric_MaxValue.Value
        BS_Master.pedal(currentPedal).midi_setting(currentPedalPatch).low_value = Pedal_Patch_Numeric_MinValue.Value

    End Sub

    ''' <summary>
    ''' One edit can raise several of these events (a click, then ValueChanged, then KeyUp). Each
    ''' save overwrites the row with the same control values, so the repeats do no harm.
    ''' </summary>
    Private Sub Pedal_Patch_generic_saver(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pedal_Patch_Numeric_MaxValue.Click, _
    Pedal_Patch_Numeric_MaxValue.KeyUp, Pedal_Patch_Numeric_MinValue.Click, Pedal_Patch_Numeric_MinValue.KeyUp, Pedal_Patch_ComboBox_Event.DropDownClosed, _
    Pedal_Patch_Numeric_MaxValue.ValueChanged, Pedal_Patch_Numeric_MinValue.ValueChanged
        ' A box's value that the code shows for the selected row is already stored.
        If sender Is Pedal_Patch_Numeric_MaxValue AndAlso sender.Value = BS_Master.pedal(currentPedal).midi_setting(currentPedalPatch).high_value Then Exit Sub
        ' Without these checks, a ValueChanged raised while the boxes are being filled for another
        ' row would write all five controls into the new row, and some of them could still hold
        ' the previous row's values.
        If sender Is Pedal_Patch_Numeric_MinValue AndAlso sender.Value = BS_Master.pedal(currentPedal).midi_setting(currentPedalPatch).low_value Then Exit Sub
        save_pedal_patch()

    End Sub

    Private Sub Foot_ComboBox_BS_closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Foot_ComboBox_BS.DropDownClosed, Foot_ComboBox_Type.DropDownClosed

        ' As with pedals, the event list is refreshed before the row is saved, so the stored index
        ' refers to the list for the new bankstick and type.
        update_footswitch_event_combobox()
        save_foot_patch()

    End Sub
    Private Sub Foot_generic_saver(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Foot_Numeric_OnValue.Click, _
    Foot_Numeric_OnValue.KeyUp, Foot_Numeric_OffValue.Click, Foot_Numeric_OffValue.KeyUp, Foot_ComboBox_Event.DropDownClosed, Foot_ComboBox_Action.DropDownClosed, _
    Foot_Numeric_OnValue.ValueChanged, Foot_Numeric_OffValue.ValueChanged
        ' A box's value that the code shows for the selected footswitch is already stored.
        If sender Is Foot_Numeric_OnValue AndAlso sender.Value = BS_Master.footswitch(currentFootSwitch).high_value Then Exit Sub
        ' Same guard as for pedals. The On box maps to high_value and the Off box to low_value.
        ' Changes to the action combo box are saved through this handler too.
        If sender Is Foot_Numeric_OffValue AndAlso sender.Value = BS_Master.footswitch(currentFootSwitch).low_value Then Exit Sub
        save_foot_patch()
    End Sub

    Private Sub save_foot_patch()
        ' With bankstick 7 and the special type, only event indexes 0 to 9 are kept. A higher
        ' index, e.g. 12 left over from another type's list, is reset to 0 before it is stored.
        If Foot_ComboBox_BS.SelectedIndex = 7 And Foot_ComboBox_Type.SelectedIndex = Event_type.STAT_SPECIAL And Foot_ComboBox_Event.SelectedIndex > 9 Then
            Foot_ComboBox_Event.SelectedIndex = 0
        End If

        ' Six fields are copied, one more than for pedal patches, because the action has its own
        ' combo box.
        BS_Master.footswitch(currentFootSwitch).bankstick = Foot_ComboBox_BS.SelectedIndex
        BS_Master.footswitch(currentFootSwitch).event_type = Foot_ComboBox_Type.SelectedIndex
        BS_Master.footswitch(currentFootSwitch).entry = Foot_ComboBox_Event.SelectedIndex
        BS_Master.footswitch(currentFootSwitch).high_value = Foot_Numeric_OnValue.Value
        BS_Master.footswitch(currentFootSwitch).low_value = Foot_Numeric_OffValue.Value
        BS_Master.footswitch(currentFootSwitch).action = Foot_ComboBox_Action.SelectedIndex
    End Sub

    Private Sub Foot_Numeric_BankSelect_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Foot_Numeric_BankSelect.ValueChanged
        ' Only banked buttons depend on the bank number, so the banked click handler is re-run to
        ' reload the panel for the newly selected bank. Static buttons are left alone.
        If currentPHYSICALfootSwitch.Name.StartsWith("Foot_Banked") Then
            Foot_Banked_Button_Click(currentPHYSICALfootSwitch, New System.EventArgs)
        End If
    End Sub

    Private Sub Foot_Button_Drag(ByVal sender As System.Windows.Forms.Button, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
    Foot_Static_Button1.MouseMove, Foot_Static_Button2.MouseMove, Foot_Static_Button3.MouseMove, Foot_Static_Button4.MouseMove, Foot_Static_Button5.MouseMove, Foot_Static_Button6.MouseMove, Foot_Static_Button7.MouseMove, Foot_Static_Button8.MouseMove, _
    Foot_Static_Button9.MouseMove, Foot_Static_Button10.MouseMove, Foot_Static_Button11.MouseMove, Foot_Static_Button12.MouseMove, Foot_Static_Button13.MouseMove, Foot_Static_Button14.MouseMove, Foot_Static_Button15.MouseMove, Foot_Static_Button16.MouseMove, _
    Foot_Banked_Button1.MouseMove, Foot_Banked_Button2.MouseMove, Foot_Banked_Button3.MouseMove, Foot_Banked_Button4.MouseMove, Foot_Banked_Button5.MouseMove, Foot_Banked_Button6.MouseMove, Foot_Banked_Button7.MouseMove, Foot_Banked_Button8.MouseMove, _
    Foot_Banked_Button9.MouseMove, Foot_Banked_Button10.MouseMove, Foot_Banked_Button11.MouseMove, Foot_Banked_Button12.MouseMove, Foot_Banked_Button13.MouseMove, Foot_Banked_Button14.MouseMove, Foot_Banked_Button15.MouseMove, Foot_Banked_Button16.MouseMove

        ' Drag only becomes True after the button has been held for eight timer ticks (see
        ' Foot_Timer_drag_Tick), so a short click does not move the button.
        If Drag Then
            Dim x, y As Integer

            ' Turns the screen mouse position into coordinates on the footswitch tab page by
            ' subtracting the form, tab control and tab page positions, plus fixed offsets of 18
            ' and 47.
            x = Control.MousePosition.X - Me.Location.X - TabControl1.Location.X - TabMasterFootswitch.Location.X - 18
            y = Control.MousePosition.Y - Me.Location.Y - TabControl1.Location.Y - TabMasterFootswitch.Location.Y - 47

            ' Snaps to a 10-pixel grid. For example, x = 237 gives 2.37, which rounds to one
            ' decimal as 2.4, and 2.4 times 100 gives 240; y is snapped the same way.
            x = Math.Round(x / 100, 1) * 100

            y = Math.Round(y / 100, 1) * 100

            ' The button moves on screen right away, but its stored position is only updated on
            ' mouse-up.
            sender.Location = New System.Drawing.Point(x, y)
        End If
    End Sub
    Private Sub Foot_Button_down(ByVal sender As System.Windows.Forms.Button, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
    Foot_Static_Button1.MouseDown, Foot_Static_Button2.MouseDown, Foot_Static_Button3.MouseDown, Foot_Static_Button4.MouseDown, Foot_Static_Button5.MouseDown, Foot_Static_Button6.MouseDown, Foot_Static_Button7.MouseDown, Foot_Static_Button8.MouseDown, _
    Foot_Static_Button9.MouseDown, Foot_Static_Button10.MouseDown, Foot_Static_Button11.MouseDown, Foot_Static_Button12.MouseDown, Foot_Static_Button13.MouseDown, Foot_Static_Button14.MouseDown, Foot_Static_Button15.MouseDown, Foot_Static_Button16.MouseDown, _
    Foot_Banked_Button1.MouseDown, Foot_Banked_Button2.MouseDown, Foot_Banked_Button3.MouseDown, Foot_Banked_Button4.MouseDown, Foot_Banked_Button5.MouseDown, Foot_Banked_Button6.MouseDown, Foot_Banked_Button7.MouseDown, Foot_Banked_Button8.MouseDown, _
    Foot_Banked_Button9.MouseDown, Foot_Banked_Button10.MouseDown, Foot_Banked_Button11.MouseDown, Foot_Banked_Button12.MouseDown, Foot_Banked_Button13.MouseDown, Foot_Banked_Button14.MouseDown, Foot_Banked_Button15.MouseDown, Foot_Banked_Button16.MouseDown

        ' Only starts the hold timer; the timer, not this handler, turns dragging on.
        Foot_Timer_drag.Enabled = True

    End Sub
    Private Sub Foot_Button_up(ByVal sender As System.Windows.Forms.Button, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
    Foot_Static_Button1.MouseUp, Foot_Static_Button2.MouseUp, Foot_Static_Button3.MouseUp, Foot_Static_Button4.MouseUp, Foot_Static_Button5.MouseUp, Foot_Static_Button6.MouseUp, Foot_Static_Button7.MouseUp, Foot_Static_Button8.MouseUp, _
    Foot_Static_Button9.MouseUp, Foot_Static_Button10.MouseUp, Foot_Static_Button11.MouseUp, Foot_Static_Button12.MouseUp, Foot_Static_Button13.MouseUp, Foot_Static_Button14.MouseUp, Foot_Static_Button15.MouseUp, Foot_Static_Button16.MouseUp, _
    Foot_Banked_Button1.MouseUp, Foot_Banked_Button2.MouseUp, Foot_Banked_Button3.MouseUp, Foot_Banked_Button4.MouseUp, Foot_Banked_Button5.MouseUp, Foot_Banked_Button6.MouseUp, Foot_Banked_Button7.MouseUp, Foot_Banked_Button8.MouseUp, _
    Foot_Banked_Button9.MouseUp, Foot_Banked_Button10.MouseUp, Foot_Banked_Button11.MouseUp, Foot_Banked_Button12.MouseUp, Foot_Banked_Button13.MouseUp, Foot_Banked_Button14.MouseUp, Foot_Banked_Button15.MouseUp, Foot_Banked_Button16.MouseUp

        ' Clears the drag state and the counter so the next press must again wait eight ticks. The
        ' position is then recorded whether or not the button moved.
        Drag = False
        time_counter = 0
        Foot_Timer_drag.Enabled = False
        ' Tag is used as a number. With tags 0 to 15, static buttons take slots 0 to 15 and banked
        ' buttons take slots 16 to 31 (Tag + 16), so banked Tag 3 lands in slot 19.
        If sender.Name.StartsWith("Foot_Static") Then
            Foot_Locations(sender.Tag).X = sender.Location.X
            Foot_Locations(sender.Tag).Y = sender.Location.Y
        Else
            Foot_Locations(sender.Tag + 16).X = sender.Location.X
            Foot_Locations(sender.Tag + 16).Y = sender.Location.Y
        End If

        save_foot_locations()

    End Sub

    ''' <summary>
    ''' Serialises the 32 positions as "X,Y" pairs joined by tab characters into the
    ''' FootSwitch_Positions setting, e.g. "10,20&lt;tab&gt;110,20&lt;tab&gt;...".
    ''' </summary>
    Private Sub save_foot_locations()
        Dim foot_locations_string As String
        foot_locations_string = ""

        For i = 0 To 31
            foot_locations_string &= Foot_Locations(i).X & ","
            foot_locations_string &= Foot_Locations(i).Y

            ' Leaving out the separator after the last pair gives exactly 32 tab-separated fields.
            If i < 31 Then
                foot_locations_string &= vbTab
            End If
        Next
        My.Settings.FootSwitch_Positions = foot_locations_string
    End Sub
    Private Sub Foot_Reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Foot_Button_ResetPos.Click
        ' Cancel leaves the button positions and the setting untouched.
        If MsgBox("This will move all Footswitches back to thier default positions", MsgBoxStyle.OkCancel, "Are You Sure?") = MsgBoxResult.Ok Then
            For i = 0 To 31
                ' Both the button and Foot_Locations are set, so the save below, and any later
                ' mouse-up, writes the defaults rather than the old positions.
                Foot_buttons(i).Location = Foot_Default_Locations(i)
                Foot_Locations(i) = Foot_buttons(i).Location
            Next
            save_foot_locations()
        End If
    End Sub

    Private Sub Foot_Banked_to_Static_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Foot_Button_MakeBankedSame.Click

        ' Indexes below 16 are static footswitches, which have no copies in other banks, so
        ' nothing is done for them.
        If currentFootSwitch < 16 Then
            Exit Sub
        End If

        Dim NewFootswitch As DIN_row
        Dim ComparingFootswitch As Integer

        If MsgBox("This will change all settings under this button in other banks to match", MsgBoxStyle.YesNo, "Are you sure?") = MsgBoxResult.Yes Then
            NewFootswitch = BS_Master.footswitch(currentFootSwitch)
            For j = 0 To max_bank
                ' Finds the same physical button in bank j. Banked switches start at 16 and each
                ' bank takes Num_Banked_FootSwitches slots, e.g. with 8 per bank, Tag 2 and j = 3
                ' the index is 16 + 24 + 2 = 42. The current bank is included, so the source slot
                ' is rewritten too.
                ComparingFootswitch = 16 + My.Settings.Num_Banked_FootSwitches * j + currentPHYSICALfootSwitch.Tag
                ' 143 is the highest footswitch index the loops in this file use. Once a bank
                ' would pass it the handler stops, since higher banks would only go further.
                If ComparingFootswitch > 143 Then
                    Exit Sub
                End If
                BS_Master.footswitch(ComparingFootswitch) = NewFootswitch.toDIN
            Next
        End If

    End Sub

    ''' <summary>
    ''' The three copy buttons share Copied_MIDI_Settings, so a later copy from any section replaces
    ''' the earlier one. Each paste converts the copied value to its own row type.
    ''' </summary>
    Private Sub Foot_Copy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Foot_Button_Copy.Click
        Copied_MIDI_Settings = BS_Master.footswitch(currentFootSwitch)
    End Sub
    Private Sub PatchAction_Copy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Patch_Button_MIDI_Copy.Click
        Copied_MIDI_Settings = BS_Master.patch(currentPatch).patch_action(currentPatchStep)
    End Sub

    Private Sub PedalPatch_Copy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pedal_Button_Copy.Click
        Copied_MIDI_Settings = BS_Master.pedal(currentPedal).midi_setting(currentPedalPatch)
    End Sub
    Private Sub Foot_Button_Paste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Foot_Button_Paste.Click
        ' Nothing is pasted until some copy button has filled the slot.
        If IsNothing(Copied_MIDI_Settings) Then
            Exit Sub
        End If

        ' No bankstick check is made here, unlike the patch and pedal pastes, because footswitch
        ' rows do use bankstick 7 elsewhere in this file.
        BS_Master.footswitch(currentFootSwitch) = Copied_MIDI_Settings.toDIN

        ' Re-running the matching button click reloads the footswitch panel from the pasted data.
        If currentFootSwitch < 16 Then
            'currently selected is a static button
            Foot_Static_Button_Click(currentPHYSICALfootSwitch, New System.EventArgs)
        Else

            Foot_Banked_Button_Click(currentPHYSICALfootSwitch, New System.EventArgs)
        End If
    End Sub
    Private Sub PatchAction_Button_Paste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Patch_Button_MIDI_Paste.Click
        If IsNothing(Copied_MIDI_Settings) Then
            Exit Sub
        End If
        ' Values above 6, such as the 7 used for the master, are refused: as the message says,
        ' patch steps cannot target the master bankstick.
        If Copied_MIDI_Settings.bankstick > 6 Then
            MsgBox("Master Bankstick can not targeted for Patches - nothing changed", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        BS_Master.patch(currentPatch).patch_action(currentPatchStep) = Copied_MIDI_Settings.toPatchAction
        ' Refreshes the master view so the pasted step is shown.
        update_master_selection()
    End Sub

    Private Sub PedalPatch_Button_Paste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pedal_Button_Paste.Click
        If IsNothing(Copied_MIDI_Settings) Then
            Exit Sub
        End If
        ' Same rule as for patch steps; pedal rows accept only banksticks 0 to 6.
        If Copied_MIDI_Settings.bankstick > 6 Then
            MsgBox("Master Bankstick can not targeted for pedals - nothing changed", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        BS_Master.pedal(currentPedal).midi_setting(currentPedalPatch) = Copied_MIDI_Settings.toAIN

        ' Refreshes the pedal controls from the pasted row.
        update_pedal_boxes()

    End Sub

    Private Sub Foot_Timer_drag_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Foot_Timer_drag.Tick
        time_counter += 1
        ' At eight ticks the press counts as a hold: Drag is set and the timer stops, so mouse
        ' moves drag the button until mouse-up. The hold therefore lasts eight times the timer's
        ' interval.
        If time_counter = 8 Then
            time_counter = 0
            Drag = True
            Foot_Timer_drag.Enabled = False
        End If
    End Sub

    Private Sub Blank_CheckedChanged(ByVal sender As System.Windows.Forms.CheckBox, ByVal e As System.EventArgs) Handles CheckBox1.Click, CheckBox2.Click
        ' Undoes the user's click. Checked is forced on, then CheckState is taken from Tag, so
        ' each box keeps the state held in its Tag and serves only as an indicator.
        sender.Checked = True
        sender.CheckState = sender.Tag
    End Sub


    Private Sub Master_Button_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Master_Button_Save.Click
        ' Cancelling the dialog saves nothing. The current Device_ID is written along with the
        ' master data.
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            BS_Master.save(SaveFileDialog1.FileName, Device_ID)
        End If
    End Sub


    Private Sub Global_Numeric_DeviceID_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Global_Numeric_DeviceID.ValueChanged
        ' Device_ID is shared with the save and load handlers. The load handler sets this box,
        ' which passes the same value back through here.
        Device_ID = sender.value
    End Sub

    Private Sub Device_Button_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Device_Button_Save.Click
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Only the device shown now, currentDeviceNum, is saved.
            BS_Device(currentDeviceNum).save(SaveFileDialog1.FileName, Device_ID)
        End If

    End Sub

    Private Sub Pedal_Button_DynToStatic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pedal_Button_DynToStatic.Click
        ' Each of the 128 settings is set from setting 0, then the list selects entry 0.
        If MsgBox("This will change all settings for this pedal to match setting 0", MsgBoxStyle.YesNo, "Are you sure?") = MsgBoxResult.Yes Then
            For i = 0 To 127
                ' Index 0 is included, so setting 0 is also replaced, by its own toAIN result.
                BS_Master.pedal(currentPedal).midi_setting(i) = BS_Master.pedal(currentPedal).midi_setting(0).toAIN
            Next
            Pedal_Patch_ListBox.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Swaps the selected patch with its neighbour. When the move-settings box is checked, only
    ''' footswitches with bankstick 7 and event type STAT_PROGRAM are renumbered, so that their entry keeps
    ''' naming the same patch content after the swap.
    ''' </summary>
    Private Sub Patch_Button_Pup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Patch_Button_Pup.Click, Patch_Button_Pdown.Click
        Dim tempPatch As patch_info
        ' Moving up needs currentPatch > 0 and moving down needs currentPatch < 127, which keeps
        ' both swapped indexes within 0 to 127. The button's tag string picks the direction.
        If sender.tag = "up" And currentPatch > 0 Then
            If Pedal_CheckBox_MoveSettingsAswell.Checked Then
                'set footswitches that were selection the patch numbers to be changed
                'to 255 (N/A) so these don't get saved later to the stompbox
                'also need to revert these back later
                For i = 0 To 143
                    ' The three passes use 255 as a placeholder so two entry values can be swapped
                    ' without merging. For currentPatch = 5 moving up, switches naming 5 become
                    ' 255, those naming 4 become 5, and then the 255s become 4. With only two
                    ' passes, both groups would end up on the same number.
                    If BS_Master.footswitch(i).bankstick = 7 And BS_Master.footswitch(i).event_type = Event_type.STAT_PROGRAM Then
                        If BS_Master.footswitch(i).entry = currentPatch Then
                            BS_Master.footswitch(i).entry = 255
                        End If
                    End If
                Next
                'need to do this twice - once to move the lower patch to the current patch number
                'once to move the current patch to the one below it
                For i = 0 To 143
                    If BS_Master.footswitch(i).bankstick = 7 And BS_Master.footswitch(i).event_type = Event_type.STAT_PROGRAM Then
                        If BS_Master.footswitch(i).entry = currentPatch - 1 Then
                            BS_Master.footswitch(i).entry = currentPatch
                        End If
                    End If
                Next
                'now need to convert the remaining 255 back to patch numbers
                For i = 0 To 143
                    If BS_Master.footswitch(i).bankstick = 7 And BS_Master.footswitch(i).event_type = Event_type.STAT_PROGRAM Then
                        If BS_Master.footswitch(i).entry = 255 Then
                            BS_Master.footswitch(i).entry = currentPatch - 1
                        End If
                    End If
                Next


            End If
            ' The patch data is swapped after the footswitch entries. Both steps use the same
            ' currentPatch, which only changes when the selection moves below.
            tempPatch = BS_Master.patch(currentPatch)
            BS_Master.patch(currentPatch) = BS_Master.patch(currentPatch - 1)
            BS_Master.patch(currentPatch - 1) = tempPatch
            ' Both list boxes show each patch as "index: name", so each of the two swapped lines
            ' is relabelled in both boxes.
            ListBox_Patchs.Items(currentPatch) = currentPatch & ": " & BS_Master.patch(currentPatch).name
            Pedal_Patch_ListBox.Items(currentPatch) = currentPatch & ": " & BS_Master.patch(currentPatch).name
            ListBox_Patchs.Items(currentPatch - 1) = currentPatch - 1 & ": " & BS_Master.patch(currentPatch - 1).name
            Pedal_Patch_ListBox.Items(currentPatch - 1) = currentPatch - 1 & ": " & BS_Master.patch(currentPatch - 1).name
            ' The selection follows the moved patch to its new index.
            ListBox_Patchs.SelectedIndex = currentPatch - 1
        End If

        If sender.tag = "down" And currentPatch < 127 Then
            If Pedal_CheckBox_MoveSettingsAswell.Checked Then
                'set footswitches that were selection the patch numbers to be changed
                'to 255 (N/A) so these don't get saved later to the stompbox
                'also need to revert these back later
                For i = 0 To 143
                    ' Mirror of the up case: for currentPatch = 5 moving down, 5 becomes 255, 6
                    ' becomes 5, and then 255 becomes 6.
                    If BS_Master.footswitch(i).bankstick = 7 And BS_Master.footswitch(i).event_type = Event_type.STAT_PROGRAM Then
                        If BS_Master.footswitch(i).entry = currentPatch Then
                            BS_Master.footswitch(i).entry = 255
                        End If
                    End If
                Next

                'need to do this twice - once to move the upper patch to the current patch number
                'once to move the current patch to the one above it
                For i = 0 To 143
                    If BS_Master.footswitch(i).bankstick = 7 And BS_Master.footswitch(i).event_type = Event_type.STAT_PROGRAM Then
                        If BS_Master.footswitch(i).entry = currentPatch + 1 Then
                            BS_Master.footswitch(i).entry = currentPatch
                        End If
                    End If
                Next

                'now need to convert the remaining 255 back to patch numbers
                For i = 0 To 143
                    If BS_Master.footswitch(i).bankstick = 7 And BS_Master.footswitch(i).event_type = Event_type.STAT_PROGRAM Then
                        If BS_Master.footswitch(i).entry = 255 Then
                            BS_Master.footswitch(i).entry = currentPatch + 1
                        End If
                    End If
                Next
            End If
            tempPatch = BS_Master.patch(currentPatch)
            BS_Master.patch(currentPatch) = BS_Master.patch(currentPatch + 1)
            BS_Master.patch(currentPatch + 1) = tempPatch
            ListBox_Patchs.Items(currentPatch) = currentPatch & ": " & BS_Master.patch(currentPatch).name
            Pedal_Patch_ListBox.Items(currentPatch) = currentPatch & ": " & BS_Master.patch(currentPatch).name
            ListBox_Patchs.Items(currentPatch + 1) = currentPatch + 1 & ": " & BS_Master.patch(currentPatch + 1).name
            Pedal_Patch_ListBox.Items(currentPatch + 1) = currentPatch + 1 & ": " & BS_Master.patch(currentPatch + 1).name
            ' The selection follows the moved patch down one place.
            ListBox_Patchs.SelectedIndex = currentPatch + 1
        End If

        ' After either move the cue and footswitch displays are rebuilt. The current footswitch's
        ' event is reselected because its entry may have been renumbered above.
        update_cue_listbox_display()
        update_cue_comboBox()
        update_footswitch_event_combobox()
        Foot_ComboBox_Event.SelectedIndex = BS_Master.footswitch(currentFootSwitch).entry
    End Sub
    Private Sub PatchStep_Button_Pup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PatchStep_Button_Pup.Click, PatchStep_Button_Pdown.Click
        Dim tempStep As patch_action_row
        ' Steps 0 to 31 of the current patch are swapped with a neighbour, and the selection
        ' follows the moved step.
        If sender.tag = "up" And currentPatchStep > 0 Then
            tempStep = BS_Master.patch(currentPatch).patch_action(currentPatchStep)
            BS_Master.patch(currentPatch).patch_action(currentPatchStep) = BS_Master.patch(currentPatch).patch_action(currentPatchStep - 1)
            BS_Master.patch(currentPatch).patch_action(currentPatchStep - 1) = tempStep
            PatchStep_ListBox.SelectedIndex = currentPatchStep - 1
        End If

        If sender.tag = "down" And currentPatchStep < 31 Then
            tempStep = BS_Master.patch(currentPatch).patch_action(currentPatchStep)
            BS_Master.patch(currentPatch).patch_action(currentPatchStep) = BS_Master.patch(currentPatch).patch_action(currentPatchStep + 1)
            BS_Master.patch(currentPatch).patch_action(currentPatchStep + 1) = tempStep
            PatchStep_ListBox.SelectedIndex = currentPatchStep + 1
        End If


    End Sub

    Private Sub Pedal_Button_Pup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pedal_Button_Pdown.Click, Pedal_Button_Pup.Click
        Dim temp As AIN_Row
        ' Settings 0 to 127 of the selected pedal are swapped the same way, and the selection
        ' follows the moved setting.
        If sender.tag = "up" And currentPedalPatch > 0 Then
            temp = BS_Master.pedal(currentPedal).midi_setting(currentPedalPatch)
            BS_Master.pedal(currentPedal).midi_setting(currentPedalPatch) = BS_Master.pedal(currentPedal).midi_setting(currentPedalPatch - 1)
            BS_Master.pedal(currentPedal).midi_setting(currentPedalPatch - 1) = temp
            Pedal_Patch_ListBox.SelectedIndex = currentPedalPatch - 1
        End If

        If sender.tag = "down" And currentPedalPatch < 127 Then
            temp = BS_Master.pedal(currentPedal).midi_setting(currentPedalPatch)
            BS_Master.pedal(currentPedal).midi_setting(currentPedalPatch) = BS_Master.pedal(currentPedal).midi_setting(currentPedalPatch + 1)
            BS_Master.pedal(currentPedal).midi_setting(currentPedalPatch + 1) = temp
            Pedal_Patch_ListBox.SelectedIndex = currentPedalPatch + 1
        End If
    End Sub


    ''' <summary>
    ''' Writes one file holding the master and all seven device banksticks.
    ''' </summary>
    Private Sub Global_Button_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Global_Button_Save.Click
        If SaveFileDialog2.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim savePath As String
            savePath = SaveFileDialog2.FileName
            Dim outFile As FileStream
            Dim globaldata(3) As Byte
            ' Each bankstick buffer is rebuilt from the edited variables first, so the bytes
            ' written below reflect the current edits.
            BS_Master.fill_bankstick_from_variables()
            For i = 0 To 6

                BS_Device(i).fill_bankstick_from_variables()
            Next


            globaldata(0) = 8 'bankstick or stompbox number starts at 8 for master.
            globaldata(1) = BS_Current_Version 'version
            globaldata(2) = Device_ID
            ' FileMode.Create replaces any existing file at the chosen path.
            outFile = New FileStream(savePath, FileMode.Create)
            ' Only the first three header bytes are written; the load handler reads them back in
            ' the same order.
            outFile.Write(globaldata, 0, 3)

            ' After the header come the master block and then devices 0 to 6. Each block is
            ' HexToDec("8000") bytes long, taken from the start of its byte array.
            outFile.Write(BS_Master.bankstick_file.toByteArray(), 0, HexToDec("8000"))
            For i = 0 To 6
                outFile.Write(BS_Device(i).bankstick_file.toByteArray(), 0, HexToDec("8000"))
            Next
            outFile.Close()
        End If
    End Sub

    Private Sub Global_Button_Load_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Global_Button_Load.Click

        Dim globaldata(3), temp_data() As Byte
        Dim size_data As Long
        Dim max_bs As Byte

        If OpenFileDialog2.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim loadPath As String
            Dim inFile As FileStream
            loadPath = OpenFileDialog2.FileName
            Dim inFileInfo = New System.IO.FileInfo(loadPath)
            ' Only opening the file is guarded. On failure, error_call reports it and nothing in
            ' the data is changed.
            Try
                inFile = inFileInfo.OpenRead()
            Catch
                error_call("File IO Error")
                Exit Sub
            End Try

            size_data = inFile.Length
            ' ReDim takes an upper bound, so the buffer holds one element more than
            ' HexToDec("7FFF") returns. That is the size of each block read into it below.
            ReDim temp_data(HexToDec("7FFF"))
            ReDim globaldata(3)


            ' An empty file skips all reading, but the file is still closed and the displays below
            ' are still refreshed.
            If size_data > 0 Then
                inFile.Read(globaldata, 0, 3)
                ' Any version byte other than BS_Current_Version stops the load before any
                ' bankstick is changed.
                If globaldata(1) = BS_Current_Version Then
                    Device_ID = globaldata(2)
                    ' Setting the box raises its ValueChanged handler, which stores the same
                    ' Device_ID again.
                    Global_Numeric_DeviceID.Value = Device_ID
                    ' The first header byte decides how many device blocks are read below; the
                    ' save handler always writes 8.
                    max_bs = globaldata(0)

                Else
                    MsgBox("file is too old, can not load", MsgBoxStyle.Exclamation)
                    inFile.Close()
                    Exit Sub
                End If

                ' The master block always comes first and is processed before any device.
                inFile.Read(temp_data, 0, HexToDec("8000"))
                BS_Master.bankstick_file.populate_from_byte_array(temp_data)

                BS_Master.processLoadedBankstick()

                For i = 0 To 6

                    ' Device i is read only while i < max_bs - 1. With max_bs = 8, all seven
                    ' blocks 0 to 6 are read. With max_bs = 3, only devices 0 and 1 are read, and
                    ' devices 2 to 6 are replaced by new Device_BS_Data objects numbered i + 1.
                    If i < max_bs - 1 Then
                        inFile.Read(temp_data, 0, HexToDec("8000"))
                        BS_Device(i).bankstick_file.populate_from_byte_array(temp_data)
                        BS_Device(i).processLoadedbankstick()
                    Else
                        BS_Device(i) = New Device_BS_Data(i + 1)
                    End If
                Next
            End If
            inFile.Close()

            ' The displays are rebuilt from the loaded data. The two simulated clicks then fill
            ' the footswitch and pedal panels from their first buttons.
            update_device_display()
            update_master_selection()
            update_patch_BS_comboBox()
            update_pedal_event_combobox()
            update_master_list_display()

            update_cue_comboBox()
            update_cuelist_selection()
            update_cuelist_listbox_display()
            update_master_selection()
            Foot_Static_Button_Click(Foot_Static_Button1, New System.EventArgs)
            Pedal_Button_Click(Pedal_Button1, New System.EventArgs)

        End If
    End Sub


End Class
