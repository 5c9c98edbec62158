' Sets up the form's starting state: it creates the master data and seven device records, fills
' the patch, cue, cuelist and device lists and combos from them, selects the first entry in each,
' and resets the current indices. It then calls the selection handlers directly so the editing
' panels show the first device, pedal and footswitch. Footswitch button positions come from a
' tab-separated settings string if one is saved, and otherwise stay where they are. The update
' routines below overwrite list items in place, so the lists must already hold their full item
' counts, which the constructor provides.
Imports System
Imports System.IO.Ports
Imports WindowsApplication1.PBObjects

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Const version As Decimal = 0.8D

    Public BS_Device(7) As Device_BS_Data

    ''' <summary>
    ''' Indices 0 to 31 follow Foot_buttons: 0 to 15 are the static buttons and 16 to 31 the banked
    ''' ones.
    ''' </summary>
    Public Foot_Default_Locations(32) As Point
    Public Foot_Locations(32) As Point
    Public Button_BackColor As Color = Color.Gray
    Public Button_ActiveColor As Color = Color.Red

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Dim i

        ' The order here fixes each button's index in Foot_Default_Locations, Foot_Locations and
        ' the saved position string.
        Foot_buttons = New Button() {Foot_Static_Button1, Foot_Static_Button2, Foot_Static_Button3, Foot_Static_Button4, Foot_Static_Button5, Foot_Static_Button6, Foot_Static_Button7, Foot_Static_Button8, Foot_Static_Button9, Foot_Static_Button10, Foot_Static_Button11, Foot_Static_Button12, Foot_Static_Button13, Foot_Static_Button14, Foot_Static_Button15, Foot_Static_Button16, Foot_Banked_Button1, Foot_Banked_Button2, Foot_Banked_Button3, Foot_Banked_Button4, Foot_Banked_Button5, Foot_Banked_Button6, Foot_Banked_Button7, Foot_Banked_Button8, Foot_Banked_Button9, Foot_Banked_Button10, Foot_Banked_Button11, Foot_Banked_Button12, Foot_Banked_Button13, Foot_Banked_Button14, Foot_Banked_Button15, Foot_Banked_Button16}

        ShiftKeyDown = False
        'Add startup code after InitializeComponent().

        'setup data here
        'make master
        BS_Master = New Master_BS_Data()

        'setup device array
        For i = 0 To 6
            ' Device numbers are one-based and channels zero-based, so index 0 becomes device 1 on
            ' channel 0.
            BS_Device(i) = New Device_BS_Data(i + 1)
            BS_Device(i).channel = i
        Next

        'setup patchstep list
        For i = 0 To 31
            PatchStep_ListBox.Items.Add("MIDI Send " & i + 1)
        Next

        'fill the cue_listbox
        For i = 0 To 127
            Cue_ListBox.Items.Add("Cue " & i + 1)
        Next

        'fill the patch combo boxes
        For i = 0 To 127
            Patch_ComboBox_entry.Items.Add(i)
            Pedal_Patch_ComboBox_Event.Items.Add(i)
            Foot_ComboBox_Event.Items.Add(i)
        Next

        Cuelist_ListBox.Items.Clear()
        'fill cuelist boxes
        For i = 0 To 29
            Cuelist_ListBox.Items.Add(i + 1 & ": " & BS_Master.cuelist(i).name)
        Next

        Cue_ListBox.Items.Clear()
        'fill cue boxes
        For i = 0 To 127
            ' Each line shows the name of the patch that cue points to in cuelist 0. If cue 1 has
            ' patchnum 5, the line reads "1: " followed by patch 5's name.
            Cue_ListBox.Items.Add(i + 1 & ": " & BS_Master.patch(BS_Master.cuelist(0).cue(i).patchnum).name)
        Next

        'blank devicesscombos
        Patch_ComboBox_BS.Items.Clear()
        Pedal_Patch_ComboBox_BS.Items.Clear()
        Foot_ComboBox_BS.Items.Clear()
        For i = 0 To 6
            Patch_ComboBox_BS.Items.Add(i + 1 & ": " & BS_Device(i).name)
            Pedal_Patch_ComboBox_BS.Items.Add(i + 1 & ": " & BS_Device(i).name)
            Foot_ComboBox_BS.Items.Add(i + 1 & ": " & BS_Device(i).name)
        Next
        ' The master entry comes after the seven devices, at combo index 7, but is labelled 0.
        Foot_ComboBox_BS.Items.Add("0: " & BS_Master.name)

        'blank patchscomboes
        Cue_Combo_PatchSelect.Items.Clear()

        For i = 0 To 127
            Cue_Combo_PatchSelect.Items.Add(i & ": " & BS_Master.patch(i).name)
        Next

        Master_NameBox.Text = BS_Master.name
        ' The channel is stored zero-based and shown one-based.
        Master_ChannelBox.Value = BS_Master.channel + 1

        ListBox_Patchs.Items.Clear()
        Pedal_Patch_ListBox.ClearSelected()
        For i = 0 To 127
            ListBox_Patchs.Items.Add(i & ": " & BS_Master.patch(i).name)
            Pedal_Patch_ListBox.Items.Add(i & ": " & BS_Master.patch(i).name)
        Next
        ' Setting SelectedIndex raises ListBox_Patchs_SelectedIndexChanged, which can run before
        ' the current indices below are reset to 0.
        ListBox_Patchs.SelectedIndex = 0
        PatchStep_ListBox.SelectedIndex = 0
        Pedal_Patch_ListBox.SelectedIndex = 0
        Cuelist_ListBox.SelectedIndex = 0
        Cue_ListBox.SelectedIndex = 0
        currentDeviceNum = 0
        currentMapNum = 0
        currentPatch = 0
        currentPatchStep = 0
        currentCuelist = 0
        currentCue = 0
        currentMapStep = 0
        currentProgramChange = 0
        currentControlChange = 0
        ListBox_Patchs.SelectedIndex = 0
        ' The click handlers are called directly, with the first button as sender, to load the
        ' first device and pedal as if a user had clicked them.
        Device_Button_Click(Device_Button1, New EventArgs)
        Pedal_Button_Click(Pedal_Button1, New EventArgs)
        update_master_selection()

        update_cuelist_selection()
        Foot_Numeric_NumBanked.Value = My.Settings.Num_Banked_FootSwitches
        Foot_Numeric_NumStatic.Value = My.Settings.Num_Static_FootSwitches
        update_footswitch_display()
        Foot_Static_Button_Click(Foot_Static_Button1, New EventArgs)

        For i = 0 To 31
            ' The defaults are read from the buttons' positions at this point, before any saved
            ' positions are applied.
            Foot_Default_Locations(i) = Foot_buttons(i).Location
        Next

        If My.Settings.FootSwitch_Positions = "" Then
            ' A copy, so that moving a button leaves its default position in Foot_Default_Locations.
            Foot_Locations = Foot_Default_Locations.Clone()
        Else
            ' The expected format is 32 tab-separated "X,Y" pairs; "10,20" sets X=10 and Y=20 by
            ' implicit string conversion. Fewer than 32 entries, or a pair with no comma, raises
            ' an index exception here.
            Dim temp() As String = Split(My.Settings.FootSwitch_Positions, vbTab)
            For i = 0 To 31
                Dim coords() As String = temp(i).Split(",")
                Foot_Locations(i).X = coords(0)
                Foot_Locations(i).Y = coords(1)
                Foot_buttons(i).Location = Foot_Locations(i)
            Next
        End If

        version_label.Text = version_string
    End Sub

    Public Sub update_cuelist_selection()
        Cuelist_TextBox_Name.Text = BS_Master.cuelist(currentCuelist).name
        ' The combo holds patches 0 to 127 in order, so the patch number can be used directly as
        ' the item index.
        Cue_Combo_PatchSelect.SelectedIndex = BS_Master.cuelist(currentCuelist).cue(currentCue).patchnum
        update_cue_listbox_display()
    End Sub

    Private Sub update_cue_selection()
        Cue_Combo_PatchSelect.SelectedIndex = BS_Master.cuelist(currentCuelist).cue(currentCue).patchnum
    End Sub

    Public Sub update_cue_comboBox()
        For i = 0 To 127
            ' The items are replaced rather than re-added, which keeps the selection and the count
            ' of 128 items.
            Cue_Combo_PatchSelect.Items(i) = i & ": " & BS_Master.patch(i).name
        Next
    End Sub

    Private Sub update_cuelist_listbox_display()
        For i = 0 To 29
            Cuelist_ListBox.Items(i) = (i + 1) & ": " & BS_Master.cuelist(i).name
        Next
    End Sub

    Private Sub update_cue_listbox_display()
        For i = 0 To 127
            ' The cuelist is read from Cuelist_ListBox.SelectedIndex, not from currentCuelist.
            Cue_ListBox.Items(i) = (i + 1) & ": " & BS_Master.patch(BS_Master.cuelist(Cuelist_ListBox.SelectedIndex).cue(i).patchnum).name
        Next
    End Sub

    ''' <summary>
    ''' Handles both the patch list and the step list, so a change to either one refreshes the
    ''' master view for the patch and step pair.
    ''' </summary>
    Private Sub ListBox_Patchs_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox_Patchs.SelectedIndexChanged, PatchStep_ListBox.SelectedIndexChanged

        ' Setting the index to 0 raises this handler again, and that inner call stores the new
        ' pair and refreshes. The outer call then finds the pair unchanged at the check below and
        ' exits.
        If PatchStep_ListBox.SelectedIndex = -1 Then
            'command does not exist. relink it
            PatchStep_ListBox.SelectedIndex = 0
        End If

        If ListBox_Patchs.SelectedIndex = -1 Then
            'command does not exist. relink it
            ListBox_Patchs.SelectedIndex = 0
        End If

        ' This check skips the refresh when neither selection has actually changed, which includes
        ' the re-entrant case above.
        If currentPatch = ListBox_Patchs.SelectedIndex And currentPatchStep = PatchStep_ListBox.SelectedIndex Then
            Exit Sub
        End If
        currentPatchStep = PatchStep_ListBox.SelectedIndex
        currentPatch = ListBox_Patchs.SelectedIndex

        update_master_selection()
    End Sub
End Class
