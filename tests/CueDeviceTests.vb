''' <summary>Jobs 8 to 11: cue lists, devices, program and control change names, value maps.</summary>
Public Class CueDeviceTests

    <Fact>
    Public Sub Cue_list_is_shown_at_start_and_a_cue_calls_the_chosen_patch()
        Using driver As New FormDriver()
            Dim form = driver.Form
            Dim m = driver.Master
            ' At start the form shows cue list 0 and the patch of its cue 0, both selected by the
            ' constructor. Items in Cue_Combo_PatchSelect are labelled 0-based, so index 5 reads
            ' "5: Patch 5".
            Assert.Equal("Cuelist 1", form.Cuelist_TextBox_Name.Text)
            Assert.Equal(0, form.Cue_Combo_PatchSelect.SelectedIndex)
            Assert.Equal("5: Patch 5", form.Cue_Combo_PatchSelect.Items(5))

            ' Choosing list 1, cue 2 and patch 7 and then closing the dropdown stores patch 7 in
            ' that cue. The cue list box labels cues 1-based, so cue index 2 is shown as "3: Patch
            ' 7".
            form.Cuelist_ListBox.SelectedIndex = 1
            form.Cue_ListBox.SelectedIndex = 2
            form.Cue_Combo_PatchSelect.SelectedIndex = 7
            driver.Raise(form.Cue_Combo_PatchSelect, "DropDownClosed")
            Assert.Equal(7, m.cuelist(1).cue(2).patchnum)
            Assert.Equal("3: Patch 7", form.Cue_ListBox.Items(2))
            ' The name is stored on KeyUp. List index 1 is labelled 1-based, so the list box entry
            ' becomes "2: Set2".
            form.Cuelist_TextBox_Name.Text = "Set2"
            driver.Raise(form.Cuelist_TextBox_Name, "KeyUp", New KeyEventArgs(Keys.D2))
            Assert.Equal({"Set2", "2: Set2"}, {m.cuelist(1).name, form.Cuelist_ListBox.Items(1)})

            ' Patch up swaps the selected cue 2 with cue 1. Cue 1 gets patch 7, cue 2 gets the 1
            ' that cue 1 held, and the entry for cue 1 is relabelled.
            driver.Raise(form.Button_Cuelist_patchUp, "Click")
            Assert.Equal({7, 1}, {m.cuelist(1).cue(1).patchnum, m.cuelist(1).cue(2).patchnum})
            Assert.Equal("2: Patch 7", form.Cue_ListBox.Items(1))
            ' Moving list 1 up swaps it whole with list 0, names included, and relabels list box
            ' entry 0.
            driver.Raise(form.Button_Cuelist_Up, "Click")
            Assert.Equal({"Set2", "Cuelist 1"}, {m.cuelist(0).name, m.cuelist(1).name})
            Assert.Equal("1: Set2", form.Cuelist_ListBox.Items(0))
        End Using
    End Sub

    <Fact>
    Public Sub Device_button_shows_that_device_whose_name_and_channel_are_stored()
        Using driver As New FormDriver()
            Dim form = driver.Form
            ' The name is set in the data before the click, so the check shows that the button
            ' reads the stored device. Device 3 is index 2, and its channel 2 is stored 0-based
            ' and shown as 3.
            form.BS_Device(2).name = "Amp"
            driver.Raise(form.Device_Button3, "Click")
            Assert.Equal({"Amp", "3"}, {form.Device_TextBox_Title.Text, form.Device_Box_Channel.Value.ToString()})
            ' One step up shows 4 and stores 3, the shown value minus one.
            form.Device_Box_Channel.UpButton()
            Assert.Equal(3, form.BS_Device(2).channel)
            form.Device_TextBox_Title.Text = "Synth"
            ' Typing stores the new name and relabels entry 2 in all three device combos as "3:
            ' Synth". The channel set just before is kept.
            driver.Raise(form.Device_TextBox_Title, "KeyUp", New KeyEventArgs(Keys.H))
            Assert.Equal({"Synth", "3"}, {form.BS_Device(2).name, form.BS_Device(2).channel.ToString()})
            Assert.Equal({"3: Synth", "3: Synth", "3: Synth"}, {form.Patch_ComboBox_BS.Items(2), form.Pedal_Patch_ComboBox_BS.Items(2), form.Foot_ComboBox_BS.Items(2)})
            ' Switching to device 2 shows its own default name and its channel 1 as 2, while
            ' device 3 keeps channel 3.
            driver.Raise(form.Device_Button2, "Click")
            Assert.Equal({"New Device", "2"}, {form.Device_TextBox_Title.Text, form.Device_Box_Channel.Value.ToString()})
            Assert.Equal({1, 3}, {form.BS_Device(1).channel, form.BS_Device(2).channel})
        End Using
    End Sub

    <Fact>
    Public Sub Program_and_control_names_follow_in_the_lists_and_moves_take_the_settings_along()
        Using driver As New FormDriver()
            Dim form = driver.Form
            Dim m = driver.Master
            ' Footswitch 0 points at device index 6 with event type 4 and entry 2. Once its button
            ' is selected, the foot event combo lists the program change names of device 7.
            m.footswitch(0).bankstick = 6 : m.footswitch(0).event_type = 4 : m.footswitch(0).entry = 2
            driver.Raise(form.Foot_Static_Button1, "Click")
            driver.Raise(form.Device_Button7, "Click")
            ' Renaming program change 2 relabels its own list entry and also the foot event combo,
            ' which lists the same device's program changes.
            form.Device_ListBox_PC.SelectedIndex = 2
            form.Device_Box_PC_Name.Text = "Crunch"
            driver.Raise(form.Device_Box_PC_Name, "KeyUp", New KeyEventArgs(Keys.H))
            Assert.Equal({"2: Crunch", "2: Crunch"}, {form.Device_ListBox_PC.Items(2), form.Foot_ComboBox_Event.Items(2)})

            ' Handler combo index 7 is stored as handler 8, one above the index.
            form.Device_ListBox_CC.SelectedIndex = 10
            form.Device_Combo_Handler.SelectedIndex = 7
            driver.Raise(form.Device_Combo_Handler, "DropDownClosed")
            Assert.Equal("8", form.BS_Device(6).cc_change(10).handler)

            ' Pedal setting 5 points at control change 10 of device index 6 with event type 3, so
            ' moving that control must carry the setting with it.
            With m.pedal(0).midi_setting(5)
                .bankstick = 6 : .event_type = 3 : .entry = 10
            End With
            form.Pedal_Patch_ListBox.SelectedIndex = 5
            ' Moving control 10 down swaps it with 11. The names and the handler 8 move along, the
            ' pedal entry follows from 10 to 11, and pedal row 5 stays selected with its event
            ' combo on 11.
            driver.Raise(form.Button_Control_Down, "Click")
            Assert.Equal({"10: Control 11", "11: Control 10"}, {form.Device_ListBox_CC.Items(10), form.Device_ListBox_CC.Items(11)})
            Assert.Equal("8", form.BS_Device(6).cc_change(11).handler)
            Assert.Equal(11, m.pedal(0).midi_setting(5).entry)
            Assert.Equal({5, 11}, {form.Pedal_Patch_ListBox.SelectedIndex, form.Pedal_Patch_ComboBox_Event.SelectedIndex})
            ' Moving program change 2 up puts it at 1. The entry of footswitch 0 and its shown
            ' event follow to 1, and the pedal selection is left alone.
            driver.Raise(form.Button_Progchange_Up, "Click")
            Assert.Equal({1, 1, 5}, {m.footswitch(0).entry, form.Foot_ComboBox_Event.SelectedIndex, form.Pedal_Patch_ListBox.SelectedIndex})
        End Using
    End Sub

    <Fact>
    Public Sub Value_map_rows_are_shown_stored_and_moved_on_every_map()
        Using driver As New FormDriver()
            Dim form = driver.Form
            Dim map = form.BS_Device(0).value_map(2)
            map.value_name(4).name = "Four" : map.value_name(4).value = 44
            ' Map_Button3 selects value map 2 of device 1, the map filled just above.
            driver.Raise(form.Map_Button3, "Click")
            form.Device_ListBox_VM.SelectedIndex = 4
            Assert.Equal({"Four", "44"}, {form.Device_Box_VM_Name.Text, form.Device_Box_VMValue.Value.ToString()})
            ' The value goes up from 44 to 45. The entry count goes down to 127, and the renamed
            ' row 5 keeps its value 5.
            form.Device_Box_VMValue.UpButton()
            form.Device_Box_VM_numentries.DownButton()
            form.Device_ListBox_VM.SelectedIndex = 5
            form.Device_Box_VM_Name.Text = "Five"
            driver.Raise(form.Device_Box_VM_Name, "KeyUp", New KeyEventArgs(Keys.E))
            Assert.Equal({45, 5, 127}, {map.value_name(4).value, map.value_name(5).value, map.num_entries})
            Assert.Equal("5: Five", form.Device_ListBox_VM.Items(5))

            ' The same rename and move run on maps 9 and 10, so both must behave alike.
            For Each button In {form.Map_Button9, form.Map_Button10}
                driver.Raise(button, "Click")
                form.Device_ListBox_VM.SelectedIndex = 1
                form.Device_Box_VM_Name.Text = "X9"
                driver.Raise(form.Device_Box_VM_Name, "KeyUp", New KeyEventArgs(Keys.D9))
                ' Moving row 1 down swaps it with row 2. The blank name moves up and shows as "1:
                ' ", and the selection follows the moved row to index 2.
                driver.Raise(form.Button_Valuemap_Down, "Click")
                Assert.Equal({"1:  ", "2: X9"}, {form.Device_ListBox_VM.Items(1), form.Device_ListBox_VM.Items(2)})
                Assert.Equal(2, form.Device_ListBox_VM.SelectedIndex)
            Next
        End Using
    End Sub
End Class
