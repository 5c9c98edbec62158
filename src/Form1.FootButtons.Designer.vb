Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Foot_Banked_Button3 As System.Windows.Forms.Button
    Friend WithEvents Foot_Banked_Button10 As System.Windows.Forms.Button
    Friend WithEvents Foot_Banked_Button2 As System.Windows.Forms.Button
    Friend WithEvents Foot_Banked_Button9 As System.Windows.Forms.Button
    Friend WithEvents Foot_Banked_Button1 As System.Windows.Forms.Button
    Friend WithEvents Foot_Static_Button16 As System.Windows.Forms.Button
    Friend WithEvents Foot_Static_Button8 As System.Windows.Forms.Button
    Friend WithEvents Foot_Static_Button15 As System.Windows.Forms.Button
    Friend WithEvents Foot_Static_Button7 As System.Windows.Forms.Button
    Friend WithEvents Foot_Static_Button14 As System.Windows.Forms.Button
    Friend WithEvents Foot_Static_Button6 As System.Windows.Forms.Button
    Friend WithEvents Foot_Static_Button13 As System.Windows.Forms.Button
    Friend WithEvents Foot_Static_Button5 As System.Windows.Forms.Button

End Class
