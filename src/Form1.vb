Imports System.Runtime.CompilerServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declares the window's controls and its editing state as fields of the form class. The Friend
    ''' WithEvents control fields let Handles clauses in the class bind to the controls' events, and
    ''' they can be reached from anywhere in the same assembly. The private fields after the region
    ''' hold selection indices, flags and shared references, and they keep their values between
    ''' event handler calls. Reference fields start as Nothing and numeric fields start at zero
    ''' until code in the class assigns them.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabMasterPatch As System.Windows.Forms.TabPage
    Friend WithEvents TabDevice As System.Windows.Forms.TabPage
    ''' <summary>
    ''' An OpenFileDialog is modal and returns a DialogResult when shown; its FileName property is
    ''' only meaningful after the user confirms the dialog.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ListBox_Patchs As System.Windows.Forms.ListBox
    Friend WithEvents PatchStep_ListBox As System.Windows.Forms.ListBox
    Friend WithEvents TabMasterPedal As System.Windows.Forms.TabPage
    Friend WithEvents TabMasterFootswitch As System.Windows.Forms.TabPage
    Friend WithEvents Device_Panel As System.Windows.Forms.Panel
    ''' <summary>
    ''' A MaskedTextBox only enforces character rules when its Mask property is set; with an empty
    ''' mask it behaves like a plain text box.
    ''' </summary>
    Friend WithEvents Device_TextBox_Title As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Device_TabControl As System.Windows.Forms.TabControl
    Friend WithEvents Program_Tab As System.Windows.Forms.TabPage
    Friend WithEvents Control_Tab As System.Windows.Forms.TabPage
    Friend WithEvents ValueMap_Tab As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A NumericUpDown keeps its Decimal Value clamped between Minimum and Maximum, so the result
    ''' must be converted before it is stored as an Integer.
    ''' </summary>
    Friend WithEvents Device_Box_Channel As System.Windows.Forms.NumericUpDown
    Friend WithEvents Device_ListBox_PC As System.Windows.Forms.ListBox
    Friend WithEvents Device_Box_PC_Name As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Device_Label_CCname As System.Windows.Forms.Label
    Friend WithEvents Device_Combo_Handler As System.Windows.Forms.ComboBox
    Friend WithEvents Device_ListBox_CC As System.Windows.Forms.ListBox
    Friend WithEvents Device_Box_CC_Name As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Device_Label_handlerCC As System.Windows.Forms.Label
    Friend WithEvents Device_Label_VMvalue As System.Windows.Forms.Label
    Friend WithEvents Device_Label_VMname As System.Windows.Forms.Label
    Friend WithEvents Device_ListBox_VM As System.Windows.Forms.ListBox
    Friend WithEvents Device_Box_VM_Name As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Device_Label_Name As System.Windows.Forms.Label
    Friend WithEvents Device_Box_VMValue As System.Windows.Forms.NumericUpDown
    Friend WithEvents Device_Label_Channel As System.Windows.Forms.Label
    Friend WithEvents Device_Button_Load As System.Windows.Forms.Button
    Friend WithEvents PatchName_TextBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Device_Button1 As System.Windows.Forms.Button
    Friend WithEvents Device_Button2 As System.Windows.Forms.Button
    Friend WithEvents Device_Button3 As System.Windows.Forms.Button
    Friend WithEvents Device_Button4 As System.Windows.Forms.Button
    Friend WithEvents Device_Button5 As System.Windows.Forms.Button
    Friend WithEvents Device_Button6 As System.Windows.Forms.Button
    Friend WithEvents Device_Button7 As System.Windows.Forms.Button
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Map_Button1 As System.Windows.Forms.Button
    Friend WithEvents Map_Button2 As System.Windows.Forms.Button
    Friend WithEvents Map_Button3 As System.Windows.Forms.Button
    Friend WithEvents Map_Button4 As System.Windows.Forms.Button
    Friend WithEvents Map_Button5 As System.Windows.Forms.Button
    Friend WithEvents Map_Button6 As System.Windows.Forms.Button
    Friend WithEvents Map_Button7 As System.Windows.Forms.Button
    Friend WithEvents Map_Button8 As System.Windows.Forms.Button
    Friend WithEvents Map_Button9 As System.Windows.Forms.Button
    Friend WithEvents Map_Button10 As System.Windows.Forms.Button
    ''' <summary>
    ''' This value is a Decimal too, so it needs a conversion wherever it is used as a count or an
    ''' array bound.
    ''' </summary>
    Friend WithEvents Device_Box_VM_numentries As System.Windows.Forms.NumericUpDown
    Friend WithEvents Foot_Button_Paste As System.Windows.Forms.Button
    Friend WithEvents Foot_Button_Copy As System.Windows.Forms.Button
    Friend WithEvents Pedal_Button_Paste As System.Windows.Forms.Button
    Friend WithEvents Pedal_Button_Copy As System.Windows.Forms.Button
    Friend WithEvents Patch_Button_MIDI_Paste As System.Windows.Forms.Button
    Friend WithEvents Patch_Button_MIDI_Copy As System.Windows.Forms.Button
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread only while Enabled is True, so its
    ''' handler can touch controls directly.
    ''' </summary>
    Friend WithEvents Foot_Timer_drag As System.Windows.Forms.Timer
    Friend WithEvents Foot_Label_holdbuttons As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' These buttons are declared in pairs of indices eight apart, 16 and 8, 15 and 7, and so on
    ''' down to 11 and 4; this is the order the designer listed them in, not the order on screen.
    ''' </summary>
    Friend WithEvents Foot_Banked_Button16 As System.Windows.Forms.Button
    Friend WithEvents Foot_Banked_Button8 As System.Windows.Forms.Button
    Friend WithEvents Foot_Banked_Button15 As System.Windows.Forms.Button
    Friend WithEvents Foot_Banked_Button7 As System.Windows.Forms.Button
    Friend WithEvents Foot_Banked_Button14 As System.Windows.Forms.Button
    Friend WithEvents Foot_Banked_Button6 As System.Windows.Forms.Button
    Friend WithEvents Foot_Banked_Button13 As System.Windows.Forms.Button
    Friend WithEvents Foot_Banked_Button5 As System.Windows.Forms.Button
    Friend WithEvents Foot_Banked_Button12 As System.Windows.Forms.Button
    Friend WithEvents Foot_Banked_Button4 As System.Windows.Forms.Button
    Friend WithEvents Foot_Banked_Button11 As System.Windows.Forms.Button
    Friend WithEvents Master_ChannelBox As System.Windows.Forms.NumericUpDown
    Friend WithEvents Master_NameBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Button_Load As System.Windows.Forms.Button
    Friend WithEvents Button_Progchange_Down As System.Windows.Forms.Button
    Friend WithEvents Button_Progchange_Up As System.Windows.Forms.Button
    Friend WithEvents Button_Control_Down As System.Windows.Forms.Button
    Friend WithEvents Button_Control_Up As System.Windows.Forms.Button
    Friend WithEvents Button_Valuemap_Down As System.Windows.Forms.Button
    Friend WithEvents Button_Valuemap_Up As System.Windows.Forms.Button
    Friend WithEvents Button_Cuelist_Down As System.Windows.Forms.Button
    Friend WithEvents Button_Cuelist_Up As System.Windows.Forms.Button
    Friend WithEvents Button_Cuelist_patchDown As System.Windows.Forms.Button
    Friend WithEvents Button_Cuelist_patchUp As System.Windows.Forms.Button
    ''' <summary>
    ''' Each CheckBox exposes Checked as a Boolean, which defaults to False unless the designer sets
    ''' it.
    ''' </summary>
    Friend WithEvents PC_Foot_CheckBox_MoveSettingsAswell As System.Windows.Forms.CheckBox
    Friend WithEvents CC_Pedal_CheckBox_MoveSettingsAswell As System.Windows.Forms.CheckBox
    Friend WithEvents CC_Foot_CheckBox_MoveSettingsAswell As System.Windows.Forms.CheckBox
    Friend WithEvents PC_Patch_CheckBox_MoveSettingsAswell As System.Windows.Forms.CheckBox
    Friend WithEvents CC_Patch_CheckBox_MoveSettingsAswell As System.Windows.Forms.CheckBox
    Friend WithEvents version_label As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
#End Region

    ''' <summary>
    ''' Because this is a compile-time constant, changing the displayed version text means
    ''' rebuilding the program.
    ''' </summary>
    Private Const version_string As String = "Version 0.8a"
    ''' <summary>
    ''' This stays Nothing until something assigns it, so any member that reads it needs that
    ''' assignment done first or it raises a NullReferenceException.
    ''' </summary>
    Private BS_Master As PBObjects.Master_BS_Data
    ''' <summary>
    ''' Each current-index field below starts at 0, so the first item counts as selected before the
    ''' user picks anything.
    ''' </summary>
    Private currentDeviceNum As Integer
    Private currentMapNum As Integer
    Private currentPatch As Integer
    Private currentPatchStep As Integer
    Private currentCuelist As Integer
    Private currentCue As Integer
    Private currentMapStep As Integer
    Private currentProgramChange As Integer
    Private currentControlChange As Integer
    Private currentPedal As Integer
    Private currentPedalPatch As Integer
    Private currentFootSwitch As Integer
    ''' <summary>
    ''' Unlike the index fields, this holds a reference to a single button and is Nothing until it
    ''' is set.
    ''' </summary>
    Private currentPHYSICALfootSwitch As System.Windows.Forms.Button
    ''' <summary>
    ''' Both flags start as False; they persist across event calls, so a handler that sets one must
    ''' clear it again itself.
    ''' </summary>
    Private ShiftKeyDown As Boolean
    Private Drag As Boolean
    ''' <summary>
    ''' The array is Nothing until it is assigned or ReDim'd, and indexing it before then raises a
    ''' NullReferenceException.
    ''' </summary>
    Private Foot_buttons() As System.Windows.Forms.Button
    ''' <summary>
    ''' Because it is typed as Object, this field can hold a value of any type, and member calls or
    ''' arithmetic on it are resolved only at run time.
    ''' </summary>
    Private Copied_MIDI_Settings As Object
    ''' <summary>
    ''' Like the field above, this is declared as Object, so any numeric work on it is late-bound.
    ''' </summary>
    Private time_counter As Object
    ''' <summary>
    ''' A Short only holds values from -32768 to 32767, so counting beyond that range raises an
    ''' OverflowException.
    ''' </summary>
    Private max_bank As Short
    ''' <summary>
    ''' This is the only Public field here, so code outside the assembly can read or change it; it
    ''' starts at 0.
    ''' </summary>
    Public Device_ID As Integer

End Class
