Namespace clever_FFmpeg_GUI
Partial Class Form6
    Inherits System.Windows.Forms.Form

    Friend WithEvents DomainUpDown1 As DomainUpDown
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents Label23 As Label
    Friend WithEvents DomainUpDown2 As DomainUpDown
    Friend WithEvents Label24 As Label
    Friend WithEvents DomainUpDown3 As DomainUpDown
    Friend WithEvents Label25 As Label
    Friend WithEvents GroupBox16 As GroupBox
    Friend WithEvents Label28 As Label
    Friend WithEvents NumericUpDown7 As NumericUpDown
    Friend WithEvents GroupBox17 As GroupBox
    Friend WithEvents Label29 As Label
    Friend WithEvents TextBox12 As TextBox
    Friend WithEvents RadioButton3 As RadioButton
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents Label39 As Label
    Friend WithEvents NumericUpDown8 As NumericUpDown
    Friend WithEvents Label26 As Label
    Friend WithEvents DomainUpDown4 As DomainUpDown
    Friend WithEvents Label27 As Label
    Friend WithEvents DomainUpDown5 As DomainUpDown
    Friend WithEvents GroupBox18 As GroupBox
    Friend WithEvents Label42 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents GroupBox19 As GroupBox
    Friend WithEvents CheckBox7 As CheckBox
    Friend WithEvents CheckBox10 As CheckBox
    Friend WithEvents CheckBox11 As CheckBox
    Friend WithEvents CheckBox12 As CheckBox
    Friend WithEvents GroupBox20 As GroupBox
    Friend WithEvents DomainUpDown8 As DomainUpDown
    Friend WithEvents Label30 As Label
    Friend WithEvents Button7 As Button
    Friend WithEvents RadioButton5 As RadioButton
    Friend WithEvents RadioButton4 As RadioButton
    Friend WithEvents Label22 As Label
    Friend WithEvents GroupBox21 As GroupBox
    Friend WithEvents Label32 As Label
    Friend WithEvents TextBox13 As TextBox
    Friend WithEvents RadioButton6 As RadioButton
    Friend WithEvents RadioButton7 As RadioButton
    Friend WithEvents RadioButton8 As RadioButton
    Friend WithEvents Label33 As Label
    Friend WithEvents NumericUpDown9 As NumericUpDown
    Friend WithEvents Label31 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents DomainUpDown6 As DomainUpDown
    Friend WithEvents Label35 As Label
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents Label36 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents Label45 As Label
End Class
End Namespace
