Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Pedal_Button8 As System.Windows.Forms.Button
    Friend WithEvents Pedal_Button7 As System.Windows.Forms.Button
    Friend WithEvents Pedal_Button6 As System.Windows.Forms.Button
    Friend WithEvents Pedal_Button5 As System.Windows.Forms.Button
    Friend WithEvents Pedal_Button4 As System.Windows.Forms.Button
    Friend WithEvents Pedal_Button3 As System.Windows.Forms.Button
    Friend WithEvents Pedal_Button2 As System.Windows.Forms.Button
    Friend WithEvents Pedal_Button1 As System.Windows.Forms.Button
    Friend WithEvents Pedal_Static_NoteLabel As System.Windows.Forms.Label
    Friend WithEvents Pedal_Stati_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Pedal_Static_NoteLabel2 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Pedal_Patch_Numeric_MinValue As System.Windows.Forms.NumericUpDown
    Friend WithEvents Foot_label_numStatic As System.Windows.Forms.Label
    Friend WithEvents Foot_Numeric_NumStatic As System.Windows.Forms.NumericUpDown
    Friend WithEvents Foot_GroupBox_Settings As System.Windows.Forms.GroupBox
    Friend WithEvents Foot_Numeric_NumBanked As System.Windows.Forms.NumericUpDown
    Friend WithEvents Foot_label_numBanked As System.Windows.Forms.Label
    Friend WithEvents Foot_GroupBox_MIDI As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Foot_Numeric_OffValue As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Foot_Label_Action As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Foot_ComboBox_Action As System.Windows.Forms.ComboBox
    Friend WithEvents Foot_ComboBox_Event As System.Windows.Forms.ComboBox
    Friend WithEvents Foot_ComboBox_Type As System.Windows.Forms.ComboBox
    Friend WithEvents Foot_ComboBox_BS As System.Windows.Forms.ComboBox
    Friend WithEvents Foot_Numeric_OnValue As System.Windows.Forms.NumericUpDown
    Friend WithEvents Foot_Label_Bank As System.Windows.Forms.Label
    Friend WithEvents Foot_Numeric_BankSelect As System.Windows.Forms.NumericUpDown
    Friend WithEvents Foot_Button_ResetPos As System.Windows.Forms.Button
    Friend WithEvents Foot_Button_MakeBankedSame As System.Windows.Forms.Button
End Class
