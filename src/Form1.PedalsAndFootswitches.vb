' Handles three editing areas of the main form: swapping pedal settings by drag and drop, laying
' out and selecting footswitches, and loading a pedal's MIDI patch into its editors. Every handler
' reads and writes the settings held in BS_Master, indexed by the shared selection fields
' currentPedal, currentFootSwitch and currentPedalPatch. The footswitch counts come from
' My.Settings and decide which buttons are visible and how many banks exist. When a switch or
' patch is selected, its bankstick and type are set first, then the event list is rebuilt from
' them, and only then is the stored event index chosen.
Imports System.IO.Ports


Partial Public Class Form1
    Inherits Form


#Region "Pedal Tab"

    ''' <summary>
    ''' Accepts only drags that carry a PBObjects.AIN_pedal and then moves the highlight. All eight
    ''' buttons are cleared first so that exactly one, the one under the cursor, shows
    ''' Button_ActiveColor.
    ''' </summary>
    Private Sub Pedal_Button_dragenter(ByVal sender As Button, ByVal e As DragEventArgs) Handles Pedal_Button1.DragEnter, Pedal_Button2.DragEnter, Pedal_Button3.DragEnter, Pedal_Button4.DragEnter, Pedal_Button5.DragEnter, Pedal_Button6.DragEnter, Pedal_Button7.DragEnter, Pedal_Button8.DragEnter
        If e.Data.GetDataPresent(GetType(PBObjects.AIN_pedal)) Then
            e.Effect = DragDropEffects.Move
            Pedal_Button1.BackColor = Button_BackColor
            Pedal_Button2.BackColor = Button_BackColor
            Pedal_Button3.BackColor = Button_BackColor
            Pedal_Button4.BackColor = Button_BackColor
            Pedal_Button5.BackColor = Button_BackColor
            Pedal_Button6.BackColor = Button_BackColor
            Pedal_Button7.BackColor = Button_BackColor
            Pedal_Button8.BackColor = Button_BackColor
            sender.BackColor = Button_ActiveColor
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub Pedal_Button_dragleave(ByVal sender As Button, ByVal e As EventArgs) Handles Pedal_Button1.DragLeave, Pedal_Button2.DragLeave, Pedal_Button3.DragLeave, Pedal_Button4.DragLeave, Pedal_Button5.DragLeave, Pedal_Button6.DragLeave, Pedal_Button7.DragLeave, Pedal_Button8.DragLeave
        ' The highlight goes back from the left button to the selected pedal.
        sender.BackColor = Button_BackColor
        ' currentPedal is zero-based, so it maps to a control name one higher: currentPedal 2
        ' finds "Pedal_Button3". The lookup is by name in the sender's parent, so it relies on all
        ' eight buttons sharing that parent.
        sender.Parent.Controls("Pedal_Button" & (currentPedal + 1)).BackColor = Button_ActiveColor
    End Sub

    Private Sub Pedal_Button_dragdrop(ByVal sender As Button, ByVal e As DragEventArgs) Handles Pedal_Button1.DragDrop, Pedal_Button2.DragDrop, Pedal_Button3.DragDrop, Pedal_Button4.DragDrop, Pedal_Button5.DragDrop, Pedal_Button6.DragDrop, Pedal_Button7.DragDrop, Pedal_Button8.DragDrop
        ' Tag holds the zero-based pedal index. A drop onto the already selected pedal returns
        ' before the prompt and before the UI refresh.
        If currentPedal = sender.Tag Then Exit Sub
        Dim msg = "Swap Pedals " & (currentPedal + 1) & " and Pedal " & (sender.Tag + 1) & "?"
        If MsgBox(msg, MsgBoxStyle.YesNo, "Are you sure?") = MsgBoxResult.Yes Then
            'swap the master pedal settings
            Dim tmp As PBObjects.AIN_pedal = CType(e.Data.GetData(GetType(PBObjects.AIN_pedal)), PBObjects.AIN_pedal)
            ' The target's entry must be copied into currentPedal before the next line overwrites
            ' the target with the dragged object.
            BS_Master.pedal(currentPedal) = BS_Master.pedal(sender.Tag)
            BS_Master.pedal(sender.Tag) = tmp
        End If
        'update UI
        Pedal_Button_Click(sender, New System.EventArgs)
    End Sub

#End Region


#Region "Footswicth Tab"

    ''' <summary>
    ''' Hides all sixteen buttons of each group and then shows the first N, where N is the stored
    ''' count. A count of zero leaves the group hidden, and counts above 16 find no matching case,
    ''' so at most sixteen buttons show.
    ''' </summary>
    Private Sub update_footswitch_display()
        'reset visibility
        Foot_Static_Button1.Visible = False
        Foot_Static_Button2.Visible = False
        Foot_Static_Button3.Visible = False
        Foot_Static_Button4.Visible = False
        Foot_Static_Button5.Visible = False
        Foot_Static_Button6.Visible = False
        Foot_Static_Button7.Visible = False
        Foot_Static_Button8.Visible = False
        Foot_Static_Button9.Visible = False
        Foot_Static_Button10.Visible = False
        Foot_Static_Button11.Visible = False
        Foot_Static_Button12.Visible = False
        Foot_Static_Button13.Visible = False
        Foot_Static_Button14.Visible = False
        Foot_Static_Button15.Visible = False
        Foot_Static_Button16.Visible = False
        'set new visibility
        For i = 0 To My.Settings.Num_Static_FootSwitches - 1
            Select Case i
                Case 0
                    Foot_Static_Button1.Visible = True
                Case 1
                    Foot_Static_Button2.Visible = True
                Case 2
                    Foot_Static_Button3.Visible = True
                Case 3
                    Foot_Static_Button4.Visible = True
                Case 4
                    Foot_Static_Button5.Visible = True
                Case 5
                    Foot_Static_Button6.Visible = True
                Case 6
                    Foot_Static_Button7.Visible = True
                Case 7
                    Foot_Static_Button8.Visible = True
                Case 8
                    Foot_Static_Button9.Visible = True
                Case 9
                    Foot_Static_Button10.Visible = True
                Case 10
                    Foot_Static_Button11.Visible = True
                Case 11
                    Foot_Static_Button12.Visible = True
                Case 12
                    Foot_Static_Button13.Visible = True
                Case 13
                    Foot_Static_Button14.Visible = True
                Case 14
                    Foot_Static_Button15.Visible = True
                Case 15
                    Foot_Static_Button16.Visible = True
            End Select
        Next

        ' The banked group is reset and shown the same way as the static group above, using
        ' Num_Banked_FootSwitches.
        Foot_Banked_Button1.Visible = False
        Foot_Banked_Button2.Visible = False
        Foot_Banked_Button3.Visible = False
        Foot_Banked_Button4.Visible = False
        Foot_Banked_Button5.Visible = False
        Foot_Banked_Button6.Visible = False
        Foot_Banked_Button7.Visible = False
        Foot_Banked_Button8.Visible = False
        Foot_Banked_Button9.Visible = False
        Foot_Banked_Button10.Visible = False
        Foot_Banked_Button11.Visible = False
        Foot_Banked_Button12.Visible = False
        Foot_Banked_Button13.Visible = False
        Foot_Banked_Button14.Visible = False
        Foot_Banked_Button15.Visible = False
        Foot_Banked_Button16.Visible = False
        'set new visibility
        For i = 0 To My.Settings.Num_Banked_FootSwitches - 1
            Select Case i
                Case 0
                    Foot_Banked_Button1.Visible = True
                Case 1
                    Foot_Banked_Button2.Visible = True
                Case 2
                    Foot_Banked_Button3.Visible = True
                Case 3
                    Foot_Banked_Button4.Visible = True
                Case 4
                    Foot_Banked_Button5.Visible = True
                Case 5
                    Foot_Banked_Button6.Visible = True
                Case 6
                    Foot_Banked_Button7.Visible = True
                Case 7
                    Foot_Banked_Button8.Visible = True
                Case 8
                    Foot_Banked_Button9.Visible = True
                Case 9
                    Foot_Banked_Button10.Visible = True
                Case 10
                    Foot_Banked_Button11.Visible = True
                Case 11
                    Foot_Banked_Button12.Visible = True
                Case 12
                    Foot_Banked_Button13.Visible = True
                Case 13
                    Foot_Banked_Button14.Visible = True
                Case 14
                    Foot_Banked_Button15.Visible = True
                Case 15
                    Foot_Banked_Button16.Visible = True
            End Select
        Next
        'set the max bank value
        max_bank = 128 \ My.Settings.Num_Banked_FootSwitches - 1
        If (max_bank + 1) * My.Settings.Num_Banked_FootSwitches < 128 Then
            max_bank += 1
        End If
        ' After the bank limit is applied, the display is rebuilt by selecting static button 1 as
        ' if it had been clicked, which also reloads every editor from that switch.
        Foot_Numeric_BankSelect.Maximum = max_bank

        'redo the UI

        Foot_Static_Button_Click(Foot_Static_Button1, New System.EventArgs)

    End Sub

    ''' <summary>
    ''' This handles KeyUp, Click and ValueChanged on both boxes, so both counts are written back and
    ''' the display is rebuilt on every change. A count that is already the setting, as the start
    ''' shows it, changes nothing.
    ''' </summary>
    Private Sub Foot_Numeric_NumStatic_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Foot_Numeric_NumStatic.KeyUp, Foot_Numeric_NumStatic.Click, Foot_Numeric_NumBanked.KeyUp, Foot_Numeric_NumBanked.Click, Foot_Numeric_NumStatic.ValueChanged, Foot_Numeric_NumBanked.ValueChanged
        ' Values are read late-bound from the sender. The guard also skips events raised before
        ' BS_Master exists.
        If BS_Master Is Nothing OrElse sender.Value = If(sender Is Foot_Numeric_NumStatic, My.Settings.Num_Static_FootSwitches, My.Settings.Num_Banked_FootSwitches) Then Exit Sub
        ' Both counts are written back whichever box raised the event, so the other box's current
        ' value is committed too.
        My.Settings.Num_Banked_FootSwitches = Convert.ToInt32(Foot_Numeric_NumBanked.Value)
        My.Settings.Num_Static_FootSwitches = Foot_Numeric_NumStatic.Value
        update_footswitch_display()
    End Sub

    Private Sub Foot_Banked_Button_Click(ByVal sender As Button, ByVal e As System.EventArgs) Handles Foot_Banked_Button1.Click, Foot_Banked_Button2.Click, Foot_Banked_Button3.Click, Foot_Banked_Button4.Click, Foot_Banked_Button5.Click, Foot_Banked_Button6.Click, Foot_Banked_Button7.Click, Foot_Banked_Button8.Click, _
       Foot_Banked_Button9.Click, Foot_Banked_Button10.Click, Foot_Banked_Button11.Click, Foot_Banked_Button12.Click, Foot_Banked_Button13.Click, Foot_Banked_Button14.Click, Foot_Banked_Button15.Click, Foot_Banked_Button16.Click

        ' Rounds to a whole bank number before it is used in the index arithmetic.
        Dim tempBank As Decimal = Foot_Numeric_BankSelect.Value
        tempBank = Math.Round(tempBank)

        Dim FS_ID As Integer
        ' Ids 0 to 15 belong to the static switches, so banked ids start at 16 and each bank holds
        ' Num_Banked_FootSwitches slots. With bank 2, 5 switches and Tag 3, the id is 16 + 10 + 3
        ' = 29, and the group box shows 29 - 15 = 14.
        FS_ID = 16 + tempBank * My.Settings.Num_Banked_FootSwitches + sender.Tag
        ' A partial last bank can run past the 128 banked slots. With 5 switches, bank 25 and Tag
        ' 4, the sum is 145, so it is clamped to 143 (16 + 127).
        If FS_ID > 143 Then FS_ID = 143
        currentFootSwitch = FS_ID
        ' Keeps a reference to the pressed button itself, alongside the logical id in
        ' currentFootSwitch.
        currentPHYSICALfootSwitch = sender
        ' The order matters: the bankstick and type must be set before
        ' update_footswitch_event_combobox reads them, and the event index is set only after the
        ' labels are rebuilt. That update can change the bankstick selection, for example from 7
        ' to 0 for a CC type.
        Foot_ComboBox_BS.SelectedIndex = BS_Master.footswitch(currentFootSwitch).bankstick
        Foot_ComboBox_Type.SelectedIndex = BS_Master.footswitch(currentFootSwitch).event_type
        update_footswitch_event_combobox()
        Foot_ComboBox_Event.SelectedIndex = BS_Master.footswitch(currentFootSwitch).entry
        Foot_Numeric_OnValue.Value = BS_Master.footswitch(currentFootSwitch).high_value
        Foot_Numeric_OffValue.Value = BS_Master.footswitch(currentFootSwitch).low_value
        Foot_ComboBox_Action.SelectedIndex = BS_Master.footswitch(currentFootSwitch).action
        Foot_GroupBox_MIDI.Text = "MIDI Send for Banked Button " & currentFootSwitch - 15
        'reset colors
        Foot_Banked_Button1.BackColor = Color.Black
        Foot_Banked_Button2.BackColor = Color.Black
        Foot_Banked_Button3.BackColor = Color.Black
        Foot_Banked_Button4.BackColor = Color.Black
        Foot_Banked_Button5.BackColor = Color.Black
        Foot_Banked_Button6.BackColor = Color.Black
        Foot_Banked_Button7.BackColor = Color.Black
        Foot_Banked_Button8.BackColor = Color.Black
        Foot_Banked_Button9.BackColor = Color.Black
        Foot_Banked_Button10.BackColor = Color.Black
        Foot_Banked_Button11.BackColor = Color.Black
        Foot_Banked_Button12.BackColor = Color.Black
        Foot_Banked_Button13.BackColor = Color.Black
        Foot_Banked_Button14.BackColor = Color.Black
        Foot_Banked_Button15.BackColor = Color.Black
        Foot_Banked_Button16.BackColor = Color.Black

        Foot_Static_Button1.BackColor = Color.Black
        Foot_Static_Button2.BackColor = Color.Black
        Foot_Static_Button3.BackColor = Color.Black
        Foot_Static_Button4.BackColor = Color.Black
        Foot_Static_Button5.BackColor = Color.Black
        Foot_Static_Button6.BackColor = Color.Black
        Foot_Static_Button7.BackColor = Color.Black
        Foot_Static_Button8.BackColor = Color.Black
        Foot_Static_Button9.BackColor = Color.Black
        Foot_Static_Button10.BackColor = Color.Black
        Foot_Static_Button11.BackColor = Color.Black
        Foot_Static_Button12.BackColor = Color.Black
        Foot_Static_Button13.BackColor = Color.Black
        Foot_Static_Button14.BackColor = Color.Black
        Foot_Static_Button15.BackColor = Color.Black
        Foot_Static_Button16.BackColor = Color.Black

        sender.BackColor = Color.Lime
    End Sub

    Private Sub Foot_Static_Button_Click(ByVal sender As Button, ByVal e As System.EventArgs) Handles Foot_Static_Button1.Click, Foot_Static_Button2.Click, Foot_Static_Button3.Click, Foot_Static_Button4.Click, Foot_Static_Button5.Click, Foot_Static_Button6.Click, Foot_Static_Button7.Click, Foot_Static_Button8.Click, _
     Foot_Static_Button9.Click, Foot_Static_Button10.Click, Foot_Static_Button11.Click, Foot_Static_Button12.Click, Foot_Static_Button13.Click, Foot_Static_Button14.Click, Foot_Static_Button15.Click, Foot_Static_Button16.Click

        ' For a static switch, the Tag is used directly as the id into BS_Master.footswitch, so
        ' static tags map to ids 0 to 15.
        currentFootSwitch = sender.Tag
        currentPHYSICALfootSwitch = sender
        Foot_ComboBox_BS.SelectedIndex = BS_Master.footswitch(currentFootSwitch).bankstick
        Foot_ComboBox_Type.SelectedIndex = BS_Master.footswitch(currentFootSwitch).event_type
        update_footswitch_event_combobox()
        Foot_ComboBox_Event.SelectedIndex = BS_Master.footswitch(currentFootSwitch).entry
        Foot_Numeric_OnValue.Value = BS_Master.footswitch(currentFootSwitch).high_value
        Foot_Numeric_OffValue.Value = BS_Master.footswitch(currentFootSwitch).low_value
        Foot_ComboBox_Action.SelectedIndex = BS_Master.footswitch(currentFootSwitch).action
        ' The label is one-based, so id 0 is shown as "Static Button 1".
        Foot_GroupBox_MIDI.Text = "MIDI Send for Static Button " & currentFootSwitch + 1
        'reset colors
        Foot_Banked_Button1.BackColor = Color.Black
        Foot_Banked_Button2.BackColor = Color.Black
        Foot_Banked_Button3.BackColor = Color.Black
        Foot_Banked_Button4.BackColor = Color.Black
        Foot_Banked_Button5.BackColor = Color.Black
        Foot_Banked_Button6.BackColor = Color.Black
        Foot_Banked_Button7.BackColor = Color.Black
        Foot_Banked_Button8.BackColor = Color.Black
        Foot_Banked_Button9.BackColor = Color.Black
        Foot_Banked_Button10.BackColor = Color.Black
        Foot_Banked_Button11.BackColor = Color.Black
        Foot_Banked_Button12.BackColor = Color.Black
        Foot_Banked_Button13.BackColor = Color.Black
        Foot_Banked_Button14.BackColor = Color.Black
        Foot_Banked_Button15.BackColor = Color.Black
        Foot_Banked_Button16.BackColor = Color.Black

        Foot_Static_Button1.BackColor = Color.Black
        Foot_Static_Button2.BackColor = Color.Black
        Foot_Static_Button3.BackColor = Color.Black
        Foot_Static_Button4.BackColor = Color.Black
        Foot_Static_Button5.BackColor = Color.Black
        Foot_Static_Button6.BackColor = Color.Black
        Foot_Static_Button7.BackColor = Color.Black
        Foot_Static_Button8.BackColor = Color.Black
        Foot_Static_Button9.BackColor = Color.Black
        Foot_Static_Button10.BackColor = Color.Black
        Foot_Static_Button11.BackColor = Color.Black
        Foot_Static_Button12.BackColor = Color.Black
        Foot_Static_Button13.BackColor = Color.Black
        Foot_Static_Button14.BackColor = Color.Black
        Foot_Static_Button15.BackColor = Color.Black
        Foot_Static_Button16.BackColor = Color.Black

        sender.BackColor = Color.Red
    End Sub

    ''' <summary>
    ''' Relabels the 128 existing event entries in place, based on the selected type and bankstick;
    ''' no entries are added or removed, so the list must already hold 128 items. Bankstick index 7
    ''' is the master or special source, while indexes 0 to 6 select a BS_Device.
    ''' </summary>
    Private Sub update_footswitch_event_combobox()

        If Foot_ComboBox_Type.SelectedIndex = Event_type.STAT_PROGRAM Then
            ' Program names come from the selected device's prog_change list, or from
            ' BS_Master.patch when index 7 is selected.
            If Foot_ComboBox_BS.SelectedIndex < 7 Then
                For i = 0 To 127
                    Foot_ComboBox_Event.Items(i) = i & ": " & BS_Device(Foot_ComboBox_BS.SelectedIndex).prog_change(i).name
                Next
            Else
                For i = 0 To 127
                    Foot_ComboBox_Event.Items(i) = i & ": " & BS_Master.patch(i).name
                Next
            End If
        ElseIf Foot_ComboBox_Type.SelectedIndex = Event_type.STAT_CONTROL Then
            'update CC selection if This is a CC message
            If Foot_ComboBox_BS.SelectedIndex = 7 Then
                ' CC names only exist per device, so a selection of 7 is moved back to device 0
                ' before the names are read.
                Foot_ComboBox_BS.SelectedIndex = 0
            End If
            For i = 0 To 127
                Foot_ComboBox_Event.Items(i) = i & ": " & BS_Device(Foot_ComboBox_BS.SelectedIndex).cc_change(i).name
            Next
        ElseIf Foot_ComboBox_Type.SelectedIndex = Event_type.STAT_SPECIAL Then
            If Foot_ComboBox_BS.SelectedIndex < 7 Then
                ' Special events live under index 7. Switching to that index also resets the event
                ' selection to the first entry.
                Foot_ComboBox_BS.SelectedIndex = 7
                Foot_ComboBox_Event.SelectedIndex = 0 'start at zero
            End If
            ' The first positions hold the cue and relay labels. The entries above them are set to
            ' empty strings rather than removed, so the count stays at 128.
            Foot_ComboBox_Event.Items(0) = "Next Cue"
            Foot_ComboBox_Event.Items(1) = "Previous Cue"
            For i = 0 To 8
                Foot_ComboBox_Event.Items(i + 2) = "Relay " & i + 1
            Next
            For i = 10 To 127
                Foot_ComboBox_Event.Items(i) = ""
            Next
        Else
            'update note combobox selection if it is a note
            If Foot_ComboBox_BS.SelectedIndex = 7 Then
                Foot_ComboBox_BS.SelectedIndex = 0
            End If
            For i = 0 To 127
                Foot_ComboBox_Event.Items(i) = "Note " & i
            Next

        End If

    End Sub

#End Region


#Region "Pedal Patch"

    ''' <summary>
    ''' When nothing is selected the index is -1, so it is replaced by the first patch before being
    ''' stored in currentPedalPatch.
    ''' </summary>
    Private Sub Pedal_Patch_ListBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Pedal_Patch_ListBox.SelectedIndexChanged
        If sender.selectedindex < 0 Then sender.selectedindex = 0
        currentPedalPatch = sender.selectedindex
        update_pedal_boxes()

    End Sub

    ''' <summary>
    ''' Loads midi_setting(currentPedalPatch) of pedal currentPedal into the editors, so both
    ''' indexes must be valid. The bankstick and type are set first so that
    ''' update_pedal_event_combobox can rebuild the event labels before the stored entry is
    ''' selected.
    ''' </summary>
    Private Sub update_pedal_boxes()

        Pedal_Patch_ComboBox_BS.SelectedIndex = BS_Master.pedal(currentPedal).midi_setting(currentPedalPatch).bankstick
        Pedal_Patch_ComboBox_Type.SelectedIndex = BS_Master.pedal(currentPedal).midi_setting(currentPedalPatch).event_type
        update_pedal_event_combobox()
        Pedal_Patch_ComboBox_Event.SelectedIndex = BS_Master.pedal(currentPedal).midi_setting(currentPedalPatch).entry

        ' The high and low values are assigned last. They come after the event entry is selected
        ' and do not depend on the rebuilt list.
        Pedal_Patch_Numeric_MaxValue.Value = BS_Master.pedal(currentPedal).midi_setting(currentPedalPatch).high_value
        Pedal_Patch_Numeric_MinValue.Value = BS_Master.pedal(currentPedal).midi_setting(currentPedalPatch).low_value
    End Sub


#End Region


End Class
