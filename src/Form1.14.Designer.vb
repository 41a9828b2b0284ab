Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Ur_NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Ur_NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button34 As System.Windows.Forms.Button
    Friend WithEvents Conf_CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Conf_NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Conf_NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button52 As System.Windows.Forms.Button
    Friend WithEvents ALL_CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents ALL_NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ALL_NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button65 As System.Windows.Forms.Button
    Friend WithEvents F2_CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents F2_NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents F2_NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button68 As System.Windows.Forms.Button
    Friend WithEvents F1_CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents F1_NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents F1_NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button67 As System.Windows.Forms.Button
    Friend WithEvents Button70 As System.Windows.Forms.Button
    Friend WithEvents Qth_CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Qth_NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Qth_NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button69 As System.Windows.Forms.Button
    Friend WithEvents Rig_CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Rig_NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Rig_NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button71 As System.Windows.Forms.Button
    Friend WithEvents Rem_CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Rem_NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Rem_NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents MyT_TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox21 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox20 As System.Windows.Forms.PictureBox
    Friend WithEvents Button73 As System.Windows.Forms.Button
    Friend WithEvents Button72 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button74 As System.Windows.Forms.Button
    Friend WithEvents Button77 As System.Windows.Forms.Button
    Friend WithEvents Button78 As System.Windows.Forms.Button
    Friend WithEvents Button75 As System.Windows.Forms.Button
    Friend WithEvents Button76 As System.Windows.Forms.Button
End Class
