Partial Class Hauptform
    Inherits System.Windows.Forms.Form

    Friend WithEvents groupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents button29 As System.Windows.Forms.Button
    Friend WithEvents button28 As System.Windows.Forms.Button
    Friend WithEvents button26 As System.Windows.Forms.Button
    Friend WithEvents button33 As System.Windows.Forms.Button
    Friend WithEvents button34 As System.Windows.Forms.Button
    Friend WithEvents button35 As System.Windows.Forms.Button
    Friend WithEvents button30 As System.Windows.Forms.Button
    Friend WithEvents button32 As System.Windows.Forms.Button
    Friend WithEvents button31 As System.Windows.Forms.Button
    Friend WithEvents panel1 As System.Windows.Forms.Panel
    Friend WithEvents checkBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents checkBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents checkBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents checkBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents checkBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents toolTip2 As System.Windows.Forms.ToolTip
    Friend WithEvents groupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents button36 As System.Windows.Forms.Button
    Friend WithEvents listView11 As System.Windows.Forms.ListView
    Friend WithEvents button37 As System.Windows.Forms.Button
    Friend WithEvents groupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents label27 As System.Windows.Forms.Label
    Friend WithEvents projektToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ladenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents speichernToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents speichernUnterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents button38 As System.Windows.Forms.Button
    Friend WithEvents button39 As System.Windows.Forms.Button
    Friend WithEvents pictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents pictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents pictureBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents textBox11 As System.Windows.Forms.TextBox
    Friend WithEvents label28 As System.Windows.Forms.Label
    Friend WithEvents button40 As System.Windows.Forms.Button
    Friend WithEvents button41 As System.Windows.Forms.Button
    Friend WithEvents importierenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents exportierenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents checkBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents pictureBox101 As System.Windows.Forms.PictureBox
    Friend WithEvents toolTip3 As System.Windows.Forms.ToolTip
    Friend WithEvents pictureBox102 As System.Windows.Forms.PictureBox
    Friend WithEvents groupBox25 As System.Windows.Forms.GroupBox
    Friend WithEvents label32 As System.Windows.Forms.Label
    Friend WithEvents label31 As System.Windows.Forms.Label
    Friend WithEvents trackBar1 As System.Windows.Forms.TrackBar

End Class
