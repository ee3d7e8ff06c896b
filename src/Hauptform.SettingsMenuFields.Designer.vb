Partial Class Hauptform
    Inherits System.Windows.Forms.Form

    Friend WithEvents einToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ausToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents immernachfragenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents checkBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents checkBox21 As System.Windows.Forms.CheckBox
    Friend WithEvents groupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents label68 As System.Windows.Forms.Label
    Friend WithEvents textBox13 As System.Windows.Forms.TextBox
    Friend WithEvents radioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents radioButton13 As System.Windows.Forms.RadioButton
    Friend WithEvents radioButton16 As System.Windows.Forms.RadioButton
    Friend WithEvents linkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents linkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents pictureBox20 As System.Windows.Forms.PictureBox
    Friend WithEvents linkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents proxyEinstellungenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents alleExportierenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents datenbankImportierenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents licenseKeyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents label69 As System.Windows.Forms.Label
    Friend WithEvents textBox14 As System.Windows.Forms.TextBox
    Friend WithEvents pictureBox21 As System.Windows.Forms.PictureBox
    Friend WithEvents linkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents radioButton17 As System.Windows.Forms.RadioButton
    Friend WithEvents polnischToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents webClient1 As System.Net.WebClient
    Friend WithEvents frenchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents panel6 As System.Windows.Forms.Panel
    Friend WithEvents panel7 As System.Windows.Forms.Panel
    Friend WithEvents button49 As System.Windows.Forms.Button
    Friend WithEvents label71 As System.Windows.Forms.Label
    Friend WithEvents button50 As System.Windows.Forms.Button
    Friend WithEvents label74 As System.Windows.Forms.Label
    Friend WithEvents textBox32 As System.Windows.Forms.TextBox
    Friend WithEvents label75 As System.Windows.Forms.Label
    Friend WithEvents label73 As System.Windows.Forms.Label
    Friend WithEvents textBox23 As System.Windows.Forms.TextBox
    Friend WithEvents label72 As System.Windows.Forms.Label
    Friend WithEvents pictureBox22 As System.Windows.Forms.PictureBox
    Friend WithEvents interfaceLanguageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents deutschToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents englischToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents frenchToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
End Class
