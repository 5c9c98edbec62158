''' <summary>Jobs 2, 4 and 5: the master's settings, patches and their steps, copy and paste.</summary>
Public Class PatchTests

    <Fact>
    Public Sub Master_name_and_channel_are_stored_and_the_name_follows_in_the_footswitch_devices()
        Using driver As New FormDriver()
            Dim form = driver.Form
            ' The box shows the channel one above what the master stores: after one down-click it
            ' reads 15 while channel holds 14.
            form.Master_ChannelBox.DownButton()
            Assert.Equal(15D, form.Master_ChannelBox.Value)
            Assert.Equal(14, driver.Master.channel)
            form.Master_NameBox.Text = "Stage"
            ' The name is stored on KeyUp rather than on the Text change, so the key event has to
            ' be raised after Text is set; the footswitch device list then shows the new name as
            ' its eighth entry.
            driver.Raise(form.Master_NameBox, "KeyUp", New KeyEventArgs(Keys.E))
            Assert.Equal("Stage", driver.Master.name)
            Assert.Equal("0: Stage", form.Foot_ComboBox_BS.Items(7))
        End Using
    End Sub

    <Fact>
    Public Sub Relay_boxes_cycle_three_states_stored_as_disabled_on_off()
        Using driver As New FormDriver()
            Dim form = driver.Form
            Dim patch = driver.Master.patch(0)
            ' Each tuple is the check state after one more click, then the stored relay_enabled
            ' and relay_action: Checked is (1, 1), Indeterminate (1, 0) and Unchecked (0, 0).
            ' Relay box 3 writes index 2.
            For Each expected In {(CheckState.Checked, 1, 1), (CheckState.Indeterminate, 1, 0), (CheckState.Unchecked, 0, 0)}
                driver.Raise(form.Relay_CheckBox3, "Click")
                Assert.Equal(expected.Item1, form.Relay_CheckBox3.CheckState)
                Assert.Equal({expected.Item2, expected.Item3}, {patch.relay_enabled(2), patch.relay_action(2)})
            Next
            driver.Raise(form.CheckBox1, "Click")
            driver.Raise(form.CheckBox2, "Click")
            Assert.Equal({CheckState.Checked, CheckState.Indeterminate}, {form.CheckBox1.CheckState, form.CheckBox2.CheckState})
        End Using
    End Sub

    <Fact>
    Public Sub Patch_rename_step_edit_and_moves_are_stored_and_shown()
        Using driver As New FormDriver()
            Dim form = driver.Form
            Dim m = driver.Master
            form.ListBox_Patchs.SelectedIndex = 5
            form.PatchName_TextBox.Text = "Solo"
            ' As with the master name, the rename lands on KeyUp. Patch 5 then reads "5: Solo" in
            ' the three patch lists and "6: Solo" in the cue list, which counts from one.
            driver.Raise(form.PatchName_TextBox, "KeyUp", New KeyEventArgs(Keys.O))
            Assert.Equal({"5: Solo", "5: Solo", "5: Solo", "6: Solo"}, {form.ListBox_Patchs.Items(5), form.Pedal_Patch_ListBox.Items(5), form.Cue_Combo_PatchSelect.Items(5), form.Cue_ListBox.Items(5)})

            ' An arrow click stores the step's value; the value shown for another step is not stored.
            form.PatchStep_ListBox.SelectedIndex = 1
            ' With step 1 selected, one down-click from 127 stores 126 in that step only.
            form.Patch_Numeric_high.DownButton()
            Assert.Equal(126, m.patch(5).patch_action(1).value)
            form.PatchStep_ListBox.SelectedIndex = 2
            ' Writing 60 straight into the master and then leaving for step 3 and coming back
            ' checks that selecting a step loads its stored value into the box, instead of writing
            ' the box's old value into the step just left or the step just chosen.
            m.patch(5).patch_action(2).value = 60
            form.PatchStep_ListBox.SelectedIndex = 3
            form.PatchStep_ListBox.SelectedIndex = 2
            Assert.Equal({126, 60, 127}, {m.patch(5).patch_action(1).value, m.patch(5).patch_action(2).value, m.patch(5).patch_action(3).value})
            form.Patch_ComboBox_BS.SelectedIndex = 6
            ' The bankstick choice is stored on DropDownClosed, not on the index change alone.
            driver.Raise(form.Patch_ComboBox_BS, "DropDownClosed")
            Assert.Equal(6, m.patch(5).patch_action(2).bankstick)

            ' Moving a step up takes its settings along; moving the patch down takes the footswitches
            ' that call it along.
            Dim moved = m.patch(5).patch_action(2)
            driver.Raise(form.PatchStep_Button_Pup, "Click")
            ' Same rather than Equal proves that the step object itself moved, carrying its
            ' bankstick 6 and its value, and the selection followed it to index 1.
            Assert.Same(moved, m.patch(5).patch_action(1))
            Assert.Equal(1, form.PatchStep_ListBox.SelectedIndex)
            ' Footswitches 20 and 21 are pointed at patches 5 and 6 on bankstick 7; after patch 5
            ' moves down to 6 their entries must read 6 and 5, and the list shows both names
            ' renumbered.
            m.footswitch(20).bankstick = 7 : m.footswitch(20).event_type = 4 : m.footswitch(20).entry = 5
            m.footswitch(21).bankstick = 7 : m.footswitch(21).event_type = 4 : m.footswitch(21).entry = 6
            driver.Raise(form.Patch_Button_Pdown, "Click")
            Assert.Equal({"5: Patch 6", "6: Solo"}, {form.ListBox_Patchs.Items(5), form.ListBox_Patchs.Items(6)})
            Assert.Equal(6, form.ListBox_Patchs.SelectedIndex)
            Assert.Equal({6, 5}, {m.footswitch(20).entry, m.footswitch(21).entry})
        End Using
    End Sub

    <Fact>
    Public Sub Copy_and_paste_converts_to_the_target_and_stores_its_own_copy()
        Using driver As New FormDriver()
            Dim form = driver.Form
            Dim m = driver.Master
            ' With bankstick 3 on step 0 copied, the paste onto step 2 and the later down-click
            ' there must leave step 0 at 127, so the pasted step is a separate object.
            m.patch(0).patch_action(0).bankstick = 3
            driver.Raise(form.Patch_Button_MIDI_Copy, "Click")
            form.PatchStep_ListBox.SelectedIndex = 2
            driver.Raise(form.Patch_Button_MIDI_Paste, "Click")
            form.Patch_Numeric_high.DownButton()
            Assert.Equal({3, 3, 127, 126}, {m.patch(0).patch_action(0).bankstick, m.patch(0).patch_action(2).bankstick, m.patch(0).patch_action(0).value, m.patch(0).patch_action(2).value})

            ' The clipboard still holds the patch step; pasting it on pedal row 0 converts it into
            ' a pedal row with bankstick 3, low value 0 and high value 127.
            driver.Raise(form.Pedal_Button_Paste, "Click")
            Assert.Equal({3, 0, 127}, {m.pedal(0).midi_setting(0).bankstick, m.pedal(0).midi_setting(0).low_value, m.pedal(0).midi_setting(0).high_value})
            driver.Raise(form.Pedal_Button_Copy, "Click")
            form.Pedal_Patch_ListBox.SelectedIndex = 1
            driver.Raise(form.Pedal_Button_Paste, "Click")
            Assert.NotSame(m.pedal(0).midi_setting(0), m.pedal(0).midi_setting(1))
            ' The pedal row copied last becomes footswitch 0 with the same bankstick and high
            ' value.
            driver.Raise(form.Foot_Button_Paste, "Click")
            Assert.Equal({3, 127}, {m.footswitch(0).bankstick, m.footswitch(0).high_value})

            ' A footswitch on the master bankstick is refused for patches and pedals.
            m.footswitch(0).bankstick = 7
            driver.Raise(form.Foot_Button_Copy, "Click")
            ' Two answers are queued because each refused paste shows one message box.
            driver.Answer("OK", "OK")
            driver.Raise(form.Patch_Button_MIDI_Paste, "Click")
            driver.Raise(form.Pedal_Button_Paste, "Click")
            Assert.Equal({"Master Bankstick can not targeted for Patches - nothing changed", "Master Bankstick can not targeted for pedals - nothing changed"}, driver.Messages)
            ' Both targets keep bankstick 3, so each refusal left its target unchanged.
            Assert.Equal({3, 3}, {m.patch(0).patch_action(2).bankstick, m.pedal(0).midi_setting(1).bankstick})
            ' A footswitch target does accept bankstick 7: static button 2 takes its own copy, at
            ' index 1.
            driver.Raise(form.Foot_Static_Button2, "Click")
            driver.Raise(form.Foot_Button_Paste, "Click")
            Assert.NotSame(m.footswitch(0), m.footswitch(1))
            Assert.Equal(7, m.footswitch(1).bankstick)
        End Using
    End Sub
End Class
