Imports WindowsApplication1.PBObjects

''' <summary>Jobs 3, 12 and 13: saves and loads through the program's own buttons and dialogs.</summary>
Public Class FileTests

    ''' <summary>
    ''' The GUID in "N" form is 32 hex digits with no hyphens, so each call gives a new path in the
    ''' temp folder and no two passes share a file.
    ''' </summary>
    Private Shared Function TempFile(ByVal extension As String) As String
        Return Path.Combine(Path.GetTempPath(), "pbe-" & Guid.NewGuid().ToString("N") & extension)
    End Function

    ''' <summary>Gives every kind of master field a value that the defaults do not have.</summary>
    Friend Shared Sub FillMaster(ByVal m As Master_BS_Data)
        ' Fields are also set at the far ends of their arrays, such as cue list 29 cue 127,
        ' footswitch 143 and pedal setting 127. A save or load that stops short of the last
        ' element therefore shows up.
        m.name = "Rig1"
        m.channel = 9
        m.patch(3).name = "Lead"
        m.patch(3).relay_enabled = {1, 1, 0, 0, 0, 0, 0, 1, 0}
        m.patch(3).relay_action = {1, 0, 0, 0, 0, 0, 0, 1, 0}
        ' The seven steps get distinct values, with enabled alternating 0 and 1 through stepnum
        ' Mod 2, so a step read back into the wrong slot would differ.
        For stepnum = 0 To 6
            With m.patch(5).patch_action(stepnum)
                .bankstick = stepnum : .event_type = stepnum : .event_entry = 10 + stepnum : .value = 100 + stepnum : .enabled = stepnum Mod 2
            End With
        Next
        m.cuelist(0).name = "Opener"
        m.cuelist(29).name = "Encore"
        m.cuelist(29).cue(127).patchnum = 3
        With m.footswitch(143)
            .bankstick = 7 : .event_type = 7 : .entry = 1 : .action = 1 : .high_value = 90 : .low_value = 5
        End With
        With m.footswitch(0)
            .bankstick = 6 : .event_type = 4 : .entry = 12
        End With
        For pedalnum = 0 To 7
            With m.pedal(pedalnum).midi_setting(127)
                ' Mod 7 gives banksticks 0 to 6 for pedals 0 to 6, and 0 again for pedal 7.
                .bankstick = pedalnum Mod 7 : .event_type = 4 : .entry = 20 + pedalnum : .low_value = 3 : .high_value = 111
            End With
        Next
        m.pedal(1).fixed = 0
    End Sub

    Friend Shared Sub FillDevice(ByVal d As Device_BS_Data, ByVal name As String)
        d.name = name
        d.channel = 11
        d.prog_change(2).name = "Clean"
        d.cc_change(7).name = "Volume"
        d.cc_change(7).handler = 9
        d.value_map(9).num_entries = 4
        d.value_map(9).value_name(1).name = "Half"
        d.value_map(9).value_name(1).value = 64
    End Sub

    ''' <summary>Every value the editor shows of a master image, one line each.</summary>
    Friend Shared Function Shown(ByVal m As Master_BS_Data) As List(Of String)
        ' Trailing spaces are trimmed from names, so a name that comes back padded still compares
        ' equal.
        Dim lines As New List(Of String) From {m.name.TrimEnd() & " " & m.channel}
        ' Take bounds each array to the counts compared: 128 patches, 8 relay flags, 32 steps, 30
        ' lists of 128 cues, 144 footswitches, and 8 pedals of 128 settings. Elements past these
        ' counts are never compared, such as the ninth relay flag FillMaster sets.
        For Each p In m.patch.Take(128)
            lines.Add(p.name.TrimEnd() & " " & String.Join(",", p.relay_enabled.Take(8)) & " " & String.Join(",", p.relay_action.Take(8)))
            For Each a In p.patch_action.Take(32)
                ' The enabled flag is compared only as nonzero or not.
                lines.Add(String.Join(",", a.enabled <> 0, a.bankstick, a.event_type, a.event_entry, a.value))
            Next
        Next
        For Each list In m.cuelist.Take(30)
            lines.Add(list.name.TrimEnd() & " " & String.Join(",", list.cue.Take(128).Select(Function(c) c.patchnum)))
        Next
        For Each f In m.footswitch.Take(144)
            lines.Add(String.Join(",", f.bankstick, f.event_type, f.entry, f.action, f.high_value, f.low_value))
        Next
        For Each p In m.pedal.Take(8)
            lines.Add("fixed " & p.fixed)
            For Each r In p.midi_setting.Take(128)
                lines.Add(String.Join(",", r.bankstick, r.event_type, r.entry, r.high_value, r.low_value))
            Next
        Next
        Return lines
    End Function

    Friend Shared Function Shown(ByVal d As Device_BS_Data) As List(Of String)
        Dim lines As New List(Of String) From {d.name.TrimEnd() & " " & d.channel}
        For i = 0 To 127
            lines.Add(d.prog_change(i).name.TrimEnd() & " " & d.cc_change(i).name.TrimEnd() & " " & d.cc_change(i).handler)
        Next
        ' Ten value maps of 128 rows each are compared, together with each map's entry count.
        For Each map In d.value_map.Take(10)
            lines.Add("entries " & map.num_entries)
            For Each row In map.value_name.Take(128)
                lines.Add(row.name.TrimEnd() & " " & row.value)
            Next
        Next
        Return lines
    End Function

    <Fact>
    Public Sub Master_saved_as_rbs_or_syx_loads_back_every_value()
        For Each extension In {".rbs", ".syx"}
            Dim file = TempFile(extension)
            Dim expected As List(Of String)
            Using before As New FormDriver()
                FillMaster(before.Master)
                expected = Shown(before.Master)
                before.Answer(file)
                before.Raise(before.Form.Master_Button_Save, "Click")
                ' Saving must leave the master data itself unchanged.
                Assert.Equal(expected, Shown(before.Master))
            End Using
            Dim bytes = System.IO.File.ReadAllBytes(file)
            ' The .syx image is 5120 bytes longer than the 32768-byte .rbs image.
            Assert.Equal(If(extension = ".rbs", 32768, 37888), bytes.Length)

            Using after As New FormDriver()
                ' "No" declines the offer to save first, which Button_Load shows before the file
                ' dialog.
                after.Answer("No", file)
                after.Raise(after.Form.Button_Load, "Click")
                Assert.Equal(expected, Shown(after.Master))
                Assert.Equal("Rig1", after.Form.Master_NameBox.Text.TrimEnd())
                ' The stored channel 9 is shown as 10.
                Assert.Equal(10D, after.Form.Master_ChannelBox.Value)
                ' The master sits at index 7 of the foot device combo but is labelled 0.
                Assert.Equal("0: Rig1", after.Form.Foot_ComboBox_BS.Items(7).TrimEnd())
                Assert.Equal("3: Lead", after.Form.ListBox_Patchs.Items(3).TrimEnd())
                Assert.Equal("Opener", after.Form.Cuelist_TextBox_Name.Text.TrimEnd())
                ' A loaded file saved again is the same file.
                Dim again = TempFile(extension)
                after.Answer(again)
                after.Raise(after.Form.Master_Button_Save, "Click")
                ' Saving the loaded data again must give the same bytes as the first file.
                Assert.Equal(bytes, System.IO.File.ReadAllBytes(again))
            End Using
        Next
    End Sub

    <Fact>
    Public Sub Device_saved_as_rbs_or_syx_loads_back_every_value()
        For Each extension In {".rbs", ".syx"}
            Dim file = TempFile(extension)
            Dim expected As List(Of String)
            Using before As New FormDriver()
                before.Raise(before.Form.Device_Button3, "Click")
                FillDevice(before.Form.BS_Device(2), "Synth")
                expected = Shown(before.Form.BS_Device(2))
                before.Answer(file)
                before.Raise(before.Form.Device_Button_Save, "Click")
            End Using
            If extension = ".syx" Then Assert.Equal(&H32, System.IO.File.ReadAllBytes(file)(6))

            Using after As New FormDriver()
                ' Device 3 is selected first, so the file loads into BS_Device(2).
                after.Raise(after.Form.Device_Button3, "Click")
                after.Answer(file)
                after.Raise(after.Form.Device_Button_Load, "Click")
                Assert.Equal(expected, Shown(after.Form.BS_Device(2)))
                Assert.Equal("Synth", after.Form.Device_TextBox_Title.Text.TrimEnd())
                Assert.Equal("3: Synth", after.Form.Patch_ComboBox_BS.Items(2).TrimEnd())
            End Using
        Next
    End Sub

    <Fact>
    Public Sub Whole_rig_loaded_and_saved_again_loads_the_same()
        Dim first = TempFile(".pbx"), second = TempFile(".pbx")
        Dim expected As New List(Of String)
        Using before As New FormDriver()
            FillMaster(before.Master)
            For i = 0 To 6
                FillDevice(before.Form.BS_Device(i), "Dev" & i)
            Next
            before.Form.Global_Numeric_DeviceID.Value = 5
            before.Answer(first)
            before.Raise(before.Form.Global_Button_Save, "Click")
        End Using
        Dim bytes = System.IO.File.ReadAllBytes(first)
        ' After 3 header bytes come eight 32768-byte images, one for the master and seven for the
        ' devices. The third header byte is the device ID 5 set above.
        Assert.Equal(3 + 8 * 32768, bytes.Length)
        Assert.Equal({CByte(8), CByte(22), CByte(5)}, bytes.Take(3).ToArray())

        ' This pass only loads and saves, so the second file must carry the same data as the
        ' first.
        Using middle As New FormDriver()
            middle.Answer(first)
            middle.Raise(middle.Form.Global_Button_Load, "Click")
            middle.Answer(second)
            middle.Raise(middle.Form.Global_Button_Save, "Click")
        End Using
        Using after As New FormDriver()
            after.Answer(second)
            after.Raise(after.Form.Global_Button_Load, "Click")
            Assert.Empty(after.Messages)
            Assert.Equal(5D, after.Form.Global_Numeric_DeviceID.Value)
            ' The expected data is built fresh with FillMaster, so the check does not depend on
            ' what the middle pass wrote.
            Dim m As New Master_BS_Data()
            FillMaster(m)
            Assert.Equal(Shown(m), Shown(after.Master))
            For i = 0 To 6
                Dim d As New Device_BS_Data(i + 1)
                FillDevice(d, "Dev" & i)
                Assert.Equal(Shown(d), Shown(after.Form.BS_Device(i)))
                Assert.Equal(i + 1 & ": Dev" & i, after.Form.Pedal_Patch_ComboBox_BS.Items(i).TrimEnd())
            Next
            Assert.Equal("0: Rig1", after.Form.Foot_ComboBox_BS.Items(7).TrimEnd())
        End Using
    End Sub

    <Fact>
    Public Sub Wrong_files_are_refused_with_their_message_and_change_nothing()
        ' The six paths hold two text files, a device image and a master image saved by the form,
        ' and two edited copies.
        Dim text = TempFile(".rbs"), textSyx = TempFile(".syx"), device = TempFile(".rbs"), master = TempFile(".rbs"), old = TempFile(".rbs"), oldRig = TempFile(".pbx")
        System.IO.File.WriteAllText(text, "hello world, this is no image")
        System.IO.File.WriteAllText(textSyx, "hello world, this is no image")
        Using driver As New FormDriver()
            driver.Answer(device)
            driver.Raise(driver.Form.Device_Button_Save, "Click")
            driver.Answer(master)
            driver.Raise(driver.Form.Master_Button_Save, "Click")
            Dim image = System.IO.File.ReadAllBytes(master)
            ' Byte 3 of the saved master image becomes &H80 Or 21, which is 149. The load refuses
            ' that file with the version 33 message.
            image(3) = &H80 Or 21
            System.IO.File.WriteAllBytes(old, image)
            ' This three-byte rig file has 21 where a saved rig has 22 as its second byte, and it
            ' is refused as too old.
            System.IO.File.WriteAllBytes(oldRig, {8, 21, 0})
            Dim unchanged = Shown(driver.Master)
            Dim unchangedDevice = Shown(driver.Form.BS_Device(0))

            ' Each bad file goes through the master load. The save prompt and then the file's
            ' error are recorded, and the master data stays as it was.
            For Each refused In New String()() {({text, "ERROR: Magic nums don't match"}), ({device, "Wrong type: Trying to load Device file"}), ({old, "ERROR: Can not load from version 33"})}
                driver.Messages.Clear()
                ' "OK" closes the error message.
                driver.Answer("No", refused(0), "OK")
                driver.Raise(driver.Form.Button_Load, "Click")
                Assert.Equal({"File not saved! Changes will be lost! Do you want to save first?", refused(1)}, driver.Messages)
                Assert.Equal(unchanged, Shown(driver.Master))
            Next
            ' The device load shows no save prompt, so only the error is recorded. A master image
            ' is refused as a master file, and device 1 is unchanged.
            For Each refused In New String()() {({text, "ERROR: Magic nums don't match"}), ({textSyx, "ERROR: Magic nums don't match"}), ({master, "Wrong type: Trying to load Master file"})}
                driver.Messages.Clear()
                driver.Answer(refused(0), "OK")
                driver.Raise(driver.Form.Device_Button_Load, "Click")
                Assert.Equal({refused(1)}, driver.Messages)
                Assert.Equal(unchangedDevice, Shown(driver.Form.BS_Device(0)))
            Next
            driver.Messages.Clear()
            driver.Answer(oldRig, "OK")
            ' The old rig file is refused before it touches the master.
            driver.Raise(driver.Form.Global_Button_Load, "Click")
            Assert.Equal({"file is too old, can not load"}, driver.Messages)
            Assert.Equal(unchanged, Shown(driver.Master))
        End Using
    End Sub
End Class
