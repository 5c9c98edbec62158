Imports System.Runtime.CompilerServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The Windows Forms Designer owns every WithEvents field in this region and rewrites the
    ''' region when the form is edited in it, so hand edits between the region markers can be
    ''' lost. Handlers attach through Handles clauses that name these fields. Renaming a field
    ''' means updating each clause that names it. Assigning another control to a field moves its
    ''' handlers to the new control.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabMasterPatch As System.Windows.Forms.TabPage
    Friend WithEvents TabDevice As System.Windows.Forms.TabPage
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ListBox_Patchs As System.Windows.Forms.ListBox
    Friend WithEvents PatchStep_ListBox As System.Windows.Forms.ListBox
    Friend WithEvents TabMasterPedal As System.Windows.Forms.TabPage
    Friend WithEvents TabMasterFootswitch As System.Windows.Forms.TabPage
    Friend WithEvents Device_Panel As System.Windows.Forms.Panel
    Friend WithEvents Device_TextBox_Title As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Device_TabControl As System.Windows.Forms.TabControl
    Friend WithEvents Program_Tab As System.Windows.Forms.TabPage
    Friend WithEvents Control_Tab As System.Windows.Forms.TabPage
    Friend WithEvents ValueMap_Tab As System.Windows.Forms.TabPage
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
    Friend WithEvents Device_Box_VM_numentries As System.Windows.Forms.NumericUpDown
    Friend WithEvents Foot_Button_Paste As System.Windows.Forms.Button
    Friend WithEvents Foot_Button_Copy As System.Windows.Forms.Button
    Friend WithEvents Pedal_Button_Paste As System.Windows.Forms.Button
    Friend WithEvents Pedal_Button_Copy As System.Windows.Forms.Button
    Friend WithEvents Patch_Button_MIDI_Paste As System.Windows.Forms.Button
    Friend WithEvents Patch_Button_MIDI_Copy As System.Windows.Forms.Button
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread. Its handler can therefore touch the
    ''' controls directly, but the UI does not respond while the handler runs.
    ''' </summary>
    Friend WithEvents Foot_Timer_drag As System.Windows.Forms.Timer
    Friend WithEvents Foot_Label_holdbuttons As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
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
    ''' A Const is fixed at compile time and substituted where it is used, so changing the shown
    ''' text means editing this literal and rebuilding.
    ''' </summary>
    Private Const version_string As String = "Version 0.8a"
    Private BS_Master As PBObjects.Master_BS_Data
    ''' <summary>
    ''' None of these indexes has an initializer, so all start at 0. That is also the first
    ''' index of a zero-based list, so these declarations alone cannot tell "nothing chosen"
    ''' apart from "first item chosen".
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
    ''' This starts as Nothing and stays so until a button is assigned, so any read before then
    ''' must allow for Nothing.
    ''' </summary>
    Private currentPHYSICALfootSwitch As System.Windows.Forms.Button
    ''' <summary>
    ''' Both flags start False.
    ''' </summary>
    Private ShiftKeyDown As Boolean
    Private Drag As Boolean
    ''' <summary>
    ''' After sizing, each element is Nothing until a Button is stored in it.
    ''' </summary>
    Private Foot_buttons() As System.Windows.Forms.Button
    ''' <summary>
    ''' This is typed as Object, so each member access or operator on it is bound at run time.
    ''' Under Option Strict On such uses do not compile. Under Option Strict Off a value of the
    ''' wrong type fails only when it is used.
    ''' </summary>
    Private Copied_MIDI_Settings As Object
    ''' <summary>
    ''' This is also an Object with no initializer, so it holds Nothing until assigned, and any
    ''' arithmetic on it is late-bound.
    ''' </summary>
    Private time_counter As Object
    ''' <summary>
    ''' Short holds -32768 to 32767. Assigning a larger result, such as 32767 + 1, throws
    ''' OverflowException unless integer overflow checks are removed in the project settings.
    ''' </summary>
    Private max_bank As Short
    ''' <summary>
    ''' This is the only Public field, so code outside the assembly can read and overwrite it.
    ''' Being a plain field rather than a property, it accepts any Integer.
    ''' </summary>
    Public Device_ID As Integer

End Class
