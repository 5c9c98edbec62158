Imports WindowsApplication1.PBObjects

''' <summary>Jobs 6, 7 and 14: pedals, footswitches and the footswitch settings kept.</summary>
Public Class PedalFootTests

    <Fact>
    Public Sub Pedal_rows_are_edited_and_two_pedals_swap_by_drag_and_drop()
        Using driver As New FormDriver()
            Dim form = driver.Form
            Dim m = driver.Master
            ' Pedal button 3 selects pedal index 2.
            driver.Raise(form.Pedal_Button3, "Click")
            form.Pedal_Patch_ListBox.SelectedIndex = 4
            ' Lowering the max and raising the min change only row 4; row 5, checked next, keeps
            ' its 127 and 0.
            form.Pedal_Patch_Numeric_MaxValue.DownButton()
            form.Pedal_Patch_Numeric_MinValue.UpButton()
            Assert.Equal({126, 1}, {m.pedal(2).midi_setting(4).high_value, m.pedal(2).midi_setting(4).low_value})
            form.Pedal_Patch_ListBox.SelectedIndex = 5
            Assert.Equal({127, 0}, {m.pedal(2).midi_setting(5).high_value, m.pedal(2).midi_setting(5).low_value})

            Dim third = m.pedal(2), second = m.pedal(1)
            ' The drag carries the pedal object itself, allows Move and starts with Effect None,
            ' so the Move seen after DragEnter must come from the form's own handler.
            Dim dragged As New DragEventArgs(New DataObject(third), 1, 0, 0, DragDropEffects.Move, DragDropEffects.None)
            driver.Raise(form.Pedal_Button2, "DragEnter", dragged)
            Assert.Equal(DragDropEffects.Move, dragged.Effect)
            ' While hovered, the target button turns red and the selected pedal's button goes
            ' gray; DragLeave must swap the colours back.
            Assert.Equal({Color.Red, Color.Gray}, {form.Pedal_Button2.BackColor, form.Pedal_Button3.BackColor})
            driver.Raise(form.Pedal_Button2, "DragLeave")
            Assert.Equal({Color.Gray, Color.Red}, {form.Pedal_Button2.BackColor, form.Pedal_Button3.BackColor})
            ' The drop asks before swapping; answering Yes lets the two pedal objects trade places
            ' in the master.
            driver.Answer("Yes")
            driver.Raise(form.Pedal_Button2, "DragDrop", dragged)
            Assert.Equal({"Swap Pedals 3 and Pedal 2?"}, driver.Messages)
            Assert.Same(third, m.pedal(1))
            Assert.Same(second, m.pedal(2))

            ' Dynamic to Static copies row 0 to every row, each a row of its own.
            form.Pedal_Patch_ListBox.SelectedIndex = 0
            ' Row 0 is lowered to 126 before the copy, so the check can see that all 128 rows took
            ' its value.
            form.Pedal_Patch_Numeric_MaxValue.DownButton()
            driver.Answer("Yes")
            driver.Raise(form.Pedal_Button_DynToStatic, "Click")
            Assert.All(m.pedal(1).midi_setting.Take(128), Sub(row) Assert.Equal(126, row.high_value))
            form.Pedal_Patch_ListBox.SelectedIndex = 7
            ' Lowering row 7 to 125 while row 6 stays at 126 shows that the rows are not one
            ' shared object.
            form.Pedal_Patch_Numeric_MaxValue.DownButton()
            Assert.Equal({126, 125}, {m.pedal(1).midi_setting(6).high_value, m.pedal(1).midi_setting(7).high_value})
        End Using
    End Sub

    <Fact>
    Public Sub Footswitch_counts_banks_and_edits_reach_the_right_switch()
        Using driver As New FormDriver()
            Dim form = driver.Form
            Dim m = driver.Master
            form.TabControl1.SelectedTab = form.TabMasterFootswitch
            ' With the starting eight banked switches per bank the highest bank is 15; five
            ' down-clicks leave three per bank, which is kept in the settings and raises the
            ' highest bank to 42. The five up-clicks after that restore eight.
            Assert.Equal(15D, form.Foot_Numeric_BankSelect.Maximum)
            For i = 1 To 5
                form.Foot_Numeric_NumBanked.DownButton()
            Next
            Assert.Equal(3, WindowsApplication1.My.MySettings.Default.Num_Banked_FootSwitches)
            Assert.Equal(42D, form.Foot_Numeric_BankSelect.Maximum)
            For i = 1 To 5
                form.Foot_Numeric_NumBanked.UpButton()
            Next
            form.Foot_Numeric_BankSelect.Value = 15
            ' Bank 15, button 8 is banked button 15 × 8 + 8 = 128, stored at footswitch 16 + 15 ×
            ' 8 + 7 = 143 after the sixteen static switches; button 1 of the same bank is 136.
            driver.Raise(form.Foot_Banked_Button8, "Click")
            Assert.Equal("MIDI Send for Banked Button 128", form.Foot_GroupBox_MIDI.Text)

            ' Edits go to the selected switch; the values shown for another switch are not stored.
            form.Foot_Numeric_OnValue.DownButton()
            form.Foot_Numeric_OffValue.UpButton()
            ' The action is stored on DropDownClosed, as with the other combo boxes.
            form.Foot_ComboBox_Action.SelectedIndex = 1
            driver.Raise(form.Foot_ComboBox_Action, "DropDownClosed")
            driver.Raise(form.Foot_Banked_Button1, "Click")
            ' Switching to button 1 must not carry the shown 126, 1 and 1 across: switch 136 keeps
            ' 127, 0 and 0.
            Assert.Equal({126, 1, 1, 127, 0, 0}, {m.footswitch(143).high_value, m.footswitch(143).low_value, m.footswitch(143).action, m.footswitch(136).high_value, m.footswitch(136).low_value, m.footswitch(136).action})
            ' Type index 7 stores 7 as both the bankstick and the event type of switch 136, and it
            ' refills the event list, which then starts with "Next Cue" and has "Relay 1" third.
            form.Foot_ComboBox_Type.SelectedIndex = 7
            driver.Raise(form.Foot_ComboBox_Type, "DropDownClosed")
            Assert.Equal({"Next Cue", "Relay 1"}, {form.Foot_ComboBox_Event.Items(0), form.Foot_ComboBox_Event.Items(2)})
            Assert.Equal({7, 7}, {m.footswitch(136).bankstick, m.footswitch(136).event_type})

            ' Banked to Static gives the same button in every bank a copy of this switch.
            driver.Answer("Yes")
            ' With eight switches per bank, button 1 of banks 0 and 1 sits at 16 and 24; both get
            ' event type 7, each in an object of its own.
            driver.Raise(form.Foot_Button_MakeBankedSame, "Click")
            Assert.Equal({7, 7}, {m.footswitch(16).event_type, m.footswitch(24).event_type})
            Assert.NotSame(m.footswitch(16), m.footswitch(24))

            ' Pasting onto static switch 16 stores it there and keeps it selected.
            driver.Raise(form.Foot_Button_Copy, "Click")
            ' The static count starts at eight, so eight up-clicks bring it to sixteen and make
            ' button 16 visible.
            For i = 1 To 8
                form.Foot_Numeric_NumStatic.UpButton()
            Next
            Assert.True(form.Foot_Static_Button16.Visible)
            driver.Raise(form.Foot_Static_Button16, "Click")
            driver.Raise(form.Foot_Button_Paste, "Click")
            Assert.Equal("MIDI Send for Static Button 16", form.Foot_GroupBox_MIDI.Text)
            ' Static button 16 is footswitch 15.
            Assert.Equal(7, m.footswitch(15).event_type)
        End Using
    End Sub

    <Fact>
    Public Sub Footswitch_counts_and_positions_come_back_after_a_restart_and_reset()
        Dim settings = WindowsApplication1.My.MySettings.Default
        Dim defaultPlace As Point
        Using driver As New FormDriver()
            Dim form = driver.Form
            ' The starting place of static button 2 is kept for the reset check at the end.
            defaultPlace = form.Foot_Static_Button2.Location
            form.Foot_Numeric_NumStatic.DownButton()
            form.Foot_Numeric_NumBanked.UpButton()
            form.Foot_Static_Button2.Location = New Point(300, 200)
            ' The new position is stored on MouseUp, after the move.
            driver.Raise(form.Foot_Static_Button2, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        End Using
        ' Saving and reloading puts the counts and the position where the next FormDriver's Reload
        ' finds them, as a restart would.
        settings.Save()
        settings.Reload()
        Try
            Using driver As New FormDriver()
                Dim form = driver.Form
                form.TabControl1.SelectedTab = form.TabMasterFootswitch
                ' From eight and eight, one down-click and one up-click give 7 static and 9
                ' banked, so static button 8 stays hidden.
                Assert.Equal({7D, 9D}, {form.Foot_Numeric_NumStatic.Value, form.Foot_Numeric_NumBanked.Value})
                Assert.False(form.Foot_Static_Button8.Visible)
                Assert.Equal(New Point(300, 200), form.Foot_Static_Button2.Location)
            End Using
        Finally
            ' Reset runs inside Finally, so the saved counts and position do not reach later
            ' tests, each of which starts from the saved settings.
            settings.Reset()
        End Try
        Using driver As New FormDriver()
            Dim form = driver.Form
            form.Foot_Static_Button2.Location = New Point(300, 200)
            driver.Raise(form.Foot_Static_Button2, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
            ' The reset-positions button shows one message box, answered OK, and then puts button
            ' 2 back where the first start had it.
            driver.Answer("OK")
            driver.Raise(form.Foot_Button_ResetPos, "Click")
            Assert.Equal(defaultPlace, form.Foot_Static_Button2.Location)
        End Using
    End Sub
End Class
