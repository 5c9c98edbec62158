' Keeps the device, master, cue and pedal panels of the editor form in step with the BS_Device and
' BS_Master data. Clicks and list selections set shared cursors such as currentDeviceNum,
' currentPatch, currentMapNum and currentPedal. Refresh methods then read the cursors, rebuild the
' lists and set SelectedIndex, which raises the SelectedIndexChanged handlers that fill the edit
' boxes. Key-up, click and drop-down handlers write edited values back through the same cursors
' and relabel the lists that show them. Setting a control from code raises the same events as an
' edit, so several handlers first compare the control with the stored value and return early.
Option Explicit On

Imports System.IO	'this is for opening files. 
Imports System.Convert


Partial Public Class Form1
    Inherits System.Windows.Forms.Form
#Region "stuff that should maybe go elsewhere"


#Region "GUI_Update_calls"
   Public Sub update_master_selection()

        PatchName_TextBox.Text = BS_Master.patch(currentPatch).name
        Patch_ComboBox_BS.SelectedIndex = BS_Master.patch(currentPatch).patch_action(currentPatchStep).bankstick
        ' Any nonzero byte counts as enabled, including the 255 that save_patchStep stores for a
        ' checked box.
        If BS_Master.patch(currentPatch).patch_action(currentPatchStep).enabled <> 0 Then Patch_CheckBox_enabled.Checked = True Else Patch_CheckBox_enabled.Checked = False
        Patch_ComboBox_type.SelectedIndex = BS_Master.patch(currentPatch).patch_action(currentPatchStep).event_type
        update_master_event_combobox()
        Patch_ComboBox_entry.SelectedIndex = BS_Master.patch(currentPatch).patch_action(currentPatchStep).event_entry
        Patch_Numeric_high.Value = BS_Master.patch(currentPatch).patch_action(currentPatchStep).value

        Dim relay_box As CheckBox
        Dim i As Integer
        ' Relay i (0–7) maps to Relay_CheckBox(i+1) through the Select.
        For i = 0 To 7
            relay_box = New CheckBox
            Select Case i
                Case 0 : relay_box = Relay_CheckBox1
                Case 1 : relay_box = Relay_CheckBox2
                Case 2 : relay_box = Relay_CheckBox3
                Case 3 : relay_box = Relay_CheckBox4
                Case 4 : relay_box = Relay_CheckBox5
                Case 5 : relay_box = Relay_CheckBox6
                Case 6 : relay_box = Relay_CheckBox7
                Case 7 : relay_box = Relay_CheckBox8
            End Select

            ' Two bytes give three box states: enabled 1 with action 1 is Checked, enabled 1 with
            ' any other action is Indeterminate, and any other enabled value is Unchecked.
            ' Relay_CheckBox_Clicked writes the same pairs.
            If BS_Master.patch(currentPatch).relay_enabled(i) = 1 Then
                relay_box.Checked = True
                If BS_Master.patch(currentPatch).relay_action(i) = 1 Then
                    relay_box.CheckState = CheckState.Checked
                Else
                    relay_box.CheckState = CheckState.Indeterminate
                End If
            Else
                relay_box.Checked = False
            End If
        Next

    End Sub
   
    Public Sub update_patch_BS_comboBox()
        ' The items of all 7 devices are relabelled in place, with 1-based labels. Each combo
        ' must already have an item at each index.
        For i = 0 To 6
            ' Device i gets label i+1, so device 0 shows as "1: name". Foot_ComboBox_BS keeps
            ' index 7 for the master.
            Patch_ComboBox_BS.Items(i) = (i + 1) & ": " & BS_Device(i).name
            Pedal_Patch_ComboBox_BS.Items(i) = (i + 1) & ": " & BS_Device(i).name
            Foot_ComboBox_BS.Items(i) = (i + 1) & ": " & BS_Device(i).name
        Next
    End Sub
    Public Sub update_BS_combox_forMaster()
        ' Index 7 of the foot combo shows the master under the number 0. The key-up handlers treat
        ' SelectedIndex < 7 as "a device is selected" for this reason.
        Foot_ComboBox_BS.Items(7) = "0: " & BS_Master.name
    End Sub

#End Region

#Region "save load clicks"
    ''' <summary>
    ''' Loads a file into the device under currentDeviceNum and then refreshes every view that shows
    ''' device names. These are the device panel, the patch entry list, the three device combos and
    ''' the pedal event list. It ends with a simulated click on the first footswitch button. No
    ''' unsaved-changes prompt appears here.
    ''' </summary>
    Private Sub Device_Button_Load_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Device_Button_Load.Click
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim strFileName As String
            strFileName = OpenFileDialog1.FileName
            BS_Device(currentDeviceNum).populate_bankstick_from_file(strFileName)
            update_device_display()
            update_master_selection()
            update_patch_BS_comboBox()
            update_pedal_event_combobox()
            Foot_Static_Button_Click(Foot_Static_Button1, New System.EventArgs)
        End If

    End Sub
    Private Sub Button_Load_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Load.Click
        ' The prompt appears on every click. Yes runs the save handler and then continues, No
        ' continues without saving, and Cancel leaves the current master data untouched.
        Select Case MsgBox("File not saved! Changes will be lost! Do you want to save first?", MsgBoxStyle.YesNoCancel)
            Case MsgBoxResult.Yes
                Master_Button_Save_Click(Master_Button_Save, New System.EventArgs)
            Case MsgBoxResult.Cancel
                Exit Sub
        End Select
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim strFileName As String
            strFileName = OpenFileDialog1.FileName
            BS_Master.populate_bankstick_from_file(strFileName)
            ' The refresh order runs names and channel, cue combo, cuelist selection, cue list and
            ' patch controls. Simulated clicks then reset the footswitch and pedal panels to their
            ' first buttons.
            update_master_list_display()
            update_cue_comboBox()
            update_cuelist_selection()
            update_cuelist_listbox_display()
            update_master_selection()
            Foot_Static_Button_Click(Foot_Static_Button1, New System.EventArgs)
            Pedal_Button_Click(Pedal_Button1, New System.EventArgs)
        End If
    End Sub
    ''' <summary>
    ''' Items are replaced by index 0–127, so both patch lists must already hold 128 items. Patch
    ''' labels are 0-based, unlike the device and cuelist labels.
    ''' </summary>
    Private Sub update_master_list_display()

        Master_NameBox.Text = BS_Master.name
        ' The channel is stored 0-based and shown 1-based: stored 0 shows 1. The ValueChanged that
        ' this raises reaches Master_NameBox_keyup, which finds the value equal to channel+1 and
        ' writes nothing.
        Master_ChannelBox.Value = BS_Master.channel + 1
        update_BS_combox_forMaster()
        Dim list_index As Integer
        For list_index = 0 To 127
            ListBox_Patchs.Items(list_index) = list_index & ": " & BS_Master.patch(list_index).name
            Pedal_Patch_ListBox.Items(list_index) = list_index & ": " & BS_Master.patch(list_index).name
        Next
    End Sub
#End Region

#Region "Device program and cc changes"
    Private Sub Device_ListBox_PC_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Device_ListBox_PC.SelectedIndexChanged
        ' An empty selection reads as -1, so it falls back to entry 0 to keep the prog_change
        ' index valid. A list emptied for a refill has no entry 0, and the refill selects again.
        If Device_ListBox_PC.Items.Count = 0 Then Exit Sub
        If Device_ListBox_PC.SelectedIndex < 0 Then Device_ListBox_PC.SelectedIndex = 0

        Device_Box_PC_Name.Text = BS_Device(currentDeviceNum).prog_change(Device_ListBox_PC.SelectedIndex).name

        ' Device_Box_PC_Name_Keyup renames the entry at this index.
        currentProgramChange = Device_ListBox_PC.SelectedIndex
    End Sub
    Private Sub Device_ListBox_CC_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Device_ListBox_CC.SelectedIndexChanged
        If Device_ListBox_CC.Items.Count = 0 Then Exit Sub
        If Device_ListBox_CC.SelectedIndex < 0 Then Device_ListBox_CC.SelectedIndex = 0

        Device_Box_CC_Name.Text = BS_Device(currentDeviceNum).cc_change(Device_ListBox_CC.SelectedIndex).name
        Device_Combo_Handler.SelectedIndex = BS_Device(currentDeviceNum).cc_change(Device_ListBox_CC.SelectedIndex).handler - 1
        currentControlChange = Device_ListBox_CC.SelectedIndex

    End Sub

#End Region

#Region "device buttons and value map"
#Region "device buttons"
    Private Sub Device_Button_Click(ByVal sender As Button, ByVal e As System.EventArgs) Handles Device_Button1.Click, Device_Button2.Click, Device_Button3.Click, Device_Button4.Click, Device_Button5.Click, Device_Button6.Click, Device_Button7.Click
        ' The Tag must hold a device index 0–6. All seven buttons are reset before the sender is
        ' highlighted, so exactly one stays highlighted.
        currentDeviceNum = sender.Tag
        Device_Button1.BackColor = Button_BackColor
        Device_Button2.BackColor = Button_BackColor
        Device_Button3.BackColor = Button_BackColor
        Device_Button4.BackColor = Button_BackColor
        Device_Button5.BackColor = Button_BackColor
        Device_Button6.BackColor = Button_BackColor
        Device_Button7.BackColor = Button_BackColor
        sender.BackColor = Button_ActiveColor
        update_device_display()
    End Sub

    ''' <summary>
    ''' Both lists are rebuilt from the selected device. The previous PC and CC indices are selected
    ''' again, so switching devices keeps the same row. Selecting it raises the handlers that load
    ''' that row's name and handler from the new device.
    ''' </summary>
    Private Sub update_device_display()
        Device_Box_Channel.Value = BS_Device(currentDeviceNum).channel + 1
        Device_TextBox_Title.Text = BS_Device(currentDeviceNum).name
        Device_ListBox_PC.Items.Clear()
        Device_ListBox_CC.Items.Clear()
        Dim list_index As Integer
        For list_index = 0 To 127
            Device_ListBox_PC.Items.Add(list_index & ": " & BS_Device(currentDeviceNum).prog_change(list_index).name)
            Device_ListBox_CC.Items.Add(list_index & ": " & BS_Device(currentDeviceNum).cc_change(list_index).name)
        Next
        Device_ListBox_PC.SelectedIndex = currentProgramChange
        Device_ListBox_CC.SelectedIndex = currentControlChange
        ' Each device display resets the map view to the map held by Map_Button1's Tag.
        Map_Button_Click(Map_Button1, New System.EventArgs)
    End Sub
#End Region

#Region "maps"
    Private Sub Map_Button_Click(ByVal sender As Button, ByVal e As System.EventArgs) Handles Map_Button1.Click, Map_Button2.Click, Map_Button3.Click, Map_Button4.Click, Map_Button5.Click, Map_Button6.Click, Map_Button7.Click, Map_Button8.Click, Map_Button9.Click, Map_Button10.Click
        ' The Tag holds the map index into value_map. The buttons are recoloured the same way as
        ' the device buttons.
        currentMapNum = sender.Tag
        Map_Button1.BackColor = Button_BackColor
        Map_Button2.BackColor = Button_BackColor
        Map_Button3.BackColor = Button_BackColor
        Map_Button4.BackColor = Button_BackColor
        Map_Button5.BackColor = Button_BackColor
        Map_Button6.BackColor = Button_BackColor
        Map_Button7.BackColor = Button_BackColor
        Map_Button8.BackColor = Button_BackColor
        Map_Button9.BackColor = Button_BackColor
        Map_Button10.BackColor = Button_BackColor
        sender.BackColor = Button_ActiveColor
        update_map_display()
    End Sub
    Public Sub update_map_display()
        Device_ListBox_VM.Items.Clear()
        ' The ValueChanged raised here writes the same byte back through
        ' Device_Box_VM_numentries_ValueChanged. The list below always shows 128 rows, whatever
        ' num_entries holds.
        Device_Box_VM_numentries.Value = BS_Device(currentDeviceNum).value_map(currentMapNum).num_entries
        Dim list_index As Integer
        For list_index = 0 To 127
            Device_ListBox_VM.Items.Add(list_index & ": " & BS_Device(currentDeviceNum).value_map(currentMapNum).value_name(list_index).name)

        Next
        ' Clear left the list empty, so the handler skipped it then. Selecting row 0 now runs the
        ' handler and fills the name and value boxes.
        Device_ListBox_VM.SelectedIndex = 0
    End Sub
    Private Sub Device_ListBox_VM_SelectedIndexChanged(ByVal sender As ListBox, ByVal e As System.EventArgs) Handles Device_ListBox_VM.SelectedIndexChanged

        If sender.Items.Count = 0 Then Exit Sub
        If sender.SelectedIndex < 0 Then sender.SelectedIndex = 0
        currentMapStep = sender.SelectedIndex
        Device_Box_VM_Name.Text = BS_Device(currentDeviceNum).value_map(currentMapNum).value_name(sender.SelectedIndex).name
        Device_Box_VMValue.Value = BS_Device(currentDeviceNum).value_map(currentMapNum).value_name(sender.SelectedIndex).value

    End Sub
#End Region
#Region "Master stuff"

    ''' <summary>
    ''' Rebuilds the entry combo for the selected device and event type. The previous entry index is
    ''' kept across the Clear and restored at the end. Every branch adds 128 items, so any index
    ''' from -1 to 127 is still valid afterwards.
    ''' </summary>
    Public Sub update_master_event_combobox()
        Dim temp_loop_index, bs_index As Object
        Dim selected_entry As Object = Patch_ComboBox_entry.SelectedIndex
        ' An empty device selection falls back to device 0 so that BS_Device(bs_index) can be
        ' indexed.
        If Patch_ComboBox_BS.SelectedIndex < 0 Then Patch_ComboBox_BS.SelectedIndex = 0

        bs_index = Patch_ComboBox_BS.SelectedIndex
        Dim event_type As Object = Patch_ComboBox_type.SelectedIndex

        Patch_ComboBox_entry.Items.Clear()
        ' Program events list the device's program names, control events list its CC names, and
        ' any other type lists note numbers.
        Select Case event_type
            Case PBObjects.Event_type.STAT_PROGRAM
                'its a program change
                For temp_loop_index = 0 To 127
                    Patch_ComboBox_entry.Items.Add(temp_loop_index & ": " & BS_Device(bs_index).prog_change(temp_loop_index).name)
                Next
            Case PBObjects.Event_type.STAT_CONTROL
                'its a control change
                For temp_loop_index = 0 To 127
                    Patch_ComboBox_entry.Items.Add(temp_loop_index & ": " & BS_Device(bs_index).cc_change(temp_loop_index).name)
                Next
            Case Else
                'it's a note
                For temp_loop_index = 0 To 127
                    Patch_ComboBox_entry.Items.Add("Note " & temp_loop_index)
                Next
        End Select

        Patch_ComboBox_entry.SelectedIndex = selected_entry

    End Sub
    ''' <summary>
    ''' Copies all five patch controls into the action at currentPatch/currentPatchStep. Every
    ''' caller therefore overwrites the whole action, not only the control that changed.
    ''' </summary>
    Private Sub save_patchStep()

        BS_Master.patch(currentPatch).patch_action(currentPatchStep).bankstick = Patch_ComboBox_BS.SelectedIndex
        BS_Master.patch(currentPatch).patch_action(currentPatchStep).event_type = Patch_ComboBox_type.SelectedIndex
        BS_Master.patch(currentPatch).patch_action(currentPatchStep).event_entry = Patch_ComboBox_entry.SelectedIndex
        BS_Master.patch(currentPatch).patch_action(currentPatchStep).value = Patch_Numeric_high.Value
        ' CByte(True) is 255 in VB, so enabled is stored as 0 or 255. update_master_selection
        ' reads any nonzero value as enabled.
        BS_Master.patch(currentPatch).patch_action(currentPatchStep).enabled = CByte(Patch_CheckBox_enabled.Checked)
    End Sub
    ''' <summary>
    ''' The entry list is rebuilt before saving, so the stored entry index refers to the list for
    ''' the new device or type.
    ''' </summary>
    Private Sub Patch_ComboBox_BS_DropDownClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Patch_ComboBox_type.DropDownClosed, Patch_ComboBox_BS.DropDownClosed
        update_master_event_combobox()
        save_patchStep()
    End Sub

#End Region
#End Region
#Region "Cuelist and cues listboxes"
    Private Sub Cuelist_ListBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cuelist_ListBox.SelectedIndexChanged

        If Cue_ListBox.SelectedIndex < 0 Then Cue_ListBox.SelectedIndex = 0
        If Cuelist_ListBox.SelectedIndex < 0 Then Cuelist_ListBox.SelectedIndex = 0

        ' Both indices are taken together, so moving the cuelist also takes whatever row the cue
        ' list holds.
        If Cuelist_ListBox.SelectedIndex = currentCuelist And Cue_ListBox.SelectedIndex = currentCue Then Exit Sub  'thought this would help it, not the case atm.
        currentCuelist = Cuelist_ListBox.SelectedIndex
        currentCue = Cue_ListBox.SelectedIndex
        ' Changing the cuelist refreshes the whole cuelist view. A cue change only calls
        ' update_cue_selection.
        update_cuelist_selection()

    End Sub
    Private Sub Cue_ListBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cue_ListBox.SelectedIndexChanged
        If Cue_ListBox.SelectedIndex < 0 Then Cue_ListBox.SelectedIndex = 0

        If Cuelist_ListBox.SelectedIndex < 0 Then Cuelist_ListBox.SelectedIndex = 0

        If Cuelist_ListBox.SelectedIndex = currentCuelist And Cue_ListBox.SelectedIndex = currentCue Then Exit Sub  'thought this would help it, not the case atm.
        
        currentCuelist = Cuelist_ListBox.SelectedIndex
        currentCue = Cue_ListBox.SelectedIndex

        update_cue_selection()

    End Sub
#End Region
#Region "Keyups and clicks"
    Private Sub Device_Box_PC_Name_Keyup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Device_Box_PC_Name.KeyUp
        ' The edit goes into the entry that the PC list last selected. The label is then rebuilt
        ' in place, and every combo that lists program names is refreshed.
        BS_Device(currentDeviceNum).prog_change(currentProgramChange).name = Device_Box_PC_Name.Text
        Device_ListBox_PC.Items(currentProgramChange) = currentProgramChange & ": " & BS_Device(currentDeviceNum).prog_change(currentProgramChange).name
        update_pedal_event_combobox()
        update_master_event_combobox()
        ' The footswitch list is refreshed only while a device, not the master at index 7, is
        ' selected in Foot_ComboBox_BS.
        If Foot_ComboBox_BS.SelectedIndex < 7 Then update_footswitch_event_combobox()
    End Sub
    Private Sub Device_Box_CC_Name_Keyup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Device_Box_CC_Name.KeyUp, Device_Combo_Handler.DropDownClosed
        BS_Device(currentDeviceNum).cc_change(currentControlChange).name = Device_Box_CC_Name.Text
        BS_Device(currentDeviceNum).cc_change(currentControlChange).handler = Device_Combo_Handler.SelectedIndex + 1
        Device_ListBox_CC.Items(currentControlChange) = currentControlChange & ": " & BS_Device(currentDeviceNum).cc_change(currentControlChange).name
        update_pedal_event_combobox()
        update_master_event_combobox()
        If Foot_ComboBox_BS.SelectedIndex < 7 Then update_footswitch_event_combobox()
    End Sub
    Private Sub Device_Box_VM_numentries_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Device_Box_VM_numentries.KeyUp, Device_Box_VM_numentries.Click, Device_Box_VM_numentries.ValueChanged
        ' Events can arrive before the device array is filled, for example while the form is
        ' built.
        If BS_Device(currentDeviceNum) Is Nothing Then Exit Sub
        ' Convert.ToByte rounds the decimal value and throws OverflowException outside 0–255.
        BS_Device(currentDeviceNum).value_map(currentMapNum).num_entries = Convert.ToByte(Device_Box_VM_numentries.Value)
    End Sub
    Private Sub Device_Box_VM_Name_keyup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Device_Box_VM_Name.KeyUp, Device_Box_VMValue.KeyUp, Device_Box_VMValue.Click, Device_Box_VMValue.ValueChanged
        ' A key or click in either box writes both the name and the value for the current map
        ' step. A value that the code shows for the selected row is already stored.
        If sender Is Device_Box_VMValue AndAlso sender.Value = BS_Device(currentDeviceNum).value_map(currentMapNum).value_name(currentMapStep).value Then Exit Sub
        BS_Device(currentDeviceNum).value_map(currentMapNum).value_name(currentMapStep).name = Device_Box_VM_Name.Text
        BS_Device(currentDeviceNum).value_map(currentMapNum).value_name(currentMapStep).value = Convert.ToByte(Device_Box_VMValue.Value)
        ' Only the selected row's label is rebuilt.
        Device_ListBox_VM.Items(currentMapStep) = currentMapStep & ": " & BS_Device(currentDeviceNum).value_map(currentMapNum).value_name(currentMapStep).name
    End Sub
    Private Sub Patch_ComboBox_entry_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Patch_ComboBox_entry.DropDownClosed, Patch_Numeric_high.Click, Patch_Numeric_high.KeyUp, Patch_CheckBox_enabled.Click, Patch_Numeric_high.ValueChanged
        ' A value equal to the stored one was set by code, not typed, so nothing is saved.
        If sender Is Patch_Numeric_high AndAlso sender.Value = BS_Master.patch(currentPatch).patch_action(currentPatchStep).value Then Exit Sub
        save_patchStep()
    End Sub
    Private Sub Device_TextBox_Title_keyup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Device_TextBox_Title.KeyUp, Device_Box_Channel.Click, Device_Box_Channel.KeyUp, Device_Box_Channel.ValueChanged
        ' The channel box's own events are ignored before data exists and when it shows the stored
        ' channel. Title key-ups always pass.
        If sender Is Device_Box_Channel AndAlso (BS_Device(currentDeviceNum) Is Nothing OrElse sender.Value = BS_Device(currentDeviceNum).channel + 1) Then Exit Sub
        BS_Device(currentDeviceNum).name = Device_TextBox_Title.Text
        ' Value - 1 must fit a byte: shown 10 stores 9, and shown 0 would make Convert.ToByte
        ' throw OverflowException.
        BS_Device(currentDeviceNum).channel = Convert.ToByte(Device_Box_Channel.Value - 1)
        ' Device names appear in the three device combos, so they are relabelled.
        update_patch_BS_comboBox()
    End Sub
    Private Sub PatchName_TextBox_keyup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PatchName_TextBox.KeyUp
        ' Renaming relabels both 0-based patch lists and refreshes the cue views and the
        ' footswitch list. Those views show patch names, and the footswitch list is refreshed even
        ' when a device is selected there.
        BS_Master.patch(currentPatch).name = sender.text
        ListBox_Patchs.Items(currentPatch) = currentPatch & ": " & BS_Master.patch(currentPatch).name
        Pedal_Patch_ListBox.Items(currentPatch) = currentPatch & ": " & BS_Master.patch(currentPatch).name
        update_cue_listbox_display()
        update_cue_comboBox()
        update_footswitch_event_combobox()
    End Sub
    Private Sub Master_NameBox_keyup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Master_NameBox.KeyUp, Master_ChannelBox.KeyUp, Master_ChannelBox.Click, Master_ChannelBox.ValueChanged
        ' The designer's value comes before any data, and the value shown for the data is already stored.
        If sender Is Master_ChannelBox AndAlso (BS_Master Is Nothing OrElse sender.Value = BS_Master.channel + 1) Then Exit Sub
        BS_Master.name = Master_NameBox.Text
        BS_Master.channel = Convert.ToByte(Master_ChannelBox.Value - 1)
        update_BS_combox_forMaster()
    End Sub
    Private Sub Relay_CheckBox_Clicked(ByVal relay_box As CheckBox, ByVal e As System.EventArgs) Handles Relay_CheckBox1.Click, Relay_CheckBox2.Click, Relay_CheckBox3.Click, Relay_CheckBox4.Click, Relay_CheckBox5.Click, Relay_CheckBox6.Click, Relay_CheckBox7.Click, Relay_CheckBox8.Click
        ' Mono cycles a three-state box the other way round, so the state after the stored one is set
        ' here: Unchecked, Checked, Indeterminate, then Unchecked again.
        relay_box.CheckState = If(BS_Master.patch(currentPatch).relay_enabled(relay_box.Tag) = 0, CheckState.Checked, If(BS_Master.patch(currentPatch).relay_action(relay_box.Tag) = 1, CheckState.Indeterminate, CheckState.Unchecked))
        ' The Tag holds the relay index 0–7. The new box state maps to the byte pairs that
        ' update_master_selection reads back.
        If relay_box.CheckState = CheckState.Unchecked Then
            BS_Master.patch(currentPatch).relay_action(relay_box.Tag) = 0
            BS_Master.patch(currentPatch).relay_enabled(relay_box.Tag) = 0
        ElseIf relay_box.CheckState = CheckState.Checked Then
            BS_Master.patch(currentPatch).relay_action(relay_box.Tag) = 1
            BS_Master.patch(currentPatch).relay_enabled(relay_box.Tag) = 1
        ElseIf relay_box.CheckState = CheckState.Indeterminate Then
            BS_Master.patch(currentPatch).relay_action(relay_box.Tag) = 0
            BS_Master.patch(currentPatch).relay_enabled(relay_box.Tag) = 1
        End If
    End Sub

    Private Sub Cuelist_TextBox_Name_keyup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cuelist_TextBox_Name.Keyup
        BS_Master.cuelist(currentCuelist).name = sender.text
        ' Cuelist labels are 1-based, so cuelist 0 shows as "1: name".
        Cuelist_ListBox.Items(currentCuelist) = (currentCuelist + 1) & ": " & BS_Master.cuelist(currentCuelist).name
    End Sub
    Private Sub Cue_Combo_PatchSelect_closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cue_Combo_PatchSelect.Dropdownclosed
        ' The cue stores the combo index directly as a patch number. Its label then looks up that
        ' patch's name through the stored number.
        BS_Master.cuelist(currentCuelist).cue(currentCue).patchnum = sender.selectedindex
        Cue_ListBox.Items(currentCue) = (currentCue + 1) & ": " & BS_Master.patch(BS_Master.cuelist(currentCuelist).cue(currentCue).patchnum).name
    End Sub
#End Region
#Region "sounds"
    Private Sub Pedal_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pedal_Button1.click, Pedal_Button2.Click, Pedal_Button3.Click, Pedal_Button4.Click, Pedal_Button5.Click, Pedal_Button6.Click, Pedal_Button7.Click, Pedal_Button8.Click
        ' The Tag holds the pedal index into BS_Master.pedal.
        currentPedal = sender.tag
        Pedal_Button1.BackColor = Button_BackColor
        Pedal_Button2.BackColor = Button_BackColor
        Pedal_Button3.BackColor = Button_BackColor
        Pedal_Button4.BackColor = Button_BackColor
        Pedal_Button5.BackColor = Button_BackColor
        Pedal_Button6.BackColor = Button_BackColor
        Pedal_Button7.BackColor = Button_BackColor
        Pedal_Button8.BackColor = Button_BackColor

        sender.BackColor = Button_ActiveColor
        ' Setting SelectedIndex to 0 raises no event if row 0 is already selected. The handler is
        ' therefore called explicitly on the next line.
        Pedal_Patch_ListBox.SelectedIndex = 0


        Pedal_Patch_ListBox_SelectedIndexChanged(Pedal_Patch_ListBox, New System.EventArgs)
        ' The fixed flag is shown after the patch list has been reset for the new pedal.
        Pedal_Stati_CheckBox.Checked = BS_Master.pedal(currentPedal).fixed

    End Sub
    Private Sub Pedal_Button_mousedown(ByVal sender As Button, ByVal e As System.EventArgs) Handles Pedal_Button1.MouseDown, Pedal_Button2.MouseDown, Pedal_Button3.MouseDown, Pedal_Button4.MouseDown, Pedal_Button5.MouseDown, Pedal_Button6.MouseDown, Pedal_Button7.MouseDown, Pedal_Button8.MouseDown
        ' Pressing a pedal button selects it first, through the click handler, so the panel shows
        ' the pedal being dragged.
        currentPedal = sender.Tag
        Pedal_Button_Click(sender, New System.EventArgs)
        ' The pedal object itself is the drag data, offered only as a Move. DoDragDrop returns
        ' after the drop ends.
        sender.DoDragDrop(BS_Master.pedal(CInt(sender.Tag)), DragDropEffects.Move)
    End Sub
#End Region
#End Region

End Class
