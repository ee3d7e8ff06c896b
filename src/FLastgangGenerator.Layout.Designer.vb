Partial Class FLastgangGenerator
    Inherits System.Windows.Forms.Form

#Region "Windows Form-Designer"

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist NICHT möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FLastgangGenerator))
        Dim ChartArea7 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ListView6 = New System.Windows.Forms.ListView()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.ListView5 = New System.Windows.Forms.ListView()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSlot60 = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TrackBar6 = New System.Windows.Forms.TrackBar()
        Me.GroupBox32 = New System.Windows.Forms.GroupBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.ListView7 = New System.Windows.Forms.ListView()
        Me.Button53 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.GroupBox42 = New System.Windows.Forms.GroupBox()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.ListView4 = New System.Windows.Forms.ListView()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.GroupBox62 = New System.Windows.Forms.GroupBox()
        Me.Button42 = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Button52 = New System.Windows.Forms.Button()
        Me.ListView22 = New System.Windows.Forms.ListView()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.ListView3 = New System.Windows.Forms.ListView()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox52 = New System.Windows.Forms.GroupBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.CheckBoxSlot52 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSlot42 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSlot35 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSlot28 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSlot21 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSlot15 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSlot12 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSlot03 = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TrackBarSlot09 = New System.Windows.Forms.TrackBar()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.TrackBar22 = New System.Windows.Forms.TrackBar()
        Me.TrackBar32 = New System.Windows.Forms.TrackBar()
        Me.TrackBar4 = New System.Windows.Forms.TrackBar()
        Me.TrackBarSlot14 = New System.Windows.Forms.TrackBar()
        Me.TrackBarSlot19 = New System.Windows.Forms.TrackBar()
        Me.TrackBarSlot26 = New System.Windows.Forms.TrackBar()
        Me.TrackBarSlot33 = New System.Windows.Forms.TrackBar()
        Me.TrackBarSlot40 = New System.Windows.Forms.TrackBar()
        Me.TrackBarSlot47 = New System.Windows.Forms.TrackBar()
        Me.TrackBarSlot58 = New System.Windows.Forms.TrackBar()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.LabelSlot49 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.LabelSlot59 = New System.Windows.Forms.Label()
        Me.LabelSlot57 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.LabelSlot56 = New System.Windows.Forms.Label()
        Me.LabelSlot55 = New System.Windows.Forms.Label()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.LabelSlot54 = New System.Windows.Forms.Label()
        Me.LabelSlot53 = New System.Windows.Forms.Label()
        Me.LabelSlot11 = New System.Windows.Forms.Label()
        Me.LabelSlot14 = New System.Windows.Forms.Label()
        Me.LabelSlot13 = New System.Windows.Forms.Label()
        Me.LabelSlot15 = New System.Windows.Forms.Label()
        Me.LabelSlot48 = New System.Windows.Forms.Label()
        Me.LabelSlot17 = New System.Windows.Forms.Label()
        Me.LabelSlot46 = New System.Windows.Forms.Label()
        Me.LabelSlot44 = New System.Windows.Forms.Label()
        Me.LabelSlot24 = New System.Windows.Forms.Label()
        Me.LabelSlot43 = New System.Windows.Forms.Label()
        Me.LabelSlot19 = New System.Windows.Forms.Label()
        Me.LabelSlot41 = New System.Windows.Forms.Label()
        Me.LabelSlot39 = New System.Windows.Forms.Label()
        Me.LabelSlot38 = New System.Windows.Forms.Label()
        Me.LabelSlot37 = New System.Windows.Forms.Label()
        Me.LabelSlot21 = New System.Windows.Forms.Label()
        Me.LabelSlot45 = New System.Windows.Forms.Label()
        Me.LabelSlot34 = New System.Windows.Forms.Label()
        Me.LabelSlot32 = New System.Windows.Forms.Label()
        Me.LabelSlot30 = New System.Windows.Forms.Label()
        Me.LabelSlot29 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.LabelSlot22 = New System.Windows.Forms.Label()
        Me.LabelSlot27 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LabelSlot25 = New System.Windows.Forms.Label()
        Me.LabelSlot23 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.LabelSlot26 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.LabelSlot20 = New System.Windows.Forms.Label()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.LabelSlot18 = New System.Windows.Forms.Label()
        Me.LabelSlot16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.LabelSlot28 = New System.Windows.Forms.Label()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.LabelSlot10 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.LabelSlot08 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.LabelSlot07 = New System.Windows.Forms.Label()
        Me.LabelSlot31 = New System.Windows.Forms.Label()
        Me.LabelSlot06 = New System.Windows.Forms.Label()
        Me.LabelSlot02 = New System.Windows.Forms.Label()
        Me.LabelSlot05 = New System.Windows.Forms.Label()
        Me.LabelSlot04 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.CheckBox32 = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.TrackBar5 = New System.Windows.Forms.TrackBar()
        Me.TrackBar14 = New System.Windows.Forms.TrackBar()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.TrackBar2 = New System.Windows.Forms.TrackBar()
        Me.TrackBar42 = New System.Windows.Forms.TrackBar()
        Me.TrackBar3 = New System.Windows.Forms.TrackBar()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Button62 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me._components)
        Me.Label162 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox22 = New System.Windows.Forms.ComboBox()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox12.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox32.SuspendLayout()
        Me.GroupBox42.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox62.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox52.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.TrackBarSlot09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarSlot14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarSlot19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarSlot26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarSlot33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarSlot40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarSlot47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarSlot58, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        CType(Me.TrackBar5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox16.SuspendLayout()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ComboBox12
        '
        Me.ComboBox12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox12.FormattingEnabled = True
        Me.ComboBox12.Location = New System.Drawing.Point(78, 165)
        Me.ComboBox12.Name = StringTable2.chy(643552526)
        Me.ComboBox12.Size = New System.Drawing.Size(50, 21)
        Me.ComboBox12.TabIndex = 16
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button22)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Button12)
        Me.GroupBox1.Controls.Add(Me.ListView1)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 14)
        Me.GroupBox1.Name = StringTable2.chy(643554551)
        Me.GroupBox1.Size = New System.Drawing.Size(355, 355)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = StringTable2.chy(643546340)
        '
        'Button22
        '
        Me.Button22.BackColor = System.Drawing.SystemColors.Control
        Me.Button22.Enabled = False
        Me.Button22.Image = AppResources.GetBitmap07()
        Me.Button22.Location = New System.Drawing.Point(216, 316)
        Me.Button22.Name = StringTable2.chy(643554832)
        Me.Button22.Size = New System.Drawing.Size(85, 23)
        Me.Button22.TabIndex = 13
        Me.Button22.Text = StringTable2.chy(643546315)
        Me.Button22.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button22.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.Control
        Me.Button3.Enabled = False
        Me.Button3.Image = AppResources.GetBitmap15()
        Me.Button3.Location = New System.Drawing.Point(125, 316)
        Me.Button3.Name = StringTable2.chy(643554942)
        Me.Button3.Size = New System.Drawing.Size(85, 23)
        Me.Button3.TabIndex = 12
        Me.Button3.Text = StringTable2.chy(643546297)
        Me.Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.SystemColors.Control
        Me.Button12.Image = AppResources.GetBitmap08()
        Me.Button12.Location = New System.Drawing.Point(34, 316)
        Me.Button12.Name = StringTable2.chy(643554373)
        Me.Button12.Size = New System.Drawing.Size(85, 23)
        Me.Button12.TabIndex = 11
        Me.Button12.Text = StringTable2.chy(643546280)
        Me.Button12.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button12.UseVisualStyleBackColor = False
        '
        'ListView1
        '
        Me.ListView1.BackColor = System.Drawing.Color.White
        Me.ListView1.Location = New System.Drawing.Point(7, 20)
        Me.ListView1.Name = StringTable2.chy(643551298)
        Me.ListView1.Size = New System.Drawing.Size(342, 280)
        Me.ListView1.TabIndex = 0
        Me.ListView1.UseCompatibleStateImageBehavior = False
        '
        'ListView6
        '
        Me.ListView6.BackColor = System.Drawing.Color.White
        Me.ListView6.Location = New System.Drawing.Point(6, 20)
        Me.ListView6.Name = StringTable2.chy(643552231)
        Me.ListView6.Size = New System.Drawing.Size(343, 280)
        Me.ListView6.TabIndex = 4
        Me.ListView6.UseCompatibleStateImageBehavior = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ListView2)
        Me.GroupBox2.Location = New System.Drawing.Point(1131, 216)
        Me.GroupBox2.Name = StringTable2.chy(643554459)
        Me.GroupBox2.Size = New System.Drawing.Size(291, 203)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = StringTable2.chy(643547734)
        '
        'ListView2
        '
        Me.ListView2.BackColor = System.Drawing.Color.White
        Me.ListView2.Location = New System.Drawing.Point(13, 19)
        Me.ListView2.Name = StringTable2.chy(643552262)
        Me.ListView2.Size = New System.Drawing.Size(272, 178)
        Me.ListView2.TabIndex = 0
        Me.ListView2.UseCompatibleStateImageBehavior = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.HelpProvider1.SetHelpNavigator(Me.TabControl1, System.Windows.Forms.HelpNavigator.TopicId)
        Me.HelpProvider1.SetHelpString(Me.TabControl1, StringTable2.chy(643546264))
        Me.TabControl1.Location = New System.Drawing.Point(12, 8)
        Me.TabControl1.Name = StringTable2.chy(643552107)
        Me.TabControl1.SelectedIndex = 0
        Me.HelpProvider1.SetShowHelp(Me.TabControl1, True)
        Me.TabControl1.Size = New System.Drawing.Size(1113, 410)
        Me.TabControl1.TabIndex = 30
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.White
        Me.TabPage5.Controls.Add(Me.FlowLayoutPanel1)
        Me.TabPage5.Controls.Add(Me.ListView5)
        Me.HelpProvider1.SetHelpKeyword(Me.TabPage5, StringTable2.chy(643546248))
        Me.HelpProvider1.SetHelpNavigator(Me.TabPage5, System.Windows.Forms.HelpNavigator.TopicId)
        Me.HelpProvider1.SetHelpString(Me.TabPage5, "")
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = StringTable2.chy(643547000)
        Me.HelpProvider1.SetShowHelp(Me.TabPage5, True)
        Me.TabPage5.Size = New System.Drawing.Size(1105, 384)
        Me.TabPage5.TabIndex = 5
        Me.TabPage5.Text = StringTable2.chy(643546985)
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoSize = True
        Me.FlowLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.FlowLayoutPanel1.Controls.Add(Me.Button7)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button8)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button9)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(409, 334)
        Me.FlowLayoutPanel1.Name = StringTable2.chy(643532875)
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(289, 29)
        Me.FlowLayoutPanel1.TabIndex = 14
        '
        'Button7
        '
        Me.Button7.AutoSize = True
        Me.Button7.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button7.BackColor = System.Drawing.SystemColors.Control
        Me.Button7.Image = AppResources.GetBitmap08()
        Me.Button7.Location = New System.Drawing.Point(3, 3)
        Me.Button7.Name = StringTable2.chy(643546959)
        Me.Button7.Size = New System.Drawing.Size(90, 23)
        Me.Button7.TabIndex = 11
        Me.Button7.Text = StringTable2.chy(643546940)
        Me.Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button8.AutoSize = True
        Me.Button8.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button8.BackColor = System.Drawing.SystemColors.Control
        Me.Button8.Enabled = False
        Me.Button8.Image = AppResources.GetBitmap26()
        Me.Button8.Location = New System.Drawing.Point(99, 3)
        Me.Button8.Name = StringTable2.chy(643546921)
        Me.Button8.Size = New System.Drawing.Size(85, 23)
        Me.Button8.TabIndex = 8
        Me.Button8.Text = StringTable2.chy(643546910)
        Me.Button8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button9.AutoSize = True
        Me.Button9.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button9.BackColor = System.Drawing.SystemColors.Control
        Me.Button9.Enabled = False
        Me.Button9.Image = AppResources.GetBitmap07()
        Me.Button9.Location = New System.Drawing.Point(190, 3)
        Me.Button9.Name = StringTable2.chy(643546891)
        Me.Button9.Size = New System.Drawing.Size(96, 23)
        Me.Button9.TabIndex = 9
        Me.Button9.Text = StringTable2.chy(643547128)
        Me.Button9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button9.UseVisualStyleBackColor = False
        '
        'ListView5
        '
        Me.ListView5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView5.BackColor = System.Drawing.Color.White
        Me.ListView5.Location = New System.Drawing.Point(3, 7)
        Me.ListView5.Name = StringTable2.chy(643547111)
        Me.ListView5.Size = New System.Drawing.Size(1099, 321)
        Me.ListView5.TabIndex = 7
        Me.ListView5.UseCompatibleStateImageBehavior = False
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.GroupBox19)
        Me.TabPage1.Controls.Add(Me.GroupBox12)
        Me.TabPage1.Controls.Add(Me.GroupBox32)
        Me.TabPage1.Controls.Add(Me.GroupBox42)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = StringTable2.chy(643547094)
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1105, 384)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = StringTable2.chy(643547079)
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.PictureBox6)
        Me.GroupBox19.Controls.Add(Me.Label1)
        Me.GroupBox19.Controls.Add(Me.ComboBox6)
        Me.GroupBox19.Controls.Add(Me.Label17)
        Me.GroupBox19.Controls.Add(Me.ComboBox2)
        Me.GroupBox19.Controls.Add(Me.Label110)
        Me.GroupBox19.Controls.Add(Me.ComboBox12)
        Me.GroupBox19.Controls.Add(Me.Label22)
        Me.GroupBox19.Controls.Add(Me.TextBox1)
        Me.GroupBox19.Controls.Add(Me.Label122)
        Me.GroupBox19.Controls.Add(Me.TextBox3)
        Me.GroupBox19.Controls.Add(Me.TextBox2)
        Me.GroupBox19.Controls.Add(Me.Label21)
        Me.GroupBox19.Location = New System.Drawing.Point(6, 13)
        Me.GroupBox19.Name = StringTable2.chy(643538431)
        Me.GroupBox19.Size = New System.Drawing.Size(481, 225)
        Me.GroupBox19.TabIndex = 10
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = StringTable2.chy(643547048)
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = AppResources.GetBitmap31()
        Me.PictureBox6.Location = New System.Drawing.Point(418, 19)
        Me.PictureBox6.Name = StringTable2.chy(643549082)
        Me.PictureBox6.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox6.TabIndex = 78
        Me.PictureBox6.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 114)
        Me.Label1.Name = StringTable2.chy(643551354)
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = StringTable2.chy(643548552)
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Location = New System.Drawing.Point(78, 27)
        Me.ComboBox6.Name = StringTable2.chy(643552291)
        Me.ComboBox6.Size = New System.Drawing.Size(155, 21)
        Me.ComboBox6.TabIndex = 11
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 30)
        Me.Label17.Name = StringTable2.chy(643551092)
        Me.Label17.Size = New System.Drawing.Size(66, 13)
        Me.Label17.TabIndex = 22
        Me.Label17.Text = StringTable2.chy(643547034)
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(78, 111)
        Me.ComboBox2.Name = StringTable2.chy(643552733)
        Me.ComboBox2.Size = New System.Drawing.Size(155, 21)
        Me.ComboBox2.TabIndex = 14
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(6, 168)
        Me.Label110.Name = StringTable2.chy(643553671)
        Me.Label110.Size = New System.Drawing.Size(30, 13)
        Me.Label110.TabIndex = 21
        Me.Label110.Text = StringTable2.chy(643551956)
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(6, 57)
        Me.Label22.Name = StringTable2.chy(643552807)
        Me.Label22.Size = New System.Drawing.Size(38, 13)
        Me.Label22.TabIndex = 12
        Me.Label22.Text = StringTable2.chy(643562181)
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.Location = New System.Drawing.Point(78, 54)
        Me.TextBox1.MaxLength = 140
        Me.TextBox1.Name = StringTable2.chy(643547510)
        Me.TextBox1.Size = New System.Drawing.Size(238, 20)
        Me.TextBox1.TabIndex = 12
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(6, 142)
        Me.Label122.Name = StringTable2.chy(643553212)
        Me.Label122.Size = New System.Drawing.Size(50, 13)
        Me.Label122.TabIndex = 20
        Me.Label122.Text = StringTable2.chy(643547015)
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.White
        Me.TextBox3.Location = New System.Drawing.Point(78, 82)
        Me.TextBox3.MaxLength = 140
        Me.TextBox3.Name = StringTable2.chy(643551721)
        Me.TextBox3.Size = New System.Drawing.Size(238, 20)
        Me.TextBox3.TabIndex = 13
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.White
        Me.TextBox2.Location = New System.Drawing.Point(78, 139)
        Me.TextBox2.MaxLength = 140
        Me.TextBox2.Name = StringTable2.chy(643550343)
        Me.TextBox2.Size = New System.Drawing.Size(238, 20)
        Me.TextBox2.TabIndex = 15
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(6, 85)
        Me.Label21.Name = StringTable2.chy(643553244)
        Me.Label21.Size = New System.Drawing.Size(24, 13)
        Me.Label21.TabIndex = 18
        Me.Label21.Text = StringTable2.chy(643546740)
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.PictureBox5)
        Me.GroupBox12.Controls.Add(Me.CheckBox1)
        Me.GroupBox12.Controls.Add(Me.CheckBoxSlot60)
        Me.GroupBox12.Controls.Add(Me.Label13)
        Me.GroupBox12.Controls.Add(Me.TrackBar6)
        Me.GroupBox12.Location = New System.Drawing.Point(6, 244)
        Me.GroupBox12.Name = StringTable2.chy(643554998)
        Me.GroupBox12.Size = New System.Drawing.Size(481, 115)
        Me.GroupBox12.TabIndex = 20
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = StringTable2.chy(643546729)
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = AppResources.GetBitmap44()
        Me.PictureBox5.Location = New System.Drawing.Point(418, 19)
        Me.PictureBox5.Name = StringTable2.chy(643548296)
        Me.PictureBox5.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox5.TabIndex = 77
        Me.PictureBox5.TabStop = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(13, 22)
        Me.CheckBox1.Name = StringTable2.chy(643553809)
        Me.CheckBox1.Size = New System.Drawing.Size(115, 17)
        Me.CheckBox1.TabIndex = 21
        Me.CheckBox1.Text = StringTable2.chy(643546707)
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBoxSlot60
        '
        Me.CheckBoxSlot60.AutoSize = True
        Me.CheckBoxSlot60.Location = New System.Drawing.Point(13, 52)
        Me.CheckBoxSlot60.Name = StringTable2.chy(643553873)
        Me.CheckBoxSlot60.Size = New System.Drawing.Size(118, 17)
        Me.CheckBoxSlot60.TabIndex = 22
        Me.CheckBoxSlot60.Text = StringTable2.chy(643546677)
        Me.CheckBoxSlot60.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(188, 53)
        Me.Label13.Name = StringTable2.chy(643549764)
        Me.Label13.Size = New System.Drawing.Size(45, 13)
        Me.Label13.TabIndex = 15
        Me.Label13.Text = StringTable2.chy(643549764)
        '
        'TrackBar6
        '
        Me.TrackBar6.AutoSize = False
        Me.TrackBar6.BackColor = System.Drawing.Color.White
        Me.TrackBar6.LargeChange = 10
        Me.TrackBar6.Location = New System.Drawing.Point(6, 75)
        Me.TrackBar6.Maximum = 200
        Me.TrackBar6.Minimum = 1
        Me.TrackBar6.Name = StringTable2.chy(643546655)
        Me.TrackBar6.Size = New System.Drawing.Size(278, 34)
        Me.TrackBar6.TabIndex = 23
        Me.TrackBar6.TickFrequency = 10
        Me.TrackBar6.Value = 1
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.Button4)
        Me.GroupBox32.Controls.Add(Me.ListView7)
        Me.GroupBox32.Controls.Add(Me.Button53)
        Me.GroupBox32.Controls.Add(Me.Button6)
        Me.GroupBox32.Location = New System.Drawing.Point(799, 13)
        Me.GroupBox32.Name = StringTable2.chy(643555191)
        Me.GroupBox32.Size = New System.Drawing.Size(300, 346)
        Me.GroupBox32.TabIndex = 40
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Text = StringTable2.chy(643551319)
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.SystemColors.Control
        Me.Button4.Image = AppResources.GetBitmap07()
        Me.Button4.Location = New System.Drawing.Point(198, 316)
        Me.Button4.Name = StringTable2.chy(643560991)
        Me.Button4.Size = New System.Drawing.Size(90, 24)
        Me.Button4.TabIndex = 44
        Me.Button4.Text = StringTable2.chy(643546315)
        Me.Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button4.UseVisualStyleBackColor = False
        '
        'ListView7
        '
        Me.ListView7.BackColor = System.Drawing.Color.White
        Me.ListView7.Location = New System.Drawing.Point(6, 19)
        Me.ListView7.Name = StringTable2.chy(643549989)
        Me.ListView7.Size = New System.Drawing.Size(288, 291)
        Me.ListView7.TabIndex = 41
        Me.ListView7.UseCompatibleStateImageBehavior = False
        '
        'Button53
        '
        Me.Button53.BackColor = System.Drawing.SystemColors.Control
        Me.Button53.Image = AppResources.GetBitmap15()
        Me.Button53.Location = New System.Drawing.Point(102, 316)
        Me.Button53.Name = StringTable2.chy(643560972)
        Me.Button53.Size = New System.Drawing.Size(90, 24)
        Me.Button53.TabIndex = 43
        Me.Button53.Text = StringTable2.chy(643546297)
        Me.Button53.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button53.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.SystemColors.Control
        Me.Button6.Image = AppResources.GetBitmap08()
        Me.Button6.Location = New System.Drawing.Point(6, 316)
        Me.Button6.Name = StringTable2.chy(643561213)
        Me.Button6.Size = New System.Drawing.Size(90, 24)
        Me.Button6.TabIndex = 42
        Me.Button6.Text = StringTable2.chy(643546280)
        Me.Button6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button6.UseVisualStyleBackColor = False
        '
        'GroupBox42
        '
        Me.GroupBox42.Controls.Add(Me.Button15)
        Me.GroupBox42.Controls.Add(Me.ListView4)
        Me.GroupBox42.Location = New System.Drawing.Point(493, 13)
        Me.GroupBox42.Name = StringTable2.chy(643554506)
        Me.GroupBox42.Size = New System.Drawing.Size(300, 346)
        Me.GroupBox42.TabIndex = 30
        Me.GroupBox42.TabStop = False
        Me.GroupBox42.Text = StringTable2.chy(643546639)
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.SystemColors.Control
        Me.Button15.Location = New System.Drawing.Point(85, 316)
        Me.Button15.Name = StringTable2.chy(643546879)
        Me.Button15.Size = New System.Drawing.Size(139, 24)
        Me.Button15.TabIndex = 32
        Me.Button15.Text = StringTable2.chy(643546860)
        Me.Button15.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button15.UseVisualStyleBackColor = False
        '
        'ListView4
        '
        Me.ListView4.BackColor = System.Drawing.Color.White
        Me.ListView4.Location = New System.Drawing.Point(6, 19)
        Me.ListView4.Name = StringTable2.chy(643550614)
        Me.ListView4.Size = New System.Drawing.Size(282, 291)
        Me.ListView4.TabIndex = 31
        Me.ListView4.UseCompatibleStateImageBehavior = False
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.Button10)
        Me.TabPage2.Controls.Add(Me.Button13)
        Me.TabPage2.Controls.Add(Me.GroupBox62)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = StringTable2.chy(643546828)
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1105, 384)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = StringTable2.chy(643546813)
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.SystemColors.Control
        Me.Button10.Image = AppResources.GetBitmap11()
        Me.Button10.Location = New System.Drawing.Point(389, 219)
        Me.Button10.Name = StringTable2.chy(643563192)
        Me.Button10.Size = New System.Drawing.Size(60, 60)
        Me.Button10.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.Button10, StringTable2.chy(643546795))
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.SystemColors.Control
        Me.Button13.Image = AppResources.GetBitmap06()
        Me.Button13.Location = New System.Drawing.Point(389, 61)
        Me.Button13.Name = StringTable2.chy(643546758)
        Me.Button13.Size = New System.Drawing.Size(60, 60)
        Me.Button13.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.Button13, StringTable2.chy(643543415))
        Me.Button13.UseVisualStyleBackColor = False
        '
        'GroupBox62
        '
        Me.GroupBox62.Controls.Add(Me.Button42)
        Me.GroupBox62.Controls.Add(Me.ListView6)
        Me.GroupBox62.Location = New System.Drawing.Point(466, 14)
        Me.GroupBox62.Name = StringTable2.chy(643554915)
        Me.GroupBox62.Size = New System.Drawing.Size(355, 355)
        Me.GroupBox62.TabIndex = 20
        Me.GroupBox62.TabStop = False
        Me.GroupBox62.Text = StringTable2.chy(643543373)
        '
        'Button42
        '
        Me.Button42.BackColor = System.Drawing.SystemColors.Control
        Me.Button42.Image = AppResources.GetBitmap08()
        Me.Button42.Location = New System.Drawing.Point(140, 316)
        Me.Button42.Name = StringTable2.chy(643551601)
        Me.Button42.Size = New System.Drawing.Size(85, 23)
        Me.Button42.TabIndex = 21
        Me.Button42.Text = StringTable2.chy(643543340)
        Me.Button42.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button42.UseVisualStyleBackColor = False
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.Button11)
        Me.TabPage3.Controls.Add(Me.Button5)
        Me.TabPage3.Controls.Add(Me.GroupBox7)
        Me.TabPage3.Controls.Add(Me.GroupBox4)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = StringTable2.chy(643543324)
        Me.TabPage3.Size = New System.Drawing.Size(1105, 384)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = StringTable2.chy(643543309)
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.SystemColors.Control
        Me.Button11.Image = AppResources.GetBitmap11()
        Me.Button11.Location = New System.Drawing.Point(389, 219)
        Me.Button11.Name = StringTable2.chy(643547989)
        Me.Button11.Size = New System.Drawing.Size(60, 60)
        Me.Button11.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.Button11, StringTable2.chy(643543546))
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.SystemColors.Control
        Me.Button5.Image = AppResources.GetBitmap06()
        Me.Button5.Location = New System.Drawing.Point(389, 61)
        Me.Button5.Name = StringTable2.chy(643554882)
        Me.Button5.Size = New System.Drawing.Size(60, 60)
        Me.Button5.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.Button5, StringTable2.chy(643543504))
        Me.Button5.UseVisualStyleBackColor = False
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.White
        Me.GroupBox7.Controls.Add(Me.Button52)
        Me.GroupBox7.Controls.Add(Me.ListView22)
        Me.GroupBox7.Location = New System.Drawing.Point(466, 14)
        Me.GroupBox7.Name = StringTable2.chy(643537462)
        Me.GroupBox7.Size = New System.Drawing.Size(355, 355)
        Me.GroupBox7.TabIndex = 20
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = StringTable2.chy(643543465)
        '
        'Button52
        '
        Me.Button52.BackColor = System.Drawing.SystemColors.Control
        Me.Button52.Image = AppResources.GetBitmap08()
        Me.Button52.Location = New System.Drawing.Point(140, 316)
        Me.Button52.Name = StringTable2.chy(643560342)
        Me.Button52.Size = New System.Drawing.Size(85, 23)
        Me.Button52.TabIndex = 21
        Me.Button52.Text = StringTable2.chy(643543340)
        Me.Button52.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button52.UseVisualStyleBackColor = False
        '
        'ListView22
        '
        Me.ListView22.BackColor = System.Drawing.Color.White
        Me.ListView22.Location = New System.Drawing.Point(6, 20)
        Me.ListView22.Name = StringTable2.chy(643547449)
        Me.ListView22.Size = New System.Drawing.Size(343, 280)
        Me.ListView22.TabIndex = 4
        Me.ListView22.UseCompatibleStateImageBehavior = False
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.White
        Me.GroupBox4.Controls.Add(Me.Button1)
        Me.GroupBox4.Controls.Add(Me.Button2)
        Me.GroupBox4.Controls.Add(Me.Button32)
        Me.GroupBox4.Controls.Add(Me.ListView3)
        Me.GroupBox4.Location = New System.Drawing.Point(15, 14)
        Me.GroupBox4.Name = StringTable2.chy(643555159)
        Me.GroupBox4.Size = New System.Drawing.Size(355, 355)
        Me.GroupBox4.TabIndex = 10
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = StringTable2.chy(643543435)
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Enabled = False
        Me.Button1.Image = AppResources.GetBitmap07()
        Me.Button1.Location = New System.Drawing.Point(216, 316)
        Me.Button1.Name = StringTable2.chy(643555040)
        Me.Button1.Size = New System.Drawing.Size(85, 23)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = StringTable2.chy(643546315)
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        Me.Button2.Enabled = False
        Me.Button2.Image = AppResources.GetBitmap15()
        Me.Button2.Location = New System.Drawing.Point(125, 316)
        Me.Button2.Name = StringTable2.chy(643555008)
        Me.Button2.Size = New System.Drawing.Size(85, 23)
        Me.Button2.TabIndex = 12
        Me.Button2.Text = StringTable2.chy(643546297)
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button32
        '
        Me.Button32.BackColor = System.Drawing.SystemColors.Control
        Me.Button32.Image = AppResources.GetBitmap08()
        Me.Button32.Location = New System.Drawing.Point(34, 316)
        Me.Button32.Name = StringTable2.chy(643554961)
        Me.Button32.Size = New System.Drawing.Size(85, 23)
        Me.Button32.TabIndex = 11
        Me.Button32.Text = StringTable2.chy(643546280)
        Me.Button32.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button32.UseVisualStyleBackColor = False
        '
        'ListView3
        '
        Me.ListView3.BackColor = System.Drawing.Color.White
        Me.ListView3.Location = New System.Drawing.Point(7, 20)
        Me.ListView3.Name = StringTable2.chy(643552307)
        Me.ListView3.Size = New System.Drawing.Size(342, 280)
        Me.ListView3.TabIndex = 0
        Me.ListView3.UseCompatibleStateImageBehavior = False
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox52)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = StringTable2.chy(643543145)
        Me.TabPage4.Size = New System.Drawing.Size(1105, 384)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = StringTable2.chy(643543134)
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox52
        '
        Me.GroupBox52.BackColor = System.Drawing.Color.White
        Me.GroupBox52.Controls.Add(Me.Panel6)
        Me.GroupBox52.Controls.Add(Me.GroupBox6)
        Me.GroupBox52.Controls.Add(Me.GroupBox22)
        Me.GroupBox52.Location = New System.Drawing.Point(3, 11)
        Me.GroupBox52.Name = StringTable2.chy(643554822)
        Me.GroupBox52.Size = New System.Drawing.Size(1099, 370)
        Me.GroupBox52.TabIndex = 30
        Me.GroupBox52.TabStop = False
        Me.GroupBox52.Text = StringTable2.chy(643543108)
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Panel5)
        Me.Panel6.Controls.Add(Me.Label4)
        Me.Panel6.Controls.Add(Me.Panel2)
        Me.Panel6.Controls.Add(Me.Label52)
        Me.Panel6.Controls.Add(Me.LabelSlot49)
        Me.Panel6.Controls.Add(Me.Label72)
        Me.Panel6.Controls.Add(Me.LabelSlot59)
        Me.Panel6.Controls.Add(Me.LabelSlot57)
        Me.Panel6.Controls.Add(Me.Label12)
        Me.Panel6.Controls.Add(Me.LabelSlot56)
        Me.Panel6.Controls.Add(Me.LabelSlot55)
        Me.Panel6.Controls.Add(Me.Label172)
        Me.Panel6.Controls.Add(Me.LabelSlot54)
        Me.Panel6.Controls.Add(Me.LabelSlot53)
        Me.Panel6.Controls.Add(Me.LabelSlot11)
        Me.Panel6.Controls.Add(Me.LabelSlot14)
        Me.Panel6.Controls.Add(Me.LabelSlot13)
        Me.Panel6.Controls.Add(Me.LabelSlot15)
        Me.Panel6.Controls.Add(Me.LabelSlot48)
        Me.Panel6.Controls.Add(Me.LabelSlot17)
        Me.Panel6.Controls.Add(Me.LabelSlot46)
        Me.Panel6.Controls.Add(Me.LabelSlot44)
        Me.Panel6.Controls.Add(Me.LabelSlot24)
        Me.Panel6.Controls.Add(Me.LabelSlot43)
        Me.Panel6.Controls.Add(Me.LabelSlot19)
        Me.Panel6.Controls.Add(Me.LabelSlot41)
        Me.Panel6.Controls.Add(Me.LabelSlot39)
        Me.Panel6.Controls.Add(Me.LabelSlot38)
        Me.Panel6.Controls.Add(Me.LabelSlot37)
        Me.Panel6.Controls.Add(Me.LabelSlot21)
        Me.Panel6.Controls.Add(Me.LabelSlot45)
        Me.Panel6.Controls.Add(Me.LabelSlot34)
        Me.Panel6.Controls.Add(Me.LabelSlot32)
        Me.Panel6.Controls.Add(Me.LabelSlot30)
        Me.Panel6.Controls.Add(Me.LabelSlot29)
        Me.Panel6.Controls.Add(Me.Label62)
        Me.Panel6.Controls.Add(Me.LabelSlot22)
        Me.Panel6.Controls.Add(Me.LabelSlot27)
        Me.Panel6.Controls.Add(Me.Label9)
        Me.Panel6.Controls.Add(Me.LabelSlot25)
        Me.Panel6.Controls.Add(Me.LabelSlot23)
        Me.Panel6.Controls.Add(Me.Label102)
        Me.Panel6.Controls.Add(Me.LabelSlot26)
        Me.Panel6.Controls.Add(Me.Label11)
        Me.Panel6.Controls.Add(Me.Label133)
        Me.Panel6.Controls.Add(Me.LabelSlot20)
        Me.Panel6.Controls.Add(Me.Label143)
        Me.Panel6.Controls.Add(Me.LabelSlot18)
        Me.Panel6.Controls.Add(Me.LabelSlot16)
        Me.Panel6.Controls.Add(Me.Label15)
        Me.Panel6.Controls.Add(Me.LabelSlot28)
        Me.Panel6.Controls.Add(Me.Label182)
        Me.Panel6.Controls.Add(Me.LabelSlot10)
        Me.Panel6.Controls.Add(Me.Label19)
        Me.Panel6.Controls.Add(Me.LabelSlot08)
        Me.Panel6.Controls.Add(Me.Label20)
        Me.Panel6.Controls.Add(Me.LabelSlot07)
        Me.Panel6.Controls.Add(Me.LabelSlot31)
        Me.Panel6.Controls.Add(Me.LabelSlot06)
        Me.Panel6.Controls.Add(Me.LabelSlot02)
        Me.Panel6.Controls.Add(Me.LabelSlot05)
        Me.Panel6.Controls.Add(Me.LabelSlot04)
        Me.Panel6.Location = New System.Drawing.Point(85, 65)
        Me.Panel6.Name = StringTable2.chy(643543086)
        Me.Panel6.Size = New System.Drawing.Size(527, 299)
        Me.Panel6.TabIndex = 20
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.CheckBoxSlot52)
        Me.Panel5.Controls.Add(Me.CheckBoxSlot42)
        Me.Panel5.Controls.Add(Me.CheckBoxSlot35)
        Me.Panel5.Controls.Add(Me.CheckBox12)
        Me.Panel5.Controls.Add(Me.CheckBox2)
        Me.Panel5.Controls.Add(Me.CheckBoxSlot28)
        Me.Panel5.Controls.Add(Me.CheckBox3)
        Me.Panel5.Controls.Add(Me.CheckBoxSlot21)
        Me.Panel5.Controls.Add(Me.CheckBox4)
        Me.Panel5.Controls.Add(Me.CheckBoxSlot15)
        Me.Panel5.Controls.Add(Me.CheckBoxSlot12)
        Me.Panel5.Controls.Add(Me.CheckBoxSlot03)
        Me.Panel5.Location = New System.Drawing.Point(6, 266)
        Me.Panel5.Name = StringTable2.chy(643543069)
        Me.Panel5.Size = New System.Drawing.Size(518, 30)
        Me.Panel5.TabIndex = 67
        '
        'CheckBoxSlot52
        '
        Me.CheckBoxSlot52.Image = CType(resources.GetObject(StringTable2.chy(643543056)), System.Drawing.Image)
        Me.CheckBoxSlot52.Location = New System.Drawing.Point(4, 5)
        Me.CheckBoxSlot52.Name = StringTable2.chy(643543288)
        Me.CheckBoxSlot52.Size = New System.Drawing.Size(34, 26)
        Me.CheckBoxSlot52.TabIndex = 33
        Me.ToolTip1.SetToolTip(Me.CheckBoxSlot52, StringTable2.chy(643543274))
        Me.CheckBoxSlot52.UseVisualStyleBackColor = True
        '
        'CheckBoxSlot42
        '
        Me.CheckBoxSlot42.Image = CType(resources.GetObject(StringTable2.chy(643543237)), System.Drawing.Image)
        Me.CheckBoxSlot42.Location = New System.Drawing.Point(48, 5)
        Me.CheckBoxSlot42.Name = StringTable2.chy(643543213)
        Me.CheckBoxSlot42.Size = New System.Drawing.Size(34, 26)
        Me.CheckBoxSlot42.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.CheckBoxSlot42, StringTable2.chy(643543274))
        Me.CheckBoxSlot42.UseVisualStyleBackColor = True
        '
        'CheckBoxSlot35
        '
        Me.CheckBoxSlot35.Image = CType(resources.GetObject(StringTable2.chy(643543199)), System.Drawing.Image)
        Me.CheckBoxSlot35.Location = New System.Drawing.Point(90, 5)
        Me.CheckBoxSlot35.Name = StringTable2.chy(643543175)
        Me.CheckBoxSlot35.Size = New System.Drawing.Size(34, 26)
        Me.CheckBoxSlot35.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.CheckBoxSlot35, StringTable2.chy(643543274))
        Me.CheckBoxSlot35.UseVisualStyleBackColor = True
        '
        'CheckBox12
        '
        Me.CheckBox12.Image = AppResources.GetBitmap22()
        Me.CheckBox12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckBox12.Location = New System.Drawing.Point(467, 5)
        Me.CheckBox12.Name = StringTable2.chy(643543921)
        Me.CheckBox12.Size = New System.Drawing.Size(34, 26)
        Me.CheckBox12.TabIndex = 44
        Me.CheckBox12.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.CheckBox12, StringTable2.chy(643543274))
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.Image = CType(resources.GetObject(StringTable2.chy(643543907)), System.Drawing.Image)
        Me.CheckBox2.Location = New System.Drawing.Point(425, 5)
        Me.CheckBox2.Name = StringTable2.chy(643543883)
        Me.CheckBox2.Size = New System.Drawing.Size(34, 26)
        Me.CheckBox2.TabIndex = 43
        Me.ToolTip1.SetToolTip(Me.CheckBox2, StringTable2.chy(643543274))
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBoxSlot28
        '
        Me.CheckBoxSlot28.Image = CType(resources.GetObject(StringTable2.chy(643543861)), System.Drawing.Image)
        Me.CheckBoxSlot28.Location = New System.Drawing.Point(131, 5)
        Me.CheckBoxSlot28.Name = StringTable2.chy(643543837)
        Me.CheckBoxSlot28.Size = New System.Drawing.Size(34, 26)
        Me.CheckBoxSlot28.TabIndex = 36
        Me.ToolTip1.SetToolTip(Me.CheckBoxSlot28, StringTable2.chy(643543274))
        Me.CheckBoxSlot28.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.Image = CType(resources.GetObject(StringTable2.chy(643543823)), System.Drawing.Image)
        Me.CheckBox3.Location = New System.Drawing.Point(384, 5)
        Me.CheckBox3.Name = StringTable2.chy(643544055)
        Me.CheckBox3.Size = New System.Drawing.Size(34, 26)
        Me.CheckBox3.TabIndex = 42
        Me.ToolTip1.SetToolTip(Me.CheckBox3, StringTable2.chy(643543274))
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBoxSlot21
        '
        Me.CheckBoxSlot21.Image = CType(resources.GetObject(StringTable2.chy(643544033)), System.Drawing.Image)
        Me.CheckBoxSlot21.Location = New System.Drawing.Point(171, 5)
        Me.CheckBoxSlot21.Name = StringTable2.chy(643544009)
        Me.CheckBoxSlot21.Size = New System.Drawing.Size(34, 26)
        Me.CheckBoxSlot21.TabIndex = 37
        Me.ToolTip1.SetToolTip(Me.CheckBoxSlot21, StringTable2.chy(643543274))
        Me.CheckBoxSlot21.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.Image = CType(resources.GetObject(StringTable2.chy(643543995)), System.Drawing.Image)
        Me.CheckBox4.Location = New System.Drawing.Point(342, 5)
        Me.CheckBox4.Name = StringTable2.chy(643543971)
        Me.CheckBox4.Size = New System.Drawing.Size(34, 26)
        Me.CheckBox4.TabIndex = 41
        Me.ToolTip1.SetToolTip(Me.CheckBox4, StringTable2.chy(643543274))
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBoxSlot15
        '
        Me.CheckBoxSlot15.Image = CType(resources.GetObject(StringTable2.chy(643543949)), System.Drawing.Image)
        Me.CheckBoxSlot15.Location = New System.Drawing.Point(211, 5)
        Me.CheckBoxSlot15.Name = StringTable2.chy(643543669)
        Me.CheckBoxSlot15.Size = New System.Drawing.Size(34, 26)
        Me.CheckBoxSlot15.TabIndex = 38
        Me.ToolTip1.SetToolTip(Me.CheckBoxSlot15, StringTable2.chy(643543274))
        Me.CheckBoxSlot15.UseVisualStyleBackColor = True
        '
        'CheckBoxSlot12
        '
        Me.CheckBoxSlot12.Image = CType(resources.GetObject(StringTable2.chy(643543655)), System.Drawing.Image)
        Me.CheckBoxSlot12.Location = New System.Drawing.Point(254, 5)
        Me.CheckBoxSlot12.Name = StringTable2.chy(643543631)
        Me.CheckBoxSlot12.Size = New System.Drawing.Size(34, 26)
        Me.CheckBoxSlot12.TabIndex = 39
        Me.ToolTip1.SetToolTip(Me.CheckBoxSlot12, StringTable2.chy(643543274))
        Me.CheckBoxSlot12.UseVisualStyleBackColor = True
        '
        'CheckBoxSlot03
        '
        Me.CheckBoxSlot03.Image = CType(resources.GetObject(StringTable2.chy(643543609)), System.Drawing.Image)
        Me.CheckBoxSlot03.Location = New System.Drawing.Point(298, 5)
        Me.CheckBoxSlot03.Name = StringTable2.chy(643543585)
        Me.CheckBoxSlot03.Size = New System.Drawing.Size(34, 26)
        Me.CheckBoxSlot03.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.CheckBoxSlot03, StringTable2.chy(643543274))
        Me.CheckBoxSlot03.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(471, 5)
        Me.Label4.Name = StringTable2.chy(643550414)
        Me.Label4.Size = New System.Drawing.Size(26, 13)
        Me.Label4.TabIndex = 34
        Me.Label4.Text = StringTable2.chy(643543571)
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TrackBarSlot09)
        Me.Panel2.Controls.Add(Me.TrackBar1)
        Me.Panel2.Controls.Add(Me.TrackBar22)
        Me.Panel2.Controls.Add(Me.TrackBar32)
        Me.Panel2.Controls.Add(Me.TrackBar4)
        Me.Panel2.Controls.Add(Me.TrackBarSlot14)
        Me.Panel2.Controls.Add(Me.TrackBarSlot19)
        Me.Panel2.Controls.Add(Me.TrackBarSlot26)
        Me.Panel2.Controls.Add(Me.TrackBarSlot33)
        Me.Panel2.Controls.Add(Me.TrackBarSlot40)
        Me.Panel2.Controls.Add(Me.TrackBarSlot47)
        Me.Panel2.Controls.Add(Me.TrackBarSlot58)
        Me.Panel2.Location = New System.Drawing.Point(3, 21)
        Me.Panel2.Name = StringTable2.chy(643551764)
        Me.Panel2.Size = New System.Drawing.Size(524, 202)
        Me.Panel2.TabIndex = 66
        '
        'TrackBarSlot09
        '
        Me.TrackBarSlot09.AutoSize = False
        Me.TrackBarSlot09.BackColor = System.Drawing.Color.White
        Me.TrackBarSlot09.LargeChange = 50
        Me.TrackBarSlot09.Location = New System.Drawing.Point(304, 3)
        Me.TrackBarSlot09.Maximum = 500
        Me.TrackBarSlot09.Name = StringTable2.chy(643543557)
        Me.TrackBarSlot09.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBarSlot09.Size = New System.Drawing.Size(35, 196)
        Me.TrackBarSlot09.TabIndex = 28
        Me.TrackBarSlot09.TickFrequency = 50
        '
        'TrackBar1
        '
        Me.TrackBar1.AutoSize = False
        Me.TrackBar1.BackColor = System.Drawing.Color.White
        Me.TrackBar1.LargeChange = 50
        Me.TrackBar1.Location = New System.Drawing.Point(471, 3)
        Me.TrackBar1.Maximum = 500
        Me.TrackBar1.Name = StringTable2.chy(643543799)
        Me.TrackBar1.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar1.Size = New System.Drawing.Size(35, 196)
        Me.TrackBar1.TabIndex = 32
        Me.TrackBar1.TickFrequency = 50
        '
        'TrackBar22
        '
        Me.TrackBar22.AutoSize = False
        Me.TrackBar22.BackColor = System.Drawing.Color.White
        Me.TrackBar22.LargeChange = 50
        Me.TrackBar22.Location = New System.Drawing.Point(431, 3)
        Me.TrackBar22.Maximum = 500
        Me.TrackBar22.Name = StringTable2.chy(643543777)
        Me.TrackBar22.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar22.Size = New System.Drawing.Size(35, 196)
        Me.TrackBar22.TabIndex = 31
        Me.TrackBar22.TickFrequency = 50
        '
        'TrackBar32
        '
        Me.TrackBar32.AutoSize = False
        Me.TrackBar32.BackColor = System.Drawing.Color.White
        Me.TrackBar32.LargeChange = 50
        Me.TrackBar32.Location = New System.Drawing.Point(390, 3)
        Me.TrackBar32.Maximum = 500
        Me.TrackBar32.Name = StringTable2.chy(643543763)
        Me.TrackBar32.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar32.Size = New System.Drawing.Size(35, 196)
        Me.TrackBar32.TabIndex = 30
        Me.TrackBar32.TickFrequency = 50
        '
        'TrackBar4
        '
        Me.TrackBar4.AutoSize = False
        Me.TrackBar4.BackColor = System.Drawing.Color.White
        Me.TrackBar4.LargeChange = 50
        Me.TrackBar4.Location = New System.Drawing.Point(348, 3)
        Me.TrackBar4.Maximum = 500
        Me.TrackBar4.Name = StringTable2.chy(643543741)
        Me.TrackBar4.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar4.Size = New System.Drawing.Size(35, 196)
        Me.TrackBar4.TabIndex = 29
        Me.TrackBar4.TickFrequency = 50
        '
        'TrackBarSlot14
        '
        Me.TrackBarSlot14.AutoSize = False
        Me.TrackBarSlot14.BackColor = System.Drawing.Color.White
        Me.TrackBarSlot14.LargeChange = 50
        Me.TrackBarSlot14.Location = New System.Drawing.Point(260, 3)
        Me.TrackBarSlot14.Maximum = 500
        Me.TrackBarSlot14.Name = StringTable2.chy(643543727)
        Me.TrackBarSlot14.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBarSlot14.Size = New System.Drawing.Size(35, 196)
        Me.TrackBarSlot14.TabIndex = 27
        Me.TrackBarSlot14.TickFrequency = 50
        '
        'TrackBarSlot19
        '
        Me.TrackBarSlot19.AutoSize = False
        Me.TrackBarSlot19.BackColor = System.Drawing.Color.White
        Me.TrackBarSlot19.LargeChange = 50
        Me.TrackBarSlot19.Location = New System.Drawing.Point(217, 3)
        Me.TrackBarSlot19.Maximum = 500
        Me.TrackBarSlot19.Name = StringTable2.chy(643543705)
        Me.TrackBarSlot19.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBarSlot19.Size = New System.Drawing.Size(35, 196)
        Me.TrackBarSlot19.TabIndex = 26
        Me.TrackBarSlot19.TickFrequency = 50
        '
        'TrackBarSlot26
        '
        Me.TrackBarSlot26.AutoSize = False
        Me.TrackBarSlot26.BackColor = System.Drawing.Color.White
        Me.TrackBarSlot26.LargeChange = 50
        Me.TrackBarSlot26.Location = New System.Drawing.Point(177, 3)
        Me.TrackBarSlot26.Maximum = 500
        Me.TrackBarSlot26.Name = StringTable2.chy(643543691)
        Me.TrackBarSlot26.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBarSlot26.Size = New System.Drawing.Size(35, 196)
        Me.TrackBarSlot26.TabIndex = 25
        Me.TrackBarSlot26.TickFrequency = 50
        '
        'TrackBarSlot33
        '
        Me.TrackBarSlot33.AutoSize = False
        Me.TrackBarSlot33.BackColor = System.Drawing.Color.White
        Me.TrackBarSlot33.LargeChange = 50
        Me.TrackBarSlot33.Location = New System.Drawing.Point(137, 3)
        Me.TrackBarSlot33.Maximum = 500
        Me.TrackBarSlot33.Name = StringTable2.chy(643544437)
        Me.TrackBarSlot33.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBarSlot33.Size = New System.Drawing.Size(35, 196)
        Me.TrackBarSlot33.TabIndex = 24
        Me.TrackBarSlot33.TickFrequency = 50
        '
        'TrackBarSlot40
        '
        Me.TrackBarSlot40.AutoSize = False
        Me.TrackBarSlot40.BackColor = System.Drawing.Color.White
        Me.TrackBarSlot40.LargeChange = 50
        Me.TrackBarSlot40.Location = New System.Drawing.Point(96, 3)
        Me.TrackBarSlot40.Maximum = 500
        Me.TrackBarSlot40.Name = StringTable2.chy(643544423)
        Me.TrackBarSlot40.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBarSlot40.Size = New System.Drawing.Size(35, 196)
        Me.TrackBarSlot40.TabIndex = 23
        Me.TrackBarSlot40.TickFrequency = 50
        '
        'TrackBarSlot47
        '
        Me.TrackBarSlot47.AutoSize = False
        Me.TrackBarSlot47.BackColor = System.Drawing.Color.White
        Me.TrackBarSlot47.LargeChange = 50
        Me.TrackBarSlot47.Location = New System.Drawing.Point(54, 3)
        Me.TrackBarSlot47.Maximum = 500
        Me.TrackBarSlot47.Name = StringTable2.chy(643544401)
        Me.TrackBarSlot47.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBarSlot47.Size = New System.Drawing.Size(35, 196)
        Me.TrackBarSlot47.TabIndex = 22
        Me.TrackBarSlot47.TickFrequency = 50
        '
        'TrackBarSlot58
        '
        Me.TrackBarSlot58.AutoSize = False
        Me.TrackBarSlot58.BackColor = System.Drawing.Color.White
        Me.TrackBarSlot58.LargeChange = 50
        Me.TrackBarSlot58.Location = New System.Drawing.Point(10, 3)
        Me.TrackBarSlot58.Maximum = 500
        Me.TrackBarSlot58.Name = StringTable2.chy(643544387)
        Me.TrackBarSlot58.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBarSlot58.Size = New System.Drawing.Size(35, 196)
        Me.TrackBarSlot58.TabIndex = 21
        Me.TrackBarSlot58.TickFrequency = 50
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(428, 5)
        Me.Label52.Name = StringTable2.chy(643553051)
        Me.Label52.Size = New System.Drawing.Size(27, 13)
        Me.Label52.TabIndex = 35
        Me.Label52.Text = StringTable2.chy(643544365)
        '
        'LabelSlot49
        '
        Me.LabelSlot49.Location = New System.Drawing.Point(10, 227)
        Me.LabelSlot49.Name = StringTable2.chy(643544359)
        Me.LabelSlot49.Size = New System.Drawing.Size(28, 13)
        Me.LabelSlot49.TabIndex = 13
        Me.LabelSlot49.Text = StringTable2.chy(643544340)
        Me.LabelSlot49.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(390, 5)
        Me.Label72.Name = StringTable2.chy(643550779)
        Me.Label72.Size = New System.Drawing.Size(24, 13)
        Me.Label72.TabIndex = 37
        Me.Label72.Text = StringTable2.chy(643544329)
        '
        'LabelSlot59
        '
        Me.LabelSlot59.Location = New System.Drawing.Point(7, 255)
        Me.LabelSlot59.Name = StringTable2.chy(643537779)
        Me.LabelSlot59.Size = New System.Drawing.Size(39, 13)
        Me.LabelSlot59.TabIndex = 15
        Me.LabelSlot59.Text = StringTable2.chy(643531592)
        Me.LabelSlot59.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'LabelSlot57
        '
        Me.LabelSlot57.Location = New System.Drawing.Point(54, 227)
        Me.LabelSlot57.Name = StringTable2.chy(643544323)
        Me.LabelSlot57.Size = New System.Drawing.Size(28, 13)
        Me.LabelSlot57.TabIndex = 13
        Me.LabelSlot57.Text = StringTable2.chy(643544340)
        Me.LabelSlot57.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(348, 5)
        Me.Label12.Name = StringTable2.chy(643553163)
        Me.Label12.Size = New System.Drawing.Size(26, 13)
        Me.Label12.TabIndex = 38
        Me.Label12.Text = StringTable2.chy(643544560)
        '
        'LabelSlot56
        '
        Me.LabelSlot56.AutoSize = True
        Me.LabelSlot56.Location = New System.Drawing.Point(34, 227)
        Me.LabelSlot56.Name = StringTable2.chy(643537084)
        Me.LabelSlot56.Size = New System.Drawing.Size(15, 13)
        Me.LabelSlot56.TabIndex = 12
        Me.LabelSlot56.Text = StringTable2.chy(643549720)
        Me.LabelSlot56.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelSlot55
        '
        Me.LabelSlot55.Location = New System.Drawing.Point(51, 242)
        Me.LabelSlot55.Name = StringTable2.chy(643544554)
        Me.LabelSlot55.Size = New System.Drawing.Size(39, 13)
        Me.LabelSlot55.TabIndex = 14
        Me.LabelSlot55.Text = StringTable2.chy(643544539)
        Me.LabelSlot55.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Location = New System.Drawing.Point(304, 5)
        Me.Label172.Name = StringTable2.chy(643549515)
        Me.Label172.Size = New System.Drawing.Size(26, 13)
        Me.Label172.TabIndex = 36
        Me.Label172.Text = StringTable2.chy(643544527)
        '
        'LabelSlot54
        '
        Me.LabelSlot54.Location = New System.Drawing.Point(7, 242)
        Me.LabelSlot54.Name = StringTable2.chy(643544513)
        Me.LabelSlot54.Size = New System.Drawing.Size(39, 13)
        Me.LabelSlot54.TabIndex = 14
        Me.LabelSlot54.Text = StringTable2.chy(643544539)
        Me.LabelSlot54.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelSlot53
        '
        Me.LabelSlot53.AutoSize = True
        Me.LabelSlot53.Location = New System.Drawing.Point(78, 227)
        Me.LabelSlot53.Name = StringTable2.chy(643536937)
        Me.LabelSlot53.Size = New System.Drawing.Size(15, 13)
        Me.LabelSlot53.TabIndex = 12
        Me.LabelSlot53.Text = StringTable2.chy(643549720)
        Me.LabelSlot53.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelSlot11
        '
        Me.LabelSlot11.AutoSize = True
        Me.LabelSlot11.Location = New System.Drawing.Point(260, 5)
        Me.LabelSlot11.Name = StringTable2.chy(643549696)
        Me.LabelSlot11.Size = New System.Drawing.Size(20, 13)
        Me.LabelSlot11.TabIndex = 1
        Me.LabelSlot11.Text = StringTable2.chy(643544502)
        '
        'LabelSlot14
        '
        Me.LabelSlot14.Location = New System.Drawing.Point(51, 255)
        Me.LabelSlot14.Name = StringTable2.chy(643536969)
        Me.LabelSlot14.Size = New System.Drawing.Size(39, 13)
        Me.LabelSlot14.TabIndex = 15
        Me.LabelSlot14.Text = StringTable2.chy(643531592)
        Me.LabelSlot14.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'LabelSlot13
        '
        Me.LabelSlot13.AutoSize = True
        Me.LabelSlot13.Location = New System.Drawing.Point(217, 5)
        Me.LabelSlot13.Name = StringTable2.chy(643550093)
        Me.LabelSlot13.Size = New System.Drawing.Size(24, 13)
        Me.LabelSlot13.TabIndex = 1
        Me.LabelSlot13.Text = StringTable2.chy(643544488)
        '
        'LabelSlot15
        '
        Me.LabelSlot15.Location = New System.Drawing.Point(96, 227)
        Me.LabelSlot15.Name = StringTable2.chy(643544482)
        Me.LabelSlot15.Size = New System.Drawing.Size(28, 13)
        Me.LabelSlot15.TabIndex = 13
        Me.LabelSlot15.Text = StringTable2.chy(643544340)
        Me.LabelSlot15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelSlot48
        '
        Me.LabelSlot48.Location = New System.Drawing.Point(93, 242)
        Me.LabelSlot48.Name = StringTable2.chy(643544467)
        Me.LabelSlot48.Size = New System.Drawing.Size(39, 13)
        Me.LabelSlot48.TabIndex = 14
        Me.LabelSlot48.Text = StringTable2.chy(643544539)
        Me.LabelSlot48.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelSlot17
        '
        Me.LabelSlot17.AutoSize = True
        Me.LabelSlot17.Location = New System.Drawing.Point(177, 5)
        Me.LabelSlot17.Name = StringTable2.chy(643549738)
        Me.LabelSlot17.Size = New System.Drawing.Size(24, 13)
        Me.LabelSlot17.TabIndex = 1
        Me.LabelSlot17.Text = StringTable2.chy(643544448)
        '
        'LabelSlot46
        '
        Me.LabelSlot46.AutoSize = True
        Me.LabelSlot46.Location = New System.Drawing.Point(120, 227)
        Me.LabelSlot46.Name = StringTable2.chy(643537837)
        Me.LabelSlot46.Size = New System.Drawing.Size(15, 13)
        Me.LabelSlot46.TabIndex = 12
        Me.LabelSlot46.Text = StringTable2.chy(643549720)
        Me.LabelSlot46.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelSlot44
        '
        Me.LabelSlot44.Location = New System.Drawing.Point(93, 255)
        Me.LabelSlot44.Name = StringTable2.chy(643561723)
        Me.LabelSlot44.Size = New System.Drawing.Size(39, 13)
        Me.LabelSlot44.TabIndex = 15
        Me.LabelSlot44.Text = StringTable2.chy(643531592)
        Me.LabelSlot44.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'LabelSlot24
        '
        Me.LabelSlot24.AutoSize = True
        Me.LabelSlot24.Location = New System.Drawing.Point(134, 5)
        Me.LabelSlot24.Name = StringTable2.chy(643550469)
        Me.LabelSlot24.Size = New System.Drawing.Size(23, 13)
        Me.LabelSlot24.TabIndex = 1
        Me.LabelSlot24.Text = StringTable2.chy(643544186)
        '
        'LabelSlot43
        '
        Me.LabelSlot43.Location = New System.Drawing.Point(137, 227)
        Me.LabelSlot43.Name = StringTable2.chy(643544172)
        Me.LabelSlot43.Size = New System.Drawing.Size(28, 13)
        Me.LabelSlot43.TabIndex = 13
        Me.LabelSlot43.Text = StringTable2.chy(643544340)
        Me.LabelSlot43.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelSlot19
        '
        Me.LabelSlot19.AutoSize = True
        Me.LabelSlot19.Location = New System.Drawing.Point(96, 5)
        Me.LabelSlot19.Name = StringTable2.chy(643550732)
        Me.LabelSlot19.Size = New System.Drawing.Size(24, 13)
        Me.LabelSlot19.TabIndex = 1
        Me.LabelSlot19.Text = StringTable2.chy(643544157)
        '
        'LabelSlot41
        '
        Me.LabelSlot41.Location = New System.Drawing.Point(134, 242)
        Me.LabelSlot41.Name = StringTable2.chy(643544151)
        Me.LabelSlot41.Size = New System.Drawing.Size(39, 13)
        Me.LabelSlot41.TabIndex = 14
        Me.LabelSlot41.Text = StringTable2.chy(643544539)
        Me.LabelSlot41.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelSlot39
        '
        Me.LabelSlot39.AutoSize = True
        Me.LabelSlot39.Location = New System.Drawing.Point(161, 227)
        Me.LabelSlot39.Name = StringTable2.chy(643549339)
        Me.LabelSlot39.Size = New System.Drawing.Size(15, 13)
        Me.LabelSlot39.TabIndex = 12
        Me.LabelSlot39.Text = StringTable2.chy(643549720)
        Me.LabelSlot39.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelSlot38
        '
        Me.LabelSlot38.AutoSize = True
        Me.LabelSlot38.Location = New System.Drawing.Point(54, 5)
        Me.LabelSlot38.Name = StringTable2.chy(643552389)
        Me.LabelSlot38.Size = New System.Drawing.Size(25, 13)
        Me.LabelSlot38.TabIndex = 1
        Me.LabelSlot38.Text = StringTable2.chy(643544132)
        '
        'LabelSlot37
        '
        Me.LabelSlot37.Location = New System.Drawing.Point(134, 255)
        Me.LabelSlot37.Name = StringTable2.chy(643552407)
        Me.LabelSlot37.Size = New System.Drawing.Size(39, 13)
        Me.LabelSlot37.TabIndex = 15
        Me.LabelSlot37.Text = StringTable2.chy(643531592)
        Me.LabelSlot37.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'LabelSlot21
        '
        Me.LabelSlot21.Location = New System.Drawing.Point(177, 227)
        Me.LabelSlot21.Name = StringTable2.chy(643544126)
        Me.LabelSlot21.Size = New System.Drawing.Size(28, 13)
        Me.LabelSlot21.TabIndex = 13
        Me.LabelSlot21.Text = StringTable2.chy(643544340)
        Me.LabelSlot21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelSlot45
        '
        Me.LabelSlot45.AutoSize = True
        Me.LabelSlot45.Location = New System.Drawing.Point(10, 5)
        Me.LabelSlot45.Name = StringTable2.chy(643561018)
        Me.LabelSlot45.Size = New System.Drawing.Size(24, 13)
        Me.LabelSlot45.TabIndex = 1
        Me.LabelSlot45.Text = StringTable2.chy(643544111)
        '
        'LabelSlot34
        '
        Me.LabelSlot34.Location = New System.Drawing.Point(174, 242)
        Me.LabelSlot34.Name = StringTable2.chy(643544097)
        Me.LabelSlot34.Size = New System.Drawing.Size(39, 13)
        Me.LabelSlot34.TabIndex = 14
        Me.LabelSlot34.Text = StringTable2.chy(643544539)
        Me.LabelSlot34.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelSlot32
        '
        Me.LabelSlot32.AutoSize = True
        Me.LabelSlot32.Location = New System.Drawing.Point(201, 227)
        Me.LabelSlot32.Name = StringTable2.chy(643544086)
        Me.LabelSlot32.Size = New System.Drawing.Size(15, 13)
        Me.LabelSlot32.TabIndex = 12
        Me.LabelSlot32.Text = StringTable2.chy(643549720)
        Me.LabelSlot32.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelSlot30
        '
        Me.LabelSlot30.Location = New System.Drawing.Point(174, 255)
        Me.LabelSlot30.Name = StringTable2.chy(643549846)
        Me.LabelSlot30.Size = New System.Drawing.Size(39, 13)
        Me.LabelSlot30.TabIndex = 15
        Me.LabelSlot30.Text = StringTable2.chy(643531592)
        Me.LabelSlot30.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'LabelSlot29
        '
        Me.LabelSlot29.Location = New System.Drawing.Point(217, 227)
        Me.LabelSlot29.Name = StringTable2.chy(643544071)
        Me.LabelSlot29.Size = New System.Drawing.Size(28, 13)
        Me.LabelSlot29.TabIndex = 13
        Me.LabelSlot29.Text = StringTable2.chy(643544340)
        Me.LabelSlot29.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(468, 255)
        Me.Label62.Name = StringTable2.chy(643550285)
        Me.Label62.Size = New System.Drawing.Size(39, 13)
        Me.Label62.TabIndex = 57
        Me.Label62.Text = StringTable2.chy(643531592)
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'LabelSlot22
        '
        Me.LabelSlot22.AutoSize = True
        Me.LabelSlot22.Location = New System.Drawing.Point(495, 227)
        Me.LabelSlot22.Name = StringTable2.chy(643550761)
        Me.LabelSlot22.Size = New System.Drawing.Size(15, 13)
        Me.LabelSlot22.TabIndex = 42
        Me.LabelSlot22.Text = StringTable2.chy(643549720)
        Me.LabelSlot22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelSlot27
        '
        Me.LabelSlot27.Location = New System.Drawing.Point(214, 242)
        Me.LabelSlot27.Name = StringTable2.chy(643544308)
        Me.LabelSlot27.Size = New System.Drawing.Size(39, 13)
        Me.LabelSlot27.TabIndex = 14
        Me.LabelSlot27.Text = StringTable2.chy(643544539)
        Me.LabelSlot27.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(468, 242)
        Me.Label9.Name = StringTable2.chy(643544293)
        Me.Label9.Size = New System.Drawing.Size(39, 13)
        Me.Label9.TabIndex = 50
        Me.Label9.Text = StringTable2.chy(643544539)
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelSlot25
        '
        Me.LabelSlot25.AutoSize = True
        Me.LabelSlot25.Location = New System.Drawing.Point(241, 227)
        Me.LabelSlot25.Name = StringTable2.chy(643550577)
        Me.LabelSlot25.Size = New System.Drawing.Size(15, 13)
        Me.LabelSlot25.TabIndex = 12
        Me.LabelSlot25.Text = StringTable2.chy(643549720)
        Me.LabelSlot25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelSlot23
        '
        Me.LabelSlot23.Location = New System.Drawing.Point(214, 255)
        Me.LabelSlot23.Name = StringTable2.chy(643550503)
        Me.LabelSlot23.Size = New System.Drawing.Size(39, 13)
        Me.LabelSlot23.TabIndex = 15
        Me.LabelSlot23.Text = StringTable2.chy(643531592)
        Me.LabelSlot23.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label102
        '
        Me.Label102.Location = New System.Drawing.Point(471, 227)
        Me.Label102.Name = StringTable2.chy(643544282)
        Me.Label102.Size = New System.Drawing.Size(28, 13)
        Me.Label102.TabIndex = 44
        Me.Label102.Text = StringTable2.chy(643544340)
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelSlot26
        '
        Me.LabelSlot26.Location = New System.Drawing.Point(260, 227)
        Me.LabelSlot26.Name = StringTable2.chy(643544267)
        Me.LabelSlot26.Size = New System.Drawing.Size(28, 13)
        Me.LabelSlot26.TabIndex = 13
        Me.LabelSlot26.Text = StringTable2.chy(643544340)
        Me.LabelSlot26.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(428, 255)
        Me.Label11.Name = StringTable2.chy(643537196)
        Me.Label11.Size = New System.Drawing.Size(39, 13)
        Me.Label11.TabIndex = 56
        Me.Label11.Text = StringTable2.chy(643531592)
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(455, 227)
        Me.Label133.Name = StringTable2.chy(643549487)
        Me.Label133.Size = New System.Drawing.Size(15, 13)
        Me.Label133.TabIndex = 40
        Me.Label133.Text = StringTable2.chy(643549720)
        Me.Label133.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelSlot20
        '
        Me.LabelSlot20.Location = New System.Drawing.Point(257, 242)
        Me.LabelSlot20.Name = StringTable2.chy(643544248)
        Me.LabelSlot20.Size = New System.Drawing.Size(39, 13)
        Me.LabelSlot20.TabIndex = 14
        Me.LabelSlot20.Text = StringTable2.chy(643544539)
        Me.LabelSlot20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label143
        '
        Me.Label143.Location = New System.Drawing.Point(428, 242)
        Me.Label143.Name = StringTable2.chy(643544233)
        Me.Label143.Size = New System.Drawing.Size(39, 13)
        Me.Label143.TabIndex = 51
        Me.Label143.Text = StringTable2.chy(643544539)
        Me.Label143.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelSlot18
        '
        Me.LabelSlot18.AutoSize = True
        Me.LabelSlot18.Location = New System.Drawing.Point(284, 227)
        Me.LabelSlot18.Name = StringTable2.chy(643550657)
        Me.LabelSlot18.Size = New System.Drawing.Size(15, 13)
        Me.LabelSlot18.TabIndex = 12
        Me.LabelSlot18.Text = StringTable2.chy(643549720)
        Me.LabelSlot18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelSlot16
        '
        Me.LabelSlot16.Location = New System.Drawing.Point(257, 255)
        Me.LabelSlot16.Name = StringTable2.chy(643550691)
        Me.LabelSlot16.Size = New System.Drawing.Size(39, 13)
        Me.LabelSlot16.TabIndex = 15
        Me.LabelSlot16.Text = StringTable2.chy(643531592)
        Me.LabelSlot16.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(431, 227)
        Me.Label15.Name = StringTable2.chy(643544222)
        Me.Label15.Size = New System.Drawing.Size(28, 13)
        Me.Label15.TabIndex = 45
        Me.Label15.Text = StringTable2.chy(643544340)
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelSlot28
        '
        Me.LabelSlot28.Location = New System.Drawing.Point(387, 255)
        Me.LabelSlot28.Name = StringTable2.chy(643549436)
        Me.LabelSlot28.Size = New System.Drawing.Size(39, 13)
        Me.LabelSlot28.TabIndex = 58
        Me.LabelSlot28.Text = StringTable2.chy(643531592)
        Me.LabelSlot28.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.Location = New System.Drawing.Point(414, 227)
        Me.Label182.Name = StringTable2.chy(643549525)
        Me.Label182.Size = New System.Drawing.Size(15, 13)
        Me.Label182.TabIndex = 39
        Me.Label182.Text = StringTable2.chy(643549720)
        Me.Label182.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelSlot10
        '
        Me.LabelSlot10.Location = New System.Drawing.Point(301, 255)
        Me.LabelSlot10.Name = StringTable2.chy(643549669)
        Me.LabelSlot10.Size = New System.Drawing.Size(39, 13)
        Me.LabelSlot10.TabIndex = 55
        Me.LabelSlot10.Text = StringTable2.chy(643531592)
        Me.LabelSlot10.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(387, 242)
        Me.Label19.Name = StringTable2.chy(643544207)
        Me.Label19.Size = New System.Drawing.Size(39, 13)
        Me.Label19.TabIndex = 53
        Me.Label19.Text = StringTable2.chy(643544539)
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelSlot08
        '
        Me.LabelSlot08.Location = New System.Drawing.Point(348, 227)
        Me.LabelSlot08.Name = StringTable2.chy(643544956)
        Me.LabelSlot08.Size = New System.Drawing.Size(28, 13)
        Me.LabelSlot08.TabIndex = 46
        Me.LabelSlot08.Text = StringTable2.chy(643544340)
        Me.LabelSlot08.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(304, 227)
        Me.Label20.Name = StringTable2.chy(643544941)
        Me.Label20.Size = New System.Drawing.Size(28, 13)
        Me.Label20.TabIndex = 47
        Me.Label20.Text = StringTable2.chy(643544340)
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelSlot07
        '
        Me.LabelSlot07.AutoSize = True
        Me.LabelSlot07.Location = New System.Drawing.Point(328, 227)
        Me.LabelSlot07.Name = StringTable2.chy(643549226)
        Me.LabelSlot07.Size = New System.Drawing.Size(15, 13)
        Me.LabelSlot07.TabIndex = 43
        Me.LabelSlot07.Text = StringTable2.chy(643549720)
        Me.LabelSlot07.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelSlot31
        '
        Me.LabelSlot31.Location = New System.Drawing.Point(390, 227)
        Me.LabelSlot31.Name = StringTable2.chy(643544930)
        Me.LabelSlot31.Size = New System.Drawing.Size(28, 13)
        Me.LabelSlot31.TabIndex = 48
        Me.LabelSlot31.Text = StringTable2.chy(643544340)
        Me.LabelSlot31.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelSlot06
        '
        Me.LabelSlot06.Location = New System.Drawing.Point(345, 242)
        Me.LabelSlot06.Name = StringTable2.chy(643544915)
        Me.LabelSlot06.Size = New System.Drawing.Size(39, 13)
        Me.LabelSlot06.TabIndex = 52
        Me.LabelSlot06.Text = StringTable2.chy(643544539)
        Me.LabelSlot06.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelSlot02
        '
        Me.LabelSlot02.Location = New System.Drawing.Point(345, 255)
        Me.LabelSlot02.Name = StringTable2.chy(643552899)
        Me.LabelSlot02.Size = New System.Drawing.Size(39, 13)
        Me.LabelSlot02.TabIndex = 54
        Me.LabelSlot02.Text = StringTable2.chy(643531592)
        Me.LabelSlot02.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'LabelSlot05
        '
        Me.LabelSlot05.Location = New System.Drawing.Point(301, 242)
        Me.LabelSlot05.Name = StringTable2.chy(643544896)
        Me.LabelSlot05.Size = New System.Drawing.Size(39, 13)
        Me.LabelSlot05.TabIndex = 49
        Me.LabelSlot05.Text = StringTable2.chy(643544539)
        Me.LabelSlot05.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelSlot04
        '
        Me.LabelSlot04.AutoSize = True
        Me.LabelSlot04.Location = New System.Drawing.Point(372, 227)
        Me.LabelSlot04.Name = StringTable2.chy(643549631)
        Me.LabelSlot04.Size = New System.Drawing.Size(15, 13)
        Me.LabelSlot04.TabIndex = 41
        Me.LabelSlot04.Text = StringTable2.chy(643549720)
        Me.LabelSlot04.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label32)
        Me.GroupBox6.Controls.Add(Me.TextBox22)
        Me.GroupBox6.Location = New System.Drawing.Point(265, 12)
        Me.GroupBox6.Name = StringTable2.chy(643537962)
        Me.GroupBox6.Size = New System.Drawing.Size(163, 47)
        Me.GroupBox6.TabIndex = 10
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = StringTable2.chy(643544881)
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(115, 22)
        Me.Label32.Name = StringTable2.chy(643549899)
        Me.Label32.Size = New System.Drawing.Size(30, 13)
        Me.Label32.TabIndex = 10
        Me.Label32.Text = StringTable2.chy(643531592)
        '
        'TextBox22
        '
        Me.TextBox22.BackColor = System.Drawing.Color.White
        Me.TextBox22.Location = New System.Drawing.Point(9, 19)
        Me.TextBox22.MaxLength = 11
        Me.TextBox22.Name = StringTable2.chy(643551115)
        Me.TextBox22.Size = New System.Drawing.Size(100, 20)
        Me.TextBox22.TabIndex = 11
        Me.TextBox22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox32)
        Me.GroupBox22.Controls.Add(Me.Panel1)
        Me.GroupBox22.Location = New System.Drawing.Point(700, 12)
        Me.GroupBox22.Name = StringTable2.chy(643547712)
        Me.GroupBox22.Size = New System.Drawing.Size(393, 352)
        Me.GroupBox22.TabIndex = 50
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = StringTable2.chy(643544866)
        '
        'CheckBox32
        '
        Me.CheckBox32.AutoSize = True
        Me.CheckBox32.Location = New System.Drawing.Point(16, 22)
        Me.CheckBox32.Name = StringTable2.chy(643553469)
        Me.CheckBox32.Size = New System.Drawing.Size(99, 17)
        Me.CheckBox32.TabIndex = 51
        Me.CheckBox32.Text = StringTable2.chy(643545073)
        Me.CheckBox32.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox17)
        Me.Panel1.Controls.Add(Me.GroupBox16)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Location = New System.Drawing.Point(4, 41)
        Me.Panel1.Name = StringTable2.chy(643550110)
        Me.Panel1.Size = New System.Drawing.Size(380, 305)
        Me.Panel1.TabIndex = 69
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.Label112)
        Me.GroupBox17.Controls.Add(Me.TrackBar5)
        Me.GroupBox17.Controls.Add(Me.TrackBar14)
        Me.GroupBox17.Controls.Add(Me.Label16)
        Me.GroupBox17.Controls.Add(Me.Label14)
        Me.GroupBox17.Controls.Add(Me.Label10)
        Me.GroupBox17.Location = New System.Drawing.Point(194, 3)
        Me.GroupBox17.Name = StringTable2.chy(643537538)
        Me.GroupBox17.Size = New System.Drawing.Size(180, 196)
        Me.GroupBox17.TabIndex = 70
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = StringTable2.chy(643545055)
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(71, 169)
        Me.Label112.Name = StringTable2.chy(643537490)
        Me.Label112.Size = New System.Drawing.Size(45, 13)
        Me.Label112.TabIndex = 67
        Me.Label112.Text = StringTable2.chy(643537490)
        '
        'TrackBar5
        '
        Me.TrackBar5.AutoSize = False
        Me.TrackBar5.BackColor = System.Drawing.Color.White
        Me.TrackBar5.LargeChange = 10
        Me.TrackBar5.Location = New System.Drawing.Point(5, 22)
        Me.TrackBar5.Maximum = 100
        Me.TrackBar5.Name = StringTable2.chy(643545029)
        Me.TrackBar5.Size = New System.Drawing.Size(169, 31)
        Me.TrackBar5.TabIndex = 55
        Me.TrackBar5.TickFrequency = 10
        '
        'TrackBar14
        '
        Me.TrackBar14.AutoSize = False
        Me.TrackBar14.BackColor = System.Drawing.Color.White
        Me.TrackBar14.Location = New System.Drawing.Point(74, 108)
        Me.TrackBar14.Maximum = 30
        Me.TrackBar14.Minimum = 10
        Me.TrackBar14.Name = StringTable2.chy(643545012)
        Me.TrackBar14.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar14.Size = New System.Drawing.Size(29, 58)
        Me.TrackBar14.TabIndex = 56
        Me.TrackBar14.TickFrequency = 5
        Me.TrackBar14.Value = 18
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(6, 80)
        Me.Label16.Name = StringTable2.chy(643550879)
        Me.Label16.Size = New System.Drawing.Size(168, 26)
        Me.Label16.TabIndex = 73
        Me.Label16.Text = StringTable2.chy(643544999)
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(105, 55)
        Me.Label14.Name = StringTable2.chy(643547477)
        Me.Label14.Size = New System.Drawing.Size(69, 13)
        Me.Label14.TabIndex = 71
        Me.Label14.Text = StringTable2.chy(643547477)
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(6, 55)
        Me.Label10.Name = StringTable2.chy(643537522)
        Me.Label10.Size = New System.Drawing.Size(36, 13)
        Me.Label10.TabIndex = 53
        Me.Label10.Text = StringTable2.chy(643537522)
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.Label152)
        Me.GroupBox16.Controls.Add(Me.TrackBar2)
        Me.GroupBox16.Controls.Add(Me.TrackBar42)
        Me.GroupBox16.Controls.Add(Me.TrackBar3)
        Me.GroupBox16.Controls.Add(Me.Label8)
        Me.GroupBox16.Controls.Add(Me.Label132)
        Me.GroupBox16.Controls.Add(Me.Label2)
        Me.GroupBox16.Controls.Add(Me.Label23)
        Me.GroupBox16.Controls.Add(Me.Label92)
        Me.GroupBox16.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox16.Name = StringTable2.chy(643537603)
        Me.GroupBox16.Size = New System.Drawing.Size(180, 193)
        Me.GroupBox16.TabIndex = 60
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = StringTable2.chy(643544970)
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Location = New System.Drawing.Point(94, 80)
        Me.Label152.Name = StringTable2.chy(643550922)
        Me.Label152.Size = New System.Drawing.Size(57, 26)
        Me.Label152.TabIndex = 72
        Me.Label152.Text = StringTable2.chy(643544688)
        Me.Label152.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackBar2
        '
        Me.TrackBar2.AutoSize = False
        Me.TrackBar2.BackColor = System.Drawing.Color.White
        Me.TrackBar2.LargeChange = 10
        Me.TrackBar2.Location = New System.Drawing.Point(6, 22)
        Me.TrackBar2.Maximum = 100
        Me.TrackBar2.Name = StringTable2.chy(643544663)
        Me.TrackBar2.Size = New System.Drawing.Size(166, 31)
        Me.TrackBar2.TabIndex = 52
        Me.TrackBar2.TickFrequency = 10
        '
        'TrackBar42
        '
        Me.TrackBar42.AutoSize = False
        Me.TrackBar42.BackColor = System.Drawing.Color.White
        Me.TrackBar42.Location = New System.Drawing.Point(109, 105)
        Me.TrackBar42.Maximum = 30
        Me.TrackBar42.Minimum = 10
        Me.TrackBar42.Name = StringTable2.chy(643544646)
        Me.TrackBar42.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar42.Size = New System.Drawing.Size(29, 58)
        Me.TrackBar42.TabIndex = 54
        Me.TrackBar42.TickFrequency = 5
        Me.TrackBar42.Value = 15
        '
        'TrackBar3
        '
        Me.TrackBar3.AutoSize = False
        Me.TrackBar3.BackColor = System.Drawing.Color.White
        Me.TrackBar3.Location = New System.Drawing.Point(45, 105)
        Me.TrackBar3.Maximum = 30
        Me.TrackBar3.Minimum = 10
        Me.TrackBar3.Name = StringTable2.chy(643544625)
        Me.TrackBar3.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar3.Size = New System.Drawing.Size(29, 58)
        Me.TrackBar3.TabIndex = 53
        Me.TrackBar3.TickFrequency = 5
        Me.TrackBar3.Value = 15
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(42, 166)
        Me.Label8.Name = StringTable2.chy(643561477)
        Me.Label8.Size = New System.Drawing.Size(61, 13)
        Me.Label8.TabIndex = 53
        Me.Label8.Text = StringTable2.chy(643544608)
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(31, 80)
        Me.Label132.Name = StringTable2.chy(643547467)
        Me.Label132.Size = New System.Drawing.Size(57, 26)
        Me.Label132.TabIndex = 70
        Me.Label132.Text = StringTable2.chy(643544592)
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(6, 52)
        Me.Label2.Name = StringTable2.chy(643549795)
        Me.Label2.Size = New System.Drawing.Size(36, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = StringTable2.chy(643549795)
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(105, 52)
        Me.Label23.Name = StringTable2.chy(643547495)
        Me.Label23.Size = New System.Drawing.Size(69, 13)
        Me.Label23.TabIndex = 69
        Me.Label23.Text = StringTable2.chy(643547495)
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(106, 166)
        Me.Label92.Name = StringTable2.chy(643561674)
        Me.Label92.Size = New System.Drawing.Size(45, 13)
        Me.Label92.TabIndex = 55
        Me.Label92.Text = StringTable2.chy(643561674)
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label42)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.TextBox12)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 205)
        Me.GroupBox3.Name = StringTable2.chy(643561597)
        Me.GroupBox3.Size = New System.Drawing.Size(366, 97)
        Me.GroupBox3.TabIndex = 80
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = StringTable2.chy(643548588)
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 76)
        Me.Label3.Name = StringTable2.chy(643550551)
        Me.Label3.Size = New System.Drawing.Size(88, 13)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = StringTable2.chy(643548573)
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(102, 76)
        Me.Label42.Name = StringTable2.chy(643549872)
        Me.Label42.Size = New System.Drawing.Size(151, 13)
        Me.Label42.TabIndex = 26
        Me.Label42.Text = StringTable2.chy(643549872)
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(15, 50)
        Me.Label5.Name = StringTable2.chy(643550722)
        Me.Label5.Size = New System.Drawing.Size(84, 13)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = StringTable2.chy(643546740)
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(102, 50)
        Me.Label6.Name = StringTable2.chy(643550945)
        Me.Label6.Size = New System.Drawing.Size(151, 13)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = StringTable2.chy(643550945)
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(11, 21)
        Me.Label7.Name = StringTable2.chy(643552458)
        Me.Label7.Size = New System.Drawing.Size(88, 13)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = StringTable2.chy(643544824)
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TextBox12
        '
        Me.TextBox12.BackColor = System.Drawing.Color.White
        Me.TextBox12.Location = New System.Drawing.Point(105, 18)
        Me.TextBox12.MaxLength = 5
        Me.TextBox12.Name = StringTable2.chy(643550894)
        Me.TextBox12.Size = New System.Drawing.Size(67, 20)
        Me.TextBox12.TabIndex = 57
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(1131, 5)
        Me.ProgressBar1.Name = StringTable2.chy(643547410)
        Me.ProgressBar1.Size = New System.Drawing.Size(291, 17)
        Me.ProgressBar1.TabIndex = 65
        Me.ProgressBar1.Visible = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label113)
        Me.GroupBox5.Controls.Add(Me.PictureBox4)
        Me.GroupBox5.Controls.Add(Me.Label24)
        Me.GroupBox5.Controls.Add(Me.Label142)
        Me.GroupBox5.Controls.Add(Me.Button62)
        Me.GroupBox5.Controls.Add(Me.Button14)
        Me.GroupBox5.Controls.Add(Me.PictureBox3)
        Me.GroupBox5.Controls.Add(Me.PictureBox1)
        Me.GroupBox5.Location = New System.Drawing.Point(1131, 22)
        Me.GroupBox5.Name = StringTable2.chy(643555251)
        Me.GroupBox5.Size = New System.Drawing.Size(291, 188)
        Me.GroupBox5.TabIndex = 65
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = StringTable2.chy(643544804)
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(164, 178)
        Me.Label113.Name = StringTable2.chy(643550904)
        Me.Label113.Size = New System.Drawing.Size(16, 13)
        Me.Label113.TabIndex = 83
        Me.Label113.Text = StringTable2.chy(643544775)
        Me.Label113.Visible = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = AppResources.GetBitmap52()
        Me.PictureBox4.Location = New System.Drawing.Point(6, 16)
        Me.PictureBox4.Name = StringTable2.chy(643554951)
        Me.PictureBox4.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabIndex = 82
        Me.PictureBox4.TabStop = False
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(60, 70)
        Me.Label24.Name = StringTable2.chy(643552717)
        Me.Label24.Size = New System.Drawing.Size(163, 48)
        Me.Label24.TabIndex = 67
        Me.Label24.Text = StringTable2.chy(643552717)
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label142
        '
        Me.Label142.Location = New System.Drawing.Point(60, 16)
        Me.Label142.Name = StringTable2.chy(643552889)
        Me.Label142.Size = New System.Drawing.Size(164, 48)
        Me.Label142.TabIndex = 0
        Me.Label142.Text = StringTable2.chy(643552889)
        Me.Label142.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button62
        '
        Me.Button62.BackColor = System.Drawing.SystemColors.Control
        Me.Button62.Image = AppResources.GetBitmap51()
        Me.Button62.Location = New System.Drawing.Point(6, 130)
        Me.Button62.Name = StringTable2.chy(643555292)
        Me.Button62.Size = New System.Drawing.Size(279, 43)
        Me.Button62.TabIndex = 78
        Me.Button62.Text = StringTable2.chy(643544766)
        Me.Button62.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button62.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.Image = AppResources.GetBitmap51()
        Me.Button14.Location = New System.Drawing.Point(6, 130)
        Me.Button14.Name = StringTable2.chy(643541368)
        Me.Button14.Size = New System.Drawing.Size(218, 43)
        Me.Button14.TabIndex = 79
        Me.Button14.Text = StringTable2.chy(643541353)
        Me.Button14.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button14.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = AppResources.GetBitmap68()
        Me.PictureBox3.Location = New System.Drawing.Point(6, 70)
        Me.PictureBox3.Name = StringTable2.chy(643555030)
        Me.PictureBox3.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 81
        Me.PictureBox3.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = AppResources.GetBitmap78()
        Me.PictureBox1.Location = New System.Drawing.Point(6, 70)
        Me.PictureBox1.Name = StringTable2.chy(643555212)
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 80
        Me.PictureBox1.TabStop = False
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 0
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Location = New System.Drawing.Point(7, 6)
        Me.Label162.Name = StringTable2.chy(643550861)
        Me.Label162.Size = New System.Drawing.Size(45, 13)
        Me.Label162.TabIndex = 66
        Me.Label162.Text = StringTable2.chy(643547767)
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(58, 3)
        Me.ComboBox1.Name = StringTable2.chy(643552680)
        Me.ComboBox1.Size = New System.Drawing.Size(145, 21)
        Me.ComboBox1.TabIndex = 69
        '
        'ComboBox22
        '
        Me.ComboBox22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox22.FormattingEnabled = True
        Me.ComboBox22.Location = New System.Drawing.Point(62, 6)
        Me.ComboBox22.Name = StringTable2.chy(643551050)
        Me.ComboBox22.Size = New System.Drawing.Size(114, 21)
        Me.ComboBox22.TabIndex = 70
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Location = New System.Drawing.Point(27, 36)
        Me.Label173.Name = StringTable2.chy(643552769)
        Me.Label173.Size = New System.Drawing.Size(29, 13)
        Me.Label173.TabIndex = 68
        Me.Label173.Text = StringTable2.chy(643552704)
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(16, 10)
        Me.Label18.Name = StringTable2.chy(643550848)
        Me.Label18.Size = New System.Drawing.Size(40, 13)
        Me.Label18.TabIndex = 67
        Me.Label18.Text = StringTable2.chy(643552693)
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(62, 33)
        Me.ComboBox3.Name = StringTable2.chy(643550301)
        Me.ComboBox3.Size = New System.Drawing.Size(113, 21)
        Me.ComboBox3.TabIndex = 71
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(8, 27)
        Me.RadioButton1.Name = StringTable2.chy(643551911)
        Me.RadioButton1.Size = New System.Drawing.Size(191, 17)
        Me.RadioButton1.TabIndex = 72
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = StringTable2.chy(643548072)
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(9, 132)
        Me.RadioButton2.Name = StringTable2.chy(643552599)
        Me.RadioButton2.Size = New System.Drawing.Size(100, 17)
        Me.RadioButton2.TabIndex = 73
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = StringTable2.chy(643547754)
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.ComboBox22)
        Me.Panel3.Controls.Add(Me.Label173)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.ComboBox3)
        Me.Panel3.Location = New System.Drawing.Point(8, 50)
        Me.Panel3.Name = StringTable2.chy(643550935)
        Me.Panel3.Size = New System.Drawing.Size(187, 63)
        Me.Panel3.TabIndex = 74
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label162)
        Me.Panel4.Controls.Add(Me.ComboBox1)
        Me.Panel4.Location = New System.Drawing.Point(9, 155)
        Me.Panel4.Name = StringTable2.chy(643548032)
        Me.Panel4.Size = New System.Drawing.Size(212, 32)
        Me.Panel4.TabIndex = 75
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.RadioButton1)
        Me.GroupBox8.Controls.Add(Me.Panel4)
        Me.GroupBox8.Controls.Add(Me.RadioButton2)
        Me.GroupBox8.Controls.Add(Me.Panel3)
        Me.GroupBox8.Controls.Add(Me.PictureBox2)
        Me.GroupBox8.Location = New System.Drawing.Point(1131, 425)
        Me.GroupBox8.Name = StringTable2.chy(643548109)
        Me.GroupBox8.Size = New System.Drawing.Size(291, 197)
        Me.GroupBox8.TabIndex = 76
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = StringTable2.chy(643548092)
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = AppResources.GetBitmap40()
        Me.PictureBox2.Location = New System.Drawing.Point(253, 12)
        Me.PictureBox2.Name = StringTable2.chy(643554854)
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 76
        Me.PictureBox2.TabStop = False
        '
        'Chart1
        '
        Me.Chart1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea7.AxisX.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea7.AxisX.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Days
        ChartArea7.AxisX.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Days
        ChartArea7.AxisX.LabelStyle.Font = New System.Drawing.Font(StringTable2.chy(643552664), 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea7.AxisX.LabelStyle.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Days
        ChartArea7.AxisX.LabelStyle.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Days
        ChartArea7.AxisX.MajorGrid.Enabled = False
        ChartArea7.Name = StringTable2.chy(643552381)
        Me.Chart1.ChartAreas.Add(ChartArea7)
        Me.Chart1.Location = New System.Drawing.Point(3, 424)
        Me.Chart1.Name = StringTable2.chy(643549613)
        Series1.ChartArea = StringTable2.chy(643552381)
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.Legend = StringTable2.chy(643552355)
        Series1.Name = StringTable2.chy(643552337)
        Series1.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Date
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Size = New System.Drawing.Size(1122, 444)
        Me.Chart1.TabIndex = 77
        Me.Chart1.TabStop = False
        Me.Chart1.Text = StringTable2.chy(643552364)
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = StringTable2.chy(643541290)
        '
        'FLastgangGenerator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1434, 871)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, StringTable2.chy(643546264))
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TopicId)
        Me.HelpProvider1.SetHelpString(Me, "")
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = StringTable2.chy(643541267)
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = StringTable2.chy(643541498)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox42.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox62.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox52.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.TrackBarSlot09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarSlot14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarSlot19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarSlot26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarSlot33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarSlot40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarSlot47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarSlot58, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        CType(Me.TrackBar5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

    Friend WithEvents ComboBox12 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxSlot60 As System.Windows.Forms.CheckBox
    Friend WithEvents TrackBar6 As System.Windows.Forms.TrackBar
    Friend WithEvents GroupBox32 As System.Windows.Forms.GroupBox
    Friend WithEvents Button53 As System.Windows.Forms.Button
    Friend WithEvents GroupBox42 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox62 As System.Windows.Forms.GroupBox
    Friend WithEvents Button42 As System.Windows.Forms.Button
    Friend WithEvents Button52 As System.Windows.Forms.Button
    Friend WithEvents ListView22 As System.Windows.Forms.ListView
    Friend WithEvents Button32 As System.Windows.Forms.Button
    Friend WithEvents GroupBox52 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxSlot52 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSlot42 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSlot35 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSlot28 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSlot21 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSlot15 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSlot12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSlot03 As System.Windows.Forms.CheckBox
    Friend WithEvents TrackBarSlot09 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar22 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar32 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar4 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBarSlot14 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBarSlot19 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBarSlot26 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBarSlot33 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBarSlot40 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBarSlot47 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBarSlot58 As System.Windows.Forms.TrackBar
    Friend WithEvents LabelSlot49 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot59 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot57 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot56 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot55 As System.Windows.Forms.Label
    Friend WithEvents Label172 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot54 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot53 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot11 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot14 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot13 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot15 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot48 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot17 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot46 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot44 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot24 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot43 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot19 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot41 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot39 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot38 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot37 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot21 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot45 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot34 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot32 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot30 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot29 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot22 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot27 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot25 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot23 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot26 As System.Windows.Forms.Label
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot20 As System.Windows.Forms.Label
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot18 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot16 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot28 As System.Windows.Forms.Label
    Friend WithEvents Label182 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot10 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot08 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot07 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot31 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot06 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot02 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot05 As System.Windows.Forms.Label
    Friend WithEvents LabelSlot04 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox32 As System.Windows.Forms.CheckBox
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents TrackBar5 As System.Windows.Forms.TrackBar
    Friend WithEvents Label152 As System.Windows.Forms.Label
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar42 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar3 As System.Windows.Forms.TrackBar
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents Button62 As System.Windows.Forms.Button
    Friend WithEvents Label162 As System.Windows.Forms.Label
    Friend WithEvents ComboBox22 As System.Windows.Forms.ComboBox
    Friend WithEvents Label173 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
End Class
