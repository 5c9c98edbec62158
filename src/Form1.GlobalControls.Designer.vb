Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Foot_Static_Button12 As System.Windows.Forms.Button
    Friend WithEvents Foot_Static_Button4 As System.Windows.Forms.Button
    Friend WithEvents Foot_Static_Button11 As System.Windows.Forms.Button
    Friend WithEvents Foot_Static_Button3 As System.Windows.Forms.Button
    Friend WithEvents Foot_Static_Button10 As System.Windows.Forms.Button
    Friend WithEvents Foot_Static_Button2 As System.Windows.Forms.Button
    Friend WithEvents Foot_Static_Button9 As System.Windows.Forms.Button
    Friend WithEvents Foot_Static_Button1 As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Global_Numeric_DeviceID As System.Windows.Forms.NumericUpDown
    Friend WithEvents Device_Button_Save As System.Windows.Forms.Button
    Friend WithEvents Global_label_picID As System.Windows.Forms.Label
    Friend WithEvents Pedal_Button_DynToStatic As System.Windows.Forms.Button
    Friend WithEvents Patch_Button_Pup As System.Windows.Forms.Button
    Friend WithEvents Patch_Button_Pdown As System.Windows.Forms.Button
    Friend WithEvents PatchStep_Button_Pdown As System.Windows.Forms.Button
    Friend WithEvents PatchStep_Button_Pup As System.Windows.Forms.Button
    Friend WithEvents Pedal_Button_Pdown As System.Windows.Forms.Button
    Friend WithEvents Pedal_Button_Pup As System.Windows.Forms.Button
    Friend WithEvents Pedal_CheckBox_MoveSettingsAswell As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Global_Button_Save As System.Windows.Forms.Button
    Friend WithEvents Global_Button_Load As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog2 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TabMasterSettings As System.Windows.Forms.TabPage
    Friend WithEvents Master_Button_Save As System.Windows.Forms.Button
    Friend WithEvents Master_Label_Channel As System.Windows.Forms.Label
    Friend WithEvents Master_Label_Title As System.Windows.Forms.Label
End Class
