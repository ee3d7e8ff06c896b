<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FMeineBHKWDetails
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.NameTextBox = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PhoneTextBox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GrantLabel = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.GrantTextBox = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.GrantExtraTextBox = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.TaxPanel = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TurnoverShareTextBox = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.SoldShareTextBox = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.InsulationCheckBox = New System.Windows.Forms.CheckBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.InsulationTaxTextBox = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.HeatPriceTextBox = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.PriceLabel = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.chk_module = New System.Windows.Forms.CheckBox()
        Me.btn_module = New System.Windows.Forms.Button()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TaxPanel.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.ComboBox7)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(824, 145)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.Text = "GroupBox1"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(180, 20)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Label6"
        '
        'ComboBox7
        '
        Me.ComboBox7.Location = New System.Drawing.Point(196, 20)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(260, 21)
        Me.ComboBox7.TabIndex = 2
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.NameTextBox)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.TextBox2)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.TextBox5)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.TextBox4)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.PhoneTextBox)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.TextBox8)
        Me.Panel1.Location = New System.Drawing.Point(8, 47)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(804, 88)
        Me.Panel1.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(180, 20)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Name:"
        '
        'NameTextBox
        '
        Me.NameTextBox.Location = New System.Drawing.Point(196, 6)
        Me.NameTextBox.Name = "NameTextBox"
        Me.NameTextBox.Size = New System.Drawing.Size(200, 20)
        Me.NameTextBox.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(404, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(180, 20)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Straße:"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(592, 6)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(200, 20)
        Me.TextBox2.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(180, 20)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "PLZ:"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(196, 32)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(200, 20)
        Me.TextBox5.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(404, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(180, 20)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Ort:"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(592, 32)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(200, 20)
        Me.TextBox4.TabIndex = 11
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(180, 20)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Telefon:"
        '
        'PhoneTextBox
        '
        Me.PhoneTextBox.Location = New System.Drawing.Point(196, 58)
        Me.PhoneTextBox.Name = "PhoneTextBox"
        Me.PhoneTextBox.Size = New System.Drawing.Size(200, 20)
        Me.PhoneTextBox.TabIndex = 13
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(404, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(180, 20)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Internet:"
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(592, 58)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(200, 20)
        Me.TextBox8.TabIndex = 15
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.GrantLabel)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Panel2)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 163)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(852, 144)
        Me.GroupBox2.TabIndex = 16
        Me.GroupBox2.Text = "GroupBox2"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(180, 20)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "Label10"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(196, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(180, 20)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "Label11"
        '
        'GrantLabel
        '
        Me.GrantLabel.Location = New System.Drawing.Point(384, 20)
        Me.GrantLabel.Name = "GrantLabel"
        Me.GrantLabel.Size = New System.Drawing.Size(180, 20)
        Me.GrantLabel.TabIndex = 19
        Me.GrantLabel.Text = "GrantLabel"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(572, 20)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(180, 20)
        Me.Label13.TabIndex = 20
        Me.Label13.Text = "Label13"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(8, 46)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(180, 20)
        Me.Label16.TabIndex = 21
        Me.Label16.Text = "Label16"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.GrantTextBox)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.GrantExtraTextBox)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.TextBox3)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.TextBox10)
        Me.Panel2.Controls.Add(Me.CheckBox1)
        Me.Panel2.Location = New System.Drawing.Point(8, 72)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(832, 62)
        Me.Panel2.TabIndex = 22
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(8, 6)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(180, 20)
        Me.Label19.TabIndex = 23
        Me.Label19.Text = "Label19"
        '
        'GrantTextBox
        '
        Me.GrantTextBox.Location = New System.Drawing.Point(196, 6)
        Me.GrantTextBox.Name = "GrantTextBox"
        Me.GrantTextBox.Size = New System.Drawing.Size(120, 20)
        Me.GrantTextBox.TabIndex = 24
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(324, 6)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(180, 20)
        Me.Label20.TabIndex = 25
        Me.Label20.Text = "Label20"
        '
        'GrantExtraTextBox
        '
        Me.GrantExtraTextBox.Location = New System.Drawing.Point(512, 6)
        Me.GrantExtraTextBox.Name = "GrantExtraTextBox"
        Me.GrantExtraTextBox.Size = New System.Drawing.Size(120, 20)
        Me.GrantExtraTextBox.TabIndex = 26
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(640, 6)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(180, 20)
        Me.Label21.TabIndex = 27
        Me.Label21.Text = "Label21"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(8, 32)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(120, 20)
        Me.TextBox3.TabIndex = 28
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(136, 32)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(180, 20)
        Me.Label18.TabIndex = 29
        Me.Label18.Text = "Label18"
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(324, 32)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(120, 20)
        Me.TextBox10.TabIndex = 30
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(452, 32)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(200, 20)
        Me.CheckBox1.TabIndex = 31
        Me.CheckBox1.Text = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckBox4)
        Me.GroupBox3.Controls.Add(Me.TaxPanel)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 313)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(852, 119)
        Me.GroupBox3.TabIndex = 32
        Me.GroupBox3.Text = "GroupBox3"
        '
        'CheckBox4
        '
        Me.CheckBox4.Location = New System.Drawing.Point(8, 20)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(200, 20)
        Me.CheckBox4.TabIndex = 33
        Me.CheckBox4.Text = "CheckBox4"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'TaxPanel
        '
        Me.TaxPanel.Controls.Add(Me.Label15)
        Me.TaxPanel.Controls.Add(Me.ComboBox1)
        Me.TaxPanel.Controls.Add(Me.Label23)
        Me.TaxPanel.Controls.Add(Me.TextBox12)
        Me.TaxPanel.Controls.Add(Me.Label24)
        Me.TaxPanel.Controls.Add(Me.TurnoverShareTextBox)
        Me.TaxPanel.Controls.Add(Me.Label25)
        Me.TaxPanel.Controls.Add(Me.SoldShareTextBox)
        Me.TaxPanel.Controls.Add(Me.Label27)
        Me.TaxPanel.Location = New System.Drawing.Point(8, 46)
        Me.TaxPanel.Name = "TaxPanel"
        Me.TaxPanel.Size = New System.Drawing.Size(832, 63)
        Me.TaxPanel.TabIndex = 34
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(8, 6)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(180, 20)
        Me.Label15.TabIndex = 35
        Me.Label15.Text = "Label15"
        '
        'ComboBox1
        '
        Me.ComboBox1.Location = New System.Drawing.Point(196, 6)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(160, 21)
        Me.ComboBox1.TabIndex = 36
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(364, 6)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(180, 20)
        Me.Label23.TabIndex = 37
        Me.Label23.Text = "Label23"
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(552, 6)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(120, 20)
        Me.TextBox12.TabIndex = 38
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(8, 33)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(180, 20)
        Me.Label24.TabIndex = 39
        Me.Label24.Text = "Label24"
        '
        'TurnoverShareTextBox
        '
        Me.TurnoverShareTextBox.Location = New System.Drawing.Point(196, 33)
        Me.TurnoverShareTextBox.Name = "TurnoverShareTextBox"
        Me.TurnoverShareTextBox.Size = New System.Drawing.Size(120, 20)
        Me.TurnoverShareTextBox.TabIndex = 40
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(324, 33)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(180, 20)
        Me.Label25.TabIndex = 41
        Me.Label25.Text = "Label25"
        '
        'SoldShareTextBox
        '
        Me.SoldShareTextBox.Location = New System.Drawing.Point(512, 33)
        Me.SoldShareTextBox.Name = "SoldShareTextBox"
        Me.SoldShareTextBox.Size = New System.Drawing.Size(120, 20)
        Me.SoldShareTextBox.TabIndex = 42
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(640, 33)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(180, 20)
        Me.Label27.TabIndex = 43
        Me.Label27.Text = "Label27"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CheckBox5)
        Me.GroupBox4.Controls.Add(Me.Panel4)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 438)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(852, 248)
        Me.GroupBox4.TabIndex = 44
        Me.GroupBox4.Text = "GroupBox4"
        '
        'CheckBox5
        '
        Me.CheckBox5.Location = New System.Drawing.Point(8, 20)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(200, 20)
        Me.CheckBox5.TabIndex = 45
        Me.CheckBox5.Text = "CheckBox5"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.InsulationCheckBox)
        Me.Panel4.Controls.Add(Me.Label29)
        Me.Panel4.Controls.Add(Me.InsulationTaxTextBox)
        Me.Panel4.Controls.Add(Me.Label31)
        Me.Panel4.Controls.Add(Me.Label32)
        Me.Panel4.Controls.Add(Me.TextBox14)
        Me.Panel4.Controls.Add(Me.Label33)
        Me.Panel4.Controls.Add(Me.Label34)
        Me.Panel4.Controls.Add(Me.TextBox18)
        Me.Panel4.Controls.Add(Me.Label36)
        Me.Panel4.Controls.Add(Me.Label38)
        Me.Panel4.Controls.Add(Me.TextBox17)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.Label39)
        Me.Panel4.Controls.Add(Me.TextBox21)
        Me.Panel4.Controls.Add(Me.Label41)
        Me.Panel4.Controls.Add(Me.Label43)
        Me.Panel4.Controls.Add(Me.HeatPriceTextBox)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Controls.Add(Me.Label45)
        Me.Panel4.Controls.Add(Me.Label46)
        Me.Panel4.Controls.Add(Me.Label47)
        Me.Panel4.Controls.Add(Me.Label48)
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Controls.Add(Me.Label50)
        Me.Panel4.Controls.Add(Me.PriceLabel)
        Me.Panel4.Controls.Add(Me.Label54)
        Me.Panel4.Location = New System.Drawing.Point(8, 46)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(832, 192)
        Me.Panel4.TabIndex = 46
        '
        'InsulationCheckBox
        '
        Me.InsulationCheckBox.Location = New System.Drawing.Point(8, 6)
        Me.InsulationCheckBox.Name = "InsulationCheckBox"
        Me.InsulationCheckBox.Size = New System.Drawing.Size(200, 20)
        Me.InsulationCheckBox.TabIndex = 47
        Me.InsulationCheckBox.Text = "InsulationCheckBox"
        Me.InsulationCheckBox.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(216, 6)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(180, 20)
        Me.Label29.TabIndex = 48
        Me.Label29.Text = "Label29"
        '
        'InsulationTaxTextBox
        '
        Me.InsulationTaxTextBox.Location = New System.Drawing.Point(404, 6)
        Me.InsulationTaxTextBox.Name = "InsulationTaxTextBox"
        Me.InsulationTaxTextBox.Size = New System.Drawing.Size(120, 20)
        Me.InsulationTaxTextBox.TabIndex = 49
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(532, 6)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(180, 20)
        Me.Label31.TabIndex = 50
        Me.Label31.Text = "Label31"
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(8, 32)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(180, 20)
        Me.Label32.TabIndex = 51
        Me.Label32.Text = "Label32"
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(196, 32)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(120, 20)
        Me.TextBox14.TabIndex = 52
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(324, 32)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(180, 20)
        Me.Label33.TabIndex = 53
        Me.Label33.Text = "Label33"
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(512, 32)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(180, 20)
        Me.Label34.TabIndex = 54
        Me.Label34.Text = "Label34"
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(700, 32)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(120, 20)
        Me.TextBox18.TabIndex = 55
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(8, 58)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(180, 20)
        Me.Label36.TabIndex = 56
        Me.Label36.Text = "Label36"
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(196, 58)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(180, 20)
        Me.Label38.TabIndex = 57
        Me.Label38.Text = "Label38"
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(384, 58)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(120, 20)
        Me.TextBox17.TabIndex = 58
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(512, 58)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(180, 20)
        Me.Label9.TabIndex = 59
        Me.Label9.Text = "Label9"
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(8, 84)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(180, 20)
        Me.Label39.TabIndex = 60
        Me.Label39.Text = "Label39"
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(196, 84)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(120, 20)
        Me.TextBox21.TabIndex = 61
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(324, 84)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(180, 20)
        Me.Label41.TabIndex = 62
        Me.Label41.Text = "Label41"
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(512, 84)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(180, 20)
        Me.Label43.TabIndex = 63
        Me.Label43.Text = "Label43"
        '
        'HeatPriceTextBox
        '
        Me.HeatPriceTextBox.Location = New System.Drawing.Point(700, 84)
        Me.HeatPriceTextBox.Name = "HeatPriceTextBox"
        Me.HeatPriceTextBox.Size = New System.Drawing.Size(120, 20)
        Me.HeatPriceTextBox.TabIndex = 64
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(8, 110)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(180, 20)
        Me.Label14.TabIndex = 65
        Me.Label14.Text = "Label14"
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(196, 110)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(180, 20)
        Me.Label45.TabIndex = 66
        Me.Label45.Text = "Label45"
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(384, 110)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(180, 20)
        Me.Label46.TabIndex = 67
        Me.Label46.Text = "Label46"
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(572, 110)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(180, 20)
        Me.Label47.TabIndex = 68
        Me.Label47.Text = "Label47"
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(8, 136)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(180, 20)
        Me.Label48.TabIndex = 69
        Me.Label48.Text = "Label48"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(196, 136)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(180, 20)
        Me.Label17.TabIndex = 70
        Me.Label17.Text = "Label17"
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(384, 136)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(180, 20)
        Me.Label50.TabIndex = 71
        Me.Label50.Text = "Label50"
        '
        'PriceLabel
        '
        Me.PriceLabel.Location = New System.Drawing.Point(572, 136)
        Me.PriceLabel.Name = "PriceLabel"
        Me.PriceLabel.Size = New System.Drawing.Size(180, 20)
        Me.PriceLabel.TabIndex = 72
        Me.PriceLabel.Text = "PriceLabel"
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(8, 162)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(180, 20)
        Me.Label54.TabIndex = 73
        Me.Label54.Text = "Label54"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.ListView1)
        Me.GroupBox5.Controls.Add(Me.chk_module)
        Me.GroupBox5.Controls.Add(Me.btn_module)
        Me.GroupBox5.Controls.Add(Me.CheckBox3)
        Me.GroupBox5.Controls.Add(Me.CheckBox2)
        Me.GroupBox5.Controls.Add(Me.CheckBox6)
        Me.GroupBox5.Controls.Add(Me.CheckBox7)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 692)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(844, 282)
        Me.GroupBox5.TabIndex = 74
        Me.GroupBox5.Text = "GroupBox5"
        '
        'ListView1
        '
        Me.ListView1.Location = New System.Drawing.Point(8, 20)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.Size = New System.Drawing.Size(440, 200)
        Me.ListView1.TabIndex = 75
        Me.ListView1.View = System.Windows.Forms.View.Details
        Me.ListView1.FullRowSelect = True
        '
        'chk_module
        '
        Me.chk_module.Location = New System.Drawing.Point(456, 20)
        Me.chk_module.Name = "chk_module"
        Me.chk_module.Size = New System.Drawing.Size(200, 20)
        Me.chk_module.TabIndex = 76
        Me.chk_module.Text = "chk_module"
        Me.chk_module.UseVisualStyleBackColor = True
        '
        'btn_module
        '
        Me.btn_module.Location = New System.Drawing.Point(664, 20)
        Me.btn_module.Name = "btn_module"
        Me.btn_module.Size = New System.Drawing.Size(90, 25)
        Me.btn_module.TabIndex = 77
        Me.btn_module.Text = "btn_module"
        Me.btn_module.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(8, 226)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(200, 20)
        Me.CheckBox3.TabIndex = 78
        Me.CheckBox3.Text = "CheckBox3"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(216, 226)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(200, 20)
        Me.CheckBox2.TabIndex = 79
        Me.CheckBox2.Text = "CheckBox2"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.Location = New System.Drawing.Point(424, 226)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(200, 20)
        Me.CheckBox6.TabIndex = 80
        Me.CheckBox6.Text = "CheckBox6"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.Location = New System.Drawing.Point(632, 226)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(200, 20)
        Me.CheckBox7.TabIndex = 81
        Me.CheckBox7.Text = "CheckBox7"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 252)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(180, 20)
        Me.Label8.TabIndex = 82
        Me.Label8.Text = "Label8"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 980)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(90, 25)
        Me.Button1.TabIndex = 83
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(110, 980)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(90, 25)
        Me.Button2.TabIndex = 84
        Me.Button2.Text = "Abbrechen"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'FMeineBHKWDetails
        '
        Me.AcceptButton = Me.Button1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(900, 1015)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FMeineBHKWDetails"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "BHKW Details"
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TaxPanel.ResumeLayout(False)
        Me.TaxPanel.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PhoneTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GrantLabel As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents GrantTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents GrantExtraTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents TaxPanel As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TurnoverShareTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents SoldShareTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents InsulationCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents InsulationTaxTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents HeatPriceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents PriceLabel As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents chk_module As System.Windows.Forms.CheckBox
    Friend WithEvents btn_module As System.Windows.Forms.Button
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button

End Class
