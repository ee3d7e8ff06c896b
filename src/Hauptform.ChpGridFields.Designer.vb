Partial Class Hauptform
    Inherits System.Windows.Forms.Form

    Friend WithEvents button65 As System.Windows.Forms.Button
    Friend WithEvents groupBox26 As System.Windows.Forms.GroupBox
    Friend WithEvents groupBox28 As System.Windows.Forms.GroupBox
    Friend WithEvents listView15 As System.Windows.Forms.ListView
    Friend WithEvents groupBox29 As System.Windows.Forms.GroupBox
    Friend WithEvents listView14 As System.Windows.Forms.ListView
    Friend WithEvents checkBox30 As System.Windows.Forms.CheckBox
    Friend WithEvents groupBox31 As System.Windows.Forms.GroupBox
    Friend WithEvents linkLabel7 As System.Windows.Forms.LinkLabel
    Friend WithEvents groupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents panel8 As System.Windows.Forms.Panel
    Friend WithEvents comboBox11 As System.Windows.Forms.ComboBox
    Friend WithEvents checkBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents label62 As System.Windows.Forms.Label
    Friend WithEvents comboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents label9 As System.Windows.Forms.Label
    Friend WithEvents dateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents label6 As System.Windows.Forms.Label
    Friend WithEvents dataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dataGridViewCheckBoxColumn1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents groupBox33 As System.Windows.Forms.GroupBox
    Friend WithEvents panel12 As System.Windows.Forms.Panel
    Friend WithEvents groupBox37 As System.Windows.Forms.GroupBox
    Friend WithEvents label83 As System.Windows.Forms.Label
    Friend WithEvents comboBox14 As System.Windows.Forms.ComboBox
    Friend WithEvents dataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents label84 As System.Windows.Forms.Label
    Friend WithEvents label85 As System.Windows.Forms.Label
    Friend WithEvents comboBox15 As System.Windows.Forms.ComboBox
    Friend WithEvents comboBox16 As System.Windows.Forms.ComboBox
    Friend WithEvents button66 As System.Windows.Forms.Button
    Friend WithEvents button67 As System.Windows.Forms.Button
    Friend WithEvents pictureBox19 As System.Windows.Forms.PictureBox
    Friend WithEvents dataGridView6 As System.Windows.Forms.DataGridView
    Friend WithEvents tableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents groupBox39 As System.Windows.Forms.GroupBox
    Friend WithEvents dataGridView7 As System.Windows.Forms.DataGridView
    Friend WithEvents panel14 As System.Windows.Forms.Panel
    Friend WithEvents button72 As System.Windows.Forms.Button
    Friend WithEvents button73 As System.Windows.Forms.Button

End Class
