Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabMasterSettings = New System.Windows.Forms.TabPage()
        Me.Master_Button_Save = New System.Windows.Forms.Button()
        Me.Master_Label_Channel = New System.Windows.Forms.Label()
        Me.Master_Label_Title = New System.Windows.Forms.Label()
        Me.Master_ChannelBox = New System.Windows.Forms.NumericUpDown()
        Me.Master_NameBox = New System.Windows.Forms.MaskedTextBox()
        Me.Button_Load = New System.Windows.Forms.Button()
        Me.TabMasterPatch = New System.Windows.Forms.TabPage()
        Me.Pedal_CheckBox_MoveSettingsAswell = New System.Windows.Forms.CheckBox()
        Me.PatchStep_Button_Pdown = New System.Windows.Forms.Button()
        Me.PatchStep_Button_Pup = New System.Windows.Forms.Button()
        Me.Patch_Button_Pdown = New System.Windows.Forms.Button()
        Me.Patch_Button_Pup = New System.Windows.Forms.Button()
        Me.Patch_MIDI_GroupBox = New System.Windows.Forms.GroupBox()
        Me.Patch_Button_MIDI_Paste = New System.Windows.Forms.Button()
        Me.Patch_Button_MIDI_Copy = New System.Windows.Forms.Button()
        Me.Patch_CheckBox_enabled = New System.Windows.Forms.CheckBox()
        Me.Patch_Label_MIDI_Value = New System.Windows.Forms.Label()
        Me.Patch_Label_MIDIEvent = New System.Windows.Forms.Label()
        Me.Patch_Label_MIDI_Type = New System.Windows.Forms.Label()
        Me.Patch_Label_MIDI_BS = New System.Windows.Forms.Label()
        Me.Patch_ComboBox_entry = New System.Windows.Forms.ComboBox()
        Me.Patch_ComboBox_type = New System.Windows.Forms.ComboBox()
        Me.Patch_ComboBox_BS = New System.Windows.Forms.ComboBox()
        Me.Patch_Numeric_high = New System.Windows.Forms.NumericUpDown()
        Me.Relay_GroupBox = New System.Windows.Forms.GroupBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Relay_CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.Relay_CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.Relay_CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.Relay_CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Relay_CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.Relay_CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Relay_CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Relay_CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Patch_Label_Name = New System.Windows.Forms.Label()
        Me.PatchName_TextBox = New System.Windows.Forms.MaskedTextBox()
        Me.PatchStep_ListBox = New System.Windows.Forms.ListBox()
        Me.ListBox_Patchs = New System.Windows.Forms.ListBox()
        Me.TabMasterPedal = New System.Windows.Forms.TabPage()
        Me.Pedal_Button_Pdown = New System.Windows.Forms.Button()
        Me.Pedal_Button_Pup = New System.Windows.Forms.Button()
        Me.Pedal_Button_DynToStatic = New System.Windows.Forms.Button()
        Me.Pedal_Static_NoteLabel2 = New System.Windows.Forms.Label()
        Me.Pedal_Static_NoteLabel = New System.Windows.Forms.Label()
        Me.Pedal_Stati_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Pedal_Button8 = New System.Windows.Forms.Button()
        Me.Pedal_Button7 = New System.Windows.Forms.Button()
        Me.Pedal_Button6 = New System.Windows.Forms.Button()
        Me.Pedal_Button5 = New System.Windows.Forms.Button()
        Me.Pedal_Button4 = New System.Windows.Forms.Button()
        Me.Pedal_Button3 = New System.Windows.Forms.Button()
        Me.Pedal_Button2 = New System.Windows.Forms.Button()
        Me.Pedal_Button1 = New System.Windows.Forms.Button()
        Me.Pedal_Patch_GroupBox = New System.Windows.Forms.GroupBox()
        Me.Pedal_Button_Paste = New System.Windows.Forms.Button()
        Me.Pedal_Button_Copy = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Pedal_Patch_ComboBox_Event = New System.Windows.Forms.ComboBox()
        Me.Pedal_Patch_ComboBox_Type = New System.Windows.Forms.ComboBox()
        Me.Pedal_Patch_ComboBox_BS = New System.Windows.Forms.ComboBox()
        Me.Pedal_Patch_Numeric_MinValue = New System.Windows.Forms.NumericUpDown()
        Me.Pedal_Patch_Numeric_MaxValue = New System.Windows.Forms.NumericUpDown()
        Me.Pedal_Patch_ListBox = New System.Windows.Forms.ListBox()
        Me.TabMasterFootswitch = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Foot_Banked_Button16 = New System.Windows.Forms.Button()
        Me.Foot_Banked_Button8 = New System.Windows.Forms.Button()
        Me.Foot_Banked_Button15 = New System.Windows.Forms.Button()
        Me.Foot_Banked_Button7 = New System.Windows.Forms.Button()
        Me.Foot_Banked_Button14 = New System.Windows.Forms.Button()
        Me.Foot_Banked_Button6 = New System.Windows.Forms.Button()
        Me.Foot_Banked_Button13 = New System.Windows.Forms.Button()
        Me.Foot_Banked_Button5 = New System.Windows.Forms.Button()
        Me.Foot_Banked_Button12 = New System.Windows.Forms.Button()
        Me.Foot_Banked_Button4 = New System.Windows.Forms.Button()
        Me.Foot_Banked_Button11 = New System.Windows.Forms.Button()
        Me.Foot_Banked_Button3 = New System.Windows.Forms.Button()
        Me.Foot_Banked_Button10 = New System.Windows.Forms.Button()
        Me.Foot_Banked_Button2 = New System.Windows.Forms.Button()
        Me.Foot_Banked_Button9 = New System.Windows.Forms.Button()
        Me.Foot_Banked_Button1 = New System.Windows.Forms.Button()
        Me.Foot_Static_Button16 = New System.Windows.Forms.Button()
        Me.Foot_Static_Button8 = New System.Windows.Forms.Button()
        Me.Foot_Static_Button15 = New System.Windows.Forms.Button()
        Me.Foot_Static_Button7 = New System.Windows.Forms.Button()
        Me.Foot_Static_Button14 = New System.Windows.Forms.Button()
        Me.Foot_Static_Button6 = New System.Windows.Forms.Button()
        Me.Foot_Static_Button13 = New System.Windows.Forms.Button()
        Me.Foot_Static_Button5 = New System.Windows.Forms.Button()
        Me.Foot_Static_Button12 = New System.Windows.Forms.Button()
        Me.Foot_Static_Button4 = New System.Windows.Forms.Button()
        Me.Foot_Static_Button11 = New System.Windows.Forms.Button()
        Me.Foot_Static_Button3 = New System.Windows.Forms.Button()
        Me.Foot_Static_Button10 = New System.Windows.Forms.Button()
        Me.Foot_Static_Button2 = New System.Windows.Forms.Button()
        Me.Foot_Static_Button9 = New System.Windows.Forms.Button()
        Me.Foot_Static_Button1 = New System.Windows.Forms.Button()
        Me.Foot_Label_holdbuttons = New System.Windows.Forms.Label()
        Me.Foot_Button_MakeBankedSame = New System.Windows.Forms.Button()
        Me.Foot_Button_ResetPos = New System.Windows.Forms.Button()
        Me.Foot_Label_Bank = New System.Windows.Forms.Label()
        Me.Foot_Numeric_BankSelect = New System.Windows.Forms.NumericUpDown()
        Me.Foot_GroupBox_MIDI = New System.Windows.Forms.GroupBox()
        Me.Foot_Button_Paste = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Foot_Button_Copy = New System.Windows.Forms.Button()
        Me.Foot_Numeric_OffValue = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Foot_Label_Action = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Foot_ComboBox_Action = New System.Windows.Forms.ComboBox()
        Me.Foot_ComboBox_Event = New System.Windows.Forms.ComboBox()
        Me.Foot_ComboBox_Type = New System.Windows.Forms.ComboBox()
        Me.Foot_ComboBox_BS = New System.Windows.Forms.ComboBox()
        Me.Foot_Numeric_OnValue = New System.Windows.Forms.NumericUpDown()
        Me.Foot_GroupBox_Settings = New System.Windows.Forms.GroupBox()
        Me.Foot_Numeric_NumBanked = New System.Windows.Forms.NumericUpDown()
        Me.Foot_label_numBanked = New System.Windows.Forms.Label()
        Me.Foot_Numeric_NumStatic = New System.Windows.Forms.NumericUpDown()
        Me.Foot_label_numStatic = New System.Windows.Forms.Label()
        Me.TabMasterCue = New System.Windows.Forms.TabPage()
        Me.Button_Cuelist_Down = New System.Windows.Forms.Button()
        Me.Button_Cuelist_Up = New System.Windows.Forms.Button()
        Me.Button_Cuelist_patchDown = New System.Windows.Forms.Button()
        Me.Button_Cuelist_patchUp = New System.Windows.Forms.Button()
        Me.Cue_GroupBox_PatchSelect = New System.Windows.Forms.GroupBox()
        Me.Cue_Combo_PatchSelect = New System.Windows.Forms.ComboBox()
        Me.Cue_Label_Name = New System.Windows.Forms.Label()
        Me.Cuelist_TextBox_Name = New System.Windows.Forms.MaskedTextBox()
        Me.Cue_ListBox = New System.Windows.Forms.ListBox()
        Me.Cuelist_ListBox = New System.Windows.Forms.ListBox()
        Me.TabDevice = New System.Windows.Forms.TabPage()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Device_Button1 = New System.Windows.Forms.Button()
        Me.Device_Button2 = New System.Windows.Forms.Button()
        Me.Device_Button3 = New System.Windows.Forms.Button()
        Me.Device_Button4 = New System.Windows.Forms.Button()
        Me.Device_Button5 = New System.Windows.Forms.Button()
        Me.Device_Button6 = New System.Windows.Forms.Button()
        Me.Device_Button7 = New System.Windows.Forms.Button()
        Me.Device_Panel = New System.Windows.Forms.Panel()
        Me.Device_TabControl = New System.Windows.Forms.TabControl()
        Me.DeviceSettings_Tab = New System.Windows.Forms.TabPage()
        Me.Device_Button_Save = New System.Windows.Forms.Button()
        Me.Device_Box_Channel = New System.Windows.Forms.NumericUpDown()
        Me.Device_Button_Load = New System.Windows.Forms.Button()
        Me.Device_TextBox_Title = New System.Windows.Forms.MaskedTextBox()
        Me.Device_Label_Channel = New System.Windows.Forms.Label()
        Me.Device_Label_Name = New System.Windows.Forms.Label()
        Me.Program_Tab = New System.Windows.Forms.TabPage()
        Me.PC_Patch_CheckBox_MoveSettingsAswell = New System.Windows.Forms.CheckBox()
        Me.PC_Foot_CheckBox_MoveSettingsAswell = New System.Windows.Forms.CheckBox()
        Me.Button_Progchange_Down = New System.Windows.Forms.Button()
        Me.Button_Progchange_Up = New System.Windows.Forms.Button()
        Me.Device_GroupBox_PC = New System.Windows.Forms.GroupBox()
        Me.Decive_Label_PCName = New System.Windows.Forms.Label()
        Me.Device_Box_PC_Name = New System.Windows.Forms.MaskedTextBox()
        Me.Device_ListBox_PC = New System.Windows.Forms.ListBox()
        Me.Control_Tab = New System.Windows.Forms.TabPage()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.CC_Patch_CheckBox_MoveSettingsAswell = New System.Windows.Forms.CheckBox()
        Me.CC_Pedal_CheckBox_MoveSettingsAswell = New System.Windows.Forms.CheckBox()
        Me.CC_Foot_CheckBox_MoveSettingsAswell = New System.Windows.Forms.CheckBox()
        Me.Button_Control_Down = New System.Windows.Forms.Button()
        Me.Button_Control_Up = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Device_Combo_Handler = New System.Windows.Forms.ComboBox()
        Me.Device_Label_handlerCC = New System.Windows.Forms.Label()
        Me.Device_Box_CC_Name = New System.Windows.Forms.MaskedTextBox()
        Me.Device_Label_CCname = New System.Windows.Forms.Label()
        Me.Device_ListBox_CC = New System.Windows.Forms.ListBox()
        Me.ValueMap_Tab = New System.Windows.Forms.TabPage()
        Me.Button_Valuemap_Down = New System.Windows.Forms.Button()
        Me.Button_Valuemap_Up = New System.Windows.Forms.Button()
        Me.Device_GroupBox_VMEdit = New System.Windows.Forms.GroupBox()
        Me.Device_Box_VM_Name = New System.Windows.Forms.MaskedTextBox()
        Me.Device_Label_VMname = New System.Windows.Forms.Label()
        Me.Device_Label_VMvalue = New System.Windows.Forms.Label()
        Me.Device_Box_VMValue = New System.Windows.Forms.NumericUpDown()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Map_Button1 = New System.Windows.Forms.Button()
        Me.Map_Button2 = New System.Windows.Forms.Button()
        Me.Map_Button3 = New System.Windows.Forms.Button()
        Me.Map_Button4 = New System.Windows.Forms.Button()
        Me.Map_Button5 = New System.Windows.Forms.Button()
        Me.Map_Button6 = New System.Windows.Forms.Button()
        Me.Map_Button7 = New System.Windows.Forms.Button()
        Me.Map_Button8 = New System.Windows.Forms.Button()
        Me.Map_Button9 = New System.Windows.Forms.Button()
        Me.Map_Button10 = New System.Windows.Forms.Button()
        Me.Device_Box_VM_numentries = New System.Windows.Forms.NumericUpDown()
        Me.Device_Label_VM_numentries = New System.Windows.Forms.Label()
        Me.Device_ListBox_VM = New System.Windows.Forms.ListBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MaskedTextBox1 = New System.Windows.Forms.MaskedTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Foot_Timer_drag = New System.Windows.Forms.Timer(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Global_Numeric_DeviceID = New System.Windows.Forms.NumericUpDown()
        Me.Global_label_picID = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Global_Button_Save = New System.Windows.Forms.Button()
        Me.Global_Button_Load = New System.Windows.Forms.Button()
        Me.SaveFileDialog2 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.version_label = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabMasterSettings.SuspendLayout()
        CType(Me.Master_ChannelBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMasterPatch.SuspendLayout()
        Me.Patch_MIDI_GroupBox.SuspendLayout()
        CType(Me.Patch_Numeric_high, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Relay_GroupBox.SuspendLayout()
        Me.TabMasterPedal.SuspendLayout()
        Me.Pedal_Patch_GroupBox.SuspendLayout()
        CType(Me.Pedal_Patch_Numeric_MinValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pedal_Patch_Numeric_MaxValue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMasterFootswitch.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.Foot_Numeric_BankSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Foot_GroupBox_MIDI.SuspendLayout()
        CType(Me.Foot_Numeric_OffValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Foot_Numeric_OnValue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Foot_GroupBox_Settings.SuspendLayout()
        CType(Me.Foot_Numeric_NumBanked, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Foot_Numeric_NumStatic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMasterCue.SuspendLayout()
        Me.Cue_GroupBox_PatchSelect.SuspendLayout()
        Me.TabDevice.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.Device_Panel.SuspendLayout()
        Me.Device_TabControl.SuspendLayout()
        Me.DeviceSettings_Tab.SuspendLayout()
        CType(Me.Device_Box_Channel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Program_Tab.SuspendLayout()
        Me.Device_GroupBox_PC.SuspendLayout()
        Me.Control_Tab.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.ValueMap_Tab.SuspendLayout()
        Me.Device_GroupBox_VMEdit.SuspendLayout()
        CType(Me.Device_Box_VMValue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel2.SuspendLayout()
        CType(Me.Device_Box_VM_numentries, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Global_Numeric_DeviceID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabMasterSettings)
        Me.TabControl1.Controls.Add(Me.TabMasterPatch)
        Me.TabControl1.Controls.Add(Me.TabMasterPedal)
        Me.TabControl1.Controls.Add(Me.TabMasterFootswitch)
        Me.TabControl1.Controls.Add(Me.TabMasterCue)
        Me.TabControl1.Controls.Add(Me.TabDevice)
        Me.TabControl1.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(12, 51)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(827, 474)
        Me.TabControl1.TabIndex = 0
        '
        'TabMasterSettings
        '
        Me.TabMasterSettings.BackColor = System.Drawing.Color.Black
        Me.TabMasterSettings.Controls.Add(Me.Master_Button_Save)
        Me.TabMasterSettings.Controls.Add(Me.Master_Label_Channel)
        Me.TabMasterSettings.Controls.Add(Me.Master_Label_Title)
        Me.TabMasterSettings.Controls.Add(Me.Master_ChannelBox)
        Me.TabMasterSettings.Controls.Add(Me.Master_NameBox)
        Me.TabMasterSettings.Controls.Add(Me.Button_Load)
        Me.TabMasterSettings.Location = New System.Drawing.Point(4, 25)
        Me.TabMasterSettings.Name = "TabMasterSettings"
        Me.TabMasterSettings.Size = New System.Drawing.Size(819, 445)
        Me.TabMasterSettings.TabIndex = 11
        Me.TabMasterSettings.Text = "Master Settings"
        '
        'Master_Button_Save
        '
        Me.Master_Button_Save.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Master_Button_Save.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Master_Button_Save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Master_Button_Save.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Master_Button_Save.Location = New System.Drawing.Point(488, 84)
        Me.Master_Button_Save.Name = "Master_Button_Save"
        Me.Master_Button_Save.Size = New System.Drawing.Size(75, 26)
        Me.Master_Button_Save.TabIndex = 9
        Me.Master_Button_Save.Text = "Save"
        Me.Master_Button_Save.UseVisualStyleBackColor = True
        '
        'Master_Label_Channel
        '
        Me.Master_Label_Channel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Master_Label_Channel.AutoSize = True
        Me.Master_Label_Channel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Master_Label_Channel.ForeColor = System.Drawing.Color.White
        Me.Master_Label_Channel.Location = New System.Drawing.Point(352, 49)
        Me.Master_Label_Channel.Name = "Master_Label_Channel"
        Me.Master_Label_Channel.Size = New System.Drawing.Size(101, 16)
        Me.Master_Label_Channel.TabIndex = 13
        Me.Master_Label_Channel.Text = "Master Channel"
        '
        'Master_Label_Title
        '
        Me.Master_Label_Title.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Master_Label_Title.AutoSize = True
        Me.Master_Label_Title.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Master_Label_Title.ForeColor = System.Drawing.Color.White
        Me.Master_Label_Title.Location = New System.Drawing.Point(104, 49)
        Me.Master_Label_Title.Name = "Master_Label_Title"
        Me.Master_Label_Title.Size = New System.Drawing.Size(89, 16)
        Me.Master_Label_Title.TabIndex = 12
        Me.Master_Label_Title.Text = "Master Name"
        '
        'Master_ChannelBox
        '
        Me.Master_ChannelBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Master_ChannelBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Master_ChannelBox.ForeColor = System.Drawing.Color.White
        Me.Master_ChannelBox.Location = New System.Drawing.Point(383, 68)
        Me.Master_ChannelBox.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.Master_ChannelBox.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Master_ChannelBox.Name = "Master_ChannelBox"
        Me.Master_ChannelBox.Size = New System.Drawing.Size(52, 31)
        Me.Master_ChannelBox.TabIndex = 11
        Me.Master_ChannelBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Master_ChannelBox.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Master_NameBox
        '
        Me.Master_NameBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Master_NameBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Master_NameBox.Font = New System.Drawing.Font("Courier New", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Master_NameBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Master_NameBox.Location = New System.Drawing.Point(107, 68)
        Me.Master_NameBox.Mask = "AAAAAAAAAAAAAAAA"
        Me.Master_NameBox.Name = "Master_NameBox"
        Me.Master_NameBox.Size = New System.Drawing.Size(234, 31)
        Me.Master_NameBox.TabIndex = 10
        '
        'Button_Load
        '
        Me.Button_Load.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button_Load.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button_Load.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Load.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Load.Location = New System.Drawing.Point(488, 52)
        Me.Button_Load.Name = "Button_Load"
        Me.Button_Load.Size = New System.Drawing.Size(75, 26)
        Me.Button_Load.TabIndex = 8
        Me.Button_Load.Text = "Load"
        Me.Button_Load.UseVisualStyleBackColor = True
        '
        'TabMasterPatch
        '
        Me.TabMasterPatch.BackColor = System.Drawing.Color.Black
        Me.TabMasterPatch.Controls.Add(Me.Label19)
        Me.TabMasterPatch.Controls.Add(Me.Pedal_CheckBox_MoveSettingsAswell)
        Me.TabMasterPatch.Controls.Add(Me.PatchStep_Button_Pdown)
        Me.TabMasterPatch.Controls.Add(Me.PatchStep_Button_Pup)
        Me.TabMasterPatch.Controls.Add(Me.Patch_Button_Pdown)
        Me.TabMasterPatch.Controls.Add(Me.Patch_Button_Pup)
        Me.TabMasterPatch.Controls.Add(Me.Patch_MIDI_GroupBox)
        Me.TabMasterPatch.Controls.Add(Me.Relay_GroupBox)
        Me.TabMasterPatch.Controls.Add(Me.Patch_Label_Name)
        Me.TabMasterPatch.Controls.Add(Me.PatchName_TextBox)
        Me.TabMasterPatch.Controls.Add(Me.PatchStep_ListBox)
        Me.TabMasterPatch.Controls.Add(Me.ListBox_Patchs)
        Me.TabMasterPatch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabMasterPatch.ForeColor = System.Drawing.Color.White
        Me.TabMasterPatch.Location = New System.Drawing.Point(4, 25)
        Me.TabMasterPatch.Name = "TabMasterPatch"
        Me.TabMasterPatch.Padding = New System.Windows.Forms.Padding(3)
        Me.TabMasterPatch.Size = New System.Drawing.Size(819, 445)
        Me.TabMasterPatch.TabIndex = 0
        Me.TabMasterPatch.Text = "Rig Control"
        '
        'Pedal_CheckBox_MoveSettingsAswell
        '
        Me.Pedal_CheckBox_MoveSettingsAswell.AutoSize = True
        Me.Pedal_CheckBox_MoveSettingsAswell.Checked = True
        Me.Pedal_CheckBox_MoveSettingsAswell.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Pedal_CheckBox_MoveSettingsAswell.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pedal_CheckBox_MoveSettingsAswell.Location = New System.Drawing.Point(98, 15)
        Me.Pedal_CheckBox_MoveSettingsAswell.Name = "Pedal_CheckBox_MoveSettingsAswell"
        Me.Pedal_CheckBox_MoveSettingsAswell.Size = New System.Drawing.Size(77, 17)
        Me.Pedal_CheckBox_MoveSettingsAswell.TabIndex = 58
        Me.Pedal_CheckBox_MoveSettingsAswell.Text = "Footswitch"
        Me.Pedal_CheckBox_MoveSettingsAswell.UseVisualStyleBackColor = True
        '
        'PatchStep_Button_Pdown
        '
        Me.PatchStep_Button_Pdown.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.PatchStep_Button_Pdown.FlatAppearance.BorderSize = 0
        Me.PatchStep_Button_Pdown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PatchStep_Button_Pdown.Image = My.Resources.Resources.down1
        Me.PatchStep_Button_Pdown.Location = New System.Drawing.Point(267, 9)
        Me.PatchStep_Button_Pdown.Name = "PatchStep_Button_Pdown"
        Me.PatchStep_Button_Pdown.Size = New System.Drawing.Size(25, 26)
        Me.PatchStep_Button_Pdown.TabIndex = 57
        Me.PatchStep_Button_Pdown.Tag = "down"
        Me.PatchStep_Button_Pdown.UseVisualStyleBackColor = True
        '
        'PatchStep_Button_Pup
        '
        Me.PatchStep_Button_Pup.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.PatchStep_Button_Pup.FlatAppearance.BorderSize = 0
        Me.PatchStep_Button_Pup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PatchStep_Button_Pup.Image = My.Resources.Resources.up1
        Me.PatchStep_Button_Pup.Location = New System.Drawing.Point(236, 9)
        Me.PatchStep_Button_Pup.Name = "PatchStep_Button_Pup"
        Me.PatchStep_Button_Pup.Size = New System.Drawing.Size(25, 26)
        Me.PatchStep_Button_Pup.TabIndex = 57
        Me.PatchStep_Button_Pup.Tag = "up"
        Me.PatchStep_Button_Pup.UseVisualStyleBackColor = True
        '
        'Patch_Button_Pdown
        '
        Me.Patch_Button_Pdown.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Patch_Button_Pdown.FlatAppearance.BorderSize = 0
        Me.Patch_Button_Pdown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Patch_Button_Pdown.Image = My.Resources.Resources.down1
        Me.Patch_Button_Pdown.Location = New System.Drawing.Point(61, 9)
        Me.Patch_Button_Pdown.Name = "Patch_Button_Pdown"
        Me.Patch_Button_Pdown.Size = New System.Drawing.Size(25, 26)
        Me.Patch_Button_Pdown.TabIndex = 57
        Me.Patch_Button_Pdown.Tag = "down"
        Me.Patch_Button_Pdown.UseVisualStyleBackColor = True
        '
        'Patch_Button_Pup
        '
        Me.Patch_Button_Pup.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Patch_Button_Pup.FlatAppearance.BorderSize = 0
        Me.Patch_Button_Pup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Patch_Button_Pup.Image = My.Resources.Resources.up1
        Me.Patch_Button_Pup.Location = New System.Drawing.Point(30, 9)
        Me.Patch_Button_Pup.Name = "Patch_Button_Pup"
        Me.Patch_Button_Pup.Size = New System.Drawing.Size(25, 26)
        Me.Patch_Button_Pup.TabIndex = 57
        Me.Patch_Button_Pup.Tag = "up"
        Me.Patch_Button_Pup.UseVisualStyleBackColor = True
        '
        'Patch_MIDI_GroupBox
        '
        Me.Patch_MIDI_GroupBox.BackColor = System.Drawing.Color.Black
        Me.Patch_MIDI_GroupBox.Controls.Add(Me.Patch_Button_MIDI_Paste)
        Me.Patch_MIDI_GroupBox.Controls.Add(Me.Patch_Button_MIDI_Copy)
        Me.Patch_MIDI_GroupBox.Controls.Add(Me.Patch_CheckBox_enabled)
        Me.Patch_MIDI_GroupBox.Controls.Add(Me.Patch_Label_MIDI_Value)
        Me.Patch_MIDI_GroupBox.Controls.Add(Me.Patch_Label_MIDIEvent)
        Me.Patch_MIDI_GroupBox.Controls.Add(Me.Patch_Label_MIDI_Type)
        Me.Patch_MIDI_GroupBox.Controls.Add(Me.Patch_Label_MIDI_BS)
        Me.Patch_MIDI_GroupBox.Controls.Add(Me.Patch_ComboBox_entry)
        Me.Patch_MIDI_GroupBox.Controls.Add(Me.Patch_ComboBox_type)
        Me.Patch_MIDI_GroupBox.Controls.Add(Me.Patch_ComboBox_BS)
        Me.Patch_MIDI_GroupBox.Controls.Add(Me.Patch_Numeric_high)
        Me.Patch_MIDI_GroupBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Patch_MIDI_GroupBox.Location = New System.Drawing.Point(436, 262)
        Me.Patch_MIDI_GroupBox.Name = "Patch_MIDI_GroupBox"
        Me.Patch_MIDI_GroupBox.Size = New System.Drawing.Size(355, 141)
        Me.Patch_MIDI_GroupBox.TabIndex = 9
        Me.Patch_MIDI_GroupBox.TabStop = False
        Me.Patch_MIDI_GroupBox.Text = "MIDI Send Editor"
        '
        'Patch_Button_MIDI_Paste
        '
        Me.Patch_Button_MIDI_Paste.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Patch_Button_MIDI_Paste.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Patch_Button_MIDI_Paste.Location = New System.Drawing.Point(285, 73)
        Me.Patch_Button_MIDI_Paste.Name = "Patch_Button_MIDI_Paste"
        Me.Patch_Button_MIDI_Paste.Size = New System.Drawing.Size(64, 30)
        Me.Patch_Button_MIDI_Paste.TabIndex = 57
        Me.Patch_Button_MIDI_Paste.Text = "Paste"
        Me.Patch_Button_MIDI_Paste.UseVisualStyleBackColor = True
        '
        'Patch_Button_MIDI_Copy
        '
        Me.Patch_Button_MIDI_Copy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Patch_Button_MIDI_Copy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Patch_Button_MIDI_Copy.Location = New System.Drawing.Point(285, 32)
        Me.Patch_Button_MIDI_Copy.Name = "Patch_Button_MIDI_Copy"
        Me.Patch_Button_MIDI_Copy.Size = New System.Drawing.Size(64, 30)
        Me.Patch_Button_MIDI_Copy.TabIndex = 56
        Me.Patch_Button_MIDI_Copy.Text = "Copy"
        Me.Patch_Button_MIDI_Copy.UseVisualStyleBackColor = True
        '
        'Patch_CheckBox_enabled
        '
        Me.Patch_CheckBox_enabled.AutoSize = True
        Me.Patch_CheckBox_enabled.BackColor = System.Drawing.Color.Transparent
        Me.Patch_CheckBox_enabled.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Patch_CheckBox_enabled.Location = New System.Drawing.Point(148, 9)
        Me.Patch_CheckBox_enabled.Name = "Patch_CheckBox_enabled"
        Me.Patch_CheckBox_enabled.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Patch_CheckBox_enabled.Size = New System.Drawing.Size(78, 20)
        Me.Patch_CheckBox_enabled.TabIndex = 11
        Me.Patch_CheckBox_enabled.Text = "Enabled"
        Me.Patch_CheckBox_enabled.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Patch_CheckBox_enabled.UseVisualStyleBackColor = False
        '
        'Patch_Label_MIDI_Value
        '
        Me.Patch_Label_MIDI_Value.AutoSize = True
        Me.Patch_Label_MIDI_Value.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Patch_Label_MIDI_Value.Location = New System.Drawing.Point(27, 115)
        Me.Patch_Label_MIDI_Value.Name = "Patch_Label_MIDI_Value"
        Me.Patch_Label_MIDI_Value.Size = New System.Drawing.Size(73, 16)
        Me.Patch_Label_MIDI_Value.TabIndex = 12
        Me.Patch_Label_MIDI_Value.Text = "MIDI Value"
        '
        'Patch_Label_MIDIEvent
        '
        Me.Patch_Label_MIDIEvent.AutoSize = True
        Me.Patch_Label_MIDIEvent.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Patch_Label_MIDIEvent.Location = New System.Drawing.Point(19, 89)
        Me.Patch_Label_MIDIEvent.Name = "Patch_Label_MIDIEvent"
        Me.Patch_Label_MIDIEvent.Size = New System.Drawing.Size(83, 16)
        Me.Patch_Label_MIDIEvent.TabIndex = 14
        Me.Patch_Label_MIDIEvent.Text = "Event Select"
        '
        'Patch_Label_MIDI_Type
        '
        Me.Patch_Label_MIDI_Type.AutoSize = True
        Me.Patch_Label_MIDI_Type.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Patch_Label_MIDI_Type.Location = New System.Drawing.Point(30, 62)
        Me.Patch_Label_MIDI_Type.Name = "Patch_Label_MIDI_Type"
        Me.Patch_Label_MIDI_Type.Size = New System.Drawing.Size(70, 16)
        Me.Patch_Label_MIDI_Type.TabIndex = 13
        Me.Patch_Label_MIDI_Type.Text = "MIDI Type"
        '
        'Patch_Label_MIDI_BS
        '
        Me.Patch_Label_MIDI_BS.AutoSize = True
        Me.Patch_Label_MIDI_BS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Patch_Label_MIDI_BS.Location = New System.Drawing.Point(12, 35)
        Me.Patch_Label_MIDI_BS.Name = "Patch_Label_MIDI_BS"
        Me.Patch_Label_MIDI_BS.Size = New System.Drawing.Size(94, 16)
        Me.Patch_Label_MIDI_BS.TabIndex = 16
        Me.Patch_Label_MIDI_BS.Text = "Target Device"
        '
        'Patch_ComboBox_entry
        '
        Me.Patch_ComboBox_entry.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Patch_ComboBox_entry.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Patch_ComboBox_entry.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Patch_ComboBox_entry.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Patch_ComboBox_entry.FormattingEnabled = True
        Me.Patch_ComboBox_entry.Location = New System.Drawing.Point(109, 86)
        Me.Patch_ComboBox_entry.Name = "Patch_ComboBox_entry"
        Me.Patch_ComboBox_entry.Size = New System.Drawing.Size(170, 24)
        Me.Patch_ComboBox_entry.TabIndex = 10
        '
        'Patch_ComboBox_type
        '
        Me.Patch_ComboBox_type.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Patch_ComboBox_type.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Patch_ComboBox_type.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Patch_ComboBox_type.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Patch_ComboBox_type.FormattingEnabled = True
        Me.Patch_ComboBox_type.Items.AddRange(New Object() {"Note On", "Note Off", "After Touch", "Control", "Program", "Pressure", "Pitch Bend"})
        Me.Patch_ComboBox_type.Location = New System.Drawing.Point(109, 59)
        Me.Patch_ComboBox_type.Name = "Patch_ComboBox_type"
        Me.Patch_ComboBox_type.Size = New System.Drawing.Size(170, 24)
        Me.Patch_ComboBox_type.TabIndex = 9
        '
        'Patch_ComboBox_BS
        '
        Me.Patch_ComboBox_BS.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Patch_ComboBox_BS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Patch_ComboBox_BS.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Patch_ComboBox_BS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Patch_ComboBox_BS.FormattingEnabled = True
        Me.Patch_ComboBox_BS.Location = New System.Drawing.Point(109, 32)
        Me.Patch_ComboBox_BS.Name = "Patch_ComboBox_BS"
        Me.Patch_ComboBox_BS.Size = New System.Drawing.Size(170, 24)
        Me.Patch_ComboBox_BS.TabIndex = 11
        '
        'Patch_Numeric_high
        '
        Me.Patch_Numeric_high.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Patch_Numeric_high.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Patch_Numeric_high.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Patch_Numeric_high.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Patch_Numeric_high.Location = New System.Drawing.Point(109, 112)
        Me.Patch_Numeric_high.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.Patch_Numeric_high.Name = "Patch_Numeric_high"
        Me.Patch_Numeric_high.Size = New System.Drawing.Size(170, 22)
        Me.Patch_Numeric_high.TabIndex = 8
        '
        'Relay_GroupBox
        '
        Me.Relay_GroupBox.BackColor = System.Drawing.Color.Black
        Me.Relay_GroupBox.Controls.Add(Me.CheckBox2)
        Me.Relay_GroupBox.Controls.Add(Me.Relay_CheckBox8)
        Me.Relay_GroupBox.Controls.Add(Me.Relay_CheckBox7)
        Me.Relay_GroupBox.Controls.Add(Me.Relay_CheckBox6)
        Me.Relay_GroupBox.Controls.Add(Me.Relay_CheckBox5)
        Me.Relay_GroupBox.Controls.Add(Me.CheckBox1)
        Me.Relay_GroupBox.Controls.Add(Me.Relay_CheckBox4)
        Me.Relay_GroupBox.Controls.Add(Me.Relay_CheckBox3)
        Me.Relay_GroupBox.Controls.Add(Me.Relay_CheckBox2)
        Me.Relay_GroupBox.Controls.Add(Me.Relay_CheckBox1)
        Me.Relay_GroupBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Relay_GroupBox.Location = New System.Drawing.Point(471, 132)
        Me.Relay_GroupBox.Name = "Relay_GroupBox"
        Me.Relay_GroupBox.Size = New System.Drawing.Size(320, 67)
        Me.Relay_GroupBox.TabIndex = 8
        Me.Relay_GroupBox.TabStop = False
        Me.Relay_GroupBox.Text = "Relay Settings"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.BackColor = System.Drawing.Color.Black
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.CheckBox2.ForeColor = System.Drawing.Color.Silver
        Me.CheckBox2.Location = New System.Drawing.Point(213, 44)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(84, 20)
        Me.CheckBox2.TabIndex = 0
        Me.CheckBox2.Tag = "2"
        Me.CheckBox2.Text = "Switch Off"
        Me.CheckBox2.ThreeState = True
        Me.CheckBox2.UseVisualStyleBackColor = False
        '
        'Relay_CheckBox8
        '
        Me.Relay_CheckBox8.AutoSize = True
        Me.Relay_CheckBox8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Relay_CheckBox8.Location = New System.Drawing.Point(127, 44)
        Me.Relay_CheckBox8.Name = "Relay_CheckBox8"
        Me.Relay_CheckBox8.Size = New System.Drawing.Size(34, 20)
        Me.Relay_CheckBox8.TabIndex = 0
        Me.Relay_CheckBox8.Tag = "7"
        Me.Relay_CheckBox8.Text = "8"
        Me.Relay_CheckBox8.ThreeState = True
        Me.Relay_CheckBox8.UseVisualStyleBackColor = True
        '
        'Relay_CheckBox7
        '
        Me.Relay_CheckBox7.AutoSize = True
        Me.Relay_CheckBox7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Relay_CheckBox7.Location = New System.Drawing.Point(91, 44)
        Me.Relay_CheckBox7.Name = "Relay_CheckBox7"
        Me.Relay_CheckBox7.Size = New System.Drawing.Size(34, 20)
        Me.Relay_CheckBox7.TabIndex = 0
        Me.Relay_CheckBox7.Tag = "6"
        Me.Relay_CheckBox7.Text = "7"
        Me.Relay_CheckBox7.ThreeState = True
        Me.Relay_CheckBox7.UseVisualStyleBackColor = True
        '
        'Relay_CheckBox6
        '
        Me.Relay_CheckBox6.AutoSize = True
        Me.Relay_CheckBox6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Relay_CheckBox6.Location = New System.Drawing.Point(54, 44)
        Me.Relay_CheckBox6.Name = "Relay_CheckBox6"
        Me.Relay_CheckBox6.Size = New System.Drawing.Size(34, 20)
        Me.Relay_CheckBox6.TabIndex = 0
        Me.Relay_CheckBox6.Tag = "5"
        Me.Relay_CheckBox6.Text = "6"
        Me.Relay_CheckBox6.ThreeState = True
        Me.Relay_CheckBox6.UseVisualStyleBackColor = True
        '
        'Relay_CheckBox5
        '
        Me.Relay_CheckBox5.AutoSize = True
        Me.Relay_CheckBox5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Relay_CheckBox5.Location = New System.Drawing.Point(16, 44)
        Me.Relay_CheckBox5.Name = "Relay_CheckBox5"
        Me.Relay_CheckBox5.Size = New System.Drawing.Size(34, 20)
        Me.Relay_CheckBox5.TabIndex = 0
        Me.Relay_CheckBox5.Tag = "4"
        Me.Relay_CheckBox5.Text = "5"
        Me.Relay_CheckBox5.ThreeState = True
        Me.Relay_CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Black
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.ForeColor = System.Drawing.Color.Silver
        Me.CheckBox1.Location = New System.Drawing.Point(213, 19)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(85, 20)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Tag = "1"
        Me.CheckBox1.Text = "Switch On"
        Me.CheckBox1.ThreeState = True
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'Relay_CheckBox4
        '
        Me.Relay_CheckBox4.AutoSize = True
        Me.Relay_CheckBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Relay_CheckBox4.Location = New System.Drawing.Point(126, 19)
        Me.Relay_CheckBox4.Name = "Relay_CheckBox4"
        Me.Relay_CheckBox4.Size = New System.Drawing.Size(34, 20)
        Me.Relay_CheckBox4.TabIndex = 0
        Me.Relay_CheckBox4.Tag = "3"
        Me.Relay_CheckBox4.Text = "4"
        Me.Relay_CheckBox4.ThreeState = True
        Me.Relay_CheckBox4.UseVisualStyleBackColor = True
        '
        'Relay_CheckBox3
        '
        Me.Relay_CheckBox3.AutoSize = True
        Me.Relay_CheckBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Relay_CheckBox3.Location = New System.Drawing.Point(91, 19)
        Me.Relay_CheckBox3.Name = "Relay_CheckBox3"
        Me.Relay_CheckBox3.Size = New System.Drawing.Size(34, 20)
        Me.Relay_CheckBox3.TabIndex = 0
        Me.Relay_CheckBox3.Tag = "2"
        Me.Relay_CheckBox3.Text = "3"
        Me.Relay_CheckBox3.ThreeState = True
        Me.Relay_CheckBox3.UseVisualStyleBackColor = True
        '
        'Relay_CheckBox2
        '
        Me.Relay_CheckBox2.AutoSize = True
        Me.Relay_CheckBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Relay_CheckBox2.Location = New System.Drawing.Point(54, 19)
        Me.Relay_CheckBox2.Name = "Relay_CheckBox2"
        Me.Relay_CheckBox2.Size = New System.Drawing.Size(34, 20)
        Me.Relay_CheckBox2.TabIndex = 0
        Me.Relay_CheckBox2.Tag = "1"
        Me.Relay_CheckBox2.Text = "2"
        Me.Relay_CheckBox2.ThreeState = True
        Me.Relay_CheckBox2.UseVisualStyleBackColor = True
        '
        'Relay_CheckBox1
        '
        Me.Relay_CheckBox1.AutoSize = True
        Me.Relay_CheckBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Relay_CheckBox1.Location = New System.Drawing.Point(16, 19)
        Me.Relay_CheckBox1.Name = "Relay_CheckBox1"
        Me.Relay_CheckBox1.Size = New System.Drawing.Size(34, 20)
        Me.Relay_CheckBox1.TabIndex = 0
        Me.Relay_CheckBox1.Tag = "0"
        Me.Relay_CheckBox1.Text = "1"
        Me.Relay_CheckBox1.ThreeState = True
        Me.Relay_CheckBox1.UseVisualStyleBackColor = True
        '
        'Patch_Label_Name
        '
        Me.Patch_Label_Name.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Patch_Label_Name.AutoSize = True
        Me.Patch_Label_Name.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Patch_Label_Name.Location = New System.Drawing.Point(468, 72)
        Me.Patch_Label_Name.Name = "Patch_Label_Name"
        Me.Patch_Label_Name.Size = New System.Drawing.Size(82, 16)
        Me.Patch_Label_Name.TabIndex = 7
        Me.Patch_Label_Name.Text = "Patch Name"
        Me.Patch_Label_Name.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PatchName_TextBox
        '
        Me.PatchName_TextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PatchName_TextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PatchName_TextBox.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PatchName_TextBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PatchName_TextBox.Location = New System.Drawing.Point(468, 88)
        Me.PatchName_TextBox.Mask = "AAAAAAAAAAAAAAAA"
        Me.PatchName_TextBox.Name = "PatchName_TextBox"
        Me.PatchName_TextBox.Size = New System.Drawing.Size(170, 22)
        Me.PatchName_TextBox.TabIndex = 4
        '
        'PatchStep_ListBox
        '
        Me.PatchStep_ListBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PatchStep_ListBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PatchStep_ListBox.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PatchStep_ListBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PatchStep_ListBox.FormattingEnabled = True
        Me.PatchStep_ListBox.ItemHeight = 16
        Me.PatchStep_ListBox.Location = New System.Drawing.Point(212, 40)
        Me.PatchStep_ListBox.Name = "PatchStep_ListBox"
        Me.PatchStep_ListBox.ScrollAlwaysVisible = True
        Me.PatchStep_ListBox.Size = New System.Drawing.Size(205, 386)
        Me.PatchStep_ListBox.TabIndex = 0
        '
        'ListBox_Patchs
        '
        Me.ListBox_Patchs.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ListBox_Patchs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListBox_Patchs.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox_Patchs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ListBox_Patchs.FormattingEnabled = True
        Me.ListBox_Patchs.ItemHeight = 16
        Me.ListBox_Patchs.Location = New System.Drawing.Point(7, 40)
        Me.ListBox_Patchs.Name = "ListBox_Patchs"
        Me.ListBox_Patchs.ScrollAlwaysVisible = True
        Me.ListBox_Patchs.Size = New System.Drawing.Size(205, 386)
        Me.ListBox_Patchs.TabIndex = 0
        '
        'TabMasterPedal
        '
        Me.TabMasterPedal.BackColor = System.Drawing.Color.Black
        Me.TabMasterPedal.Controls.Add(Me.Pedal_Button_Pdown)
        Me.TabMasterPedal.Controls.Add(Me.Pedal_Button_Pup)
        Me.TabMasterPedal.Controls.Add(Me.Pedal_Button_DynToStatic)
        Me.TabMasterPedal.Controls.Add(Me.Pedal_Static_NoteLabel2)
        Me.TabMasterPedal.Controls.Add(Me.Pedal_Static_NoteLabel)
        Me.TabMasterPedal.Controls.Add(Me.Pedal_Stati_CheckBox)
        Me.TabMasterPedal.Controls.Add(Me.Pedal_Button8)
        Me.TabMasterPedal.Controls.Add(Me.Pedal_Button7)
        Me.TabMasterPedal.Controls.Add(Me.Pedal_Button6)
        Me.TabMasterPedal.Controls.Add(Me.Pedal_Button5)
        Me.TabMasterPedal.Controls.Add(Me.Pedal_Button4)
        Me.TabMasterPedal.Controls.Add(Me.Pedal_Button3)
        Me.TabMasterPedal.Controls.Add(Me.Pedal_Button2)
        Me.TabMasterPedal.Controls.Add(Me.Pedal_Button1)
        Me.TabMasterPedal.Controls.Add(Me.Pedal_Patch_GroupBox)
        Me.TabMasterPedal.Controls.Add(Me.Pedal_Patch_ListBox)
        Me.TabMasterPedal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabMasterPedal.ForeColor = System.Drawing.Color.White
        Me.TabMasterPedal.Location = New System.Drawing.Point(4, 25)
        Me.TabMasterPedal.Name = "TabMasterPedal"
        Me.TabMasterPedal.Size = New System.Drawing.Size(819, 445)
        Me.TabMasterPedal.TabIndex = 8
        Me.TabMasterPedal.Text = "Pedals"
        '
        'Pedal_Button_Pdown
        '
        Me.Pedal_Button_Pdown.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Pedal_Button_Pdown.FlatAppearance.BorderSize = 0
        Me.Pedal_Button_Pdown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pedal_Button_Pdown.Image = My.Resources.Resources.down1
        Me.Pedal_Button_Pdown.Location = New System.Drawing.Point(99, 9)
        Me.Pedal_Button_Pdown.Name = "Pedal_Button_Pdown"
        Me.Pedal_Button_Pdown.Size = New System.Drawing.Size(25, 26)
        Me.Pedal_Button_Pdown.TabIndex = 59
        Me.Pedal_Button_Pdown.Tag = "down"
        Me.Pedal_Button_Pdown.UseVisualStyleBackColor = True
        '
        'Pedal_Button_Pup
        '
        Me.Pedal_Button_Pup.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Pedal_Button_Pup.FlatAppearance.BorderSize = 0
        Me.Pedal_Button_Pup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pedal_Button_Pup.Image = My.Resources.Resources.up1
        Me.Pedal_Button_Pup.Location = New System.Drawing.Point(68, 9)
        Me.Pedal_Button_Pup.Name = "Pedal_Button_Pup"
        Me.Pedal_Button_Pup.Size = New System.Drawing.Size(25, 26)
        Me.Pedal_Button_Pup.TabIndex = 58
        Me.Pedal_Button_Pup.Tag = "up"
        Me.Pedal_Button_Pup.UseVisualStyleBackColor = True
        '
        'Pedal_Button_DynToStatic
        '
        Me.Pedal_Button_DynToStatic.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Pedal_Button_DynToStatic.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pedal_Button_DynToStatic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pedal_Button_DynToStatic.Location = New System.Drawing.Point(752, 404)
        Me.Pedal_Button_DynToStatic.Name = "Pedal_Button_DynToStatic"
        Me.Pedal_Button_DynToStatic.Size = New System.Drawing.Size(64, 38)
        Me.Pedal_Button_DynToStatic.TabIndex = 55
        Me.Pedal_Button_DynToStatic.Text = "Dynamic to Static"
        Me.Pedal_Button_DynToStatic.UseVisualStyleBackColor = True
        '
        'Pedal_Static_NoteLabel2
        '
        Me.Pedal_Static_NoteLabel2.AutoSize = True
        Me.Pedal_Static_NoteLabel2.Location = New System.Drawing.Point(248, 344)
        Me.Pedal_Static_NoteLabel2.Name = "Pedal_Static_NoteLabel2"
        Me.Pedal_Static_NoteLabel2.Size = New System.Drawing.Size(217, 16)
        Me.Pedal_Static_NoteLabel2.TabIndex = 14
        Me.Pedal_Static_NoteLabel2.Text = "The global Static Patch number is 0"
        '
        'Pedal_Static_NoteLabel
        '
        Me.Pedal_Static_NoteLabel.AutoSize = True
        Me.Pedal_Static_NoteLabel.Location = New System.Drawing.Point(248, 322)
        Me.Pedal_Static_NoteLabel.Name = "Pedal_Static_NoteLabel"
        Me.Pedal_Static_NoteLabel.Size = New System.Drawing.Size(395, 16)
        Me.Pedal_Static_NoteLabel.TabIndex = 14
        Me.Pedal_Static_NoteLabel.Text = "When a Pedal is set 'Static' It will not change with the Master Patch"
        '
        'Pedal_Stati_CheckBox
        '
        Me.Pedal_Stati_CheckBox.AutoSize = True
        Me.Pedal_Stati_CheckBox.Location = New System.Drawing.Point(251, 97)
        Me.Pedal_Stati_CheckBox.Name = "Pedal_Stati_CheckBox"
        Me.Pedal_Stati_CheckBox.Size = New System.Drawing.Size(119, 20)
        Me.Pedal_Stati_CheckBox.TabIndex = 13
        Me.Pedal_Stati_CheckBox.Text = "Pedal is Static?"
        Me.Pedal_Stati_CheckBox.UseVisualStyleBackColor = True
        '
        'Pedal_Button8
        '
        Me.Pedal_Button8.AllowDrop = True
        Me.Pedal_Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pedal_Button8.Location = New System.Drawing.Point(607, 43)
        Me.Pedal_Button8.Name = "Pedal_Button8"
        Me.Pedal_Button8.Size = New System.Drawing.Size(99, 23)
        Me.Pedal_Button8.TabIndex = 12
        Me.Pedal_Button8.Tag = "7"
        Me.Pedal_Button8.Text = "Pedal 8"
        Me.Pedal_Button8.UseVisualStyleBackColor = True
        '
        'Pedal_Button7
        '
        Me.Pedal_Button7.AllowDrop = True
        Me.Pedal_Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pedal_Button7.Location = New System.Drawing.Point(502, 43)
        Me.Pedal_Button7.Name = "Pedal_Button7"
        Me.Pedal_Button7.Size = New System.Drawing.Size(99, 23)
        Me.Pedal_Button7.TabIndex = 12
        Me.Pedal_Button7.Tag = "6"
        Me.Pedal_Button7.Text = "Pedal 7"
        Me.Pedal_Button7.UseVisualStyleBackColor = True
        '
        'Pedal_Button6
        '
        Me.Pedal_Button6.AllowDrop = True
        Me.Pedal_Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pedal_Button6.Location = New System.Drawing.Point(397, 43)
        Me.Pedal_Button6.Name = "Pedal_Button6"
        Me.Pedal_Button6.Size = New System.Drawing.Size(99, 23)
        Me.Pedal_Button6.TabIndex = 12
        Me.Pedal_Button6.Tag = "5"
        Me.Pedal_Button6.Text = "Pedal 6"
        Me.Pedal_Button6.UseVisualStyleBackColor = True
        '
        'Pedal_Button5
        '
        Me.Pedal_Button5.AllowDrop = True
        Me.Pedal_Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pedal_Button5.Location = New System.Drawing.Point(292, 43)
        Me.Pedal_Button5.Name = "Pedal_Button5"
        Me.Pedal_Button5.Size = New System.Drawing.Size(99, 23)
        Me.Pedal_Button5.TabIndex = 12
        Me.Pedal_Button5.Tag = "4"
        Me.Pedal_Button5.Text = "Pedal 5"
        Me.Pedal_Button5.UseVisualStyleBackColor = True
        '
        'Pedal_Button4
        '
        Me.Pedal_Button4.AllowDrop = True
        Me.Pedal_Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pedal_Button4.Location = New System.Drawing.Point(607, 14)
        Me.Pedal_Button4.Name = "Pedal_Button4"
        Me.Pedal_Button4.Size = New System.Drawing.Size(99, 23)
        Me.Pedal_Button4.TabIndex = 12
        Me.Pedal_Button4.Tag = "3"
        Me.Pedal_Button4.Text = "Pedal 4"
        Me.Pedal_Button4.UseVisualStyleBackColor = True
        '
        'Pedal_Button3
        '
        Me.Pedal_Button3.AllowDrop = True
        Me.Pedal_Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pedal_Button3.Location = New System.Drawing.Point(502, 14)
        Me.Pedal_Button3.Name = "Pedal_Button3"
        Me.Pedal_Button3.Size = New System.Drawing.Size(99, 23)
        Me.Pedal_Button3.TabIndex = 12
        Me.Pedal_Button3.Tag = "2"
        Me.Pedal_Button3.Text = "Pedal 3"
        Me.Pedal_Button3.UseVisualStyleBackColor = True
        '
        'Pedal_Button2
        '
        Me.Pedal_Button2.AllowDrop = True
        Me.Pedal_Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pedal_Button2.Location = New System.Drawing.Point(397, 14)
        Me.Pedal_Button2.Name = "Pedal_Button2"
        Me.Pedal_Button2.Size = New System.Drawing.Size(99, 23)
        Me.Pedal_Button2.TabIndex = 12
        Me.Pedal_Button2.Tag = "1"
        Me.Pedal_Button2.Text = "Pedal 2"
        Me.Pedal_Button2.UseVisualStyleBackColor = True
        '
        'Pedal_Button1
        '
        Me.Pedal_Button1.AllowDrop = True
        Me.Pedal_Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pedal_Button1.Location = New System.Drawing.Point(292, 14)
        Me.Pedal_Button1.Name = "Pedal_Button1"
        Me.Pedal_Button1.Size = New System.Drawing.Size(99, 23)
        Me.Pedal_Button1.TabIndex = 12
        Me.Pedal_Button1.Tag = "0"
        Me.Pedal_Button1.Text = "Pedal 1"
        Me.Pedal_Button1.UseVisualStyleBackColor = True
        '
        'Pedal_Patch_GroupBox
        '
        Me.Pedal_Patch_GroupBox.Controls.Add(Me.Pedal_Button_Paste)
        Me.Pedal_Patch_GroupBox.Controls.Add(Me.Pedal_Button_Copy)
        Me.Pedal_Patch_GroupBox.Controls.Add(Me.Label15)
        Me.Pedal_Patch_GroupBox.Controls.Add(Me.Label7)
        Me.Pedal_Patch_GroupBox.Controls.Add(Me.Label8)
        Me.Pedal_Patch_GroupBox.Controls.Add(Me.Label9)
        Me.Pedal_Patch_GroupBox.Controls.Add(Me.Label10)
        Me.Pedal_Patch_GroupBox.Controls.Add(Me.Pedal_Patch_ComboBox_Event)
        Me.Pedal_Patch_GroupBox.Controls.Add(Me.Pedal_Patch_ComboBox_Type)
        Me.Pedal_Patch_GroupBox.Controls.Add(Me.Pedal_Patch_ComboBox_BS)
        Me.Pedal_Patch_GroupBox.Controls.Add(Me.Pedal_Patch_Numeric_MinValue)
        Me.Pedal_Patch_GroupBox.Controls.Add(Me.Pedal_Patch_Numeric_MaxValue)
        Me.Pedal_Patch_GroupBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Pedal_Patch_GroupBox.Location = New System.Drawing.Point(251, 135)
        Me.Pedal_Patch_GroupBox.Name = "Pedal_Patch_GroupBox"
        Me.Pedal_Patch_GroupBox.Size = New System.Drawing.Size(414, 156)
        Me.Pedal_Patch_GroupBox.TabIndex = 11
        Me.Pedal_Patch_GroupBox.TabStop = False
        Me.Pedal_Patch_GroupBox.Text = "MIDI Send Editor"
        '
        'Pedal_Button_Paste
        '
        Me.Pedal_Button_Paste.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pedal_Button_Paste.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pedal_Button_Paste.Location = New System.Drawing.Point(328, 76)
        Me.Pedal_Button_Paste.Name = "Pedal_Button_Paste"
        Me.Pedal_Button_Paste.Size = New System.Drawing.Size(64, 30)
        Me.Pedal_Button_Paste.TabIndex = 55
        Me.Pedal_Button_Paste.Text = "Paste"
        Me.Pedal_Button_Paste.UseVisualStyleBackColor = True
        '
        'Pedal_Button_Copy
        '
        Me.Pedal_Button_Copy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pedal_Button_Copy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pedal_Button_Copy.Location = New System.Drawing.Point(328, 35)
        Me.Pedal_Button_Copy.Name = "Pedal_Button_Copy"
        Me.Pedal_Button_Copy.Size = New System.Drawing.Size(64, 30)
        Me.Pedal_Button_Copy.TabIndex = 55
        Me.Pedal_Button_Copy.Text = "Copy"
        Me.Pedal_Button_Copy.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(28, 128)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(97, 16)
        Me.Label15.TabIndex = 12
        Me.Label15.Text = "MIDI Min Value"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(25, 102)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(101, 16)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "MIDI Max Value"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(40, 76)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(83, 16)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Event Select"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(51, 49)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(70, 16)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "MIDI Type"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(33, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(94, 16)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "Target Device"
        '
        'Pedal_Patch_ComboBox_Event
        '
        Me.Pedal_Patch_ComboBox_Event.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Pedal_Patch_ComboBox_Event.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pedal_Patch_ComboBox_Event.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pedal_Patch_ComboBox_Event.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Pedal_Patch_ComboBox_Event.FormattingEnabled = True
        Me.Pedal_Patch_ComboBox_Event.Location = New System.Drawing.Point(134, 73)
        Me.Pedal_Patch_ComboBox_Event.Name = "Pedal_Patch_ComboBox_Event"
        Me.Pedal_Patch_ComboBox_Event.Size = New System.Drawing.Size(170, 24)
        Me.Pedal_Patch_ComboBox_Event.TabIndex = 10
        '
        'Pedal_Patch_ComboBox_Type
        '
        Me.Pedal_Patch_ComboBox_Type.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Pedal_Patch_ComboBox_Type.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pedal_Patch_ComboBox_Type.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pedal_Patch_ComboBox_Type.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Pedal_Patch_ComboBox_Type.FormattingEnabled = True
        Me.Pedal_Patch_ComboBox_Type.Items.AddRange(New Object() {"Note On", "Note Off", "After Touch", "Control", "Program", "Pressure", "Pitch Bend"})
        Me.Pedal_Patch_ComboBox_Type.Location = New System.Drawing.Point(134, 46)
        Me.Pedal_Patch_ComboBox_Type.Name = "Pedal_Patch_ComboBox_Type"
        Me.Pedal_Patch_ComboBox_Type.Size = New System.Drawing.Size(170, 24)
        Me.Pedal_Patch_ComboBox_Type.TabIndex = 9
        '
        'Pedal_Patch_ComboBox_BS
        '
        Me.Pedal_Patch_ComboBox_BS.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Pedal_Patch_ComboBox_BS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pedal_Patch_ComboBox_BS.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pedal_Patch_ComboBox_BS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Pedal_Patch_ComboBox_BS.FormattingEnabled = True
        Me.Pedal_Patch_ComboBox_BS.Location = New System.Drawing.Point(134, 19)
        Me.Pedal_Patch_ComboBox_BS.Name = "Pedal_Patch_ComboBox_BS"
        Me.Pedal_Patch_ComboBox_BS.Size = New System.Drawing.Size(170, 24)
        Me.Pedal_Patch_ComboBox_BS.TabIndex = 11
        '
        'Pedal_Patch_Numeric_MinValue
        '
        Me.Pedal_Patch_Numeric_MinValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Pedal_Patch_Numeric_MinValue.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pedal_Patch_Numeric_MinValue.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Pedal_Patch_Numeric_MinValue.Location = New System.Drawing.Point(134, 126)
        Me.Pedal_Patch_Numeric_MinValue.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.Pedal_Patch_Numeric_MinValue.Name = "Pedal_Patch_Numeric_MinValue"
        Me.Pedal_Patch_Numeric_MinValue.Size = New System.Drawing.Size(170, 22)
        Me.Pedal_Patch_Numeric_MinValue.TabIndex = 8
        '
        'Pedal_Patch_Numeric_MaxValue
        '
        Me.Pedal_Patch_Numeric_MaxValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Pedal_Patch_Numeric_MaxValue.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pedal_Patch_Numeric_MaxValue.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Pedal_Patch_Numeric_MaxValue.Location = New System.Drawing.Point(134, 100)
        Me.Pedal_Patch_Numeric_MaxValue.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.Pedal_Patch_Numeric_MaxValue.Name = "Pedal_Patch_Numeric_MaxValue"
        Me.Pedal_Patch_Numeric_MaxValue.Size = New System.Drawing.Size(170, 22)
        Me.Pedal_Patch_Numeric_MaxValue.TabIndex = 8
        '
        'Pedal_Patch_ListBox
        '
        Me.Pedal_Patch_ListBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Pedal_Patch_ListBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pedal_Patch_ListBox.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pedal_Patch_ListBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Pedal_Patch_ListBox.FormattingEnabled = True
        Me.Pedal_Patch_ListBox.ItemHeight = 16
        Me.Pedal_Patch_ListBox.Location = New System.Drawing.Point(7, 40)
        Me.Pedal_Patch_ListBox.Name = "Pedal_Patch_ListBox"
        Me.Pedal_Patch_ListBox.Size = New System.Drawing.Size(205, 370)
        Me.Pedal_Patch_ListBox.TabIndex = 10
        '
        'TabMasterFootswitch
        '
        Me.TabMasterFootswitch.AllowDrop = True
        Me.TabMasterFootswitch.BackColor = System.Drawing.Color.Black
        Me.TabMasterFootswitch.Controls.Add(Me.Panel1)
        Me.TabMasterFootswitch.Controls.Add(Me.Foot_Label_holdbuttons)
        Me.TabMasterFootswitch.Controls.Add(Me.Foot_Button_MakeBankedSame)
        Me.TabMasterFootswitch.Controls.Add(Me.Foot_Button_ResetPos)
        Me.TabMasterFootswitch.Controls.Add(Me.Foot_Label_Bank)
        Me.TabMasterFootswitch.Controls.Add(Me.Foot_Numeric_BankSelect)
        Me.TabMasterFootswitch.Controls.Add(Me.Foot_GroupBox_MIDI)
        Me.TabMasterFootswitch.Controls.Add(Me.Foot_GroupBox_Settings)
        Me.TabMasterFootswitch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabMasterFootswitch.Location = New System.Drawing.Point(4, 25)
        Me.TabMasterFootswitch.Name = "TabMasterFootswitch"
        Me.TabMasterFootswitch.Size = New System.Drawing.Size(819, 445)
        Me.TabMasterFootswitch.TabIndex = 9
        Me.TabMasterFootswitch.Text = "Footswitches"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Foot_Banked_Button16)
        Me.Panel1.Controls.Add(Me.Foot_Banked_Button8)
        Me.Panel1.Controls.Add(Me.Foot_Banked_Button15)
        Me.Panel1.Controls.Add(Me.Foot_Banked_Button7)
        Me.Panel1.Controls.Add(Me.Foot_Banked_Button14)
        Me.Panel1.Controls.Add(Me.Foot_Banked_Button6)
        Me.Panel1.Controls.Add(Me.Foot_Banked_Button13)
        Me.Panel1.Controls.Add(Me.Foot_Banked_Button5)
        Me.Panel1.Controls.Add(Me.Foot_Banked_Button12)
        Me.Panel1.Controls.Add(Me.Foot_Banked_Button4)
        Me.Panel1.Controls.Add(Me.Foot_Banked_Button11)
        Me.Panel1.Controls.Add(Me.Foot_Banked_Button3)
        Me.Panel1.Controls.Add(Me.Foot_Banked_Button10)
        Me.Panel1.Controls.Add(Me.Foot_Banked_Button2)
        Me.Panel1.Controls.Add(Me.Foot_Banked_Button9)
        Me.Panel1.Controls.Add(Me.Foot_Banked_Button1)
        Me.Panel1.Controls.Add(Me.Foot_Static_Button16)
        Me.Panel1.Controls.Add(Me.Foot_Static_Button8)
        Me.Panel1.Controls.Add(Me.Foot_Static_Button15)
        Me.Panel1.Controls.Add(Me.Foot_Static_Button7)
        Me.Panel1.Controls.Add(Me.Foot_Static_Button14)
        Me.Panel1.Controls.Add(Me.Foot_Static_Button6)
        Me.Panel1.Controls.Add(Me.Foot_Static_Button13)
        Me.Panel1.Controls.Add(Me.Foot_Static_Button5)
        Me.Panel1.Controls.Add(Me.Foot_Static_Button12)
        Me.Panel1.Controls.Add(Me.Foot_Static_Button4)
        Me.Panel1.Controls.Add(Me.Foot_Static_Button11)
        Me.Panel1.Controls.Add(Me.Foot_Static_Button3)
        Me.Panel1.Controls.Add(Me.Foot_Static_Button10)
        Me.Panel1.Controls.Add(Me.Foot_Static_Button2)
        Me.Panel1.Controls.Add(Me.Foot_Static_Button9)
        Me.Panel1.Controls.Add(Me.Foot_Static_Button1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(819, 228)
        Me.Panel1.TabIndex = 56
        '
        'Foot_Banked_Button16
        '
        Me.Foot_Banked_Button16.FlatAppearance.BorderColor = System.Drawing.Color.Lime
        Me.Foot_Banked_Button16.FlatAppearance.BorderSize = 3
        Me.Foot_Banked_Button16.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Green
        Me.Foot_Banked_Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Foot_Banked_Button16.Location = New System.Drawing.Point(530, 170)
        Me.Foot_Banked_Button16.Name = "Foot_Banked_Button16"
        Me.Foot_Banked_Button16.Size = New System.Drawing.Size(37, 32)
        Me.Foot_Banked_Button16.TabIndex = 78
        Me.Foot_Banked_Button16.Tag = "15"
        Me.Foot_Banked_Button16.Text = "16"
        Me.Foot_Banked_Button16.UseVisualStyleBackColor = True
        '
        'Foot_Banked_Button8
        '
        Me.Foot_Banked_Button8.FlatAppearance.BorderColor = System.Drawing.Color.Lime
        Me.Foot_Banked_Button8.FlatAppearance.BorderSize = 3
        Me.Foot_Banked_Button8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Green
        Me.Foot_Banked_Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Foot_Banked_Button8.Location = New System.Drawing.Point(530, 130)
        Me.Foot_Banked_Button8.Name = "Foot_Banked_Button8"
        Me.Foot_Banked_Button8.Size = New System.Drawing.Size(37, 32)
        Me.Foot_Banked_Button8.TabIndex = 77
        Me.Foot_Banked_Button8.Tag = "7"
        Me.Foot_Banked_Button8.Text = "8"
        Me.Foot_Banked_Button8.UseVisualStyleBackColor = True
        '
        'Foot_Banked_Button15
        '
        Me.Foot_Banked_Button15.FlatAppearance.BorderColor = System.Drawing.Color.Lime
        Me.Foot_Banked_Button15.FlatAppearance.BorderSize = 3
        Me.Foot_Banked_Button15.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Green
        Me.Foot_Banked_Button15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Foot_Banked_Button15.Location = New System.Drawing.Point(490, 170)
        Me.Foot_Banked_Button15.Name = "Foot_Banked_Button15"
        Me.Foot_Banked_Button15.Size = New System.Drawing.Size(37, 32)
        Me.Foot_Banked_Button15.TabIndex = 80
        Me.Foot_Banked_Button15.Tag = "14"
        Me.Foot_Banked_Button15.Text = "15"
        Me.Foot_Banked_Button15.UseVisualStyleBackColor = True
        '
        'Foot_Banked_Button7
        '
        Me.Foot_Banked_Button7.FlatAppearance.BorderColor = System.Drawing.Color.Lime
        Me.Foot_Banked_Button7.FlatAppearance.BorderSize = 3
        Me.Foot_Banked_Button7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Green
        Me.Foot_Banked_Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Foot_Banked_Button7.Location = New System.Drawing.Point(490, 130)
        Me.Foot_Banked_Button7.Name = "Foot_Banked_Button7"
        Me.Foot_Banked_Button7.Size = New System.Drawing.Size(37, 32)
        Me.Foot_Banked_Button7.TabIndex = 83
        Me.Foot_Banked_Button7.Tag = "6"
        Me.Foot_Banked_Button7.Text = "7"
        Me.Foot_Banked_Button7.UseVisualStyleBackColor = True
        '
        'Foot_Banked_Button14
        '
        Me.Foot_Banked_Button14.FlatAppearance.BorderColor = System.Drawing.Color.Lime
        Me.Foot_Banked_Button14.FlatAppearance.BorderSize = 3
        Me.Foot_Banked_Button14.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Green
        Me.Foot_Banked_Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Foot_Banked_Button14.Location = New System.Drawing.Point(450, 170)
        Me.Foot_Banked_Button14.Name = "Foot_Banked_Button14"
        Me.Foot_Banked_Button14.Size = New System.Drawing.Size(37, 32)
        Me.Foot_Banked_Button14.TabIndex = 82
        Me.Foot_Banked_Button14.Tag = "13"
        Me.Foot_Banked_Button14.Text = "14"
        Me.Foot_Banked_Button14.UseVisualStyleBackColor = True
        '
        'Foot_Banked_Button6
        '
        Me.Foot_Banked_Button6.FlatAppearance.BorderColor = System.Drawing.Color.Lime
        Me.Foot_Banked_Button6.FlatAppearance.BorderSize = 3
        Me.Foot_Banked_Button6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Green
        Me.Foot_Banked_Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Foot_Banked_Button6.Location = New System.Drawing.Point(450, 130)
        Me.Foot_Banked_Button6.Name = "Foot_Banked_Button6"
        Me.Foot_Banked_Button6.Size = New System.Drawing.Size(37, 32)
        Me.Foot_Banked_Button6.TabIndex = 81
        Me.Foot_Banked_Button6.Tag = "5"
        Me.Foot_Banked_Button6.Text = "6"
        Me.Foot_Banked_Button6.UseVisualStyleBackColor = True
        '
        'Foot_Banked_Button13
        '
        Me.Foot_Banked_Button13.FlatAppearance.BorderColor = System.Drawing.Color.Lime
        Me.Foot_Banked_Button13.FlatAppearance.BorderSize = 3
        Me.Foot_Banked_Button13.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Green
        Me.Foot_Banked_Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Foot_Banked_Button13.Location = New System.Drawing.Point(410, 170)
        Me.Foot_Banked_Button13.Name = "Foot_Banked_Button13"
        Me.Foot_Banked_Button13.Size = New System.Drawing.Size(37, 32)
        Me.Foot_Banked_Button13.TabIndex = 79
        Me.Foot_Banked_Button13.Tag = "12"
        Me.Foot_Banked_Button13.Text = "13"
        Me.Foot_Banked_Button13.UseVisualStyleBackColor = True
        '
        'Foot_Banked_Button5
        '
        Me.Foot_Banked_Button5.FlatAppearance.BorderColor = System.Drawing.Color.Lime
        Me.Foot_Banked_Button5.FlatAppearance.BorderSize = 3
        Me.Foot_Banked_Button5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Green
        Me.Foot_Banked_Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Foot_Banked_Button5.Location = New System.Drawing.Point(410, 130)
        Me.Foot_Banked_Button5.Name = "Foot_Banked_Button5"
        Me.Foot_Banked_Button5.Size = New System.Drawing.Size(37, 32)
        Me.Foot_Banked_Button5.TabIndex = 70
        Me.Foot_Banked_Button5.Tag = "4"
        Me.Foot_Banked_Button5.Text = "5"
        Me.Foot_Banked_Button5.UseVisualStyleBackColor = True
        '
        'Foot_Banked_Button12
        '
        Me.Foot_Banked_Button12.FlatAppearance.BorderColor = System.Drawing.Color.Lime
        Me.Foot_Banked_Button12.FlatAppearance.BorderSize = 3
        Me.Foot_Banked_Button12.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Green
        Me.Foot_Banked_Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Foot_Banked_Button12.Location = New System.Drawing.Point(370, 170)
        Me.Foot_Banked_Button12.Name = "Foot_Banked_Button12"
        Me.Foot_Banked_Button12.Size = New System.Drawing.Size(37, 32)
        Me.Foot_Banked_Button12.TabIndex = 71
        Me.Foot_Banked_Button12.Tag = "11"
        Me.Foot_Banked_Button12.Text = "12"
        Me.Foot_Banked_Button12.UseVisualStyleBackColor = True
        '
        'Foot_Banked_Button4
        '
        Me.Foot_Banked_Button4.FlatAppearance.BorderColor = System.Drawing.Color.Lime
        Me.Foot_Banked_Button4.FlatAppearance.BorderSize = 3
        Me.Foot_Banked_Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Green
        Me.Foot_Banked_Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Foot_Banked_Button4.Location = New System.Drawing.Point(370, 130)
        Me.Foot_Banked_Button4.Name = "Foot_Banked_Button4"
        Me.Foot_Banked_Button4.Size = New System.Drawing.Size(37, 32)
        Me.Foot_Banked_Button4.TabIndex = 68
        Me.Foot_Banked_Button4.Tag = "3"
        Me.Foot_Banked_Button4.Text = "4"
        Me.Foot_Banked_Button4.UseVisualStyleBackColor = True
        '
        'Foot_Banked_Button11
        '
        Me.Foot_Banked_Button11.FlatAppearance.BorderColor = System.Drawing.Color.Lime
        Me.Foot_Banked_Button11.FlatAppearance.BorderSize = 3
        Me.Foot_Banked_Button11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Green
        Me.Foot_Banked_Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Foot_Banked_Button11.Location = New System.Drawing.Point(330, 170)
        Me.Foot_Banked_Button11.Name = "Foot_Banked_Button11"
        Me.Foot_Banked_Button11.Size = New System.Drawing.Size(37, 32)
        Me.Foot_Banked_Button11.TabIndex = 69
        Me.Foot_Banked_Button11.Tag = "10"
        Me.Foot_Banked_Button11.Text = "11"
        Me.Foot_Banked_Button11.UseVisualStyleBackColor = True
        '
        'Foot_Banked_Button3
        '
        Me.Foot_Banked_Button3.FlatAppearance.BorderColor = System.Drawing.Color.Lime
        Me.Foot_Banked_Button3.FlatAppearance.BorderSize = 3
        Me.Foot_Banked_Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Green
        Me.Foot_Banked_Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Foot_Banked_Button3.Location = New System.Drawing.Point(330, 130)
        Me.Foot_Banked_Button3.Name = "Foot_Banked_Button3"
        Me.Foot_Banked_Button3.Size = New System.Drawing.Size(37, 32)
        Me.Foot_Banked_Button3.TabIndex = 74
        Me.Foot_Banked_Button3.Tag = "2"
        Me.Foot_Banked_Button3.Text = "3"
        Me.Foot_Banked_Button3.UseVisualStyleBackColor = True
        '
        'Foot_Banked_Button10
        '
        Me.Foot_Banked_Button10.FlatAppearance.BorderColor = System.Drawing.Color.Lime
        Me.Foot_Banked_Button10.FlatAppearance.BorderSize = 3
        Me.Foot_Banked_Button10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Green
        Me.Foot_Banked_Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Foot_Banked_Button10.Location = New System.Drawing.Point(290, 170)
        Me.Foot_Banked_Button10.Name = "Foot_Banked_Button10"
        Me.Foot_Banked_Button10.Size = New System.Drawing.Size(37, 32)
        Me.Foot_Banked_Button10.TabIndex = 75
        Me.Foot_Banked_Button10.Tag = "9"
        Me.Foot_Banked_Button10.Text = "10"
        Me.Foot_Banked_Button10.UseVisualStyleBackColor = True
        '
        'Foot_Banked_Button2
        '
        Me.Foot_Banked_Button2.FlatAppearance.BorderColor = System.Drawing.Color.Lime
        Me.Foot_Banked_Button2.FlatAppearance.BorderSize = 3
        Me.Foot_Banked_Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Green
        Me.Foot_Banked_Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Foot_Banked_Button2.Location = New System.Drawing.Point(290, 130)
        Me.Foot_Banked_Button2.Name = "Foot_Banked_Button2"
        Me.Foot_Banked_Button2.Size = New System.Drawing.Size(37, 32)
        Me.Foot_Banked_Button2.TabIndex = 72
        Me.Foot_Banked_Button2.Tag = "1"
        Me.Foot_Banked_Button2.Text = "2"
        Me.Foot_Banked_Button2.UseVisualStyleBackColor = True
        '
        'Foot_Banked_Button9
        '
        Me.Foot_Banked_Button9.FlatAppearance.BorderColor = System.Drawing.Color.Lime
        Me.Foot_Banked_Button9.FlatAppearance.BorderSize = 3
        Me.Foot_Banked_Button9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Green
        Me.Foot_Banked_Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Foot_Banked_Button9.Location = New System.Drawing.Point(250, 170)
        Me.Foot_Banked_Button9.Name = "Foot_Banked_Button9"
        Me.Foot_Banked_Button9.Size = New System.Drawing.Size(37, 32)
        Me.Foot_Banked_Button9.TabIndex = 73
        Me.Foot_Banked_Button9.Tag = "8"
        Me.Foot_Banked_Button9.Text = "9"
        Me.Foot_Banked_Button9.UseVisualStyleBackColor = True
        '
        'Foot_Banked_Button1
        '
        Me.Foot_Banked_Button1.FlatAppearance.BorderColor = System.Drawing.Color.Lime
        Me.Foot_Banked_Button1.FlatAppearance.BorderSize = 3
        Me.Foot_Banked_Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Green
        Me.Foot_Banked_Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Foot_Banked_Button1.Location = New System.Drawing.Point(250, 130)
        Me.Foot_Banked_Button1.Name = "Foot_Banked_Button1"
        Me.Foot_Banked_Button1.Size = New System.Drawing.Size(37, 32)
        Me.Foot_Banked_Button1.TabIndex = 76
        Me.Foot_Banked_Button1.Tag = "0"
        Me.Foot_Banked_Button1.Text = "1"
        Me.Foot_Banked_Button1.UseVisualStyleBackColor = True
        '
        'Foot_Static_Button16
        '
        Me.Foot_Static_Button16.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.Foot_Static_Button16.FlatAppearance.BorderSize = 3
        Me.Foot_Static_Button16.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Foot_Static_Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Foot_Static_Button16.Location = New System.Drawing.Point(530, 60)
        Me.Foot_Static_Button16.Name = "Foot_Static_Button16"
        Me.Foot_Static_Button16.Size = New System.Drawing.Size(37, 32)
        Me.Foot_Static_Button16.TabIndex = 62
        Me.Foot_Static_Button16.Tag = "15"
        Me.Foot_Static_Button16.Text = "16"
        Me.Foot_Static_Button16.UseVisualStyleBackColor = True
        '
        'Foot_Static_Button8
        '
        Me.Foot_Static_Button8.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.Foot_Static_Button8.FlatAppearance.BorderSize = 3
        Me.Foot_Static_Button8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Foot_Static_Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Foot_Static_Button8.Location = New System.Drawing.Point(530, 20)
        Me.Foot_Static_Button8.Name = "Foot_Static_Button8"
        Me.Foot_Static_Button8.Size = New System.Drawing.Size(37, 32)
        Me.Foot_Static_Button8.TabIndex = 63
        Me.Foot_Static_Button8.Tag = "7"
        Me.Foot_Static_Button8.Text = "8"
        Me.Foot_Static_Button8.UseVisualStyleBackColor = True
        '
        'Foot_Static_Button15
        '
        Me.Foot_Static_Button15.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.Foot_Static_Button15.FlatAppearance.BorderSize = 3
        Me.Foot_Static_Button15.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Foot_Static_Button15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Foot_Static_Button15.Location = New System.Drawing.Point(490, 60)
        Me.Foot_Static_Button15.Name = "Foot_Static_Button15"
        Me.Foot_Static_Button15.Size = New System.Drawing.Size(37, 32)
        Me.Foot_Static_Button15.TabIndex = 60
        Me.Foot_Static_Button15.Tag = "14"
        Me.Foot_Static_Button15.Text = "15"
        Me.Foot_Static_Button15.UseVisualStyleBackColor = True
        '
        'Foot_Static_Button7
        '
        Me.Foot_Static_Button7.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.Foot_Static_Button7.FlatAppearance.BorderSize = 3
        Me.Foot_Static_Button7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Foot_Static_Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Foot_Static_Button7.Location = New System.Drawing.Point(490, 20)
        Me.Foot_Static_Button7.Name = "Foot_Static_Button7"
        Me.Foot_Static_Button7.Size = New System.Drawing.Size(37, 32)
        Me.Foot_Static_Button7.TabIndex = 61
        Me.Foot_Static_Button7.Tag = "6"
        Me.Foot_Static_Button7.Text = "7"
        Me.Foot_Static_Button7.UseVisualStyleBackColor = True
        '
        'Foot_Static_Button14
        '
        Me.Foot_Static_Button14.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.Foot_Static_Button14.FlatAppearance.BorderSize = 3
        Me.Foot_Static_Button14.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Foot_Static_Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Foot_Static_Button14.Location = New System.Drawing.Point(450, 60)
        Me.Foot_Static_Button14.Name = "Foot_Static_Button14"
        Me.Foot_Static_Button14.Size = New System.Drawing.Size(37, 32)
        Me.Foot_Static_Button14.TabIndex = 66
        Me.Foot_Static_Button14.Tag = "13"
        Me.Foot_Static_Button14.Text = "14"
        Me.Foot_Static_Button14.UseVisualStyleBackColor = True
        '
        'Foot_Static_Button6
        '
        Me.Foot_Static_Button6.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.Foot_Static_Button6.FlatAppearance.BorderSize = 3
        Me.Foot_Static_Button6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Foot_Static_Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Foot_Static_Button6.Location = New System.Drawing.Point(450, 20)
        Me.Foot_Static_Button6.Name = "Foot_Static_Button6"
        Me.Foot_Static_Button6.Size = New System.Drawing.Size(37, 32)
        Me.Foot_Static_Button6.TabIndex = 67
        Me.Foot_Static_Button6.Tag = "5"
        Me.Foot_Static_Button6.Text = "6"
        Me.Foot_Static_Button6.UseVisualStyleBackColor = True
        '
        'Foot_Static_Button13
        '
        Me.Foot_Static_Button13.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.Foot_Static_Button13.FlatAppearance.BorderSize = 3
        Me.Foot_Static_Button13.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Foot_Static_Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Foot_Static_Button13.Location = New System.Drawing.Point(410, 60)
        Me.Foot_Static_Button13.Name = "Foot_Static_Button13"
        Me.Foot_Static_Button13.Size = New System.Drawing.Size(37, 32)
        Me.Foot_Static_Button13.TabIndex = 64
        Me.Foot_Static_Button13.Tag = "12"
        Me.Foot_Static_Button13.Text = "13"
        Me.Foot_Static_Button13.UseVisualStyleBackColor = True
        '
        'Foot_Static_Button5
        '
        Me.Foot_Static_Button5.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.Foot_Static_Button5.FlatAppearance.BorderSize = 3
        Me.Foot_Static_Button5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Foot_Static_Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Foot_Static_Button5.Location = New System.Drawing.Point(410, 20)
        Me.Foot_Static_Button5.Name = "Foot_Static_Button5"
        Me.Foot_Static_Button5.Size = New System.Drawing.Size(37, 32)
        Me.Foot_Static_Button5.TabIndex = 65
        Me.Foot_Static_Button5.Tag = "4"
        Me.Foot_Static_Button5.Text = "5"
        Me.Foot_Static_Button5.UseVisualStyleBackColor = True
        '
        'Foot_Static_Button12
        '
        Me.Foot_Static_Button12.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.Foot_Static_Button12.FlatAppearance.BorderSize = 3
        Me.Foot_Static_Button12.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Foot_Static_Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Foot_Static_Button12.Location = New System.Drawing.Point(370, 60)
        Me.Foot_Static_Button12.Name = "Foot_Static_Button12"
        Me.Foot_Static_Button12.Size = New System.Drawing.Size(37, 32)
        Me.Foot_Static_Button12.TabIndex = 54
        Me.Foot_Static_Button12.Tag = "11"
        Me.Foot_Static_Button12.Text = "12"
        Me.Foot_Static_Button12.UseVisualStyleBackColor = True
        '
        'Foot_Static_Button4
        '
        Me.Foot_Static_Button4.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.Foot_Static_Button4.FlatAppearance.BorderSize = 3
        Me.Foot_Static_Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Foot_Static_Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Foot_Static_Button4.Location = New System.Drawing.Point(370, 20)
        Me.Foot_Static_Button4.Name = "Foot_Static_Button4"
        Me.Foot_Static_Button4.Size = New System.Drawing.Size(37, 32)
        Me.Foot_Static_Button4.TabIndex = 55
        Me.Foot_Static_Button4.Tag = "3"
        Me.Foot_Static_Button4.Text = "4"
        Me.Foot_Static_Button4.UseVisualStyleBackColor = True
        '
        'Foot_Static_Button11
        '
        Me.Foot_Static_Button11.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.Foot_Static_Button11.FlatAppearance.BorderSize = 3
        Me.Foot_Static_Button11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Foot_Static_Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Foot_Static_Button11.Location = New System.Drawing.Point(330, 60)
        Me.Foot_Static_Button11.Name = "Foot_Static_Button11"
        Me.Foot_Static_Button11.Size = New System.Drawing.Size(37, 32)
        Me.Foot_Static_Button11.TabIndex = 52
        Me.Foot_Static_Button11.Tag = "10"
        Me.Foot_Static_Button11.Text = "11"
        Me.Foot_Static_Button11.UseVisualStyleBackColor = True
        '
        'Foot_Static_Button3
        '
        Me.Foot_Static_Button3.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.Foot_Static_Button3.FlatAppearance.BorderSize = 3
        Me.Foot_Static_Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Foot_Static_Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Foot_Static_Button3.Location = New System.Drawing.Point(330, 20)
        Me.Foot_Static_Button3.Name = "Foot_Static_Button3"
        Me.Foot_Static_Button3.Size = New System.Drawing.Size(37, 32)
        Me.Foot_Static_Button3.TabIndex = 53
        Me.Foot_Static_Button3.Tag = "2"
        Me.Foot_Static_Button3.Text = "3"
        Me.Foot_Static_Button3.UseVisualStyleBackColor = True
        '
        'Foot_Static_Button10
        '
        Me.Foot_Static_Button10.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.Foot_Static_Button10.FlatAppearance.BorderSize = 3
        Me.Foot_Static_Button10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Foot_Static_Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Foot_Static_Button10.Location = New System.Drawing.Point(290, 60)
        Me.Foot_Static_Button10.Name = "Foot_Static_Button10"
        Me.Foot_Static_Button10.Size = New System.Drawing.Size(37, 32)
        Me.Foot_Static_Button10.TabIndex = 58
        Me.Foot_Static_Button10.Tag = "9"
        Me.Foot_Static_Button10.Text = "10"
        Me.Foot_Static_Button10.UseVisualStyleBackColor = True
        '
        'Foot_Static_Button2
        '
        Me.Foot_Static_Button2.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.Foot_Static_Button2.FlatAppearance.BorderSize = 3
        Me.Foot_Static_Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Foot_Static_Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Foot_Static_Button2.Location = New System.Drawing.Point(290, 20)
        Me.Foot_Static_Button2.Name = "Foot_Static_Button2"
        Me.Foot_Static_Button2.Size = New System.Drawing.Size(37, 32)
        Me.Foot_Static_Button2.TabIndex = 59
        Me.Foot_Static_Button2.Tag = "1"
        Me.Foot_Static_Button2.Text = "2"
        Me.Foot_Static_Button2.UseVisualStyleBackColor = True
        '
        'Foot_Static_Button9
        '
        Me.Foot_Static_Button9.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.Foot_Static_Button9.FlatAppearance.BorderSize = 3
        Me.Foot_Static_Button9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Foot_Static_Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Foot_Static_Button9.Location = New System.Drawing.Point(250, 60)
        Me.Foot_Static_Button9.Name = "Foot_Static_Button9"
        Me.Foot_Static_Button9.Size = New System.Drawing.Size(37, 32)
        Me.Foot_Static_Button9.TabIndex = 56
        Me.Foot_Static_Button9.Tag = "8"
        Me.Foot_Static_Button9.Text = "9"
        Me.Foot_Static_Button9.UseVisualStyleBackColor = True
        '
        'Foot_Static_Button1
        '
        Me.Foot_Static_Button1.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.Foot_Static_Button1.FlatAppearance.BorderSize = 3
        Me.Foot_Static_Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Foot_Static_Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Foot_Static_Button1.Location = New System.Drawing.Point(250, 20)
        Me.Foot_Static_Button1.Name = "Foot_Static_Button1"
        Me.Foot_Static_Button1.Size = New System.Drawing.Size(37, 32)
        Me.Foot_Static_Button1.TabIndex = 57
        Me.Foot_Static_Button1.Tag = "0"
        Me.Foot_Static_Button1.Text = "1"
        Me.Foot_Static_Button1.UseVisualStyleBackColor = True
        '
        'Foot_Label_holdbuttons
        '
        Me.Foot_Label_holdbuttons.AutoSize = True
        Me.Foot_Label_holdbuttons.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Foot_Label_holdbuttons.ForeColor = System.Drawing.Color.LightGray
        Me.Foot_Label_holdbuttons.Location = New System.Drawing.Point(541, 265)
        Me.Foot_Label_holdbuttons.Name = "Foot_Label_holdbuttons"
        Me.Foot_Label_holdbuttons.Size = New System.Drawing.Size(239, 16)
        Me.Foot_Label_holdbuttons.TabIndex = 55
        Me.Foot_Label_holdbuttons.Text = "Hold Footswitches for 1 second to drag"
        '
        'Foot_Button_MakeBankedSame
        '
        Me.Foot_Button_MakeBankedSame.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Foot_Button_MakeBankedSame.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Foot_Button_MakeBankedSame.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Foot_Button_MakeBankedSame.Location = New System.Drawing.Point(682, 401)
        Me.Foot_Button_MakeBankedSame.Name = "Foot_Button_MakeBankedSame"
        Me.Foot_Button_MakeBankedSame.Size = New System.Drawing.Size(64, 38)
        Me.Foot_Button_MakeBankedSame.TabIndex = 54
        Me.Foot_Button_MakeBankedSame.Text = "Banked to Static"
        Me.Foot_Button_MakeBankedSame.UseVisualStyleBackColor = True
        '
        'Foot_Button_ResetPos
        '
        Me.Foot_Button_ResetPos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Foot_Button_ResetPos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Foot_Button_ResetPos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Foot_Button_ResetPos.Location = New System.Drawing.Point(752, 401)
        Me.Foot_Button_ResetPos.Name = "Foot_Button_ResetPos"
        Me.Foot_Button_ResetPos.Size = New System.Drawing.Size(64, 38)
        Me.Foot_Button_ResetPos.TabIndex = 54
        Me.Foot_Button_ResetPos.Text = "Reset Positions"
        Me.Foot_Button_ResetPos.UseVisualStyleBackColor = True
        '
        'Foot_Label_Bank
        '
        Me.Foot_Label_Bank.AutoSize = True
        Me.Foot_Label_Bank.Location = New System.Drawing.Point(452, 234)
        Me.Foot_Label_Bank.Name = "Foot_Label_Bank"
        Me.Foot_Label_Bank.Size = New System.Drawing.Size(39, 16)
        Me.Foot_Label_Bank.TabIndex = 53
        Me.Foot_Label_Bank.Text = "Bank"
        '
        'Foot_Numeric_BankSelect
        '
        Me.Foot_Numeric_BankSelect.BackColor = System.Drawing.Color.Black
        Me.Foot_Numeric_BankSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Foot_Numeric_BankSelect.ForeColor = System.Drawing.Color.Lime
        Me.Foot_Numeric_BankSelect.Location = New System.Drawing.Point(434, 253)
        Me.Foot_Numeric_BankSelect.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.Foot_Numeric_BankSelect.Name = "Foot_Numeric_BankSelect"
        Me.Foot_Numeric_BankSelect.Size = New System.Drawing.Size(91, 38)
        Me.Foot_Numeric_BankSelect.TabIndex = 52
        Me.Foot_Numeric_BankSelect.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Foot_GroupBox_MIDI
        '
        Me.Foot_GroupBox_MIDI.Controls.Add(Me.Foot_Button_Paste)
        Me.Foot_GroupBox_MIDI.Controls.Add(Me.Label16)
        Me.Foot_GroupBox_MIDI.Controls.Add(Me.Foot_Button_Copy)
        Me.Foot_GroupBox_MIDI.Controls.Add(Me.Foot_Numeric_OffValue)
        Me.Foot_GroupBox_MIDI.Controls.Add(Me.Label11)
        Me.Foot_GroupBox_MIDI.Controls.Add(Me.Foot_Label_Action)
        Me.Foot_GroupBox_MIDI.Controls.Add(Me.Label12)
        Me.Foot_GroupBox_MIDI.Controls.Add(Me.Label13)
        Me.Foot_GroupBox_MIDI.Controls.Add(Me.Label14)
        Me.Foot_GroupBox_MIDI.Controls.Add(Me.Foot_ComboBox_Action)
        Me.Foot_GroupBox_MIDI.Controls.Add(Me.Foot_ComboBox_Event)
        Me.Foot_GroupBox_MIDI.Controls.Add(Me.Foot_ComboBox_Type)
        Me.Foot_GroupBox_MIDI.Controls.Add(Me.Foot_ComboBox_BS)
        Me.Foot_GroupBox_MIDI.Controls.Add(Me.Foot_Numeric_OnValue)
        Me.Foot_GroupBox_MIDI.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Foot_GroupBox_MIDI.Location = New System.Drawing.Point(39, 234)
        Me.Foot_GroupBox_MIDI.Name = "Foot_GroupBox_MIDI"
        Me.Foot_GroupBox_MIDI.Size = New System.Drawing.Size(378, 178)
        Me.Foot_GroupBox_MIDI.TabIndex = 19
        Me.Foot_GroupBox_MIDI.TabStop = False
        Me.Foot_GroupBox_MIDI.Text = "MIDI Send Editor"
        '
        'Foot_Button_Paste
        '
        Me.Foot_Button_Paste.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Foot_Button_Paste.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Foot_Button_Paste.Location = New System.Drawing.Point(308, 75)
        Me.Foot_Button_Paste.Name = "Foot_Button_Paste"
        Me.Foot_Button_Paste.Size = New System.Drawing.Size(64, 30)
        Me.Foot_Button_Paste.TabIndex = 54
        Me.Foot_Button_Paste.Text = "Paste"
        Me.Foot_Button_Paste.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(31, 140)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(92, 16)
        Me.Label16.TabIndex = 40
        Me.Label16.Text = "MIDI Off Value"
        '
        'Foot_Button_Copy
        '
        Me.Foot_Button_Copy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Foot_Button_Copy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Foot_Button_Copy.Location = New System.Drawing.Point(308, 33)
        Me.Foot_Button_Copy.Name = "Foot_Button_Copy"
        Me.Foot_Button_Copy.Size = New System.Drawing.Size(64, 30)
        Me.Foot_Button_Copy.TabIndex = 54
        Me.Foot_Button_Copy.Text = "Copy"
        Me.Foot_Button_Copy.UseVisualStyleBackColor = True
        '
        'Foot_Numeric_OffValue
        '
        Me.Foot_Numeric_OffValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Foot_Numeric_OffValue.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Foot_Numeric_OffValue.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Foot_Numeric_OffValue.Location = New System.Drawing.Point(125, 138)
        Me.Foot_Numeric_OffValue.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.Foot_Numeric_OffValue.Name = "Foot_Numeric_OffValue"
        Me.Foot_Numeric_OffValue.Size = New System.Drawing.Size(57, 22)
        Me.Foot_Numeric_OffValue.TabIndex = 39
        Me.Foot_Numeric_OffValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(28, 114)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(93, 16)
        Me.Label11.TabIndex = 34
        Me.Label11.Text = "MIDI On Value"
        '
        'Foot_Label_Action
        '
        Me.Foot_Label_Action.AutoSize = True
        Me.Foot_Label_Action.Location = New System.Drawing.Point(196, 114)
        Me.Foot_Label_Action.Name = "Foot_Label_Action"
        Me.Foot_Label_Action.Size = New System.Drawing.Size(45, 16)
        Me.Foot_Label_Action.TabIndex = 36
        Me.Foot_Label_Action.Text = "Action"
        Me.Foot_Label_Action.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(40, 88)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(83, 16)
        Me.Label12.TabIndex = 37
        Me.Label12.Text = "Event Select"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(53, 61)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(70, 16)
        Me.Label13.TabIndex = 35
        Me.Label13.Text = "MIDI Type"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(29, 34)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(94, 16)
        Me.Label14.TabIndex = 38
        Me.Label14.Text = "Target Device"
        '
        'Foot_ComboBox_Action
        '
        Me.Foot_ComboBox_Action.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Foot_ComboBox_Action.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Foot_ComboBox_Action.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Foot_ComboBox_Action.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Foot_ComboBox_Action.FormattingEnabled = True
        Me.Foot_ComboBox_Action.Items.AddRange(New Object() {"Toggle", "Momentary"})
        Me.Foot_ComboBox_Action.Location = New System.Drawing.Point(197, 137)
        Me.Foot_ComboBox_Action.Name = "Foot_ComboBox_Action"
        Me.Foot_ComboBox_Action.Size = New System.Drawing.Size(98, 24)
        Me.Foot_ComboBox_Action.TabIndex = 32
        '
        'Foot_ComboBox_Event
        '
        Me.Foot_ComboBox_Event.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Foot_ComboBox_Event.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Foot_ComboBox_Event.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Foot_ComboBox_Event.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Foot_ComboBox_Event.FormattingEnabled = True
        Me.Foot_ComboBox_Event.Location = New System.Drawing.Point(125, 85)
        Me.Foot_ComboBox_Event.Name = "Foot_ComboBox_Event"
        Me.Foot_ComboBox_Event.Size = New System.Drawing.Size(170, 24)
        Me.Foot_ComboBox_Event.TabIndex = 31
        '
        'Foot_ComboBox_Type
        '
        Me.Foot_ComboBox_Type.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Foot_ComboBox_Type.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Foot_ComboBox_Type.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Foot_ComboBox_Type.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Foot_ComboBox_Type.FormattingEnabled = True
        Me.Foot_ComboBox_Type.Items.AddRange(New Object() {"Note On", "Note Off", "After Touch", "Control", "Program", "Pressure", "Pitch Bend", "Special"})
        Me.Foot_ComboBox_Type.Location = New System.Drawing.Point(125, 58)
        Me.Foot_ComboBox_Type.Name = "Foot_ComboBox_Type"
        Me.Foot_ComboBox_Type.Size = New System.Drawing.Size(170, 24)
        Me.Foot_ComboBox_Type.TabIndex = 30
        '
        'Foot_ComboBox_BS
        '
        Me.Foot_ComboBox_BS.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Foot_ComboBox_BS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Foot_ComboBox_BS.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Foot_ComboBox_BS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Foot_ComboBox_BS.FormattingEnabled = True
        Me.Foot_ComboBox_BS.Location = New System.Drawing.Point(125, 31)
        Me.Foot_ComboBox_BS.Name = "Foot_ComboBox_BS"
        Me.Foot_ComboBox_BS.Size = New System.Drawing.Size(170, 24)
        Me.Foot_ComboBox_BS.TabIndex = 33
        '
        'Foot_Numeric_OnValue
        '
        Me.Foot_Numeric_OnValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Foot_Numeric_OnValue.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Foot_Numeric_OnValue.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Foot_Numeric_OnValue.Location = New System.Drawing.Point(125, 112)
        Me.Foot_Numeric_OnValue.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.Foot_Numeric_OnValue.Name = "Foot_Numeric_OnValue"
        Me.Foot_Numeric_OnValue.Size = New System.Drawing.Size(57, 22)
        Me.Foot_Numeric_OnValue.TabIndex = 29
        Me.Foot_Numeric_OnValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Foot_GroupBox_Settings
        '
        Me.Foot_GroupBox_Settings.Controls.Add(Me.Foot_Numeric_NumBanked)
        Me.Foot_GroupBox_Settings.Controls.Add(Me.Foot_label_numBanked)
        Me.Foot_GroupBox_Settings.Controls.Add(Me.Foot_Numeric_NumStatic)
        Me.Foot_GroupBox_Settings.Controls.Add(Me.Foot_label_numStatic)
        Me.Foot_GroupBox_Settings.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Foot_GroupBox_Settings.Location = New System.Drawing.Point(544, 290)
        Me.Foot_GroupBox_Settings.Name = "Foot_GroupBox_Settings"
        Me.Foot_GroupBox_Settings.Size = New System.Drawing.Size(232, 99)
        Me.Foot_GroupBox_Settings.TabIndex = 15
        Me.Foot_GroupBox_Settings.TabStop = False
        Me.Foot_GroupBox_Settings.Text = "Settings"
        '
        'Foot_Numeric_NumBanked
        '
        Me.Foot_Numeric_NumBanked.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Foot_Numeric_NumBanked.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Foot_Numeric_NumBanked.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Foot_Numeric_NumBanked.ForeColor = System.Drawing.Color.Silver
        Me.Foot_Numeric_NumBanked.Location = New System.Drawing.Point(168, 58)
        Me.Foot_Numeric_NumBanked.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.Foot_Numeric_NumBanked.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Foot_Numeric_NumBanked.Name = "Foot_Numeric_NumBanked"
        Me.Foot_Numeric_NumBanked.Size = New System.Drawing.Size(57, 22)
        Me.Foot_Numeric_NumBanked.TabIndex = 13
        Me.Foot_Numeric_NumBanked.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Foot_Numeric_NumBanked.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Foot_label_numBanked
        '
        Me.Foot_label_numBanked.AutoSize = True
        Me.Foot_label_numBanked.Location = New System.Drawing.Point(6, 60)
        Me.Foot_label_numBanked.Name = "Foot_label_numBanked"
        Me.Foot_label_numBanked.Size = New System.Drawing.Size(152, 16)
        Me.Foot_label_numBanked.TabIndex = 14
        Me.Foot_label_numBanked.Text = "# of Banked Footswitchs"
        '
        'Foot_Numeric_NumStatic
        '
        Me.Foot_Numeric_NumStatic.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Foot_Numeric_NumStatic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Foot_Numeric_NumStatic.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Foot_Numeric_NumStatic.ForeColor = System.Drawing.Color.Silver
        Me.Foot_Numeric_NumStatic.Location = New System.Drawing.Point(168, 32)
        Me.Foot_Numeric_NumStatic.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.Foot_Numeric_NumStatic.Name = "Foot_Numeric_NumStatic"
        Me.Foot_Numeric_NumStatic.Size = New System.Drawing.Size(57, 22)
        Me.Foot_Numeric_NumStatic.TabIndex = 13
        Me.Foot_Numeric_NumStatic.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Foot_label_numStatic
        '
        Me.Foot_label_numStatic.AutoSize = True
        Me.Foot_label_numStatic.Location = New System.Drawing.Point(25, 34)
        Me.Foot_label_numStatic.Name = "Foot_label_numStatic"
        Me.Foot_label_numStatic.Size = New System.Drawing.Size(138, 16)
        Me.Foot_label_numStatic.TabIndex = 14
        Me.Foot_label_numStatic.Text = "# of Static Footswitchs"
        '
        'TabMasterCue
        '
        Me.TabMasterCue.BackColor = System.Drawing.Color.Black
        Me.TabMasterCue.Controls.Add(Me.Button_Cuelist_Down)
        Me.TabMasterCue.Controls.Add(Me.Button_Cuelist_Up)
        Me.TabMasterCue.Controls.Add(Me.Button_Cuelist_patchDown)
        Me.TabMasterCue.Controls.Add(Me.Button_Cuelist_patchUp)
        Me.TabMasterCue.Controls.Add(Me.Cue_GroupBox_PatchSelect)
        Me.TabMasterCue.Controls.Add(Me.Cue_Label_Name)
        Me.TabMasterCue.Controls.Add(Me.Cuelist_TextBox_Name)
        Me.TabMasterCue.Controls.Add(Me.Cue_ListBox)
        Me.TabMasterCue.Controls.Add(Me.Cuelist_ListBox)
        Me.TabMasterCue.Location = New System.Drawing.Point(4, 25)
        Me.TabMasterCue.Name = "TabMasterCue"
        Me.TabMasterCue.Size = New System.Drawing.Size(819, 445)
        Me.TabMasterCue.TabIndex = 10
        Me.TabMasterCue.Text = "Gig Control"
        '
        'Button_Cuelist_Down
        '
        Me.Button_Cuelist_Down.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button_Cuelist_Down.FlatAppearance.BorderSize = 0
        Me.Button_Cuelist_Down.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Cuelist_Down.Image = My.Resources.Resources.down1
        Me.Button_Cuelist_Down.Location = New System.Drawing.Point(52, 8)
        Me.Button_Cuelist_Down.Name = "Button_Cuelist_Down"
        Me.Button_Cuelist_Down.Size = New System.Drawing.Size(25, 26)
        Me.Button_Cuelist_Down.TabIndex = 63
        Me.Button_Cuelist_Down.Tag = "down"
        Me.Button_Cuelist_Down.UseVisualStyleBackColor = True
        '
        'Button_Cuelist_Up
        '
        Me.Button_Cuelist_Up.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button_Cuelist_Up.FlatAppearance.BorderSize = 0
        Me.Button_Cuelist_Up.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Cuelist_Up.Image = My.Resources.Resources.up1
        Me.Button_Cuelist_Up.Location = New System.Drawing.Point(21, 8)
        Me.Button_Cuelist_Up.Name = "Button_Cuelist_Up"
        Me.Button_Cuelist_Up.Size = New System.Drawing.Size(25, 26)
        Me.Button_Cuelist_Up.TabIndex = 62
        Me.Button_Cuelist_Up.Tag = "up"
        Me.Button_Cuelist_Up.UseVisualStyleBackColor = True
        '
        'Button_Cuelist_patchDown
        '
        Me.Button_Cuelist_patchDown.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button_Cuelist_patchDown.FlatAppearance.BorderSize = 0
        Me.Button_Cuelist_patchDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Cuelist_patchDown.Image = My.Resources.Resources.down1
        Me.Button_Cuelist_patchDown.Location = New System.Drawing.Point(266, 8)
        Me.Button_Cuelist_patchDown.Name = "Button_Cuelist_patchDown"
        Me.Button_Cuelist_patchDown.Size = New System.Drawing.Size(25, 26)
        Me.Button_Cuelist_patchDown.TabIndex = 61
        Me.Button_Cuelist_patchDown.Tag = "down"
        Me.Button_Cuelist_patchDown.UseVisualStyleBackColor = True
        '
        'Button_Cuelist_patchUp
        '
        Me.Button_Cuelist_patchUp.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button_Cuelist_patchUp.FlatAppearance.BorderSize = 0
        Me.Button_Cuelist_patchUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Cuelist_patchUp.Image = My.Resources.Resources.up1
        Me.Button_Cuelist_patchUp.Location = New System.Drawing.Point(235, 8)
        Me.Button_Cuelist_patchUp.Name = "Button_Cuelist_patchUp"
        Me.Button_Cuelist_patchUp.Size = New System.Drawing.Size(25, 26)
        Me.Button_Cuelist_patchUp.TabIndex = 60
        Me.Button_Cuelist_patchUp.Tag = "up"
        Me.Button_Cuelist_patchUp.UseVisualStyleBackColor = True
        '
        'Cue_GroupBox_PatchSelect
        '
        Me.Cue_GroupBox_PatchSelect.Controls.Add(Me.Cue_Combo_PatchSelect)
        Me.Cue_GroupBox_PatchSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cue_GroupBox_PatchSelect.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Cue_GroupBox_PatchSelect.Location = New System.Drawing.Point(450, 119)
        Me.Cue_GroupBox_PatchSelect.Name = "Cue_GroupBox_PatchSelect"
        Me.Cue_GroupBox_PatchSelect.Size = New System.Drawing.Size(224, 52)
        Me.Cue_GroupBox_PatchSelect.TabIndex = 20
        Me.Cue_GroupBox_PatchSelect.TabStop = False
        Me.Cue_GroupBox_PatchSelect.Text = "Patch Selection"
        '
        'Cue_Combo_PatchSelect
        '
        Me.Cue_Combo_PatchSelect.BackColor = System.Drawing.Color.Black
        Me.Cue_Combo_PatchSelect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cue_Combo_PatchSelect.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cue_Combo_PatchSelect.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Cue_Combo_PatchSelect.FormattingEnabled = True
        Me.Cue_Combo_PatchSelect.Location = New System.Drawing.Point(27, 19)
        Me.Cue_Combo_PatchSelect.Name = "Cue_Combo_PatchSelect"
        Me.Cue_Combo_PatchSelect.Size = New System.Drawing.Size(170, 24)
        Me.Cue_Combo_PatchSelect.TabIndex = 19
        '
        'Cue_Label_Name
        '
        Me.Cue_Label_Name.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cue_Label_Name.AutoSize = True
        Me.Cue_Label_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cue_Label_Name.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Cue_Label_Name.Location = New System.Drawing.Point(447, 34)
        Me.Cue_Label_Name.Name = "Cue_Label_Name"
        Me.Cue_Label_Name.Size = New System.Drawing.Size(95, 16)
        Me.Cue_Label_Name.TabIndex = 16
        Me.Cue_Label_Name.Text = "Cue List Name"
        '
        'Cuelist_TextBox_Name
        '
        Me.Cuelist_TextBox_Name.BackColor = System.Drawing.Color.Black
        Me.Cuelist_TextBox_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Cuelist_TextBox_Name.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Cuelist_TextBox_Name.Location = New System.Drawing.Point(450, 53)
        Me.Cuelist_TextBox_Name.Mask = "AAAAAAAAAAAAAAAA"
        Me.Cuelist_TextBox_Name.Name = "Cuelist_TextBox_Name"
        Me.Cuelist_TextBox_Name.Size = New System.Drawing.Size(170, 22)
        Me.Cuelist_TextBox_Name.TabIndex = 15
        '
        'Cue_ListBox
        '
        Me.Cue_ListBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Cue_ListBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Cue_ListBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Cue_ListBox.FormattingEnabled = True
        Me.Cue_ListBox.ItemHeight = 16
        Me.Cue_ListBox.Location = New System.Drawing.Point(218, 40)
        Me.Cue_ListBox.Name = "Cue_ListBox"
        Me.Cue_ListBox.Size = New System.Drawing.Size(205, 386)
        Me.Cue_ListBox.TabIndex = 13
        '
        'Cuelist_ListBox
        '
        Me.Cuelist_ListBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Cuelist_ListBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Cuelist_ListBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Cuelist_ListBox.FormattingEnabled = True
        Me.Cuelist_ListBox.ItemHeight = 16
        Me.Cuelist_ListBox.Location = New System.Drawing.Point(7, 40)
        Me.Cuelist_ListBox.Name = "Cuelist_ListBox"
        Me.Cuelist_ListBox.Size = New System.Drawing.Size(205, 386)
        Me.Cuelist_ListBox.TabIndex = 14
        '
        'TabDevice
        '
        Me.TabDevice.BackColor = System.Drawing.Color.Black
        Me.TabDevice.Controls.Add(Me.FlowLayoutPanel1)
        Me.TabDevice.Controls.Add(Me.Device_Panel)
        Me.TabDevice.Location = New System.Drawing.Point(4, 25)
        Me.TabDevice.Name = "TabDevice"
        Me.TabDevice.Padding = New System.Windows.Forms.Padding(3)
        Me.TabDevice.Size = New System.Drawing.Size(819, 445)
        Me.TabDevice.TabIndex = 1
        Me.TabDevice.Text = "MIDI Devices"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.Device_Button1)
        Me.FlowLayoutPanel1.Controls.Add(Me.Device_Button2)
        Me.FlowLayoutPanel1.Controls.Add(Me.Device_Button3)
        Me.FlowLayoutPanel1.Controls.Add(Me.Device_Button4)
        Me.FlowLayoutPanel1.Controls.Add(Me.Device_Button5)
        Me.FlowLayoutPanel1.Controls.Add(Me.Device_Button6)
        Me.FlowLayoutPanel1.Controls.Add(Me.Device_Button7)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(8, 99)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(96, 244)
        Me.FlowLayoutPanel1.TabIndex = 15
        '
        'Device_Button1
        '
        Me.Device_Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Device_Button1.Location = New System.Drawing.Point(3, 3)
        Me.Device_Button1.Name = "Device_Button1"
        Me.Device_Button1.Size = New System.Drawing.Size(87, 28)
        Me.Device_Button1.TabIndex = 0
        Me.Device_Button1.Tag = "0"
        Me.Device_Button1.Text = "Device 1"
        Me.Device_Button1.UseVisualStyleBackColor = True
        '
        'Device_Button2
        '
        Me.Device_Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Device_Button2.Location = New System.Drawing.Point(3, 37)
        Me.Device_Button2.Name = "Device_Button2"
        Me.Device_Button2.Size = New System.Drawing.Size(87, 28)
        Me.Device_Button2.TabIndex = 0
        Me.Device_Button2.Tag = "1"
        Me.Device_Button2.Text = "Device 2"
        Me.Device_Button2.UseVisualStyleBackColor = True
        '
        'Device_Button3
        '
        Me.Device_Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Device_Button3.Location = New System.Drawing.Point(3, 71)
        Me.Device_Button3.Name = "Device_Button3"
        Me.Device_Button3.Size = New System.Drawing.Size(87, 28)
        Me.Device_Button3.TabIndex = 0
        Me.Device_Button3.Tag = "2"
        Me.Device_Button3.Text = "Device 3"
        Me.Device_Button3.UseVisualStyleBackColor = True
        '
        'Device_Button4
        '
        Me.Device_Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Device_Button4.Location = New System.Drawing.Point(3, 105)
        Me.Device_Button4.Name = "Device_Button4"
        Me.Device_Button4.Size = New System.Drawing.Size(87, 28)
        Me.Device_Button4.TabIndex = 0
        Me.Device_Button4.Tag = "3"
        Me.Device_Button4.Text = "Device 4"
        Me.Device_Button4.UseVisualStyleBackColor = True
        '
        'Device_Button5
        '
        Me.Device_Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Device_Button5.Location = New System.Drawing.Point(3, 139)
        Me.Device_Button5.Name = "Device_Button5"
        Me.Device_Button5.Size = New System.Drawing.Size(87, 28)
        Me.Device_Button5.TabIndex = 0
        Me.Device_Button5.Tag = "4"
        Me.Device_Button5.Text = "Device 5"
        Me.Device_Button5.UseVisualStyleBackColor = True
        '
        'Device_Button6
        '
        Me.Device_Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Device_Button6.Location = New System.Drawing.Point(3, 173)
        Me.Device_Button6.Name = "Device_Button6"
        Me.Device_Button6.Size = New System.Drawing.Size(87, 28)
        Me.Device_Button6.TabIndex = 0
        Me.Device_Button6.Tag = "5"
        Me.Device_Button6.Text = "Device 6"
        Me.Device_Button6.UseVisualStyleBackColor = True
        '
        'Device_Button7
        '
        Me.Device_Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Device_Button7.Location = New System.Drawing.Point(3, 207)
        Me.Device_Button7.Name = "Device_Button7"
        Me.Device_Button7.Size = New System.Drawing.Size(87, 28)
        Me.Device_Button7.TabIndex = 0
        Me.Device_Button7.Tag = "6"
        Me.Device_Button7.Text = "Device 7"
        Me.Device_Button7.UseVisualStyleBackColor = True
        '
        'Device_Panel
        '
        Me.Device_Panel.BackColor = System.Drawing.Color.Black
        Me.Device_Panel.Controls.Add(Me.Device_TabControl)
        Me.Device_Panel.Location = New System.Drawing.Point(12, 6)
        Me.Device_Panel.Name = "Device_Panel"
        Me.Device_Panel.Size = New System.Drawing.Size(811, 443)
        Me.Device_Panel.TabIndex = 0
        '
        'Device_TabControl
        '
        Me.Device_TabControl.Controls.Add(Me.DeviceSettings_Tab)
        Me.Device_TabControl.Controls.Add(Me.Program_Tab)
        Me.Device_TabControl.Controls.Add(Me.Control_Tab)
        Me.Device_TabControl.Controls.Add(Me.ValueMap_Tab)
        Me.Device_TabControl.Location = New System.Drawing.Point(94, 3)
        Me.Device_TabControl.Name = "Device_TabControl"
        Me.Device_TabControl.SelectedIndex = 0
        Me.Device_TabControl.Size = New System.Drawing.Size(707, 430)
        Me.Device_TabControl.TabIndex = 1
        '
        'DeviceSettings_Tab
        '
        Me.DeviceSettings_Tab.BackColor = System.Drawing.Color.Black
        Me.DeviceSettings_Tab.Controls.Add(Me.Device_Button_Save)
        Me.DeviceSettings_Tab.Controls.Add(Me.Device_Box_Channel)
        Me.DeviceSettings_Tab.Controls.Add(Me.Device_Button_Load)
        Me.DeviceSettings_Tab.Controls.Add(Me.Device_TextBox_Title)
        Me.DeviceSettings_Tab.Controls.Add(Me.Device_Label_Channel)
        Me.DeviceSettings_Tab.Controls.Add(Me.Device_Label_Name)
        Me.DeviceSettings_Tab.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeviceSettings_Tab.Location = New System.Drawing.Point(4, 25)
        Me.DeviceSettings_Tab.Name = "DeviceSettings_Tab"
        Me.DeviceSettings_Tab.Padding = New System.Windows.Forms.Padding(3)
        Me.DeviceSettings_Tab.Size = New System.Drawing.Size(699, 401)
        Me.DeviceSettings_Tab.TabIndex = 3
        Me.DeviceSettings_Tab.Text = "Settings"
        '
        'Device_Button_Save
        '
        Me.Device_Button_Save.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Device_Button_Save.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Device_Button_Save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Device_Button_Save.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Device_Button_Save.Location = New System.Drawing.Point(415, 65)
        Me.Device_Button_Save.Name = "Device_Button_Save"
        Me.Device_Button_Save.Size = New System.Drawing.Size(75, 26)
        Me.Device_Button_Save.TabIndex = 15
        Me.Device_Button_Save.Text = "Save"
        Me.Device_Button_Save.UseVisualStyleBackColor = True
        '
        'Device_Box_Channel
        '
        Me.Device_Box_Channel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Device_Box_Channel.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Device_Box_Channel.ForeColor = System.Drawing.Color.White
        Me.Device_Box_Channel.Location = New System.Drawing.Point(335, 50)
        Me.Device_Box_Channel.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.Device_Box_Channel.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Device_Box_Channel.Name = "Device_Box_Channel"
        Me.Device_Box_Channel.Size = New System.Drawing.Size(54, 31)
        Me.Device_Box_Channel.TabIndex = 3
        Me.Device_Box_Channel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Device_Box_Channel.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Device_Button_Load
        '
        Me.Device_Button_Load.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Device_Button_Load.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Device_Button_Load.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Device_Button_Load.Location = New System.Drawing.Point(415, 33)
        Me.Device_Button_Load.Name = "Device_Button_Load"
        Me.Device_Button_Load.Size = New System.Drawing.Size(75, 26)
        Me.Device_Button_Load.TabIndex = 14
        Me.Device_Button_Load.Text = "Load"
        Me.Device_Button_Load.UseVisualStyleBackColor = True
        '
        'Device_TextBox_Title
        '
        Me.Device_TextBox_Title.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Device_TextBox_Title.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Device_TextBox_Title.Font = New System.Drawing.Font("Courier New", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Device_TextBox_Title.ForeColor = System.Drawing.Color.White
        Me.Device_TextBox_Title.Location = New System.Drawing.Point(63, 50)
        Me.Device_TextBox_Title.Mask = "AAAAAAAAAAAAAAAA"
        Me.Device_TextBox_Title.Name = "Device_TextBox_Title"
        Me.Device_TextBox_Title.Size = New System.Drawing.Size(252, 31)
        Me.Device_TextBox_Title.TabIndex = 2
        '
        'Device_Label_Channel
        '
        Me.Device_Label_Channel.AutoSize = True
        Me.Device_Label_Channel.Location = New System.Drawing.Point(332, 28)
        Me.Device_Label_Channel.Name = "Device_Label_Channel"
        Me.Device_Label_Channel.Size = New System.Drawing.Size(57, 16)
        Me.Device_Label_Channel.TabIndex = 13
        Me.Device_Label_Channel.Text = "Channel"
        Me.Device_Label_Channel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Device_Label_Name
        '
        Me.Device_Label_Name.AutoSize = True
        Me.Device_Label_Name.Location = New System.Drawing.Point(60, 28)
        Me.Device_Label_Name.Name = "Device_Label_Name"
        Me.Device_Label_Name.Size = New System.Drawing.Size(91, 16)
        Me.Device_Label_Name.TabIndex = 13
        Me.Device_Label_Name.Text = "Device Name"
        Me.Device_Label_Name.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Program_Tab
        '
        Me.Program_Tab.BackColor = System.Drawing.Color.Black
        Me.Program_Tab.Controls.Add(Me.Label18)
        Me.Program_Tab.Controls.Add(Me.PC_Patch_CheckBox_MoveSettingsAswell)
        Me.Program_Tab.Controls.Add(Me.PC_Foot_CheckBox_MoveSettingsAswell)
        Me.Program_Tab.Controls.Add(Me.Button_Progchange_Down)
        Me.Program_Tab.Controls.Add(Me.Button_Progchange_Up)
        Me.Program_Tab.Controls.Add(Me.Device_GroupBox_PC)
        Me.Program_Tab.Controls.Add(Me.Device_ListBox_PC)
        Me.Program_Tab.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Program_Tab.Location = New System.Drawing.Point(4, 25)
        Me.Program_Tab.Name = "Program_Tab"
        Me.Program_Tab.Padding = New System.Windows.Forms.Padding(3)
        Me.Program_Tab.Size = New System.Drawing.Size(699, 401)
        Me.Program_Tab.TabIndex = 0
        Me.Program_Tab.Text = "Program Changes"
        '
        'PC_Patch_CheckBox_MoveSettingsAswell
        '
        Me.PC_Patch_CheckBox_MoveSettingsAswell.AutoSize = True
        Me.PC_Patch_CheckBox_MoveSettingsAswell.Checked = True
        Me.PC_Patch_CheckBox_MoveSettingsAswell.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PC_Patch_CheckBox_MoveSettingsAswell.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PC_Patch_CheckBox_MoveSettingsAswell.Location = New System.Drawing.Point(180, 13)
        Me.PC_Patch_CheckBox_MoveSettingsAswell.Name = "PC_Patch_CheckBox_MoveSettingsAswell"
        Me.PC_Patch_CheckBox_MoveSettingsAswell.Size = New System.Drawing.Size(54, 17)
        Me.PC_Patch_CheckBox_MoveSettingsAswell.TabIndex = 64
        Me.PC_Patch_CheckBox_MoveSettingsAswell.Text = "Patch"
        Me.PC_Patch_CheckBox_MoveSettingsAswell.UseVisualStyleBackColor = True
        '
        'PC_Foot_CheckBox_MoveSettingsAswell
        '
        Me.PC_Foot_CheckBox_MoveSettingsAswell.AutoSize = True
        Me.PC_Foot_CheckBox_MoveSettingsAswell.Checked = True
        Me.PC_Foot_CheckBox_MoveSettingsAswell.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PC_Foot_CheckBox_MoveSettingsAswell.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PC_Foot_CheckBox_MoveSettingsAswell.Location = New System.Drawing.Point(101, 13)
        Me.PC_Foot_CheckBox_MoveSettingsAswell.Name = "PC_Foot_CheckBox_MoveSettingsAswell"
        Me.PC_Foot_CheckBox_MoveSettingsAswell.Size = New System.Drawing.Size(77, 17)
        Me.PC_Foot_CheckBox_MoveSettingsAswell.TabIndex = 60
        Me.PC_Foot_CheckBox_MoveSettingsAswell.Text = "Footswitch"
        Me.PC_Foot_CheckBox_MoveSettingsAswell.UseVisualStyleBackColor = True
        '
        'Button_Progchange_Down
        '
        Me.Button_Progchange_Down.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button_Progchange_Down.FlatAppearance.BorderSize = 0
        Me.Button_Progchange_Down.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Progchange_Down.Image = My.Resources.Resources.down1
        Me.Button_Progchange_Down.Location = New System.Drawing.Point(47, 7)
        Me.Button_Progchange_Down.Name = "Button_Progchange_Down"
        Me.Button_Progchange_Down.Size = New System.Drawing.Size(25, 26)
        Me.Button_Progchange_Down.TabIndex = 59
        Me.Button_Progchange_Down.Tag = "down"
        Me.Button_Progchange_Down.UseVisualStyleBackColor = True
        '
        'Button_Progchange_Up
        '
        Me.Button_Progchange_Up.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button_Progchange_Up.FlatAppearance.BorderSize = 0
        Me.Button_Progchange_Up.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Progchange_Up.Image = My.Resources.Resources.up1
        Me.Button_Progchange_Up.Location = New System.Drawing.Point(16, 7)
        Me.Button_Progchange_Up.Name = "Button_Progchange_Up"
        Me.Button_Progchange_Up.Size = New System.Drawing.Size(25, 26)
        Me.Button_Progchange_Up.TabIndex = 58
        Me.Button_Progchange_Up.Tag = "up"
        Me.Button_Progchange_Up.UseVisualStyleBackColor = True
        '
        'Device_GroupBox_PC
        '
        Me.Device_GroupBox_PC.Controls.Add(Me.Decive_Label_PCName)
        Me.Device_GroupBox_PC.Controls.Add(Me.Device_Box_PC_Name)
        Me.Device_GroupBox_PC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Device_GroupBox_PC.Location = New System.Drawing.Point(222, 102)
        Me.Device_GroupBox_PC.Name = "Device_GroupBox_PC"
        Me.Device_GroupBox_PC.Size = New System.Drawing.Size(239, 59)
        Me.Device_GroupBox_PC.TabIndex = 4
        Me.Device_GroupBox_PC.TabStop = False
        Me.Device_GroupBox_PC.Text = "Program Editor"
        '
        'Decive_Label_PCName
        '
        Me.Decive_Label_PCName.AutoSize = True
        Me.Decive_Label_PCName.Location = New System.Drawing.Point(17, 24)
        Me.Decive_Label_PCName.Name = "Decive_Label_PCName"
        Me.Decive_Label_PCName.Size = New System.Drawing.Size(45, 16)
        Me.Decive_Label_PCName.TabIndex = 8
        Me.Decive_Label_PCName.Text = "Name"
        Me.Decive_Label_PCName.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Device_Box_PC_Name
        '
        Me.Device_Box_PC_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Device_Box_PC_Name.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Device_Box_PC_Name.Location = New System.Drawing.Point(71, 21)
        Me.Device_Box_PC_Name.Mask = "AAAAAAAAAAAAAAAA"
        Me.Device_Box_PC_Name.Name = "Device_Box_PC_Name"
        Me.Device_Box_PC_Name.Size = New System.Drawing.Size(134, 22)
        Me.Device_Box_PC_Name.TabIndex = 2
        '
        'Device_ListBox_PC
        '
        Me.Device_ListBox_PC.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Device_ListBox_PC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Device_ListBox_PC.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Device_ListBox_PC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Device_ListBox_PC.FormattingEnabled = True
        Me.Device_ListBox_PC.ItemHeight = 16
        Me.Device_ListBox_PC.Location = New System.Drawing.Point(6, 39)
        Me.Device_ListBox_PC.Name = "Device_ListBox_PC"
        Me.Device_ListBox_PC.Size = New System.Drawing.Size(210, 354)
        Me.Device_ListBox_PC.TabIndex = 0
        '
        'Control_Tab
        '
        Me.Control_Tab.BackColor = System.Drawing.Color.Black
        Me.Control_Tab.Controls.Add(Me.Label17)
        Me.Control_Tab.Controls.Add(Me.CC_Patch_CheckBox_MoveSettingsAswell)
        Me.Control_Tab.Controls.Add(Me.CC_Pedal_CheckBox_MoveSettingsAswell)
        Me.Control_Tab.Controls.Add(Me.CC_Foot_CheckBox_MoveSettingsAswell)
        Me.Control_Tab.Controls.Add(Me.Button_Control_Down)
        Me.Control_Tab.Controls.Add(Me.Button_Control_Up)
        Me.Control_Tab.Controls.Add(Me.GroupBox1)
        Me.Control_Tab.Controls.Add(Me.Device_ListBox_CC)
        Me.Control_Tab.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Control_Tab.Location = New System.Drawing.Point(4, 25)
        Me.Control_Tab.Name = "Control_Tab"
        Me.Control_Tab.Padding = New System.Windows.Forms.Padding(3)
        Me.Control_Tab.Size = New System.Drawing.Size(699, 401)
        Me.Control_Tab.TabIndex = 1
        Me.Control_Tab.Text = "Control Changes"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(342, 14)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(320, 13)
        Me.Label17.TabIndex = 64
        Me.Label17.Text = "Checked items will automatically be adjusted (settings follow move)"
        '
        'CC_Patch_CheckBox_MoveSettingsAswell
        '
        Me.CC_Patch_CheckBox_MoveSettingsAswell.AutoSize = True
        Me.CC_Patch_CheckBox_MoveSettingsAswell.Checked = True
        Me.CC_Patch_CheckBox_MoveSettingsAswell.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CC_Patch_CheckBox_MoveSettingsAswell.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CC_Patch_CheckBox_MoveSettingsAswell.Location = New System.Drawing.Point(180, 13)
        Me.CC_Patch_CheckBox_MoveSettingsAswell.Name = "CC_Patch_CheckBox_MoveSettingsAswell"
        Me.CC_Patch_CheckBox_MoveSettingsAswell.Size = New System.Drawing.Size(54, 17)
        Me.CC_Patch_CheckBox_MoveSettingsAswell.TabIndex = 63
        Me.CC_Patch_CheckBox_MoveSettingsAswell.Text = "Patch"
        Me.CC_Patch_CheckBox_MoveSettingsAswell.UseVisualStyleBackColor = True
        '
        'CC_Pedal_CheckBox_MoveSettingsAswell
        '
        Me.CC_Pedal_CheckBox_MoveSettingsAswell.AutoSize = True
        Me.CC_Pedal_CheckBox_MoveSettingsAswell.Checked = True
        Me.CC_Pedal_CheckBox_MoveSettingsAswell.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CC_Pedal_CheckBox_MoveSettingsAswell.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CC_Pedal_CheckBox_MoveSettingsAswell.Location = New System.Drawing.Point(254, 13)
        Me.CC_Pedal_CheckBox_MoveSettingsAswell.Name = "CC_Pedal_CheckBox_MoveSettingsAswell"
        Me.CC_Pedal_CheckBox_MoveSettingsAswell.Size = New System.Drawing.Size(53, 17)
        Me.CC_Pedal_CheckBox_MoveSettingsAswell.TabIndex = 62
        Me.CC_Pedal_CheckBox_MoveSettingsAswell.Text = "Pedal"
        Me.CC_Pedal_CheckBox_MoveSettingsAswell.UseVisualStyleBackColor = True
        '
        'CC_Foot_CheckBox_MoveSettingsAswell
        '
        Me.CC_Foot_CheckBox_MoveSettingsAswell.AutoSize = True
        Me.CC_Foot_CheckBox_MoveSettingsAswell.Checked = True
        Me.CC_Foot_CheckBox_MoveSettingsAswell.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CC_Foot_CheckBox_MoveSettingsAswell.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CC_Foot_CheckBox_MoveSettingsAswell.Location = New System.Drawing.Point(101, 13)
        Me.CC_Foot_CheckBox_MoveSettingsAswell.Name = "CC_Foot_CheckBox_MoveSettingsAswell"
        Me.CC_Foot_CheckBox_MoveSettingsAswell.Size = New System.Drawing.Size(77, 17)
        Me.CC_Foot_CheckBox_MoveSettingsAswell.TabIndex = 61
        Me.CC_Foot_CheckBox_MoveSettingsAswell.Text = "Footswitch"
        Me.CC_Foot_CheckBox_MoveSettingsAswell.UseVisualStyleBackColor = True
        '
        'Button_Control_Down
        '
        Me.Button_Control_Down.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button_Control_Down.FlatAppearance.BorderSize = 0
        Me.Button_Control_Down.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Control_Down.Image = My.Resources.Resources.down1
        Me.Button_Control_Down.Location = New System.Drawing.Point(47, 7)
        Me.Button_Control_Down.Name = "Button_Control_Down"
        Me.Button_Control_Down.Size = New System.Drawing.Size(25, 26)
        Me.Button_Control_Down.TabIndex = 59
        Me.Button_Control_Down.Tag = "down"
        Me.Button_Control_Down.UseVisualStyleBackColor = True
        '
        'Button_Control_Up
        '
        Me.Button_Control_Up.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button_Control_Up.FlatAppearance.BorderSize = 0
        Me.Button_Control_Up.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Control_Up.Image = My.Resources.Resources.up1
        Me.Button_Control_Up.Location = New System.Drawing.Point(16, 7)
        Me.Button_Control_Up.Name = "Button_Control_Up"
        Me.Button_Control_Up.Size = New System.Drawing.Size(25, 26)
        Me.Button_Control_Up.TabIndex = 58
        Me.Button_Control_Up.Tag = "up"
        Me.Button_Control_Up.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Device_Combo_Handler)
        Me.GroupBox1.Controls.Add(Me.Device_Label_handlerCC)
        Me.GroupBox1.Controls.Add(Me.Device_Box_CC_Name)
        Me.GroupBox1.Controls.Add(Me.Device_Label_CCname)
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(222, 100)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(241, 85)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Control Editor"
        '
        'Device_Combo_Handler
        '
        Me.Device_Combo_Handler.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Device_Combo_Handler.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Device_Combo_Handler.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Device_Combo_Handler.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Device_Combo_Handler.FormattingEnabled = True
        Me.Device_Combo_Handler.Items.AddRange(New Object() {"On/Off Only", "Tap Tempo", "Meter Only", "Meter with Off", "Meter with On/Off", "Pan Meter", "Numeric Value", "Use Map 1", "Use Map 2", "Use Map 3", "Use Map 4", "Use Map 5", "Use Map 6", "Use Map 7", "Use Map 8", "Use Map 9", "Use Map 10"})
        Me.Device_Combo_Handler.Location = New System.Drawing.Point(67, 49)
        Me.Device_Combo_Handler.Name = "Device_Combo_Handler"
        Me.Device_Combo_Handler.Size = New System.Drawing.Size(148, 24)
        Me.Device_Combo_Handler.TabIndex = 6
        '
        'Device_Label_handlerCC
        '
        Me.Device_Label_handlerCC.AutoSize = True
        Me.Device_Label_handlerCC.Location = New System.Drawing.Point(8, 49)
        Me.Device_Label_handlerCC.Name = "Device_Label_handlerCC"
        Me.Device_Label_handlerCC.Size = New System.Drawing.Size(56, 16)
        Me.Device_Label_handlerCC.TabIndex = 7
        Me.Device_Label_handlerCC.Text = "Handler"
        Me.Device_Label_handlerCC.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Device_Box_CC_Name
        '
        Me.Device_Box_CC_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Device_Box_CC_Name.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Device_Box_CC_Name.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Device_Box_CC_Name.Location = New System.Drawing.Point(68, 23)
        Me.Device_Box_CC_Name.Mask = "AAAAAAAAAAAAAAAA"
        Me.Device_Box_CC_Name.Name = "Device_Box_CC_Name"
        Me.Device_Box_CC_Name.Size = New System.Drawing.Size(148, 22)
        Me.Device_Box_CC_Name.TabIndex = 5
        '
        'Device_Label_CCname
        '
        Me.Device_Label_CCname.AutoSize = True
        Me.Device_Label_CCname.Location = New System.Drawing.Point(17, 23)
        Me.Device_Label_CCname.Name = "Device_Label_CCname"
        Me.Device_Label_CCname.Size = New System.Drawing.Size(45, 16)
        Me.Device_Label_CCname.TabIndex = 7
        Me.Device_Label_CCname.Text = "Name"
        Me.Device_Label_CCname.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Device_ListBox_CC
        '
        Me.Device_ListBox_CC.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Device_ListBox_CC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Device_ListBox_CC.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Device_ListBox_CC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Device_ListBox_CC.FormattingEnabled = True
        Me.Device_ListBox_CC.ItemHeight = 16
        Me.Device_ListBox_CC.Location = New System.Drawing.Point(6, 39)
        Me.Device_ListBox_CC.Name = "Device_ListBox_CC"
        Me.Device_ListBox_CC.Size = New System.Drawing.Size(210, 354)
        Me.Device_ListBox_CC.TabIndex = 4
        '
        'ValueMap_Tab
        '
        Me.ValueMap_Tab.BackColor = System.Drawing.Color.Black
        Me.ValueMap_Tab.Controls.Add(Me.Button_Valuemap_Down)
        Me.ValueMap_Tab.Controls.Add(Me.Button_Valuemap_Up)
        Me.ValueMap_Tab.Controls.Add(Me.Device_GroupBox_VMEdit)
        Me.ValueMap_Tab.Controls.Add(Me.FlowLayoutPanel2)
        Me.ValueMap_Tab.Controls.Add(Me.Device_Box_VM_numentries)
        Me.ValueMap_Tab.Controls.Add(Me.Device_Label_VM_numentries)
        Me.ValueMap_Tab.Controls.Add(Me.Device_ListBox_VM)
        Me.ValueMap_Tab.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValueMap_Tab.Location = New System.Drawing.Point(4, 25)
        Me.ValueMap_Tab.Name = "ValueMap_Tab"
        Me.ValueMap_Tab.Size = New System.Drawing.Size(699, 401)
        Me.ValueMap_Tab.TabIndex = 2
        Me.ValueMap_Tab.Text = "Value Maps"
        '
        'Button_Valuemap_Down
        '
        Me.Button_Valuemap_Down.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button_Valuemap_Down.FlatAppearance.BorderSize = 0
        Me.Button_Valuemap_Down.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Valuemap_Down.Image = My.Resources.Resources.down1
        Me.Button_Valuemap_Down.Location = New System.Drawing.Point(47, 7)
        Me.Button_Valuemap_Down.Name = "Button_Valuemap_Down"
        Me.Button_Valuemap_Down.Size = New System.Drawing.Size(25, 26)
        Me.Button_Valuemap_Down.TabIndex = 59
        Me.Button_Valuemap_Down.Tag = "down"
        Me.Button_Valuemap_Down.UseVisualStyleBackColor = True
        '
        'Button_Valuemap_Up
        '
        Me.Button_Valuemap_Up.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button_Valuemap_Up.FlatAppearance.BorderSize = 0
        Me.Button_Valuemap_Up.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Valuemap_Up.Image = My.Resources.Resources.up1
        Me.Button_Valuemap_Up.Location = New System.Drawing.Point(16, 7)
        Me.Button_Valuemap_Up.Name = "Button_Valuemap_Up"
        Me.Button_Valuemap_Up.Size = New System.Drawing.Size(25, 26)
        Me.Button_Valuemap_Up.TabIndex = 58
        Me.Button_Valuemap_Up.Tag = "up"
        Me.Button_Valuemap_Up.UseVisualStyleBackColor = True
        '
        'Device_GroupBox_VMEdit
        '
        Me.Device_GroupBox_VMEdit.Controls.Add(Me.Device_Box_VM_Name)
        Me.Device_GroupBox_VMEdit.Controls.Add(Me.Device_Label_VMname)
        Me.Device_GroupBox_VMEdit.Controls.Add(Me.Device_Label_VMvalue)
        Me.Device_GroupBox_VMEdit.Controls.Add(Me.Device_Box_VMValue)
        Me.Device_GroupBox_VMEdit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Device_GroupBox_VMEdit.Location = New System.Drawing.Point(294, 147)
        Me.Device_GroupBox_VMEdit.Name = "Device_GroupBox_VMEdit"
        Me.Device_GroupBox_VMEdit.Size = New System.Drawing.Size(251, 85)
        Me.Device_GroupBox_VMEdit.TabIndex = 17
        Me.Device_GroupBox_VMEdit.TabStop = False
        Me.Device_GroupBox_VMEdit.Text = "Map Entry Editor"
        '
        'Device_Box_VM_Name
        '
        Me.Device_Box_VM_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Device_Box_VM_Name.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Device_Box_VM_Name.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Device_Box_VM_Name.Location = New System.Drawing.Point(58, 23)
        Me.Device_Box_VM_Name.Mask = "AAAAAAAAAAAAAAAA"
        Me.Device_Box_VM_Name.Name = "Device_Box_VM_Name"
        Me.Device_Box_VM_Name.Size = New System.Drawing.Size(155, 22)
        Me.Device_Box_VM_Name.TabIndex = 9
        '
        'Device_Label_VMname
        '
        Me.Device_Label_VMname.AutoSize = True
        Me.Device_Label_VMname.Location = New System.Drawing.Point(17, 23)
        Me.Device_Label_VMname.Name = "Device_Label_VMname"
        Me.Device_Label_VMname.Size = New System.Drawing.Size(41, 16)
        Me.Device_Label_VMname.TabIndex = 12
        Me.Device_Label_VMname.Text = "Word"
        Me.Device_Label_VMname.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Device_Label_VMvalue
        '
        Me.Device_Label_VMvalue.AutoSize = True
        Me.Device_Label_VMvalue.Location = New System.Drawing.Point(17, 49)
        Me.Device_Label_VMvalue.Name = "Device_Label_VMvalue"
        Me.Device_Label_VMvalue.Size = New System.Drawing.Size(43, 16)
        Me.Device_Label_VMvalue.TabIndex = 11
        Me.Device_Label_VMvalue.Text = "Value"
        Me.Device_Label_VMvalue.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Device_Box_VMValue
        '
        Me.Device_Box_VMValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Device_Box_VMValue.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Device_Box_VMValue.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Device_Box_VMValue.Location = New System.Drawing.Point(58, 49)
        Me.Device_Box_VMValue.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.Device_Box_VMValue.Name = "Device_Box_VMValue"
        Me.Device_Box_VMValue.Size = New System.Drawing.Size(155, 22)
        Me.Device_Box_VMValue.TabIndex = 13
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.Controls.Add(Me.Map_Button1)
        Me.FlowLayoutPanel2.Controls.Add(Me.Map_Button2)
        Me.FlowLayoutPanel2.Controls.Add(Me.Map_Button3)
        Me.FlowLayoutPanel2.Controls.Add(Me.Map_Button4)
        Me.FlowLayoutPanel2.Controls.Add(Me.Map_Button5)
        Me.FlowLayoutPanel2.Controls.Add(Me.Map_Button6)
        Me.FlowLayoutPanel2.Controls.Add(Me.Map_Button7)
        Me.FlowLayoutPanel2.Controls.Add(Me.Map_Button8)
        Me.FlowLayoutPanel2.Controls.Add(Me.Map_Button9)
        Me.FlowLayoutPanel2.Controls.Add(Me.Map_Button10)
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(273, 13)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(364, 69)
        Me.FlowLayoutPanel2.TabIndex = 15
        '
        'Map_Button1
        '
        Me.Map_Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Map_Button1.Location = New System.Drawing.Point(3, 3)
        Me.Map_Button1.Name = "Map_Button1"
        Me.Map_Button1.Size = New System.Drawing.Size(64, 23)
        Me.Map_Button1.TabIndex = 0
        Me.Map_Button1.Tag = "0"
        Me.Map_Button1.Text = "Map 1"
        Me.Map_Button1.UseVisualStyleBackColor = True
        '
        'Map_Button2
        '
        Me.Map_Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Map_Button2.Location = New System.Drawing.Point(73, 3)
        Me.Map_Button2.Name = "Map_Button2"
        Me.Map_Button2.Size = New System.Drawing.Size(64, 23)
        Me.Map_Button2.TabIndex = 0
        Me.Map_Button2.Tag = "1"
        Me.Map_Button2.Text = "Map 2"
        Me.Map_Button2.UseVisualStyleBackColor = True
        '
        'Map_Button3
        '
        Me.Map_Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Map_Button3.Location = New System.Drawing.Point(143, 3)
        Me.Map_Button3.Name = "Map_Button3"
        Me.Map_Button3.Size = New System.Drawing.Size(64, 23)
        Me.Map_Button3.TabIndex = 0
        Me.Map_Button3.Tag = "2"
        Me.Map_Button3.Text = "Map 3"
        Me.Map_Button3.UseVisualStyleBackColor = True
        '
        'Map_Button4
        '
        Me.Map_Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Map_Button4.Location = New System.Drawing.Point(213, 3)
        Me.Map_Button4.Name = "Map_Button4"
        Me.Map_Button4.Size = New System.Drawing.Size(64, 23)
        Me.Map_Button4.TabIndex = 0
        Me.Map_Button4.Tag = "3"
        Me.Map_Button4.Text = "Map 4"
        Me.Map_Button4.UseVisualStyleBackColor = True
        '
        'Map_Button5
        '
        Me.Map_Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Map_Button5.Location = New System.Drawing.Point(283, 3)
        Me.Map_Button5.Name = "Map_Button5"
        Me.Map_Button5.Size = New System.Drawing.Size(64, 23)
        Me.Map_Button5.TabIndex = 0
        Me.Map_Button5.Tag = "4"
        Me.Map_Button5.Text = "Map 5"
        Me.Map_Button5.UseVisualStyleBackColor = True
        '
        'Map_Button6
        '
        Me.Map_Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Map_Button6.Location = New System.Drawing.Point(3, 32)
        Me.Map_Button6.Name = "Map_Button6"
        Me.Map_Button6.Size = New System.Drawing.Size(64, 23)
        Me.Map_Button6.TabIndex = 0
        Me.Map_Button6.Tag = "5"
        Me.Map_Button6.Text = "Map 6"
        Me.Map_Button6.UseVisualStyleBackColor = True
        '
        'Map_Button7
        '
        Me.Map_Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Map_Button7.Location = New System.Drawing.Point(73, 32)
        Me.Map_Button7.Name = "Map_Button7"
        Me.Map_Button7.Size = New System.Drawing.Size(64, 23)
        Me.Map_Button7.TabIndex = 0
        Me.Map_Button7.Tag = "6"
        Me.Map_Button7.Text = "Map 7"
        Me.Map_Button7.UseVisualStyleBackColor = True
        '
        'Map_Button8
        '
        Me.Map_Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Map_Button8.Location = New System.Drawing.Point(143, 32)
        Me.Map_Button8.Name = "Map_Button8"
        Me.Map_Button8.Size = New System.Drawing.Size(64, 23)
        Me.Map_Button8.TabIndex = 0
        Me.Map_Button8.Tag = "7"
        Me.Map_Button8.Text = "Map 8"
        Me.Map_Button8.UseVisualStyleBackColor = True
        '
        'Map_Button9
        '
        Me.Map_Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Map_Button9.Location = New System.Drawing.Point(213, 32)
        Me.Map_Button9.Name = "Map_Button9"
        Me.Map_Button9.Size = New System.Drawing.Size(64, 23)
        Me.Map_Button9.TabIndex = 0
        Me.Map_Button9.Tag = "8"
        Me.Map_Button9.Text = "Map 9"
        Me.Map_Button9.UseVisualStyleBackColor = True
        '
        'Map_Button10
        '
        Me.Map_Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Map_Button10.Location = New System.Drawing.Point(283, 32)
        Me.Map_Button10.Name = "Map_Button10"
        Me.Map_Button10.Size = New System.Drawing.Size(64, 23)
        Me.Map_Button10.TabIndex = 0
        Me.Map_Button10.Tag = "9"
        Me.Map_Button10.Text = "Map 10"
        Me.Map_Button10.UseVisualStyleBackColor = True
        '
        'Device_Box_VM_numentries
        '
        Me.Device_Box_VM_numentries.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Device_Box_VM_numentries.ForeColor = System.Drawing.Color.White
        Me.Device_Box_VM_numentries.Location = New System.Drawing.Point(393, 105)
        Me.Device_Box_VM_numentries.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.Device_Box_VM_numentries.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Device_Box_VM_numentries.Name = "Device_Box_VM_numentries"
        Me.Device_Box_VM_numentries.Size = New System.Drawing.Size(66, 22)
        Me.Device_Box_VM_numentries.TabIndex = 13
        Me.Device_Box_VM_numentries.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Device_Box_VM_numentries.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Device_Label_VM_numentries
        '
        Me.Device_Label_VM_numentries.AutoSize = True
        Me.Device_Label_VM_numentries.Location = New System.Drawing.Point(372, 86)
        Me.Device_Label_VM_numentries.Name = "Device_Label_VM_numentries"
        Me.Device_Label_VM_numentries.Size = New System.Drawing.Size(114, 16)
        Me.Device_Label_VM_numentries.TabIndex = 11
        Me.Device_Label_VM_numentries.Text = "Number of Entries"
        Me.Device_Label_VM_numentries.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Device_ListBox_VM
        '
        Me.Device_ListBox_VM.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Device_ListBox_VM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Device_ListBox_VM.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Device_ListBox_VM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Device_ListBox_VM.FormattingEnabled = True
        Me.Device_ListBox_VM.ItemHeight = 16
        Me.Device_ListBox_VM.Location = New System.Drawing.Point(6, 39)
        Me.Device_ListBox_VM.Name = "Device_ListBox_VM"
        Me.Device_ListBox_VM.Size = New System.Drawing.Size(199, 354)
        Me.Device_ListBox_VM.TabIndex = 8
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "rbs"
        Me.OpenFileDialog1.Filter = "Bankstick File|*.rbs|Sysex File|*.syx"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Program Change", "On/Off Only", "Tap Tempo", "Meter Only", "Meter with Off", "Meter with On/Off", "Pan Meter", "Numeric Value", "Use Map 1", "Use Map 2", "Use Map 3", "Use Map 4", "Use Map 5", "Use Map 6", "Use Map 7", "Use Map 8", "Use Map 9", "Use Map 10"})
        Me.ComboBox1.Location = New System.Drawing.Point(58, 49)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(138, 21)
        Me.ComboBox1.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Handler"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'MaskedTextBox1
        '
        Me.MaskedTextBox1.Location = New System.Drawing.Point(58, 23)
        Me.MaskedTextBox1.Mask = "AAAAAAAAAAAAAAAA"
        Me.MaskedTextBox1.Name = "MaskedTextBox1"
        Me.MaskedTextBox1.Size = New System.Drawing.Size(112, 20)
        Me.MaskedTextBox1.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(17, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Name"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(109, 9)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CheckBox3.Size = New System.Drawing.Size(65, 17)
        Me.CheckBox3.TabIndex = 11
        Me.CheckBox3.Text = "Enabled"
        Me.CheckBox3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(48, 115)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "MIDI Value"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(40, 89)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 13)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Event Select"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(51, 62)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "MIDI Type"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(33, 35)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 13)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Target Device"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(109, 86)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(170, 21)
        Me.ComboBox2.TabIndex = 10
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"Note On", "Note Off", "After Touch", "Control", "Program", "Pressure", "Pitch Bend"})
        Me.ComboBox3.Location = New System.Drawing.Point(109, 59)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(170, 21)
        Me.ComboBox3.TabIndex = 9
        '
        'ComboBox4
        '
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(109, 32)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(170, 21)
        Me.ComboBox4.TabIndex = 11
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(109, 113)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(170, 20)
        Me.NumericUpDown1.TabIndex = 8
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "Bankstick File|*.rbs|Sysex File|*.syx"
        '
        'Global_Numeric_DeviceID
        '
        Me.Global_Numeric_DeviceID.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Global_Numeric_DeviceID.ForeColor = System.Drawing.Color.White
        Me.Global_Numeric_DeviceID.Location = New System.Drawing.Point(777, 43)
        Me.Global_Numeric_DeviceID.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.Global_Numeric_DeviceID.Name = "Global_Numeric_DeviceID"
        Me.Global_Numeric_DeviceID.Size = New System.Drawing.Size(62, 20)
        Me.Global_Numeric_DeviceID.TabIndex = 2
        '
        'Global_label_picID
        '
        Me.Global_label_picID.AutoSize = True
        Me.Global_label_picID.Location = New System.Drawing.Point(733, 45)
        Me.Global_label_picID.Name = "Global_label_picID"
        Me.Global_label_picID.Size = New System.Drawing.Size(38, 13)
        Me.Global_label_picID.TabIndex = 11
        Me.Global_label_picID.Text = "PIC ID"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.PBE_Logo
        Me.PictureBox1.Location = New System.Drawing.Point(8, 1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(475, 44)
        Me.PictureBox1.TabIndex = 12
        Me.PictureBox1.TabStop = False
        '
        'Global_Button_Save
        '
        Me.Global_Button_Save.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Global_Button_Save.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Global_Button_Save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Global_Button_Save.Location = New System.Drawing.Point(764, 11)
        Me.Global_Button_Save.Name = "Global_Button_Save"
        Me.Global_Button_Save.Size = New System.Drawing.Size(75, 26)
        Me.Global_Button_Save.TabIndex = 14
        Me.Global_Button_Save.Text = "Save"
        Me.Global_Button_Save.UseVisualStyleBackColor = True
        '
        'Global_Button_Load
        '
        Me.Global_Button_Load.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Global_Button_Load.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Global_Button_Load.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Global_Button_Load.Location = New System.Drawing.Point(683, 11)
        Me.Global_Button_Load.Name = "Global_Button_Load"
        Me.Global_Button_Load.Size = New System.Drawing.Size(75, 26)
        Me.Global_Button_Load.TabIndex = 13
        Me.Global_Button_Load.Text = "Load"
        Me.Global_Button_Load.UseVisualStyleBackColor = True
        '
        'SaveFileDialog2
        '
        Me.SaveFileDialog2.Filter = "Pedal Board File (*.pbx)|*.pbx"
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.FileName = "OpenFileDialog2"
        Me.OpenFileDialog2.Filter = "Pedal Board File (*.pbx)|*.pbx"
        '
        'version_label
        '
        Me.version_label.AutoSize = True
        Me.version_label.Location = New System.Drawing.Point(489, 24)
        Me.version_label.Name = "version_label"
        Me.version_label.Size = New System.Drawing.Size(50, 13)
        Me.version_label.TabIndex = 15
        Me.version_label.Text = "version 0"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(342, 14)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(320, 13)
        Me.Label18.TabIndex = 65
        Me.Label18.Text = "Checked items will automatically be adjusted (settings follow move)"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(360, 16)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(320, 13)
        Me.Label19.TabIndex = 66
        Me.Label19.Text = "Checked items will automatically be adjusted (settings follow move)"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(851, 537)
        Me.Controls.Add(Me.version_label)
        Me.Controls.Add(Me.Global_Button_Save)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Global_Button_Load)
        Me.Controls.Add(Me.Global_label_picID)
        Me.Controls.Add(Me.Global_Numeric_DeviceID)
        Me.Controls.Add(Me.TabControl1)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "Form1"
        Me.Text = "Pedal Box / Pedal Board Editor 2"
        Me.TabControl1.ResumeLayout(False)
        Me.TabMasterSettings.ResumeLayout(False)
        Me.TabMasterSettings.PerformLayout()
        CType(Me.Master_ChannelBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabMasterPatch.ResumeLayout(False)
        Me.TabMasterPatch.PerformLayout()
        Me.Patch_MIDI_GroupBox.ResumeLayout(False)
        Me.Patch_MIDI_GroupBox.PerformLayout()
        CType(Me.Patch_Numeric_high, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Relay_GroupBox.ResumeLayout(False)
        Me.Relay_GroupBox.PerformLayout()
        Me.TabMasterPedal.ResumeLayout(False)
        Me.TabMasterPedal.PerformLayout()
        Me.Pedal_Patch_GroupBox.ResumeLayout(False)
        Me.Pedal_Patch_GroupBox.PerformLayout()
        CType(Me.Pedal_Patch_Numeric_MinValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pedal_Patch_Numeric_MaxValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabMasterFootswitch.ResumeLayout(False)
        Me.TabMasterFootswitch.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.Foot_Numeric_BankSelect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Foot_GroupBox_MIDI.ResumeLayout(False)
        Me.Foot_GroupBox_MIDI.PerformLayout()
        CType(Me.Foot_Numeric_OffValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Foot_Numeric_OnValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Foot_GroupBox_Settings.ResumeLayout(False)
        Me.Foot_GroupBox_Settings.PerformLayout()
        CType(Me.Foot_Numeric_NumBanked, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Foot_Numeric_NumStatic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabMasterCue.ResumeLayout(False)
        Me.TabMasterCue.PerformLayout()
        Me.Cue_GroupBox_PatchSelect.ResumeLayout(False)
        Me.TabDevice.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.Device_Panel.ResumeLayout(False)
        Me.Device_TabControl.ResumeLayout(False)
        Me.DeviceSettings_Tab.ResumeLayout(False)
        Me.DeviceSettings_Tab.PerformLayout()
        CType(Me.Device_Box_Channel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Program_Tab.ResumeLayout(False)
        Me.Program_Tab.PerformLayout()
        Me.Device_GroupBox_PC.ResumeLayout(False)
        Me.Device_GroupBox_PC.PerformLayout()
        Me.Control_Tab.ResumeLayout(False)
        Me.Control_Tab.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ValueMap_Tab.ResumeLayout(False)
        Me.ValueMap_Tab.PerformLayout()
        Me.Device_GroupBox_VMEdit.ResumeLayout(False)
        Me.Device_GroupBox_VMEdit.PerformLayout()
        CType(Me.Device_Box_VMValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel2.ResumeLayout(False)
        CType(Me.Device_Box_VM_numentries, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Global_Numeric_DeviceID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
