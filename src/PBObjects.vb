''' <summary>
''' Converts MIDI bankstick settings between editable object tables, a flat 32768-byte image and a
''' SysEx byte stream. Master_BS_Data and Device_BS_Data each lay their fields into a bankstick32 at
''' fixed offsets in fill_bankstick_from_variables. Their save then writes either that image (.rbs)
''' or the 32 SysEx blocks that bankstick32.toSysex builds from it. Loading runs the other way:
''' populate_bankstick_from_file fills the image directly from a .rbs file, or through
''' sysex_file.toBankstick32 from a .syx file. processLoadedBankstick then checks two magic bytes
''' and a type-and-version byte before fill_variables_from_bankstick_v22 decodes the fields. The row
''' classes convert into one another through MIDI_Settings_Row, and load and save failures are
''' reported through error_call.
''' </summary>
Public Module PBObjects
    ''' <summary>
    ''' Bytes 0 and 1 of every image written by either settings class; processLoadedBankstick
    ''' refuses an image whose first two bytes differ from these two values.
    ''' </summary>
    Private BS_Magic_Num1 = HexToDec("50")
    Private BS_Magic_Num2 = HexToDec("09")
    ''' <summary>
    ''' Written into the low 7 bits of image byte 3 as its plain value. The loaders read that value
    ''' back by printing it in decimal and parsing the digits as hex, so 22 is matched against
    ''' HexToDec("22").
    ''' </summary>
    Public BS_Current_Version = 22

    ''' <summary>
    ''' Parses hex digits most significant first, multiplying the running total by 16 before adding
    ''' each digit. For example, "4A0" gives 4, then 4*16+10 = 74, then 74*16+0 = 1184. An empty
    ''' string gives 0. Digits 0-9 go straight to CDbl, and A-F are first replaced by "10" to "15".
    ''' Any other character reaches CDbl as non-numeric text, which throws an InvalidCastException.
    ''' </summary>
    Function HexToDec(ByVal Hex As String) As Double
        Dim iPos As Long
        Dim sTmp As String
        Dim dblResult As Double
        ' Upper-casing lets lower-case input such as "7f" or "f7", used throughout the module,
        ' match the letter cases below.
        Hex = UCase(Hex)
        dblResult = 0
        For iPos = 1 To Hex.Length

            sTmp = Mid(Hex, iPos, 1)
            Select Case sTmp
                Case "A"
                    sTmp = "10"
                Case "B"
                    sTmp = "11"
                Case "C"
                    sTmp = "12"
                Case "D"
                    sTmp = "13"
                Case "E"
                    sTmp = "14"
                Case "F"
                    sTmp = "15"
            End Select
            dblResult = dblResult * 16
            dblResult = dblResult + CDbl(sTmp)
        Next
        HexToDec = dblResult
    End Function

    ''' <summary>
    ''' Numeric codes for how a controller entry is handled. Device_BS_Data keeps one per row as
    ''' text in midi_row.handler and stores it as one byte at record offset +18.
    ''' </summary>
    Class Handler_type
        Public Const PROGRAM_CHANGE = 0
        Public Const ON_OFF_ONLY = 1
        Public Const TAP_TEMPO = 2
        Public Const METER_ONLY = 3
        Public Const METER_OFF = 4
        Public Const METER_ON_OFF = 5
        Public Const METER_PAN = 6
        Public Const VALUE = 7
        Public Const USE_MAP_1 = 8
        Public Const USE_MAP_2 = 9
        Public Const USE_MAP_3 = 10
        Public Const USE_MAP_4 = 11
        Public Const USE_MAP_5 = 12
        Public Const USE_MAP_6 = 13
        Public Const USE_MAP_7 = 14
        Public Const USE_MAP_8 = 15
        Public Const USE_MAP_9 = 16
        Public Const USE_MAP_10 = 17
        Public Const NOTE_OFF = 18
        Public Const NOTE_ON = 19
        Public Const AFTER_TOUCH = 20
        Public Const PRESSURE = 21
        Public Const PITCH_BEND = 22
    End Class
    ''' <summary>
    ''' Event codes stored in bits 4-6 of the packed action byte of patch actions, footswitches and
    ''' pedal settings; all eight values 0-7 fit in those three bits.
    ''' </summary>
    Class Event_type
        Public Const STAT_NOTE_OFF = 0
        Public Const STAT_NOTE_ON = 1
        Public Const STAT_AFTER_TOUCH = 2
        Public Const STAT_CONTROL = 3
        Public Const STAT_PROGRAM = 4
        Public Const STAT_PRESSURE = 5
        Public Const STAT_PITCH_BEND = 6
        Public Const STAT_SPECIAL = 7
    End Class
    ''' <summary>
    ''' States of the block parser in sysex_file.toBankstick32. The constants are the possible
    ''' values of Current_State, and each received byte is handled according to the current one.
    ''' </summary>
    Class readState
        Public Const Check_F0 = 0
        Public Const Read_Header = 1
        Public Const Read_Data = 2
        Public Const Read_CheckSum = 3
        Public Const Check_F7 = 4
        Public Current_State As Integer
    End Class

    ''' <summary>
    ''' Growable byte buffer for a SysEx stream. location counts the bytes appended so far and is
    ''' also the index the next append writes to.
    ''' </summary>
    Class sysex_file
        Private data() As Byte
        Public location
        Sub append(ByVal data As Byte)
            ' Resizing to location + 1 before storing keeps the array one element longer than the
            ' bytes written. After n appends the upper bound is n and the last element stays zero,
            ' which is why the save methods write Length - 1 bytes.
            ReDim Preserve Me.data(location + 1)
            Me.data(location) = data
            location += 1
        End Sub
        ''' <summary>
        ''' Leaves a two-element zero array and starts appending from index 0 again.
        ''' </summary>
        Sub reset()
            location = 0
            ReDim data(1)
        End Sub
        ''' <summary>
        ''' Returns the internal array itself, so changes made by the caller show up in this buffer.
        ''' </summary>
        Function get_data() As Byte()
            Return data
        End Function
        Function toByteArray() As Byte()
            Return data
        End Function
        ''' <summary>
        ''' Rebuilds a 32768-byte image from a stream shaped like the output of bankstick32.toSysex.
        ''' Each 1184-byte block is F0, 10 header bytes, 146 groups of eight 7-bit bytes that each
        ''' carry 7 data bytes, a 3-byte tail, a checksum and F7. A block carries 146*7 + 2 = 1024
        ''' data bytes, so each block fills one 0x400 page of the image.
        ''' </summary>
        Function toBankstick32() As bankstick32
            Dim temp As New bankstick32
            ' Collects the 7-bit bytes of the current group until eight have arrived.
            Dim data_buffer(9) As Byte

            ' Advances by 7 after every decoded group, so the groups of a block land back to back
            ' inside that block's page.
            Dim bs_location As Integer 'Location within the bankstick file

            'Device data
            Dim byte_num As Integer
            Dim bit_loc As Integer
            byte_num = 0
            bit_loc = 0
            bs_location = (0)

            ' The 7 data bytes decoded from one group, most significant first.
            Dim stripped_data(8) As Byte

            Dim current_state As New readState()
            current_state.Current_State = readState.Check_F0
            ' Starts at 1 so the ten bytes after F0 go into header(1) to header(10); reaching 10
            ' switches to Read_Data.
            Dim header_fill As Integer = 1
            Dim header(11) As Byte
            Dim next_block_start As Integer = 0
            Dim processed_out As Integer = 0
            Dim check_sum As Integer = 0
            Dim start_of_data As Boolean = False

            ' The loop variable is reassigned inside the Check_F0 branch, so iteration continues
            ' from the jumped-to block start rather than simply counting up.
            For i As Integer = 0 To UBound(data)
                If (current_state.Current_State = readState.Check_F0) Then
                    ' Blocks start at 0, 1184, 2368, ... Jumping to the next start realigns on
                    ' every block, whatever state the previous block ended in.
                    i = next_block_start
                    next_block_start += HexToDec("4A0")
                    ' Each entry into Check_F0 moves the write position to the next 1024-byte
                    ' page: the first entry writes from 0, the second from 0x400, and so on.
                    bs_location = processed_out
                    processed_out += &H400
                    byte_num = (0)
                    bit_loc = 0

                    If (data(i) = HexToDec("F0")) Then
                    End If
                    current_state.Current_State = readState.Read_Header
                ElseIf (current_state.Current_State = readState.Read_Header) Then
                    header(header_fill) = data(i)

                    If (header_fill = 10) Then
                        ' Setting 0 and then adding 1 below leaves header_fill at 1, ready for the
                        ' next block's header.
                        header_fill = 0
                        current_state.Current_State = readState.Read_Data
                    End If
                    header_fill += 1
                ElseIf (current_state.Current_State = readState.Read_Data) Then
                    data_buffer(byte_num) = data(i)
                    byte_num += 1
                    start_of_data = False
                    If (byte_num = 8) Then
                        start_of_data = True
                        ' The eight 7-bit values are joined into one 56-bit number, first byte
                        ' highest, which reverses the split done in toSysex.
                        Dim temp_long As Long = 0
                        'Populate the temp long
                        For k As Integer = 0 To 7
                            temp_long = temp_long << 7
                            temp_long = temp_long Or (data_buffer(k) And HexToDec("7f"))
                        Next

                        'Fill the bytes
                        bit_loc = 6
                        ' The 56 bits are cut into 7 bytes from the low end, filling
                        ' stripped_data(6) first, so stripped_data(0) gets the top byte. Eight
                        ' received 0x7F bytes give seven 0xFF bytes.
                        For k As Integer = 0 To 6
                            stripped_data(bit_loc) = temp_long And HexToDec("FF")
                            temp_long = temp_long >> 8
                            bit_loc = bit_loc - 1
                        Next

                        bit_loc = 0
                        ' Copies the 7 decoded bytes into the image at bs_location through
                        ' bs_location + 6.
                        For k As Integer = bs_location To bs_location + 6
                            temp.write(k, stripped_data(bit_loc))
                            bit_loc = bit_loc + 1
                        Next

                        bs_location += 7
                        byte_num = 0
                    End If

                ElseIf (current_state.Current_State = readState.Read_CheckSum) Then
                    'Try to read a checksum
                    check_sum = data(i)
                    current_state.Current_State = readState.Check_F7
                ElseIf (current_state.Current_State = readState.Check_F7) Then
                    ' The byte at this position is not examined; the state returns to Check_F0 so
                    ' the next pass jumps to the next block start.
                    current_state.Current_State = readState.Check_F0
                End If

                ' A group that completes past three bytes before the next block start switches the
                ' state to reading the checksum.
                If (i > (next_block_start - 3) And start_of_data) Then
                    start_of_data = False
                    current_state.Current_State = readState.Read_CheckSum
                End If
            Next
            ' No block follows the last one, so its 2-byte tail, the first 3 bytes still in
            ' data_buffer, is unpacked here: 21 bits, of which the top 16 are the data.
            Dim tail As Integer = ((CInt(data_buffer(0)) << 14) Or (CInt(data_buffer(1)) << 7) Or data_buffer(2)) >> 5
            ' The high byte of the tail goes to 0x7FFE and the low byte to 0x7FFF. These are the
            ' last two data bytes of page 31 (31*1024 + 1022 = 0x7FFE), which the final block
            ' carries in its tail.
            temp.write(HexToDec("7FFE"), tail >> 8)
            temp.write(HexToDec("7FFF"), tail And HexToDec("FF"))
            Return temp

        End Function
        ''' <summary>
        ''' Keeps the caller's array itself as the buffer and leaves location unchanged.
        ''' </summary>
        Sub populate_from_byte_array(ByVal Byte_Array() As Byte)
            data = Byte_Array
        End Sub
    End Class
    ''' <summary>
    ''' A fixed image of 0x8000 + 1 bytes. The extra element at index 32768 is left out when the
    ''' image is saved as .rbs, because save writes Length - 1 bytes.
    ''' </summary>
    Class bankstick32
        Private data(HexToDec("8000")) As Byte
        ''' <summary>
        ''' The index just after the most recent write or append, so append continues from wherever
        ''' write last stopped.
        ''' </summary>
        Private location

        ''' <summary>
        ''' Any location outside 0 to 32768 raises an IndexOutOfRangeException from the array
        ''' access.
        ''' </summary>
        Sub write(ByVal location As Integer, ByVal data As Byte)
            Me.data(location) = data
            Me.location = location + 1
        End Sub

        Function read(ByVal location As Integer) As Byte
            Return data(location)
        End Function
        Sub append(ByVal data As Byte)
            Me.data(location) = data
            location += 1
        End Sub
        ''' <summary>
        ''' Zeroes every element, including the spare one, and restarts append at 0.
        ''' </summary>
        Sub reset()
            Dim temp1
            For temp1 = 0 To UBound(data)
                data(temp1) = 0
            Next
            location = 0
        End Sub
        Function toByteArray() As Byte()
            Return data
        End Function
        ''' <summary>
        ''' Splits the image into 32 consecutive 1024-byte pages, each wrapped as one 1184-byte
        ''' SysEx message appended to a single new sysex_file, 37888 bytes in all. data_point walks
        ''' the image without resetting, so block n covers n*1024 to n*1024+1023. The header carries
        ''' device_id, the bankstick number and address and size fields. The data follow as 7-bit
        ''' groups, then a 7-bit checksum and F7.
        ''' </summary>
        Function toSysex(ByVal device_id As Byte, ByVal actual_bankstick_num As Byte) As sysex_file
            Dim temp As New sysex_file

            Dim data_buffer(11) As Byte

            ' The address and size fields use bits 3-9 and 10-16 of each value. 0x401 gives
            ' size_high 1 and size_low 0, and 0x10000 gives address_high 0x40 and address_low 0.
            Dim data_size As Integer = HexToDec("401")
            Dim data_point As Integer = 0
            Dim check_sum As Integer
            Dim bit_loc As Integer
            Dim packed_data(8) As Byte
            Dim temp_long As ULong
            Dim address As Double = HexToDec("10000")
            Dim address_high As Byte = (address >> 10) And HexToDec("7f")
            Dim address_low As Byte = (address >> 3) And HexToDec("7f")
            Dim size_high As Byte = (data_size >> 10) And HexToDec("7f")
            Dim size_low As Byte = (data_size >> 3) And HexToDec("7f")
            Dim bankstick_byte As Byte = actual_bankstick_num
            For bank_num As Integer = 0 To 31
                check_sum = 0
                data_buffer(0) = HexToDec("F0")
                data_buffer(1) = HexToDec("00")
                data_buffer(2) = HexToDec("00")
                data_buffer(3) = HexToDec("7e")
                data_buffer(4) = HexToDec("40")
                data_buffer(5) = device_id
                ' The bankstick number sits in the high nibble above the constant 2. For example,
                ' bankstick 3 gives 0x32.
                data_buffer(6) = (bankstick_byte << 4) Or (HexToDec("02"))
                data_buffer(7) = address_high
                data_buffer(8) = address_low
                data_buffer(9) = size_high
                data_buffer(10) = size_low
                For i As Integer = 0 To 10
                    temp.append(data_buffer(i))
                Next
                'Now we have a header. Next we need to fill the data
                For i As Integer = 0 To 145
                    ' Seven image bytes are read first byte highest into a 56-bit value.
                    temp_long = 0
                    For j As Integer = 0 To 6
                        temp_long = temp_long << 8
                        temp_long = temp_long Or data(data_point)
                        data_point += 1
                    Next

                    'Fill the bytes
                    bit_loc = 7
                    ' The 56 bits are split into eight 7-bit bytes, least significant into
                    ' packed_data(7). Image bytes 80 00 00 00 00 00 00 give packed_data(0) = 0x40
                    ' and zeros elsewhere, which keeps every data byte below 0x80 as SysEx
                    ' requires.
                    For k As Integer = 0 To 7
                        packed_data(bit_loc) = temp_long And HexToDec("7f")
                        temp_long = temp_long >> 7
                        bit_loc = bit_loc - 1
                    Next
                    For j As Integer = 0 To 7
                        temp.append(packed_data(j))
                        ' Running sum of the sent data bytes, kept within 0-255.
                        check_sum = (check_sum + packed_data(j)) And HexToDec("FF")
                    Next
                Next

                ' The last two page bytes form a 16-bit value. Shifting it left 5 makes 21 bits,
                ' which split exactly into three 7-bit bytes. For example, 0xFFFF becomes 0x1FFFE0
                ' and is sent as 7F 7F 60.
                temp_long = 0
                For j As Integer = 0 To 1
                    temp_long = temp_long << 8 And HexToDec("FFFF")
                    temp_long = temp_long Or data(data_point)
                    data_point += 1
                Next
                temp_long = temp_long << 5
                'Fill the bytes
                bit_loc = 2
                For k As Integer = 0 To 2
                    packed_data(bit_loc) = temp_long And HexToDec("7f")
                    temp_long = temp_long >> 7
                    bit_loc = bit_loc - 1
                Next
                For j As Integer = 0 To 2
                    temp.append(packed_data(j))
                    ' Addition binds tighter than And, so this is the same mod-256 sum as in the
                    ' group loop.
                    check_sum = check_sum + packed_data(j) And HexToDec("FF")
                Next
                ' Negating and keeping 7 bits makes the data sum plus the checksum a multiple of
                ' 128. A sum of 5 gives 0x7B, and 5 + 0x7B = 0x80.
                check_sum = -check_sum And HexToDec("7F")
                temp.append(check_sum)
                temp.append(HexToDec("f7"))
                ' Each block's address_high is one above the previous one, running from 0x40 to
                ' 0x5F over the 32 blocks.
                address_high += size_high
            Next
            Return temp
        End Function
        ''' <summary>
        ''' The image takes its own copy of the given bytes, cut or padded with zeros to the
        ''' 32768-byte image and its spare element.
        ''' </summary>
        Sub populate_from_byte_array(ByVal Byte_Array() As Byte)
            data = Byte_Array
            ReDim Preserve data(HexToDec("8000"))
        End Sub
    End Class
    ''' <summary>
    ''' Lets a row of any of the three kinds be turned into the other two. Each class answers its
    ''' own kind with a shallow clone, and all their fields are Bytes.
    ''' </summary>
    Interface MIDI_Settings_Row
        Function toDIN() As DIN_row
        Function toAIN() As AIN_Row
        Function toPatchAction() As patch_action_row

    End Interface

    Class patch_action_row
        Implements MIDI_Settings_Row
        Public enabled As Byte
        Public bankstick As Byte
        Public event_type As Byte
        Public event_entry As Byte
        Public value As Byte

        Function toPatchAction() As patch_action_row Implements MIDI_Settings_Row.toPatchAction
            Return MemberwiseClone()
        End Function
        ''' <summary>
        ''' The single value becomes the upper end of the range, with the lower end set to 0; the
        ''' enabled flag has no counterpart and is dropped.
        ''' </summary>
        Function toAIN() As AIN_Row Implements MIDI_Settings_Row.toAIN
            Dim temp As New AIN_Row
            temp.bankstick = bankstick
            temp.event_type = event_type
            temp.entry = event_entry
            temp.high_value = value
            temp.low_value = 0

            Return temp
        End Function
        Function toDIN() As DIN_row Implements MIDI_Settings_Row.toDIN
            ' The constructor arguments are placeholders; every field they set is overwritten
            ' below.
            Dim temp As New DIN_row(0, 0)
            temp.action = 0
            temp.bankstick = bankstick
            temp.event_type = event_type
            temp.entry = event_entry
            temp.high_value = value
            temp.low_value = 0

            Return temp
        End Function
    End Class

    ''' <summary>
    ''' One patch: a 16-character name, eight relay flags and 32 actions. The arrays have one more
    ''' element than the loops use (0-7 and 0-31). The relay flags are expected to be 0 or 1, since
    ''' the saver packs them one bit per relay.
    ''' </summary>
    Class patch_info
        Public name As String
        Public relay_enabled(8) As Byte
        Public relay_action(8) As Byte
        Public patch_action(32) As patch_action_row
        Sub New()
            Dim temp As Object
            For temp = 0 To 7
                relay_action(temp) = 0
                relay_enabled(temp) = 0
            Next

            For temp = 0 To 31
                patch_action(temp) = New patch_action_row
                patch_action(temp).bankstick = 0
                patch_action(temp).enabled = 0
                ' By default action k sends controller k with value 127 and is disabled.
                patch_action(temp).event_entry = temp
                patch_action(temp).value = 127
                patch_action(temp).event_type = Event_type.STAT_CONTROL
            Next
        End Sub
    End Class
    Class cue
        Public patchnum As Byte
    End Class
    ''' <summary>
    ''' A named list of 128 cues. The array has 129 elements, of which 0-127 are filled and saved.
    ''' </summary>
    Class cue_list
        Public cue(128) As cue
        Public name As String
        Sub New(Optional ByVal name As String = "New Cue List")
            Dim temp
            Me.name = name
            For temp = 0 To 127
                cue(temp) = New cue
                ' Cue k points to patch k by default.
                cue(temp).patchnum = temp
            Next
        End Sub
    End Class
    ''' <summary>
    ''' Footswitch setting. action is treated as a single bit when saved, and bankstick uses 0-7,
    ''' with 7 stored as code 0.
    ''' </summary>
    Class DIN_row
        Implements MIDI_Settings_Row
        Public entry As Byte
        Public low_value As Byte
        Public high_value As Byte
        Public action As Byte
        Public bankstick As Byte
        Public event_type As Byte

        ''' <summary>
        ''' New rows cover the full range 0-127 with action 0.
        ''' </summary>
        Sub New(ByVal entry As Byte, ByVal event_type As Byte, Optional ByVal bankstick_num As Byte = 0)
            Me.entry = entry
            high_value = 127
            low_value = 0
            action = 0
            bankstick = bankstick_num
            Me.event_type = event_type
        End Sub

        Function toDIN() As DIN_row Implements MIDI_Settings_Row.toDIN
            Return MemberwiseClone()
        End Function
        ''' <summary>
        ''' action has no counterpart in AIN_Row and is lost.
        ''' </summary>
        Function toAIN() As AIN_Row Implements MIDI_Settings_Row.toAIN
            Dim temp As New AIN_Row
            temp.bankstick = bankstick
            temp.bankstick = bankstick
            temp.event_type = event_type
            temp.entry = entry
            temp.high_value = high_value
            temp.low_value = low_value
            Return temp
        End Function
        ''' <summary>
        ''' Conversion to a patch action always enables it and keeps only high_value, dropping
        ''' low_value.
        ''' </summary>
        Function toPatchAction() As patch_action_row Implements MIDI_Settings_Row.toPatchAction
            Dim temp As New patch_action_row
            temp.enabled = 1
            temp.bankstick = bankstick
            temp.event_type = event_type
            temp.event_entry = entry
            temp.value = high_value
            Return temp
        End Function
    End Class

    ''' <summary>
    ''' Analog input setting with a value range. Unlike DIN_row it has no action bit, so bit 7 of
    ''' its saved action byte is always 0.
    ''' </summary>
    Class AIN_Row
        Implements MIDI_Settings_Row
        Public entry As Byte
        Public low_value As Byte
        Public high_value As Byte
        Public bankstick As Byte
        Public event_type As Byte

        Function toAIN() As AIN_Row Implements MIDI_Settings_Row.toAIN
            Return MemberwiseClone()
        End Function
        Function toDIN() As DIN_row Implements MIDI_Settings_Row.toDIN
            ' As in patch_action_row.toDIN, the constructor arguments are overwritten field by
            ' field.
            Dim temp As New DIN_row(0, 0)
            temp.action = 0
            temp.bankstick = bankstick
            temp.event_type = event_type
            temp.entry = entry
            temp.high_value = high_value
            temp.low_value = low_value

            Return temp
        End Function
        Function toPatchAction() As patch_action_row Implements MIDI_Settings_Row.toPatchAction
            Dim temp As New patch_action_row
            temp.enabled = 1
            temp.bankstick = bankstick
            temp.event_type = event_type
            temp.event_entry = entry
            temp.value = high_value
            Return temp
        End Function

    End Class

    ''' <summary>
    ''' An expression pedal with 128 settings, all defaulting to controller number entry over the
    ''' full 0-127 range. fixed is saved separately at 0x6FF0 + pedal index.
    ''' </summary>
    Class AIN_pedal
        Public midi_setting(128) As AIN_Row
        Public fixed As Byte = 1
        Sub New(ByVal entry As Byte)
            Dim temp
            For temp = 0 To 127
                midi_setting(temp) = New AIN_Row
                midi_setting(temp).low_value = 0
                midi_setting(temp).high_value = 127
                midi_setting(temp).bankstick = 0
                midi_setting(temp).event_type = Event_type.STAT_CONTROL
                midi_setting(temp).entry = entry
            Next
        End Sub
    End Class

    ''' <summary>
    ''' Master bankstick settings. The image layout is: name at 0x10, 128 patches of 0x92 bytes from
    ''' 0x20, and 30 cue lists of 0x110 bytes from 0x4920. It continues with 144 footswitches of 4
    ''' bytes from 0x6900, pedal fixed bytes at 0x6FF0, and 8 pedals of 0x200 bytes from 0x7000.
    ''' Each area ends where the next begins, for example 0x20 + 128*0x92 = 0x4920.
    ''' </summary>
    Class Master_BS_Data
        ''' <summary>
        ''' Stored as bit 7 of image byte 3; 1 marks a master image and 0 a device image.
        ''' </summary>
        Private Const BS_type = 1
        Public name As String
        Public channel As Byte

        ''' <summary>
        ''' Arrays are one element longer than used: 128 patches, 30 cue lists and 144 footswitches
        ''' are filled and saved.
        ''' </summary>
        Public patch(128) As patch_info
        Public cuelist(30) As cue_list

        Public footswitch(144) As DIN_row
        Public pedal(8) As AIN_pedal

        Public sysex_file As sysex_file
        Public bankstick_file As bankstick32

        Sub New()
            Dim temp, temp2
            sysex_file = New sysex_file
            bankstick_file = New bankstick32

            name = "New Master"
            channel = 15 'Midi Channel 16
            For temp = 0 To 127
                patch(temp) = New patch_info
                patch(temp).name = "Patch " & temp
            Next

            For temp = 0 To 29
                cuelist(temp) = New cue_list("New Cue List")
                cuelist(temp).name = "Cuelist " & (temp + 1)
            Next

            ' Footswitches 0-15 default to controllers 0-15, and 16-143 to program changes 0-127.
            ' For example, footswitch 20 becomes program 4.
            For temp = 0 To 143
                temp2 = temp
                If (temp2 > 15) Then
                    temp2 -= &H10
                    footswitch(temp) = New DIN_row(temp2, Event_type.STAT_PROGRAM)
                Else
                    footswitch(temp) = New DIN_row(temp2, Event_type.STAT_CONTROL)
                End If
            Next

            ' Pedal k starts with every setting on controller k.
            For temp = 0 To 7
                pedal(temp) = New AIN_pedal(temp)
            Next
        End Sub

        ''' <summary>
        ''' Reads the whole file, fills the image from it, then decodes the image into the fields. A
        ''' .rbs file is taken as the raw image and a .syx file is decoded through toBankstick32.
        ''' Any other extension leaves the current image in place, and it is still processed. If the
        ''' file cannot be opened, the method reports it and changes nothing.
        ''' </summary>
        Sub populate_bankstick_from_file(ByVal filename As String)
            Dim myFile As New System.IO.FileInfo(filename)
            Dim myData As System.IO.FileStream
            Try
                myData = myFile.OpenRead()
            Catch
                error_call("File IO Error")
                Exit Sub
            End Try
            Dim myLong As Long
            myLong = myData.Length
            ' Sized to the file length exactly; an empty file gives a zero-length array, which the
            ' image later pads with zeros.
            Dim data(myLong - 1) As Byte
            If myLong > 0 Then
                myData.Read(data, 0, myLong)
            End If
            myData.Close()

            If (myFile.Extension = ".rbs") Then
                bankstick_file.populate_from_byte_array(data)
            ElseIf myFile.Extension = ".syx" Then
                sysex_file.populate_from_byte_array(data)
                ' Replaces the image object, so the previous bankstick32 is no longer referenced
                ' by this instance.
                bankstick_file = sysex_file.toBankstick32()
            End If

            processLoadedBankstick()

        End Sub
        ''' <summary>
        ''' Decodes only if bytes 0 and 1 are the magic values, bit 7 of byte 3 is 1 and the version
        ''' in bits 0-6 is known. Otherwise it reports through error_call and returns with every
        ''' field unchanged.
        ''' </summary>
        Sub processLoadedBankstick()
            Dim temp As Byte = bankstick_file.read(0)
            Dim temp2 As Byte = bankstick_file.read(1)
            If (BS_Magic_Num1 = temp) And (BS_Magic_Num2 = temp2) Then
                'CONTINUE
            Else
                error_call("ERROR: Magic nums don't match")
                Exit Sub
            End If

            temp = bankstick_file.read(HexToDec("0003"))
            Dim temp3 As Byte = temp >> 7
            ' The version is read back through its decimal digits: a stored 22 (0x16) becomes the
            ' text "22", which parses as hex to 34, matching the case below. A stored 10 would
            ' become 16 in the same way.
            Dim temp4 As Byte = CByte(HexToDec(CStr(temp And HexToDec("7f"))))

            If (BS_type = temp3) Then
                Select Case temp4

                    Case HexToDec("22") '34
                        fill_variables_from_bankstick_v22(bankstick_file)
                    Case Else
                        error_call("ERROR: Can not load from version " + CStr(temp4))
                        Exit Sub
                End Select
            Else
                error_call("Wrong type: Trying to load Device file")
                Exit Sub
            End If
        End Sub
        ''' <summary>
        ''' Reads each field from the fixed offsets described on the class. Every string is 16
        ''' bytes, each taken as one character code, so space padding written by the saver stays in
        ''' the names.
        ''' </summary>
        Private Sub fill_variables_from_bankstick_v22(ByVal bs As bankstick32)
            Dim temp As Object
            Dim temp2 As Byte
            Dim temp3 As Object
            Dim temp4 As Object
            Dim temp6 As Char
            Dim temp7 As Object
            Dim temp8 As Object
            Dim temp9 As String
            Dim relay_actions As Byte
            Dim relay_enables As Byte

            ' The MIDI channel is stored as 0-15; the default of 15 is channel 16.
            channel = bs.read(HexToDec("0004"))
            name = ""
            For temp4 = 0 To 15
                temp6 = ChrW(bs.read((HexToDec("0010") + temp4)))
                name = name & temp6
            Next
            For temp = 0 To 127
                temp9 = ""
                For temp4 = 0 To 15
                    temp6 = ChrW((bs.read((HexToDec("0020") + (HexToDec("92") * temp) + temp4))))
                    temp9 += temp6
                Next
                patch(temp).name = temp9
                ' Patch p's record starts at 0x20 + 146*p. Bytes 0-15 are the name, bytes 16-143
                ' are 32 actions of 4 bytes, and bytes 144 and 145 hold the packed relay bits.
                relay_actions = bs.read(HexToDec("0020") + (HexToDec("92") * temp) + HexToDec("90"))
                relay_enables = bs.read(HexToDec("0020") + (HexToDec("92") * temp) + HexToDec("91"))
                ' Relay k is bit 7-k. Shifting left by k inside a Byte drops the higher bits, and
                ' the mask and shift by 7 leave just that bit. With 0x41, relays 1 and 7 read as 1
                ' and the rest as 0.
                For temp4 = 0 To 7
                    temp2 = relay_actions
                    temp2 <<= temp4
                    temp2 = temp2 And (HexToDec("80"))
                    temp2 >>= 7
                    patch(temp).relay_action(temp4) = temp2

                    temp2 = relay_enables
                    temp2 <<= temp4
                    temp2 = temp2 And (HexToDec("80"))
                    temp2 >>= 7
                    patch(temp).relay_enabled(temp4) = temp2
                Next
                For temp8 = 0 To 31
                    ' Action byte +3 holds the enabled flag in bit 7, the event type in bits 4-6
                    ' and the bankstick plus one in the low bits. Byte +1 is not read.
                    temp2 = bs.read(HexToDec("0020") + (HexToDec("92") * temp) + 16 + (temp8 * 4) + 3)
                    patch(temp).patch_action(temp8).enabled = (temp2 And HexToDec("80")) >> 7
                    ' Only bits 0-2 carry the bankstick, stored as number plus one, so stored 1-7
                    ' become banksticks 0-6; bit 3 is not read.
                    patch(temp).patch_action(temp8).bankstick = (temp2 And HexToDec("07")) - 1
                    patch(temp).patch_action(temp8).event_type = (temp2 And (HexToDec("70"))) >> 4
                    ' Within the 4-byte action, +0 holds the entry number and +2 the value.
                    patch(temp).patch_action(temp8).event_entry = bs.read(HexToDec("0020") + (HexToDec("92") * temp) + 16 + (temp8 * 4) + 0)
                    patch(temp).patch_action(temp8).value = bs.read(HexToDec("0020") + (HexToDec("92") * temp) + 16 + (temp8 * 4) + 2)
                Next
            Next

            For temp7 = 0 To 29
                temp9 = ""
                For temp4 = 0 To 15
                    ' Cue list c starts at 0x4920 + 272*c: a 16-character name, then 128 two-byte
                    ' cue slots.
                    temp6 = ChrW(bs.read(HexToDec("4920") + (HexToDec("110")) * temp7 + temp4))
                    temp9 += temp6
                Next
                cuelist(temp7).name = temp9
                For temp8 = 0 To 127
                    ' Only the first byte of each two-byte cue slot is read as the patch number.
                    cuelist(temp7).cue(temp8).patchnum = bs.read((HexToDec("4920") + (HexToDec("110") * temp7) + 16 + (temp8 * 2)))
                Next
            Next

            For temp4 = 0 To 143
                ' Footswitch f uses the 4 bytes at 0x6900 + 4*f: entry, low value, high value,
                ' then the packed action byte.
                footswitch(temp4).entry = bs.read(HexToDec("6900") + temp4 * 4)
                footswitch(temp4).low_value = bs.read(HexToDec("6900") + temp4 * 4 + 1)
                footswitch(temp4).high_value = bs.read(HexToDec("6900") + temp4 * 4 + 2)
                temp2 = bs.read(HexToDec("6900") + temp4 * 4 + 3)
                footswitch(temp4).action = (temp2 And HexToDec("80")) >> 7
                footswitch(temp4).bankstick = (temp2 And HexToDec("07"))
                ' Footswitches use a different bankstick code from patch actions and pedals:
                ' stored 0 means bankstick 7 and stored n means n-1. For example, stored 3 gives
                ' bankstick 2.
                If footswitch(temp4).bankstick = 0 Then
                    footswitch(temp4).bankstick = 7
                Else
                    footswitch(temp4).bankstick = footswitch(temp4).bankstick - 1
                End If
                footswitch(temp4).event_type = (temp2 And HexToDec("70")) >> 4
            Next

            For temp3 = 0 To 7
                For temp4 = 0 To 127
                    ' Pedal p's 128 settings start at 0x7000 + 0x200*p, with 4 bytes per setting
                    ' laid out like a footswitch.
                    pedal(temp3).midi_setting(temp4).entry = bs.read(HexToDec("7000") + temp3 * HexToDec("200") + temp4 * 4 + 0)
                    pedal(temp3).midi_setting(temp4).low_value = bs.read(HexToDec("7000") + temp3 * HexToDec("200") + temp4 * 4 + 1)
                    pedal(temp3).midi_setting(temp4).high_value = bs.read(HexToDec("7000") + temp3 * HexToDec("200") + temp4 * 4 + 2)
                    temp2 = bs.read(HexToDec("7000") + temp3 * HexToDec("200") + temp4 * 4 + 3)
                    ' Bit 7 of this byte is not read for pedals, and the bankstick uses the
                    ' plus-one code of patch actions.
                    pedal(temp3).midi_setting(temp4).bankstick = (temp2 And HexToDec("07")) - 1
                    pedal(temp3).midi_setting(temp4).event_type = (temp2 And HexToDec("70")) >> 4
                Next
                pedal(temp3).fixed = bs.read(HexToDec("6ff0") + temp3)
            Next
        End Sub
        ''' <summary>
        ''' Writes every field into the existing image at the offsets the loader reads. Bytes it
        ''' never writes keep their previous contents, for example from the last loaded file: byte
        ''' 2, bytes 5-15, byte +1 of each action and the second byte of each cue slot.
        ''' </summary>
        Sub fill_bankstick_from_variables()
            bankstick_file.write(0, (BS_Magic_Num1))
            bankstick_file.write(1, (BS_Magic_Num2))
            Dim temp, temp4, temp6, temp8, temp9
            Dim temp7 As Char
            ' 0x80 | 22 = 0x96: bit 7 marks a master image and bits 0-6 carry the version.
            Dim temp3 As Byte = &H80
            temp3 = temp3 Or BS_Current_Version
            bankstick_file.write(HexToDec("0003"), temp3)
            bankstick_file.write(HexToDec("0004"), channel)
            Dim temp2, temp5 As Byte
            For temp4 = 0 To 15
                ' Names are cut to 16 characters, and shorter names are padded with spaces so all
                ' 16 bytes are written.
                If temp4 < name.Length Then
                    temp7 = name.Substring(temp4, 1)
                Else
                    temp7 = " "
                End If
                bankstick_file.write(HexToDec("0010") + temp4, AscW(temp7))
            Next

            For temp = 0 To 127

                For temp4 = 0 To 15
                    If temp4 < patch(temp).name.Length Then
                        temp7 = patch(temp).name.Substring(temp4, 1)
                    Else
                        temp7 = " "
                    End If
                    bankstick_file.write(HexToDec("0020") + (HexToDec("92") * temp) + temp4, AscW(temp7))
                Next
                temp2 = 0
                temp5 = 0
                ' After eight shifts relay 0 ends in bit 7 and relay 7 in bit 0. Actions
                ' {0,1,0,0,0,0,0,1} give 0x41, matching the loader's bit order.
                For temp4 = 0 To 7
                    temp2 = temp2 << 1
                    temp2 = temp2 Or patch(temp).relay_action(temp4)
                    temp5 = temp5 << 1
                    temp5 = temp5 Or patch(temp).relay_enabled(temp4)
                Next
                bankstick_file.write(HexToDec("0020") + (HexToDec("92") * temp) + HexToDec("90"), temp2)
                bankstick_file.write(HexToDec("0020") + (HexToDec("92") * temp) + HexToDec("91"), temp5)

                For temp8 = 0 To 31
                    ' Packs enabled into bit 7, event type into bits 4-6 and bankstick + 1 into
                    ' the low bits. Enabled 1, type 3 and bankstick 0 give 0xB1. Shift and + bind
                    ' tighter than Or here.
                    temp3 = patch(temp).patch_action(temp8).enabled << 7
                    temp3 = temp3 Or patch(temp).patch_action(temp8).event_type << 4
                    temp3 = temp3 Or patch(temp).patch_action(temp8).bankstick + 1

                    ' Only bytes +3, +0 and +2 of each action are written; +1 keeps its old value.
                    bankstick_file.write(HexToDec("0020") + (HexToDec("92") * temp) + 16 + temp8 * 4 + 3, temp3)
                    bankstick_file.write(HexToDec("0020") + (HexToDec("92") * temp) + 16 + temp8 * 4 + 0, patch(temp).patch_action(temp8).event_entry)
                    bankstick_file.write(HexToDec("0020") + (HexToDec("92") * temp) + 16 + temp8 * 4 + 2, patch(temp).patch_action(temp8).value)
                Next
            Next

            For temp6 = 0 To 29
                For temp4 = 0 To 15
                    If temp4 < cuelist(temp6).name.Length Then
                        temp7 = cuelist(temp6).name.Substring(temp4, 1)
                    Else
                        temp7 = " "
                    End If
                    bankstick_file.write((HexToDec("4920") + (HexToDec("110") * temp6) + temp4), AscW(temp7))
                Next

                For temp8 = 0 To 127
                    bankstick_file.write((HexToDec("4920") + (HexToDec("110") * temp6) + 16 + (temp8 * 2)), cuelist(temp6).cue(temp8).patchnum)
                Next
            Next

            For temp4 = 0 To 143
                bankstick_file.write(HexToDec("6900") + temp4 * 4, footswitch(temp4).entry)
                bankstick_file.write(HexToDec("6900") + temp4 * 4 + 1, footswitch(temp4).low_value)
                bankstick_file.write(HexToDec("6900") + temp4 * 4 + 2, footswitch(temp4).high_value)
                temp3 = footswitch(temp4).action << 7
                temp3 = temp3 Or footswitch(temp4).event_type << 4
                Dim temp10 As Byte
                ' Inverse of the loader's footswitch code: bankstick 7 is stored as 0 and any
                ' other bankstick as the number plus one.
                If footswitch(temp4).bankstick = 7 Then
                    temp10 = 0
                Else
                    temp10 = footswitch(temp4).bankstick + 1
                End If
                temp3 = temp3 Or temp10
                bankstick_file.write(HexToDec("6900") + temp4 * 4 + 3, temp3)
            Next

            For temp9 = 0 To 7
                For temp4 = 0 To 127
                    bankstick_file.write(HexToDec("7000") + temp9 * HexToDec("200") + temp4 * 4 + 0, pedal(temp9).midi_setting(temp4).entry)
                    bankstick_file.write(HexToDec("7000") + temp9 * HexToDec("200") + temp4 * 4 + 1, pedal(temp9).midi_setting(temp4).low_value)
                    bankstick_file.write(HexToDec("7000") + temp9 * HexToDec("200") + temp4 * 4 + 2, pedal(temp9).midi_setting(temp4).high_value)
                    ' No action bit is written for pedals, so bit 7 stays 0.
                    temp3 = pedal(temp9).midi_setting(temp4).event_type << 4
                    temp3 = temp3 Or pedal(temp9).midi_setting(temp4).bankstick + 1
                    bankstick_file.write(HexToDec("7000") + temp9 * HexToDec("200") + temp4 * 4 + 3, temp3)
                Next
                bankstick_file.write(HexToDec("6ff0") + temp9, pedal(temp9).fixed)
            Next

        End Sub


        ''' <summary>
        ''' Refreshes the image from the fields, then always rebuilds the SysEx stream with
        ''' bankstick number 0. A name ending in .rbs gets the 32768 image bytes, and any other name
        ''' gets the 37888 SysEx bytes; in both cases the array's spare last element is left out.
        ''' FileMode.Create replaces an existing file.
        ''' </summary>
        Sub save(ByVal filename As String, ByVal device_id As Integer)
            fill_bankstick_from_variables()
            sysex_file = bankstick_file.toSysex(device_id, 0)
            Dim ofile As New System.IO.FileStream(filename, System.IO.FileMode.Create)
            Try
                If filename.EndsWith(".rbs") Then
                    ofile.Write(bankstick_file.toByteArray, 0, bankstick_file.toByteArray.Length - 1)
                Else
                    ofile.Write(sysex_file.toByteArray, 0, sysex_file.toByteArray.Length - 1)
                End If
            Catch
                error_call("Unable to save file")
            Finally
                ofile.Close()
            End Try

        End Sub
    End Class

    ''' <summary>
    ''' One controller or program-change entry. param1 and handler are text, but both are read and
    ''' written as single bytes, so they must hold numbers that CByte accepts, 0-255.
    ''' </summary>
    Class midi_row
        Public name As String
        Public param1 As String
        Public handler As String
    End Class
    Class value_name_row
        Public name As String
        Public value As Byte
    End Class
    ''' <summary>
    ''' A table of 128 value names. num_entries is saved and loaded alongside the entries; all 128
    ''' entries are written regardless of its value.
    ''' </summary>
    Class value_map
        Public value_name(128) As value_name_row
        Public num_entries As Byte = 128
        Sub New()
            Dim temp As Object
            For temp = 0 To 127
                value_name(temp) = New value_name_row
                value_name(temp).name = " "
                value_name(temp).value = temp
            Next
        End Sub
    End Class
    ''' <summary>
    ''' Device bankstick settings. The image layout is: name at 0x10 and 256 records of 20 bytes
    ''' from 0x20, records 0-127 for controllers and 128-255 for program changes. Ten value maps of
    ''' 0x902 bytes follow from 0x1420, since 0x20 + 256*20 = 0x1420. Each map holds a count byte,
    ''' one unread byte and 128 entries of 18 bytes.
    ''' </summary>
    Class Device_BS_Data
        Private Const BS_type = 0
        '0:Device bankstick
        '1: Master bankstick
        Public name As String
        Public channel As Byte
        ''' <summary>
        ''' Placed in the header of every SysEx block when saving, through toSysex.
        ''' </summary>
        Public Actual_bankstick_num As Integer

        Public prog_change(128) As midi_row
        Public cc_change(128) As midi_row
        ''' <summary>
        ''' Eleven elements are allocated, and 0-9 are filled, loaded and saved.
        ''' </summary>
        Public value_map(10) As value_map

        Public sysex_file As New sysex_file
        Public bankstick_file As New bankstick32

        Sub New(ByVal actual_bankstick_num)
            Dim temp
            name = "New Device"
            channel = 0
            For temp = 0 To 127
                prog_change(temp) = New midi_row
                prog_change(temp).name = "Program " & temp
                cc_change(temp) = New midi_row
                ' handler is a String, so Handler_type.VALUE is stored as "7".
                cc_change(temp).handler = Handler_type.VALUE
                cc_change(temp).name = "Control " & temp
            Next

            For temp = 0 To 9
                Me.value_map(temp) = New value_map
            Next
            Me.Actual_bankstick_num = actual_bankstick_num
        End Sub

        ''' <summary>
        ''' Same loading path as Master_BS_Data: raw image for .rbs, toBankstick32 for .syx, then
        ''' processLoadedbankstick.
        ''' </summary>
        Sub populate_bankstick_from_file(ByVal filename As String)
            Dim myFile As New System.IO.FileInfo(filename)
            Dim myData As System.IO.FileStream
            Try
                myData = myFile.OpenRead()
            Catch
                error_call("File IO Error")
                Exit Sub
            End Try
            Dim myLong As Long
            myLong = myData.Length
            Dim data(myLong - 1) As Byte
            If myLong > 0 Then
                myData.Read(data, 0, myLong)
            End If
            myData.Close()

            If (myFile.Extension = ".rbs") Then
                bankstick_file.populate_from_byte_array(data)
            ElseIf myFile.Extension = ".syx" Then
                sysex_file.populate_from_byte_array(data)
                bankstick_file = sysex_file.toBankstick32()
            End If

            processLoadedbankstick()

        End Sub
        ''' <summary>
        ''' Same checks as the master loader, except bit 7 of byte 3 must be 0. A master image is
        ''' refused with a message, and the fields are left unchanged.
        ''' </summary>
        Sub processLoadedbankstick()
            Dim temp As Byte = bankstick_file.read(0)
            Dim temp2 As Byte = bankstick_file.read(1)
            If (BS_Magic_Num1 = temp) And (BS_Magic_Num2 = temp2) Then
                'CONTINUE
            Else
                error_call("ERROR: Magic nums don't match")
                Exit Sub
            End If

            temp = bankstick_file.read(HexToDec("0003"))
            Dim temp3 As Byte = temp >> 7
            Dim temp4 As Byte = CByte(HexToDec(CStr(temp And HexToDec("7f"))))

            If (BS_type = temp3) Then
                Select Case temp4
                    Case HexToDec("22")
                        fill_variables_from_bankstick_v22(bankstick_file)
                    Case Else
                        error_call("ERROR: Can not load from version " + CStr(temp4))
                        Exit Sub
                End Select
            Else
                error_call("Wrong type: Trying to load Master file")
                Exit Sub
            End If
        End Sub
        ''' <summary>
        ''' Controller c's record is at 0x20 + 20*c and program p's at 0x20 + 20*(128+p). Each
        ''' record has a 16-character name, param1 at +16 and handler at +18, and bytes +17 and +19
        ''' are not read.
        ''' </summary>
        Private Sub fill_variables_from_bankstick_v22(ByVal bs As bankstick32)
            Dim temp As Object
            Dim temp2 As Object
            Dim temp4 As Object
            Dim temp6 As Char
            Dim temp8 As String
            channel = bs.read(HexToDec("0004"))
            name = ""
            For temp4 = 0 To 15
                temp6 = ChrW(bs.read((HexToDec("0010") + temp4)))
                name = name & temp6
            Next
            For temp = 0 To 127
                temp8 = ""
                For temp4 = 0 To 15
                    ' Controller 5, for example, uses bytes 132-147 for its name, 148 for param1
                    ' and 150 for handler.
                    temp6 = ChrW(bs.read((HexToDec("20") + (20 * temp) + temp4)))
                    temp8 += temp6
                Next
                cc_change(temp).name = temp8
                cc_change(temp).param1 = CStr(bs.read(HexToDec("20") + (20 * temp) + 16))
                cc_change(temp).handler = CStr(bs.read(HexToDec("20") + (20 * temp) + 18))

            Next
            ' Records 128-255 hold the program changes, so program 0 starts at 0x20 + 2560 =
            ' 0xA20.
            For temp = &H80 To &HFF
                temp8 = ""
                For temp4 = 0 To 15
                    temp6 = ChrW(bs.read((HexToDec("20") + (20 * temp) + temp4)))
                    temp8 += temp6
                Next
                prog_change(temp - 128).name = temp8
                prog_change(temp - 128).param1 = CStr(bs.read(HexToDec("20") + (20 * temp) + 16))
                prog_change(temp - 128).handler = CStr(bs.read(HexToDec("20") + (20 * temp) + 18))
            Next

            For temp = 0 To 9
                ' Map m starts at 0x1420 + 0x902*m with its count byte. Entry e's 16-character
                ' name begins at +2 + 18*e, followed by its value. Map 1, entry 2, for example,
                ' starts at 7496 and its value is at 7512.
                value_map(temp).num_entries = bs.read(HexToDec("1420") + HexToDec("902") * temp)
                For temp2 = 0 To 127
                    temp8 = ""
                    For temp4 = 0 To 15
                        temp6 = ChrW(bs.read(HexToDec("1420") + HexToDec("902") * temp + 2 + 18 * temp2 + temp4))
                        temp8 += temp6
                    Next
                    value_map(temp).value_name(temp2).name = temp8
                    value_map(temp).value_name(temp2).value = bs.read(HexToDec("1420") + HexToDec("902") * temp + 2 + 18 * temp2 + 16)
                Next
            Next
        End Sub
        ''' <summary>
        ''' Writes the same offsets the device loader reads. As in the master class, bytes it does
        ''' not write keep whatever the image held.
        ''' </summary>
        Sub fill_bankstick_from_variables()

            'First we write the magic
            bankstick_file.write(0, (BS_Magic_Num1))
            bankstick_file.write(1, (BS_Magic_Num2))
            ' Bit 7 is left 0 to mark a device image, so byte 3 becomes 22 (0x16).
            Dim temp3 As Byte = &H0
            temp3 = temp3 Or BS_Current_Version
            bankstick_file.write(HexToDec("0003"), temp3)
            bankstick_file.write(HexToDec("0004"), channel)
            Dim temp, temp2, temp4
            Dim temp6 As Char
            For temp = 0 To 15
                If temp < name.Length Then
                    temp6 = name.Substring(temp, 1)
                Else
                    temp6 = " "
                End If
                bankstick_file.write(HexToDec("0010") + temp, AscW(temp6))
            Next
            For temp = 0 To 127
                For temp4 = 0 To 15
                    If temp4 < cc_change(temp).name.Length Then
                        temp6 = cc_change(temp).name.Substring(temp4, 1)
                    Else
                        temp6 = " "
                    End If
                    bankstick_file.write(HexToDec("20") + (20 * temp) + temp4, AscW(temp6))
                Next
                ' CByte converts the text to one byte; text that is not a number from 0 to 255
                ' raises an exception from the conversion.
                bankstick_file.write(HexToDec("20") + (20 * temp) + 16, CByte(cc_change(temp).param1))
                bankstick_file.write(HexToDec("20") + (20 * temp) + 18, CByte(cc_change(temp).handler))
            Next
            For temp = &H80 To &HFF
                For temp4 = 0 To 15
                    If temp4 < prog_change(temp - &H80).name.Length Then
                        temp6 = prog_change(temp - &H80).name.Substring(temp4, 1)
                    Else
                        temp6 = " "
                    End If
                    bankstick_file.write(HexToDec("20") + (20 * temp) + temp4, AscW(temp6))
                Next
                bankstick_file.write(HexToDec("20") + (20 * temp) + 16, CByte(prog_change(temp - &H80).param1))
                bankstick_file.write(HexToDec("20") + (20 * temp) + 18, CByte(prog_change(temp - &H80).handler))
            Next

            For temp = 0 To 9
                bankstick_file.write(HexToDec("1420") + HexToDec("902") * temp, value_map(temp).num_entries)
                For temp2 = 0 To 127
                    For temp4 = 0 To 15
                        If temp4 < value_map(temp).value_name(temp2).name.Length Then
                            temp6 = value_map(temp).value_name(temp2).name.Substring(temp4, 1)
                        Else
                            temp6 = " "
                        End If
                        bankstick_file.write(HexToDec("1420") + HexToDec("902") * temp + 2 + 18 * temp2 + temp4, AscW(temp6))
                    Next

                    bankstick_file.write(HexToDec("1420") + HexToDec("902") * temp + 2 + 18 * temp2 + 16, value_map(temp).value_name(temp2).value)
                Next
            Next
        End Sub



        ''' <summary>
        ''' Same as the master save, except the SysEx headers carry Actual_bankstick_num instead of
        ''' 0.
        ''' </summary>
        Sub save(ByVal filename As String, ByVal device_id As Integer)
            fill_bankstick_from_variables()
            sysex_file = bankstick_file.toSysex(device_id, Actual_bankstick_num)
            Dim ofile As New System.IO.FileStream(filename, System.IO.FileMode.Create)
            Try

                If filename.EndsWith(".rbs") Then
                    ofile.Write(bankstick_file.toByteArray, 0, bankstick_file.toByteArray.Length - 1)
                Else
                    ofile.Write(sysex_file.toByteArray, 0, sysex_file.toByteArray.Length - 1)
                End If
            Catch
                error_call("Unable to save file")
            Finally
                ofile.Close()
            End Try

        End Sub
    End Class
    ''' <summary>
    ''' Shows the text in a modal message box with an exclamation icon; every load and save check in
    ''' this module reports through it and then returns.
    ''' </summary>
    Sub error_call(ByVal error_string As String)
        MsgBox(error_string, MsgBoxStyle.Exclamation, "Error")
    End Sub

End Module
