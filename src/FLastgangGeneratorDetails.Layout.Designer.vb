Partial Class FLastgangGeneratorDetails
    Inherits System.Windows.Forms.Form

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FLastgangGeneratorDetails))
        Me.TrackBarOne = New System.Windows.Forms.TrackBar()
        Me.GroupBoxOne = New System.Windows.Forms.GroupBox()
        Me.CheckBoxOne = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTwo = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThree = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFour = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFive = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSix = New System.Windows.Forms.CheckBox()
        Me.LabelOne = New System.Windows.Forms.Label()
        Me.LabelTwo = New System.Windows.Forms.Label()
        Me.LabelThree = New System.Windows.Forms.Label()
        Me.LabelFour = New System.Windows.Forms.Label()
        Me.LabelFive = New System.Windows.Forms.Label()
        Me.LabelSix = New System.Windows.Forms.Label()
        Me.LabelSeven = New System.Windows.Forms.Label()
        Me.LabelEight = New System.Windows.Forms.Label()
        Me.LabelNine = New System.Windows.Forms.Label()
        Me.LabelTen = New System.Windows.Forms.Label()
        Me.LabelEleven = New System.Windows.Forms.Label()
        Me.LabelTwelve = New System.Windows.Forms.Label()
        Me.LabelThirteen = New System.Windows.Forms.Label()
        Me.LabelFourteen = New System.Windows.Forms.Label()
        Me.LabelFifteen = New System.Windows.Forms.Label()
        Me.LabelSixteen = New System.Windows.Forms.Label()
        Me.LabelSeventeen = New System.Windows.Forms.Label()
        Me.LabelEighteen = New System.Windows.Forms.Label()
        Me.LabelNineteen = New System.Windows.Forms.Label()
        Me.LabelTwenty = New System.Windows.Forms.Label()
        Me.LabelTwentyOne = New System.Windows.Forms.Label()
        Me.LabelTwentyTwo = New System.Windows.Forms.Label()
        Me.LabelTwentyThree = New System.Windows.Forms.Label()
        Me.LabelTwentyFour = New System.Windows.Forms.Label()
        Me.LabelTwentyFive = New System.Windows.Forms.Label()
        Me.TrackBarTwo = New System.Windows.Forms.TrackBar()
        Me.LabelTwentySix = New System.Windows.Forms.Label()
        Me.TrackBarThree = New System.Windows.Forms.TrackBar()
        Me.LabelTwentySeven = New System.Windows.Forms.Label()
        Me.TrackBarFour = New System.Windows.Forms.TrackBar()
        Me.LabelTwentyEight = New System.Windows.Forms.Label()
        Me.TrackBarFive = New System.Windows.Forms.TrackBar()
        Me.LabelTwentyNine = New System.Windows.Forms.Label()
        Me.TrackBarSix = New System.Windows.Forms.TrackBar()
        Me.LabelThirty = New System.Windows.Forms.Label()
        Me.PanelOne = New System.Windows.Forms.Panel()
        Me.GroupBoxTwo = New System.Windows.Forms.GroupBox()
        Me.CheckBoxSeven = New System.Windows.Forms.CheckBox()
        Me.CheckBoxEight = New System.Windows.Forms.CheckBox()
        Me.CheckBoxNine = New System.Windows.Forms.CheckBox()
        Me.DetailTrackBar05 = New System.Windows.Forms.TrackBar()
        Me.DetailTrackBar03 = New System.Windows.Forms.TrackBar()
        Me.DetailTrackBar02 = New System.Windows.Forms.TrackBar()
        Me.DetailTrackBar01 = New System.Windows.Forms.TrackBar()
        Me.CheckBoxTen = New System.Windows.Forms.CheckBox()
        Me.DetailTrackBar04 = New System.Windows.Forms.TrackBar()
        Me.CheckBoxEleven = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTwelve = New System.Windows.Forms.CheckBox()
        Me.LabelThirtyOne = New System.Windows.Forms.Label()
        Me.LabelThirtyTwo = New System.Windows.Forms.Label()
        Me.LabelThirtyThree = New System.Windows.Forms.Label()
        Me.LabelThirtyFour = New System.Windows.Forms.Label()
        Me.LabelThirtyFive = New System.Windows.Forms.Label()
        Me.LabelThirtySix = New System.Windows.Forms.Label()
        Me.DetailLabel01 = New System.Windows.Forms.Label()
        Me.DetailLabel02 = New System.Windows.Forms.Label()
        Me.DetailLabel03 = New System.Windows.Forms.Label()
        Me.DetailLabel04 = New System.Windows.Forms.Label()
        Me.DetailLabel05 = New System.Windows.Forms.Label()
        Me.DetailLabel06 = New System.Windows.Forms.Label()
        Me.DetailLabel07 = New System.Windows.Forms.Label()
        Me.DetailLabel08 = New System.Windows.Forms.Label()
        Me.DetailLabel09 = New System.Windows.Forms.Label()
        Me.DetailLabel10 = New System.Windows.Forms.Label()
        Me.DetailLabel11 = New System.Windows.Forms.Label()
        Me.DetailLabel12 = New System.Windows.Forms.Label()
        Me.DetailLabel13 = New System.Windows.Forms.Label()
        Me.DetailLabel14 = New System.Windows.Forms.Label()
        Me.DetailLabel15 = New System.Windows.Forms.Label()
        Me.DetailLabel16 = New System.Windows.Forms.Label()
        Me.DetailLabel17 = New System.Windows.Forms.Label()
        Me.DetailLabel18 = New System.Windows.Forms.Label()
        Me.DetailLabel19 = New System.Windows.Forms.Label()
        Me.DetailLabel20 = New System.Windows.Forms.Label()
        Me.DetailLabel21 = New System.Windows.Forms.Label()
        Me.DetailLabel22 = New System.Windows.Forms.Label()
        Me.DetailTrackBar06 = New System.Windows.Forms.TrackBar()
        Me.DetailLabel23 = New System.Windows.Forms.Label()
        Me.DetailLabel24 = New System.Windows.Forms.Label()
        Me.GroupBoxThree = New System.Windows.Forms.GroupBox()
        Me.DetailCheckBox01 = New System.Windows.Forms.CheckBox()
        Me.DetailCheckBox02 = New System.Windows.Forms.CheckBox()
        Me.DetailCheckBox03 = New System.Windows.Forms.CheckBox()
        Me.DetailTrackBar07 = New System.Windows.Forms.TrackBar()
        Me.DetailCheckBox04 = New System.Windows.Forms.CheckBox()
        Me.DetailTrackBar08 = New System.Windows.Forms.TrackBar()
        Me.DetailCheckBox05 = New System.Windows.Forms.CheckBox()
        Me.DetailCheckBox06 = New System.Windows.Forms.CheckBox()
        Me.DetailLabel25 = New System.Windows.Forms.Label()
        Me.DetailLabel26 = New System.Windows.Forms.Label()
        Me.DetailLabel27 = New System.Windows.Forms.Label()
        Me.DetailLabel28 = New System.Windows.Forms.Label()
        Me.DetailLabel29 = New System.Windows.Forms.Label()
        Me.DetailLabel30 = New System.Windows.Forms.Label()
        Me.DetailLabel31 = New System.Windows.Forms.Label()
        Me.DetailLabel32 = New System.Windows.Forms.Label()
        Me.DetailLabel33 = New System.Windows.Forms.Label()
        Me.DetailLabel34 = New System.Windows.Forms.Label()
        Me.DetailLabel35 = New System.Windows.Forms.Label()
        Me.DetailLabel36 = New System.Windows.Forms.Label()
        Me.DetailLabel37 = New System.Windows.Forms.Label()
        Me.DetailLabel38 = New System.Windows.Forms.Label()
        Me.DetailLabel39 = New System.Windows.Forms.Label()
        Me.DetailLabel40 = New System.Windows.Forms.Label()
        Me.DetailLabel41 = New System.Windows.Forms.Label()
        Me.DetailLabel42 = New System.Windows.Forms.Label()
        Me.DetailLabel43 = New System.Windows.Forms.Label()
        Me.DetailLabel44 = New System.Windows.Forms.Label()
        Me.DetailLabel45 = New System.Windows.Forms.Label()
        Me.DetailLabel46 = New System.Windows.Forms.Label()
        Me.DetailLabel47 = New System.Windows.Forms.Label()
        Me.DetailLabel48 = New System.Windows.Forms.Label()
        Me.DetailLabel49 = New System.Windows.Forms.Label()
        Me.DetailTrackBar09 = New System.Windows.Forms.TrackBar()
        Me.DetailLabel50 = New System.Windows.Forms.Label()
        Me.DetailTrackBar10 = New System.Windows.Forms.TrackBar()
        Me.DetailLabel51 = New System.Windows.Forms.Label()
        Me.DetailTrackBar11 = New System.Windows.Forms.TrackBar()
        Me.DetailLabel52 = New System.Windows.Forms.Label()
        Me.DetailTrackBar12 = New System.Windows.Forms.TrackBar()
        Me.DetailLabel53 = New System.Windows.Forms.Label()
        Me.DetailLabel54 = New System.Windows.Forms.Label()
        Me.GroupBoxFour = New System.Windows.Forms.GroupBox()
        Me.ChartCheckBox01 = New System.Windows.Forms.CheckBox()
        Me.ChartCheckBox02 = New System.Windows.Forms.CheckBox()
        Me.ChartCheckBox03 = New System.Windows.Forms.CheckBox()
        Me.ChartCheckBox04 = New System.Windows.Forms.CheckBox()
        Me.ChartCheckBox05 = New System.Windows.Forms.CheckBox()
        Me.ChartCheckBox06 = New System.Windows.Forms.CheckBox()
        Me.ChartLabel01 = New System.Windows.Forms.Label()
        Me.ChartLabel02 = New System.Windows.Forms.Label()
        Me.ChartLabel03 = New System.Windows.Forms.Label()
        Me.ChartLabel04 = New System.Windows.Forms.Label()
        Me.ChartLabel05 = New System.Windows.Forms.Label()
        Me.ChartLabel06 = New System.Windows.Forms.Label()
        Me.ChartLabel07 = New System.Windows.Forms.Label()
        Me.ChartLabel08 = New System.Windows.Forms.Label()
        Me.ChartLabel09 = New System.Windows.Forms.Label()
        Me.ChartLabel10 = New System.Windows.Forms.Label()
        Me.ChartLabel11 = New System.Windows.Forms.Label()
        Me.ChartLabel12 = New System.Windows.Forms.Label()
        Me.ChartLabel13 = New System.Windows.Forms.Label()
        Me.ChartLabel14 = New System.Windows.Forms.Label()
        Me.ChartLabel15 = New System.Windows.Forms.Label()
        Me.ChartLabel16 = New System.Windows.Forms.Label()
        Me.ChartLabel17 = New System.Windows.Forms.Label()
        Me.ChartLabel18 = New System.Windows.Forms.Label()
        Me.ChartLabel19 = New System.Windows.Forms.Label()
        Me.ChartLabel20 = New System.Windows.Forms.Label()
        Me.ChartLabel21 = New System.Windows.Forms.Label()
        Me.ChartLabel22 = New System.Windows.Forms.Label()
        Me.ChartLabel23 = New System.Windows.Forms.Label()
        Me.ChartTrackBar01 = New System.Windows.Forms.TrackBar()
        Me.ChartLabel24 = New System.Windows.Forms.Label()
        Me.ChartLabel25 = New System.Windows.Forms.Label()
        Me.ChartTrackBar02 = New System.Windows.Forms.TrackBar()
        Me.ChartLabel26 = New System.Windows.Forms.Label()
        Me.ChartTrackBar03 = New System.Windows.Forms.TrackBar()
        Me.ChartTrackBar04 = New System.Windows.Forms.TrackBar()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.LevelTrackBar = New System.Windows.Forms.TrackBar()
        Me.LevelValueLabel = New System.Windows.Forms.Label()
        Me.ScrollTrackBar = New System.Windows.Forms.TrackBar()
        Me.ScrollValueLabel = New System.Windows.Forms.Label()
        Me.MinimumLabel = New System.Windows.Forms.Label()
        Me.OptionsGroupBox = New System.Windows.Forms.GroupBox()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.SettingCheckBox22 = New System.Windows.Forms.CheckBox()
        Me.DetailsGroupBox = New System.Windows.Forms.GroupBox()
        Me.ResetButton = New System.Windows.Forms.Button()
        Me.HelpButton = New System.Windows.Forms.Button()
        Me.BrowseButton = New System.Windows.Forms.Button()
        Me.DefaultButton = New System.Windows.Forms.Button()
        Me.SettingCheckBox10 = New System.Windows.Forms.CheckBox()
        Me.SettingCheckBox11 = New System.Windows.Forms.CheckBox()
        Me.SettingCheckBox12 = New System.Windows.Forms.CheckBox()
        Me.SettingCheckBox13 = New System.Windows.Forms.CheckBox()
        Me.SettingCheckBox14 = New System.Windows.Forms.CheckBox()
        Me.SettingCheckBox15 = New System.Windows.Forms.CheckBox()
        Me.SettingCheckBox16 = New System.Windows.Forms.CheckBox()
        Me.SettingCheckBox17 = New System.Windows.Forms.CheckBox()
        Me.SettingCheckBox18 = New System.Windows.Forms.CheckBox()
        Me.SettingCheckBox19 = New System.Windows.Forms.CheckBox()
        Me.SettingCheckBox20 = New System.Windows.Forms.CheckBox()
        Me.SettingCheckBox21 = New System.Windows.Forms.CheckBox()
        Me.SettingCheckBox1 = New System.Windows.Forms.CheckBox()
        Me.SettingCheckBox2 = New System.Windows.Forms.CheckBox()
        Me.SettingCheckBox3 = New System.Windows.Forms.CheckBox()
        Me.SettingCheckBox4 = New System.Windows.Forms.CheckBox()
        Me.SettingCheckBox5 = New System.Windows.Forms.CheckBox()
        Me.SettingCheckBox6 = New System.Windows.Forms.CheckBox()
        Me.SettingCheckBox7 = New System.Windows.Forms.CheckBox()
        Me.SettingCheckBox8 = New System.Windows.Forms.CheckBox()
        Me.RangeGroupBox = New System.Windows.Forms.GroupBox()
        Me.InputTextBox = New System.Windows.Forms.TextBox()
        Me.InputLabel = New System.Windows.Forms.Label()
        Me.ApplyButton = New System.Windows.Forms.Button()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.OutputTextBox = New System.Windows.Forms.TextBox()
        Me.SectionGroupBox = New System.Windows.Forms.GroupBox()
        Me.SettingCheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CaptionLabel = New System.Windows.Forms.Label()
        Me.HintToolTip = New System.Windows.Forms.ToolTip(Me._components)
        Me.NoteLabel = New System.Windows.Forms.Label()
        Me.ActionButton = New System.Windows.Forms.Button()
        CType(Me.TrackBarOne, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxOne.SuspendLayout()
        CType(Me.TrackBarTwo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarThree, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarFour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarFive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarSix, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelOne.SuspendLayout()
        Me.GroupBoxTwo.SuspendLayout()
        CType(Me.DetailTrackBar05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailTrackBar03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailTrackBar02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailTrackBar01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailTrackBar04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailTrackBar06, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxThree.SuspendLayout()
        CType(Me.DetailTrackBar07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailTrackBar08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailTrackBar09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailTrackBar10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailTrackBar11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailTrackBar12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxFour.SuspendLayout()
        CType(Me.ChartTrackBar01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartTrackBar02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartTrackBar03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartTrackBar04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LevelTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ScrollTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroupBox.SuspendLayout()
        Me.DetailsGroupBox.SuspendLayout()
        Me.RangeGroupBox.SuspendLayout()
        Me.SectionGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'TrackBarOne
        '
        Me.TrackBarOne.LargeChange = 50
        Me.TrackBarOne.Location = New System.Drawing.Point(10, 53)
        Me.TrackBarOne.Maximum = 200
        Me.TrackBarOne.Name = StringTable2.chy(643551172)
        Me.TrackBarOne.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBarOne.Size = New System.Drawing.Size(45, 104)
        Me.TrackBarOne.TabIndex = 101
        Me.TrackBarOne.TickFrequency = 50
        '
        'GroupBoxOne
        '
        Me.GroupBoxOne.Controls.Add(Me.CheckBoxOne)
        Me.GroupBoxOne.Controls.Add(Me.CheckBoxTwo)
        Me.GroupBoxOne.Controls.Add(Me.CheckBoxThree)
        Me.GroupBoxOne.Controls.Add(Me.CheckBoxFour)
        Me.GroupBoxOne.Controls.Add(Me.CheckBoxFive)
        Me.GroupBoxOne.Controls.Add(Me.CheckBoxSix)
        Me.GroupBoxOne.Controls.Add(Me.LabelOne)
        Me.GroupBoxOne.Controls.Add(Me.LabelTwo)
        Me.GroupBoxOne.Controls.Add(Me.LabelThree)
        Me.GroupBoxOne.Controls.Add(Me.LabelFour)
        Me.GroupBoxOne.Controls.Add(Me.LabelFive)
        Me.GroupBoxOne.Controls.Add(Me.LabelSix)
        Me.GroupBoxOne.Controls.Add(Me.LabelSeven)
        Me.GroupBoxOne.Controls.Add(Me.LabelEight)
        Me.GroupBoxOne.Controls.Add(Me.LabelNine)
        Me.GroupBoxOne.Controls.Add(Me.LabelTen)
        Me.GroupBoxOne.Controls.Add(Me.LabelEleven)
        Me.GroupBoxOne.Controls.Add(Me.LabelTwelve)
        Me.GroupBoxOne.Controls.Add(Me.LabelThirteen)
        Me.GroupBoxOne.Controls.Add(Me.LabelFourteen)
        Me.GroupBoxOne.Controls.Add(Me.LabelFifteen)
        Me.GroupBoxOne.Controls.Add(Me.LabelSixteen)
        Me.GroupBoxOne.Controls.Add(Me.LabelSeventeen)
        Me.GroupBoxOne.Controls.Add(Me.LabelEighteen)
        Me.GroupBoxOne.Controls.Add(Me.LabelNineteen)
        Me.GroupBoxOne.Controls.Add(Me.LabelTwenty)
        Me.GroupBoxOne.Controls.Add(Me.LabelTwentyOne)
        Me.GroupBoxOne.Controls.Add(Me.LabelTwentyTwo)
        Me.GroupBoxOne.Controls.Add(Me.LabelTwentyThree)
        Me.GroupBoxOne.Controls.Add(Me.LabelTwentyFour)
        Me.GroupBoxOne.Controls.Add(Me.LabelTwentyFive)
        Me.GroupBoxOne.Controls.Add(Me.TrackBarTwo)
        Me.GroupBoxOne.Controls.Add(Me.LabelTwentySix)
        Me.GroupBoxOne.Controls.Add(Me.TrackBarThree)
        Me.GroupBoxOne.Controls.Add(Me.LabelTwentySeven)
        Me.GroupBoxOne.Controls.Add(Me.TrackBarFour)
        Me.GroupBoxOne.Controls.Add(Me.LabelTwentyEight)
        Me.GroupBoxOne.Controls.Add(Me.TrackBarFive)
        Me.GroupBoxOne.Controls.Add(Me.LabelTwentyNine)
        Me.GroupBoxOne.Controls.Add(Me.TrackBarSix)
        Me.GroupBoxOne.Controls.Add(Me.LabelThirty)
        Me.GroupBoxOne.Controls.Add(Me.TrackBarOne)
        Me.GroupBoxOne.Location = New System.Drawing.Point(3, 3)
        Me.GroupBoxOne.Name = StringTable2.chy(643554336)
        Me.GroupBoxOne.Size = New System.Drawing.Size(319, 237)
        Me.GroupBoxOne.TabIndex = 100
        Me.GroupBoxOne.TabStop = False
        Me.GroupBoxOne.Text = StringTable2.chy(643541226)
        '
        'CheckBoxOne
        '
        Me.CheckBoxOne.Image = CType(resources.GetObject(StringTable2.chy(643541206)), System.Drawing.Image)
        Me.CheckBoxOne.Location = New System.Drawing.Point(265, 204)
        Me.CheckBoxOne.Name = StringTable2.chy(643554232)
        Me.CheckBoxOne.Size = New System.Drawing.Size(34, 26)
        Me.CheckBoxOne.TabIndex = 112
        Me.CheckBoxOne.UseVisualStyleBackColor = True
        '
        'CheckBoxTwo
        '
        Me.CheckBoxTwo.Image = CType(resources.GetObject(StringTable2.chy(643541180)), System.Drawing.Image)
        Me.CheckBoxTwo.Location = New System.Drawing.Point(214, 204)
        Me.CheckBoxTwo.Name = StringTable2.chy(643554284)
        Me.CheckBoxTwo.Size = New System.Drawing.Size(34, 26)
        Me.CheckBoxTwo.TabIndex = 111
        Me.CheckBoxTwo.UseVisualStyleBackColor = True
        '
        'CheckBoxThree
        '
        Me.CheckBoxThree.Image = CType(resources.GetObject(StringTable2.chy(643541162)), System.Drawing.Image)
        Me.CheckBoxThree.Location = New System.Drawing.Point(163, 204)
        Me.CheckBoxThree.Name = StringTable2.chy(643554074)
        Me.CheckBoxThree.Size = New System.Drawing.Size(34, 26)
        Me.CheckBoxThree.TabIndex = 110
        Me.CheckBoxThree.UseVisualStyleBackColor = True
        '
        'CheckBoxFour
        '
        Me.CheckBoxFour.Image = CType(resources.GetObject(StringTable2.chy(643541136)), System.Drawing.Image)
        Me.CheckBoxFour.Location = New System.Drawing.Point(112, 204)
        Me.CheckBoxFour.Name = StringTable2.chy(643554127)
        Me.CheckBoxFour.Size = New System.Drawing.Size(34, 26)
        Me.CheckBoxFour.TabIndex = 109
        Me.CheckBoxFour.UseVisualStyleBackColor = True
        '
        'CheckBoxFive
        '
        Me.CheckBoxFive.Image = CType(resources.GetObject(StringTable2.chy(643541886)), System.Drawing.Image)
        Me.CheckBoxFive.Location = New System.Drawing.Point(61, 204)
        Me.CheckBoxFive.Name = StringTable2.chy(643553410)
        Me.CheckBoxFive.Size = New System.Drawing.Size(34, 26)
        Me.CheckBoxFive.TabIndex = 108
        Me.CheckBoxFive.UseVisualStyleBackColor = True
        '
        'CheckBoxSix
        '
        Me.CheckBoxSix.Image = CType(resources.GetObject(StringTable2.chy(643541860)), System.Drawing.Image)
        Me.CheckBoxSix.Location = New System.Drawing.Point(10, 204)
        Me.CheckBoxSix.Name = StringTable2.chy(643553469)
        Me.CheckBoxSix.Size = New System.Drawing.Size(34, 26)
        Me.CheckBoxSix.TabIndex = 107
        Me.CheckBoxSix.UseVisualStyleBackColor = True
        '
        'LabelOne
        '
        Me.LabelOne.Location = New System.Drawing.Point(259, 188)
        Me.LabelOne.Name = StringTable2.chy(643550007)
        Me.LabelOne.Size = New System.Drawing.Size(39, 13)
        Me.LabelOne.TabIndex = 19
        Me.LabelOne.Text = StringTable2.chy(643531592)
        Me.LabelOne.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'LabelTwo
        '
        Me.LabelTwo.Location = New System.Drawing.Point(208, 188)
        Me.LabelTwo.Name = StringTable2.chy(643553051)
        Me.LabelTwo.Size = New System.Drawing.Size(39, 13)
        Me.LabelTwo.TabIndex = 19
        Me.LabelTwo.Text = StringTable2.chy(643531592)
        Me.LabelTwo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'LabelThree
        '
        Me.LabelThree.Location = New System.Drawing.Point(259, 175)
        Me.LabelThree.Name = StringTable2.chy(643541842)
        Me.LabelThree.Size = New System.Drawing.Size(39, 13)
        Me.LabelThree.TabIndex = 18
        Me.LabelThree.Text = StringTable2.chy(643544539)
        Me.LabelThree.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelFour
        '
        Me.LabelFour.Location = New System.Drawing.Point(157, 188)
        Me.LabelFour.Name = StringTable2.chy(643550414)
        Me.LabelFour.Size = New System.Drawing.Size(39, 13)
        Me.LabelFour.TabIndex = 27
        Me.LabelFour.Text = StringTable2.chy(643531592)
        Me.LabelFour.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'LabelFive
        '
        Me.LabelFive.Location = New System.Drawing.Point(262, 160)
        Me.LabelFive.Name = StringTable2.chy(643535842)
        Me.LabelFive.Size = New System.Drawing.Size(28, 13)
        Me.LabelFive.TabIndex = 17
        Me.LabelFive.Text = StringTable2.chy(643544340)
        Me.LabelFive.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelSix
        '
        Me.LabelSix.AutoSize = True
        Me.LabelSix.Location = New System.Drawing.Point(286, 160)
        Me.LabelSix.Name = StringTable2.chy(643549899)
        Me.LabelSix.Size = New System.Drawing.Size(15, 13)
        Me.LabelSix.TabIndex = 16
        Me.LabelSix.Text = StringTable2.chy(643549720)
        Me.LabelSix.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelSeven
        '
        Me.LabelSeven.Location = New System.Drawing.Point(208, 175)
        Me.LabelSeven.Name = StringTable2.chy(643541827)
        Me.LabelSeven.Size = New System.Drawing.Size(39, 13)
        Me.LabelSeven.TabIndex = 18
        Me.LabelSeven.Text = StringTable2.chy(643544539)
        Me.LabelSeven.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelEight
        '
        Me.LabelEight.Location = New System.Drawing.Point(157, 175)
        Me.LabelEight.Name = StringTable2.chy(643541808)
        Me.LabelEight.Size = New System.Drawing.Size(39, 13)
        Me.LabelEight.TabIndex = 26
        Me.LabelEight.Text = StringTable2.chy(643544539)
        Me.LabelEight.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelNine
        '
        Me.LabelNine.Location = New System.Drawing.Point(211, 160)
        Me.LabelNine.Name = StringTable2.chy(643557186)
        Me.LabelNine.Size = New System.Drawing.Size(28, 13)
        Me.LabelNine.TabIndex = 17
        Me.LabelNine.Text = StringTable2.chy(643544340)
        Me.LabelNine.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelTen
        '
        Me.LabelTen.AutoSize = True
        Me.LabelTen.Location = New System.Drawing.Point(235, 160)
        Me.LabelTen.Name = StringTable2.chy(643551200)
        Me.LabelTen.Size = New System.Drawing.Size(15, 13)
        Me.LabelTen.TabIndex = 16
        Me.LabelTen.Text = StringTable2.chy(643549720)
        Me.LabelTen.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelEleven
        '
        Me.LabelEleven.Location = New System.Drawing.Point(160, 160)
        Me.LabelEleven.Name = StringTable2.chy(643557197)
        Me.LabelEleven.Size = New System.Drawing.Size(28, 13)
        Me.LabelEleven.TabIndex = 25
        Me.LabelEleven.Text = StringTable2.chy(643544340)
        Me.LabelEleven.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelTwelve
        '
        Me.LabelTwelve.AutoSize = True
        Me.LabelTwelve.Location = New System.Drawing.Point(184, 160)
        Me.LabelTwelve.Name = StringTable2.chy(643550804)
        Me.LabelTwelve.Size = New System.Drawing.Size(15, 13)
        Me.LabelTwelve.TabIndex = 24
        Me.LabelTwelve.Text = StringTable2.chy(643549720)
        Me.LabelTwelve.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelThirteen
        '
        Me.LabelThirteen.Location = New System.Drawing.Point(106, 188)
        Me.LabelThirteen.Name = StringTable2.chy(643551016)
        Me.LabelThirteen.Size = New System.Drawing.Size(39, 13)
        Me.LabelThirteen.TabIndex = 23
        Me.LabelThirteen.Text = StringTable2.chy(643531592)
        Me.LabelThirteen.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'LabelFourteen
        '
        Me.LabelFourteen.Location = New System.Drawing.Point(106, 175)
        Me.LabelFourteen.Name = StringTable2.chy(643541793)
        Me.LabelFourteen.Size = New System.Drawing.Size(39, 13)
        Me.LabelFourteen.TabIndex = 22
        Me.LabelFourteen.Text = StringTable2.chy(643544539)
        Me.LabelFourteen.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelFifteen
        '
        Me.LabelFifteen.Location = New System.Drawing.Point(109, 160)
        Me.LabelFifteen.Name = StringTable2.chy(643557234)
        Me.LabelFifteen.Size = New System.Drawing.Size(28, 13)
        Me.LabelFifteen.TabIndex = 21
        Me.LabelFifteen.Text = StringTable2.chy(643544340)
        Me.LabelFifteen.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelSixteen
        '
        Me.LabelSixteen.AutoSize = True
        Me.LabelSixteen.Location = New System.Drawing.Point(133, 160)
        Me.LabelSixteen.Name = StringTable2.chy(643550437)
        Me.LabelSixteen.Size = New System.Drawing.Size(15, 13)
        Me.LabelSixteen.TabIndex = 20
        Me.LabelSixteen.Text = StringTable2.chy(643549720)
        Me.LabelSixteen.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelSeventeen
        '
        Me.LabelSeventeen.Location = New System.Drawing.Point(55, 188)
        Me.LabelSeventeen.Name = StringTable2.chy(643551092)
        Me.LabelSeventeen.Size = New System.Drawing.Size(39, 13)
        Me.LabelSeventeen.TabIndex = 19
        Me.LabelSeventeen.Text = StringTable2.chy(643531592)
        Me.LabelSeventeen.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'LabelEighteen
        '
        Me.LabelEighteen.Location = New System.Drawing.Point(55, 175)
        Me.LabelEighteen.Name = StringTable2.chy(643541782)
        Me.LabelEighteen.Size = New System.Drawing.Size(39, 13)
        Me.LabelEighteen.TabIndex = 18
        Me.LabelEighteen.Text = StringTable2.chy(643544539)
        Me.LabelEighteen.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelNineteen
        '
        Me.LabelNineteen.Location = New System.Drawing.Point(58, 160)
        Me.LabelNineteen.Name = StringTable2.chy(643556530)
        Me.LabelNineteen.Size = New System.Drawing.Size(28, 13)
        Me.LabelNineteen.TabIndex = 17
        Me.LabelNineteen.Text = StringTable2.chy(643544340)
        Me.LabelNineteen.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelTwenty
        '
        Me.LabelTwenty.AutoSize = True
        Me.LabelTwenty.Location = New System.Drawing.Point(82, 160)
        Me.LabelTwenty.Name = StringTable2.chy(643551218)
        Me.LabelTwenty.Size = New System.Drawing.Size(15, 13)
        Me.LabelTwenty.TabIndex = 16
        Me.LabelTwenty.Text = StringTable2.chy(643549720)
        Me.LabelTwenty.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelTwentyOne
        '
        Me.LabelTwentyOne.Location = New System.Drawing.Point(7, 188)
        Me.LabelTwentyOne.Name = StringTable2.chy(643550879)
        Me.LabelTwentyOne.Size = New System.Drawing.Size(39, 13)
        Me.LabelTwentyOne.TabIndex = 15
        Me.LabelTwentyOne.Text = StringTable2.chy(643531592)
        Me.LabelTwentyOne.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'LabelTwentyTwo
        '
        Me.LabelTwentyTwo.Location = New System.Drawing.Point(7, 175)
        Me.LabelTwentyTwo.Name = StringTable2.chy(643541767)
        Me.LabelTwentyTwo.Size = New System.Drawing.Size(39, 13)
        Me.LabelTwentyTwo.TabIndex = 14
        Me.LabelTwentyTwo.Text = StringTable2.chy(643544539)
        Me.LabelTwentyTwo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelTwentyThree
        '
        Me.LabelTwentyThree.Location = New System.Drawing.Point(10, 160)
        Me.LabelTwentyThree.Name = StringTable2.chy(643556541)
        Me.LabelTwentyThree.Size = New System.Drawing.Size(28, 13)
        Me.LabelTwentyThree.TabIndex = 13
        Me.LabelTwentyThree.Text = StringTable2.chy(643544340)
        Me.LabelTwentyThree.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelTwentyFour
        '
        Me.LabelTwentyFour.AutoSize = True
        Me.LabelTwentyFour.Location = New System.Drawing.Point(34, 160)
        Me.LabelTwentyFour.Name = StringTable2.chy(643547467)
        Me.LabelTwentyFour.Size = New System.Drawing.Size(15, 13)
        Me.LabelTwentyFour.TabIndex = 12
        Me.LabelTwentyFour.Text = StringTable2.chy(643549720)
        Me.LabelTwentyFour.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelTwentyFive
        '
        Me.LabelTwentyFive.AutoSize = True
        Me.LabelTwentyFive.Location = New System.Drawing.Point(262, 28)
        Me.LabelTwentyFive.Name = StringTable2.chy(643552807)
        Me.LabelTwentyFive.Size = New System.Drawing.Size(42, 13)
        Me.LabelTwentyFive.TabIndex = 11
        Me.LabelTwentyFive.Text = StringTable2.chy(643534084)
        '
        'TrackBarTwo
        '
        Me.TrackBarTwo.LargeChange = 50
        Me.TrackBarTwo.Location = New System.Drawing.Point(265, 53)
        Me.TrackBarTwo.Maximum = 200
        Me.TrackBarTwo.Name = StringTable2.chy(643542004)
        Me.TrackBarTwo.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBarTwo.Size = New System.Drawing.Size(45, 104)
        Me.TrackBarTwo.TabIndex = 106
        Me.TrackBarTwo.TickFrequency = 50
        '
        'LabelTwentySix
        '
        Me.LabelTwentySix.AutoSize = True
        Me.LabelTwentySix.Location = New System.Drawing.Point(211, 28)
        Me.LabelTwentySix.Name = StringTable2.chy(643552889)
        Me.LabelTwentySix.Size = New System.Drawing.Size(42, 13)
        Me.LabelTwentySix.TabIndex = 9
        Me.LabelTwentySix.Text = StringTable2.chy(643534330)
        '
        'TrackBarThree
        '
        Me.TrackBarThree.LargeChange = 50
        Me.TrackBarThree.Location = New System.Drawing.Point(214, 53)
        Me.TrackBarThree.Maximum = 200
        Me.TrackBarThree.Name = StringTable2.chy(643531206)
        Me.TrackBarThree.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBarThree.Size = New System.Drawing.Size(45, 104)
        Me.TrackBarThree.TabIndex = 105
        Me.TrackBarThree.TickFrequency = 50
        '
        'LabelTwentySeven
        '
        Me.LabelTwentySeven.AutoSize = True
        Me.LabelTwentySeven.Location = New System.Drawing.Point(160, 28)
        Me.LabelTwentySeven.Name = StringTable2.chy(643553212)
        Me.LabelTwentySeven.Size = New System.Drawing.Size(42, 13)
        Me.LabelTwentySeven.TabIndex = 7
        Me.LabelTwentySeven.Text = StringTable2.chy(643534312)
        '
        'TrackBarFour
        '
        Me.TrackBarFour.LargeChange = 50
        Me.TrackBarFour.Location = New System.Drawing.Point(163, 53)
        Me.TrackBarFour.Maximum = 200
        Me.TrackBarFour.Name = StringTable2.chy(643530800)
        Me.TrackBarFour.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBarFour.Size = New System.Drawing.Size(45, 104)
        Me.TrackBarFour.TabIndex = 104
        Me.TrackBarFour.TickFrequency = 50
        '
        'LabelTwentyEight
        '
        Me.LabelTwentyEight.AutoSize = True
        Me.LabelTwentyEight.Location = New System.Drawing.Point(109, 28)
        Me.LabelTwentyEight.Name = StringTable2.chy(643553244)
        Me.LabelTwentyEight.Size = New System.Drawing.Size(42, 13)
        Me.LabelTwentyEight.TabIndex = 5
        Me.LabelTwentyEight.Text = StringTable2.chy(643534302)
        '
        'TrackBarFive
        '
        Me.TrackBarFive.LargeChange = 50
        Me.TrackBarFive.Location = New System.Drawing.Point(112, 53)
        Me.TrackBarFive.Maximum = 200
        Me.TrackBarFive.Name = StringTable2.chy(643531037)
        Me.TrackBarFive.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBarFive.Size = New System.Drawing.Size(45, 104)
        Me.TrackBarFive.TabIndex = 103
        Me.TrackBarFive.TickFrequency = 50
        '
        'LabelTwentyNine
        '
        Me.LabelTwentyNine.AutoSize = True
        Me.LabelTwentyNine.Location = New System.Drawing.Point(58, 28)
        Me.LabelTwentyNine.Name = StringTable2.chy(643551354)
        Me.LabelTwentyNine.Size = New System.Drawing.Size(42, 13)
        Me.LabelTwentyNine.TabIndex = 3
        Me.LabelTwentyNine.Text = StringTable2.chy(643534284)
        '
        'TrackBarSix
        '
        Me.TrackBarSix.LargeChange = 50
        Me.TrackBarSix.Location = New System.Drawing.Point(61, 53)
        Me.TrackBarSix.Maximum = 200
        Me.TrackBarSix.Name = StringTable2.chy(643550391)
        Me.TrackBarSix.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBarSix.Size = New System.Drawing.Size(45, 104)
        Me.TrackBarSix.TabIndex = 102
        Me.TrackBarSix.TickFrequency = 50
        '
        'LabelThirty
        '
        Me.LabelThirty.AutoSize = True
        Me.LabelThirty.Location = New System.Drawing.Point(7, 28)
        Me.LabelThirty.Name = StringTable2.chy(643553671)
        Me.LabelThirty.Size = New System.Drawing.Size(42, 13)
        Me.LabelThirty.TabIndex = 1
        Me.LabelThirty.Text = StringTable2.chy(643534274)
        '
        'PanelOne
        '
        Me.PanelOne.Controls.Add(Me.GroupBoxTwo)
        Me.PanelOne.Controls.Add(Me.GroupBoxThree)
        Me.PanelOne.Controls.Add(Me.GroupBoxFour)
        Me.PanelOne.Controls.Add(Me.GroupBoxOne)
        Me.PanelOne.Location = New System.Drawing.Point(12, 12)
        Me.PanelOne.Name = StringTable2.chy(643550110)
        Me.PanelOne.Size = New System.Drawing.Size(653, 490)
        Me.PanelOne.TabIndex = 2
        '
        'GroupBoxTwo
        '
        Me.GroupBoxTwo.Controls.Add(Me.CheckBoxSeven)
        Me.GroupBoxTwo.Controls.Add(Me.CheckBoxEight)
        Me.GroupBoxTwo.Controls.Add(Me.CheckBoxNine)
        Me.GroupBoxTwo.Controls.Add(Me.DetailTrackBar05)
        Me.GroupBoxTwo.Controls.Add(Me.DetailTrackBar03)
        Me.GroupBoxTwo.Controls.Add(Me.DetailTrackBar02)
        Me.GroupBoxTwo.Controls.Add(Me.DetailTrackBar01)
        Me.GroupBoxTwo.Controls.Add(Me.CheckBoxTen)
        Me.GroupBoxTwo.Controls.Add(Me.DetailTrackBar04)
        Me.GroupBoxTwo.Controls.Add(Me.CheckBoxEleven)
        Me.GroupBoxTwo.Controls.Add(Me.CheckBoxTwelve)
        Me.GroupBoxTwo.Controls.Add(Me.LabelThirtyOne)
        Me.GroupBoxTwo.Controls.Add(Me.LabelThirtyTwo)
        Me.GroupBoxTwo.Controls.Add(Me.LabelThirtyThree)
        Me.GroupBoxTwo.Controls.Add(Me.LabelThirtyFour)
        Me.GroupBoxTwo.Controls.Add(Me.LabelThirtyFive)
        Me.GroupBoxTwo.Controls.Add(Me.LabelThirtySix)
        Me.GroupBoxTwo.Controls.Add(Me.DetailLabel01)
        Me.GroupBoxTwo.Controls.Add(Me.DetailLabel02)
        Me.GroupBoxTwo.Controls.Add(Me.DetailLabel03)
        Me.GroupBoxTwo.Controls.Add(Me.DetailLabel04)
        Me.GroupBoxTwo.Controls.Add(Me.DetailLabel05)
        Me.GroupBoxTwo.Controls.Add(Me.DetailLabel06)
        Me.GroupBoxTwo.Controls.Add(Me.DetailLabel07)
        Me.GroupBoxTwo.Controls.Add(Me.DetailLabel08)
        Me.GroupBoxTwo.Controls.Add(Me.DetailLabel09)
        Me.GroupBoxTwo.Controls.Add(Me.DetailLabel10)
        Me.GroupBoxTwo.Controls.Add(Me.DetailLabel11)
        Me.GroupBoxTwo.Controls.Add(Me.DetailLabel12)
        Me.GroupBoxTwo.Controls.Add(Me.DetailLabel13)
        Me.GroupBoxTwo.Controls.Add(Me.DetailLabel14)
        Me.GroupBoxTwo.Controls.Add(Me.DetailLabel15)
        Me.GroupBoxTwo.Controls.Add(Me.DetailLabel16)
        Me.GroupBoxTwo.Controls.Add(Me.DetailLabel17)
        Me.GroupBoxTwo.Controls.Add(Me.DetailLabel18)
        Me.GroupBoxTwo.Controls.Add(Me.DetailLabel19)
        Me.GroupBoxTwo.Controls.Add(Me.DetailLabel20)
        Me.GroupBoxTwo.Controls.Add(Me.DetailLabel21)
        Me.GroupBoxTwo.Controls.Add(Me.DetailLabel22)
        Me.GroupBoxTwo.Controls.Add(Me.DetailTrackBar06)
        Me.GroupBoxTwo.Controls.Add(Me.DetailLabel23)
        Me.GroupBoxTwo.Controls.Add(Me.DetailLabel24)
        Me.GroupBoxTwo.Location = New System.Drawing.Point(328, 246)
        Me.GroupBoxTwo.Name = StringTable2.chy(643554459)
        Me.GroupBoxTwo.Size = New System.Drawing.Size(319, 238)
        Me.GroupBoxTwo.TabIndex = 400
        Me.GroupBoxTwo.TabStop = False
        Me.GroupBoxTwo.Text = StringTable2.chy(643541988)
        '
        'CheckBoxSeven
        '
        Me.CheckBoxSeven.Image = CType(resources.GetObject(StringTable2.chy(643541968)), System.Drawing.Image)
        Me.CheckBoxSeven.Location = New System.Drawing.Point(265, 204)
        Me.CheckBoxSeven.Name = StringTable2.chy(643541945)
        Me.CheckBoxSeven.Size = New System.Drawing.Size(34, 26)
        Me.CheckBoxSeven.TabIndex = 412
        Me.CheckBoxSeven.UseVisualStyleBackColor = True
        '
        'CheckBoxEight
        '
        Me.CheckBoxEight.Image = CType(resources.GetObject(StringTable2.chy(643541928)), System.Drawing.Image)
        Me.CheckBoxEight.Location = New System.Drawing.Point(211, 203)
        Me.CheckBoxEight.Name = StringTable2.chy(643541905)
        Me.CheckBoxEight.Size = New System.Drawing.Size(34, 26)
        Me.CheckBoxEight.TabIndex = 411
        Me.CheckBoxEight.UseVisualStyleBackColor = True
        '
        'CheckBoxNine
        '
        Me.CheckBoxNine.Image = CType(resources.GetObject(StringTable2.chy(643541888)), System.Drawing.Image)
        Me.CheckBoxNine.Location = New System.Drawing.Point(160, 204)
        Me.CheckBoxNine.Name = StringTable2.chy(643541609)
        Me.CheckBoxNine.Size = New System.Drawing.Size(34, 26)
        Me.CheckBoxNine.TabIndex = 410
        Me.CheckBoxNine.UseVisualStyleBackColor = True
        '
        'DetailTrackBar05
        '
        Me.DetailTrackBar05.LargeChange = 50
        Me.DetailTrackBar05.Location = New System.Drawing.Point(214, 52)
        Me.DetailTrackBar05.Maximum = 200
        Me.DetailTrackBar05.Name = StringTable2.chy(643541592)
        Me.DetailTrackBar05.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.DetailTrackBar05.Size = New System.Drawing.Size(45, 104)
        Me.DetailTrackBar05.TabIndex = 405
        Me.DetailTrackBar05.TickFrequency = 50
        '
        'DetailTrackBar03
        '
        Me.DetailTrackBar03.LargeChange = 50
        Me.DetailTrackBar03.Location = New System.Drawing.Point(112, 52)
        Me.DetailTrackBar03.Maximum = 200
        Me.DetailTrackBar03.Name = StringTable2.chy(643541579)
        Me.DetailTrackBar03.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.DetailTrackBar03.Size = New System.Drawing.Size(45, 104)
        Me.DetailTrackBar03.TabIndex = 403
        Me.DetailTrackBar03.TickFrequency = 50
        '
        'DetailTrackBar02
        '
        Me.DetailTrackBar02.LargeChange = 50
        Me.DetailTrackBar02.Location = New System.Drawing.Point(61, 52)
        Me.DetailTrackBar02.Maximum = 200
        Me.DetailTrackBar02.Name = StringTable2.chy(643541562)
        Me.DetailTrackBar02.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.DetailTrackBar02.Size = New System.Drawing.Size(45, 104)
        Me.DetailTrackBar02.TabIndex = 402
        Me.DetailTrackBar02.TickFrequency = 50
        '
        'DetailTrackBar01
        '
        Me.DetailTrackBar01.LargeChange = 50
        Me.DetailTrackBar01.Location = New System.Drawing.Point(7, 52)
        Me.DetailTrackBar01.Maximum = 200
        Me.DetailTrackBar01.Name = StringTable2.chy(643541541)
        Me.DetailTrackBar01.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.DetailTrackBar01.Size = New System.Drawing.Size(45, 104)
        Me.DetailTrackBar01.TabIndex = 401
        Me.DetailTrackBar01.TickFrequency = 50
        '
        'CheckBoxTen
        '
        Me.CheckBoxTen.Image = CType(resources.GetObject(StringTable2.chy(643541524)), System.Drawing.Image)
        Me.CheckBoxTen.Location = New System.Drawing.Point(112, 204)
        Me.CheckBoxTen.Name = StringTable2.chy(643541757)
        Me.CheckBoxTen.Size = New System.Drawing.Size(34, 26)
        Me.CheckBoxTen.TabIndex = 409
        Me.CheckBoxTen.UseVisualStyleBackColor = True
        '
        'DetailTrackBar04
        '
        Me.DetailTrackBar04.LargeChange = 50
        Me.DetailTrackBar04.Location = New System.Drawing.Point(163, 52)
        Me.DetailTrackBar04.Maximum = 200
        Me.DetailTrackBar04.Name = StringTable2.chy(643541740)
        Me.DetailTrackBar04.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.DetailTrackBar04.Size = New System.Drawing.Size(45, 104)
        Me.DetailTrackBar04.TabIndex = 404
        Me.DetailTrackBar04.TickFrequency = 50
        '
        'CheckBoxEleven
        '
        Me.CheckBoxEleven.Image = CType(resources.GetObject(StringTable2.chy(643541727)), System.Drawing.Image)
        Me.CheckBoxEleven.Location = New System.Drawing.Point(58, 203)
        Me.CheckBoxEleven.Name = StringTable2.chy(643541700)
        Me.CheckBoxEleven.Size = New System.Drawing.Size(34, 26)
        Me.CheckBoxEleven.TabIndex = 408
        Me.CheckBoxEleven.UseVisualStyleBackColor = True
        '
        'CheckBoxTwelve
        '
        Me.CheckBoxTwelve.Image = CType(resources.GetObject(StringTable2.chy(643541687)), System.Drawing.Image)
        Me.CheckBoxTwelve.Location = New System.Drawing.Point(7, 204)
        Me.CheckBoxTwelve.Name = StringTable2.chy(643541660)
        Me.CheckBoxTwelve.Size = New System.Drawing.Size(34, 26)
        Me.CheckBoxTwelve.TabIndex = 407
        Me.CheckBoxTwelve.UseVisualStyleBackColor = True
        '
        'LabelThirtyOne
        '
        Me.LabelThirtyOne.Location = New System.Drawing.Point(259, 188)
        Me.LabelThirtyOne.Name = StringTable2.chy(643549669)
        Me.LabelThirtyOne.Size = New System.Drawing.Size(39, 13)
        Me.LabelThirtyOne.TabIndex = 19
        Me.LabelThirtyOne.Text = StringTable2.chy(643531592)
        Me.LabelThirtyOne.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'LabelThirtyTwo
        '
        Me.LabelThirtyTwo.Location = New System.Drawing.Point(208, 188)
        Me.LabelThirtyTwo.Name = StringTable2.chy(643549687)
        Me.LabelThirtyTwo.Size = New System.Drawing.Size(39, 13)
        Me.LabelThirtyTwo.TabIndex = 19
        Me.LabelThirtyTwo.Text = StringTable2.chy(643531592)
        Me.LabelThirtyTwo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'LabelThirtyThree
        '
        Me.LabelThirtyThree.Location = New System.Drawing.Point(259, 175)
        Me.LabelThirtyThree.Name = StringTable2.chy(643541647)
        Me.LabelThirtyThree.Size = New System.Drawing.Size(39, 13)
        Me.LabelThirtyThree.TabIndex = 18
        Me.LabelThirtyThree.Text = StringTable2.chy(643544539)
        Me.LabelThirtyThree.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelThirtyFour
        '
        Me.LabelThirtyFour.Location = New System.Drawing.Point(157, 188)
        Me.LabelThirtyFour.Name = StringTable2.chy(643549459)
        Me.LabelThirtyFour.Size = New System.Drawing.Size(39, 13)
        Me.LabelThirtyFour.TabIndex = 19
        Me.LabelThirtyFour.Text = StringTable2.chy(643531592)
        Me.LabelThirtyFour.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'LabelThirtyFive
        '
        Me.LabelThirtyFive.Location = New System.Drawing.Point(262, 160)
        Me.LabelThirtyFive.Name = StringTable2.chy(643535257)
        Me.LabelThirtyFive.Size = New System.Drawing.Size(28, 13)
        Me.LabelThirtyFive.TabIndex = 17
        Me.LabelThirtyFive.Text = StringTable2.chy(643544340)
        Me.LabelThirtyFive.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelThirtySix
        '
        Me.LabelThirtySix.AutoSize = True
        Me.LabelThirtySix.Location = New System.Drawing.Point(286, 160)
        Me.LabelThirtySix.Name = StringTable2.chy(643557295)
        Me.LabelThirtySix.Size = New System.Drawing.Size(15, 13)
        Me.LabelThirtySix.TabIndex = 16
        Me.LabelThirtySix.Text = StringTable2.chy(643549720)
        Me.LabelThirtySix.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DetailLabel01
        '
        Me.DetailLabel01.Location = New System.Drawing.Point(208, 175)
        Me.DetailLabel01.Name = StringTable2.chy(643542396)
        Me.DetailLabel01.Size = New System.Drawing.Size(39, 13)
        Me.DetailLabel01.TabIndex = 18
        Me.DetailLabel01.Text = StringTable2.chy(643544539)
        Me.DetailLabel01.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DetailLabel02
        '
        Me.DetailLabel02.Location = New System.Drawing.Point(106, 188)
        Me.DetailLabel02.Name = StringTable2.chy(643556963)
        Me.DetailLabel02.Size = New System.Drawing.Size(39, 13)
        Me.DetailLabel02.TabIndex = 19
        Me.DetailLabel02.Text = StringTable2.chy(643531592)
        Me.DetailLabel02.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'DetailLabel03
        '
        Me.DetailLabel03.Location = New System.Drawing.Point(211, 160)
        Me.DetailLabel03.Name = StringTable2.chy(643535323)
        Me.DetailLabel03.Size = New System.Drawing.Size(28, 13)
        Me.DetailLabel03.TabIndex = 17
        Me.DetailLabel03.Text = StringTable2.chy(643544340)
        Me.DetailLabel03.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DetailLabel04
        '
        Me.DetailLabel04.AutoSize = True
        Me.DetailLabel04.Location = New System.Drawing.Point(235, 160)
        Me.DetailLabel04.Name = StringTable2.chy(643556913)
        Me.DetailLabel04.Size = New System.Drawing.Size(15, 13)
        Me.DetailLabel04.TabIndex = 16
        Me.DetailLabel04.Text = StringTable2.chy(643549720)
        Me.DetailLabel04.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DetailLabel05
        '
        Me.DetailLabel05.Location = New System.Drawing.Point(157, 175)
        Me.DetailLabel05.Name = StringTable2.chy(643542381)
        Me.DetailLabel05.Size = New System.Drawing.Size(39, 13)
        Me.DetailLabel05.TabIndex = 18
        Me.DetailLabel05.Text = StringTable2.chy(643544539)
        Me.DetailLabel05.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DetailLabel06
        '
        Me.DetailLabel06.Location = New System.Drawing.Point(55, 188)
        Me.DetailLabel06.Name = StringTable2.chy(643557682)
        Me.DetailLabel06.Size = New System.Drawing.Size(39, 13)
        Me.DetailLabel06.TabIndex = 19
        Me.DetailLabel06.Text = StringTable2.chy(643531592)
        Me.DetailLabel06.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'DetailLabel07
        '
        Me.DetailLabel07.Location = New System.Drawing.Point(160, 160)
        Me.DetailLabel07.Name = StringTable2.chy(643535338)
        Me.DetailLabel07.Size = New System.Drawing.Size(28, 13)
        Me.DetailLabel07.TabIndex = 17
        Me.DetailLabel07.Text = StringTable2.chy(643544340)
        Me.DetailLabel07.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DetailLabel08
        '
        Me.DetailLabel08.AutoSize = True
        Me.DetailLabel08.Location = New System.Drawing.Point(184, 160)
        Me.DetailLabel08.Name = StringTable2.chy(643557847)
        Me.DetailLabel08.Size = New System.Drawing.Size(15, 13)
        Me.DetailLabel08.TabIndex = 16
        Me.DetailLabel08.Text = StringTable2.chy(643549720)
        Me.DetailLabel08.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DetailLabel09
        '
        Me.DetailLabel09.Location = New System.Drawing.Point(106, 175)
        Me.DetailLabel09.Name = StringTable2.chy(643542370)
        Me.DetailLabel09.Size = New System.Drawing.Size(39, 13)
        Me.DetailLabel09.TabIndex = 18
        Me.DetailLabel09.Text = StringTable2.chy(643544539)
        Me.DetailLabel09.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DetailLabel10
        '
        Me.DetailLabel10.Location = New System.Drawing.Point(4, 188)
        Me.DetailLabel10.Name = StringTable2.chy(643535460)
        Me.DetailLabel10.Size = New System.Drawing.Size(39, 13)
        Me.DetailLabel10.TabIndex = 19
        Me.DetailLabel10.Text = StringTable2.chy(643531592)
        Me.DetailLabel10.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'DetailLabel11
        '
        Me.DetailLabel11.Location = New System.Drawing.Point(109, 160)
        Me.DetailLabel11.Name = StringTable2.chy(643535115)
        Me.DetailLabel11.Size = New System.Drawing.Size(28, 13)
        Me.DetailLabel11.TabIndex = 17
        Me.DetailLabel11.Text = StringTable2.chy(643544340)
        Me.DetailLabel11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DetailLabel12
        '
        Me.DetailLabel12.AutoSize = True
        Me.DetailLabel12.Location = New System.Drawing.Point(133, 160)
        Me.DetailLabel12.Name = StringTable2.chy(643552942)
        Me.DetailLabel12.Size = New System.Drawing.Size(15, 13)
        Me.DetailLabel12.TabIndex = 16
        Me.DetailLabel12.Text = StringTable2.chy(643549720)
        Me.DetailLabel12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DetailLabel13
        '
        Me.DetailLabel13.Location = New System.Drawing.Point(55, 175)
        Me.DetailLabel13.Name = StringTable2.chy(643542355)
        Me.DetailLabel13.Size = New System.Drawing.Size(39, 13)
        Me.DetailLabel13.TabIndex = 18
        Me.DetailLabel13.Text = StringTable2.chy(643544539)
        Me.DetailLabel13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DetailLabel14
        '
        Me.DetailLabel14.AutoSize = True
        Me.DetailLabel14.Location = New System.Drawing.Point(262, 28)
        Me.DetailLabel14.Name = StringTable2.chy(643549263)
        Me.DetailLabel14.Size = New System.Drawing.Size(48, 13)
        Me.DetailLabel14.TabIndex = 11
        Me.DetailLabel14.Text = StringTable2.chy(643542336)
        '
        'DetailLabel15
        '
        Me.DetailLabel15.Location = New System.Drawing.Point(58, 160)
        Me.DetailLabel15.Name = StringTable2.chy(643535173)
        Me.DetailLabel15.Size = New System.Drawing.Size(28, 13)
        Me.DetailLabel15.TabIndex = 17
        Me.DetailLabel15.Text = StringTable2.chy(643544340)
        Me.DetailLabel15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DetailLabel16
        '
        Me.DetailLabel16.AutoSize = True
        Me.DetailLabel16.Location = New System.Drawing.Point(82, 160)
        Me.DetailLabel16.Name = StringTable2.chy(643535361)
        Me.DetailLabel16.Size = New System.Drawing.Size(15, 13)
        Me.DetailLabel16.TabIndex = 16
        Me.DetailLabel16.Text = StringTable2.chy(643549720)
        Me.DetailLabel16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DetailLabel17
        '
        Me.DetailLabel17.Location = New System.Drawing.Point(4, 175)
        Me.DetailLabel17.Name = StringTable2.chy(643542321)
        Me.DetailLabel17.Size = New System.Drawing.Size(39, 13)
        Me.DetailLabel17.TabIndex = 18
        Me.DetailLabel17.Text = StringTable2.chy(643544539)
        Me.DetailLabel17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DetailLabel18
        '
        Me.DetailLabel18.Location = New System.Drawing.Point(7, 160)
        Me.DetailLabel18.Name = StringTable2.chy(643535188)
        Me.DetailLabel18.Size = New System.Drawing.Size(28, 13)
        Me.DetailLabel18.TabIndex = 17
        Me.DetailLabel18.Text = StringTable2.chy(643544340)
        Me.DetailLabel18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DetailLabel19
        '
        Me.DetailLabel19.AutoSize = True
        Me.DetailLabel19.Location = New System.Drawing.Point(31, 160)
        Me.DetailLabel19.Name = StringTable2.chy(643557447)
        Me.DetailLabel19.Size = New System.Drawing.Size(15, 13)
        Me.DetailLabel19.TabIndex = 16
        Me.DetailLabel19.Text = StringTable2.chy(643549720)
        Me.DetailLabel19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DetailLabel20
        '
        Me.DetailLabel20.AutoSize = True
        Me.DetailLabel20.Location = New System.Drawing.Point(211, 28)
        Me.DetailLabel20.Name = StringTable2.chy(643557380)
        Me.DetailLabel20.Size = New System.Drawing.Size(54, 13)
        Me.DetailLabel20.TabIndex = 9
        Me.DetailLabel20.Text = StringTable2.chy(643533794)
        '
        'DetailLabel21
        '
        Me.DetailLabel21.AutoSize = True
        Me.DetailLabel21.Location = New System.Drawing.Point(160, 28)
        Me.DetailLabel21.Name = StringTable2.chy(643557607)
        Me.DetailLabel21.Size = New System.Drawing.Size(54, 13)
        Me.DetailLabel21.TabIndex = 7
        Me.DetailLabel21.Text = StringTable2.chy(643533810)
        '
        'DetailLabel22
        '
        Me.DetailLabel22.AutoSize = True
        Me.DetailLabel22.Location = New System.Drawing.Point(109, 28)
        Me.DetailLabel22.Name = StringTable2.chy(643557588)
        Me.DetailLabel22.Size = New System.Drawing.Size(54, 13)
        Me.DetailLabel22.TabIndex = 5
        Me.DetailLabel22.Text = StringTable2.chy(643533570)
        '
        'DetailTrackBar06
        '
        Me.DetailTrackBar06.LargeChange = 50
        Me.DetailTrackBar06.Location = New System.Drawing.Point(265, 52)
        Me.DetailTrackBar06.Maximum = 200
        Me.DetailTrackBar06.Name = StringTable2.chy(643542310)
        Me.DetailTrackBar06.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.DetailTrackBar06.Size = New System.Drawing.Size(45, 104)
        Me.DetailTrackBar06.TabIndex = 406
        Me.DetailTrackBar06.TickFrequency = 50
        '
        'DetailLabel23
        '
        Me.DetailLabel23.AutoSize = True
        Me.DetailLabel23.Location = New System.Drawing.Point(58, 28)
        Me.DetailLabel23.Name = StringTable2.chy(643557525)
        Me.DetailLabel23.Size = New System.Drawing.Size(54, 13)
        Me.DetailLabel23.TabIndex = 3
        Me.DetailLabel23.Text = StringTable2.chy(643533586)
        '
        'DetailLabel24
        '
        Me.DetailLabel24.AutoSize = True
        Me.DetailLabel24.Location = New System.Drawing.Point(7, 28)
        Me.DetailLabel24.Name = StringTable2.chy(643558260)
        Me.DetailLabel24.Size = New System.Drawing.Size(54, 13)
        Me.DetailLabel24.TabIndex = 1
        Me.DetailLabel24.Text = StringTable2.chy(643533602)
        '
        'GroupBoxThree
        '
        Me.GroupBoxThree.Controls.Add(Me.DetailCheckBox01)
        Me.GroupBoxThree.Controls.Add(Me.DetailCheckBox02)
        Me.GroupBoxThree.Controls.Add(Me.DetailCheckBox03)
        Me.GroupBoxThree.Controls.Add(Me.DetailTrackBar07)
        Me.GroupBoxThree.Controls.Add(Me.DetailCheckBox04)
        Me.GroupBoxThree.Controls.Add(Me.DetailTrackBar08)
        Me.GroupBoxThree.Controls.Add(Me.DetailCheckBox05)
        Me.GroupBoxThree.Controls.Add(Me.DetailCheckBox06)
        Me.GroupBoxThree.Controls.Add(Me.DetailLabel25)
        Me.GroupBoxThree.Controls.Add(Me.DetailLabel26)
        Me.GroupBoxThree.Controls.Add(Me.DetailLabel27)
        Me.GroupBoxThree.Controls.Add(Me.DetailLabel28)
        Me.GroupBoxThree.Controls.Add(Me.DetailLabel29)
        Me.GroupBoxThree.Controls.Add(Me.DetailLabel30)
        Me.GroupBoxThree.Controls.Add(Me.DetailLabel31)
        Me.GroupBoxThree.Controls.Add(Me.DetailLabel32)
        Me.GroupBoxThree.Controls.Add(Me.DetailLabel33)
        Me.GroupBoxThree.Controls.Add(Me.DetailLabel34)
        Me.GroupBoxThree.Controls.Add(Me.DetailLabel35)
        Me.GroupBoxThree.Controls.Add(Me.DetailLabel36)
        Me.GroupBoxThree.Controls.Add(Me.DetailLabel37)
        Me.GroupBoxThree.Controls.Add(Me.DetailLabel38)
        Me.GroupBoxThree.Controls.Add(Me.DetailLabel39)
        Me.GroupBoxThree.Controls.Add(Me.DetailLabel40)
        Me.GroupBoxThree.Controls.Add(Me.DetailLabel41)
        Me.GroupBoxThree.Controls.Add(Me.DetailLabel42)
        Me.GroupBoxThree.Controls.Add(Me.DetailLabel43)
        Me.GroupBoxThree.Controls.Add(Me.DetailLabel44)
        Me.GroupBoxThree.Controls.Add(Me.DetailLabel45)
        Me.GroupBoxThree.Controls.Add(Me.DetailLabel46)
        Me.GroupBoxThree.Controls.Add(Me.DetailLabel47)
        Me.GroupBoxThree.Controls.Add(Me.DetailLabel48)
        Me.GroupBoxThree.Controls.Add(Me.DetailLabel49)
        Me.GroupBoxThree.Controls.Add(Me.DetailTrackBar09)
        Me.GroupBoxThree.Controls.Add(Me.DetailLabel50)
        Me.GroupBoxThree.Controls.Add(Me.DetailTrackBar10)
        Me.GroupBoxThree.Controls.Add(Me.DetailLabel51)
        Me.GroupBoxThree.Controls.Add(Me.DetailTrackBar11)
        Me.GroupBoxThree.Controls.Add(Me.DetailLabel52)
        Me.GroupBoxThree.Controls.Add(Me.DetailTrackBar12)
        Me.GroupBoxThree.Controls.Add(Me.DetailLabel53)
        Me.GroupBoxThree.Controls.Add(Me.DetailLabel54)
        Me.GroupBoxThree.Location = New System.Drawing.Point(3, 245)
        Me.GroupBoxThree.Name = StringTable2.chy(643554506)
        Me.GroupBoxThree.Size = New System.Drawing.Size(319, 239)
        Me.GroupBoxThree.TabIndex = 300
        Me.GroupBoxThree.TabStop = False
        Me.GroupBoxThree.Text = StringTable2.chy(643542289)
        '
        'DetailCheckBox01
        '
        Me.DetailCheckBox01.Image = CType(resources.GetObject(StringTable2.chy(643542520)), System.Drawing.Image)
        Me.DetailCheckBox01.Location = New System.Drawing.Point(265, 204)
        Me.DetailCheckBox01.Name = StringTable2.chy(643542497)
        Me.DetailCheckBox01.Size = New System.Drawing.Size(34, 26)
        Me.DetailCheckBox01.TabIndex = 312
        Me.DetailCheckBox01.UseVisualStyleBackColor = True
        '
        'DetailCheckBox02
        '
        Me.DetailCheckBox02.Image = CType(resources.GetObject(StringTable2.chy(643542480)), System.Drawing.Image)
        Me.DetailCheckBox02.Location = New System.Drawing.Point(211, 204)
        Me.DetailCheckBox02.Name = StringTable2.chy(643555121)
        Me.DetailCheckBox02.Size = New System.Drawing.Size(34, 26)
        Me.DetailCheckBox02.TabIndex = 311
        Me.DetailCheckBox02.UseVisualStyleBackColor = True
        '
        'DetailCheckBox03
        '
        Me.DetailCheckBox03.Image = CType(resources.GetObject(StringTable2.chy(643542457)), System.Drawing.Image)
        Me.DetailCheckBox03.Location = New System.Drawing.Point(160, 204)
        Me.DetailCheckBox03.Name = StringTable2.chy(643555075)
        Me.DetailCheckBox03.Size = New System.Drawing.Size(34, 26)
        Me.DetailCheckBox03.TabIndex = 310
        Me.DetailCheckBox03.UseVisualStyleBackColor = True
        '
        'DetailTrackBar07
        '
        Me.DetailTrackBar07.LargeChange = 50
        Me.DetailTrackBar07.Location = New System.Drawing.Point(265, 53)
        Me.DetailTrackBar07.Maximum = 200
        Me.DetailTrackBar07.Name = StringTable2.chy(643542438)
        Me.DetailTrackBar07.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.DetailTrackBar07.Size = New System.Drawing.Size(45, 104)
        Me.DetailTrackBar07.TabIndex = 306
        Me.DetailTrackBar07.TickFrequency = 50
        '
        'DetailCheckBox04
        '
        Me.DetailCheckBox04.Image = CType(resources.GetObject(StringTable2.chy(643542417)), System.Drawing.Image)
        Me.DetailCheckBox04.Location = New System.Drawing.Point(109, 204)
        Me.DetailCheckBox04.Name = StringTable2.chy(643554693)
        Me.DetailCheckBox04.Size = New System.Drawing.Size(34, 26)
        Me.DetailCheckBox04.TabIndex = 309
        Me.DetailCheckBox04.UseVisualStyleBackColor = True
        '
        'DetailTrackBar08
        '
        Me.DetailTrackBar08.LargeChange = 50
        Me.DetailTrackBar08.Location = New System.Drawing.Point(214, 53)
        Me.DetailTrackBar08.Maximum = 200
        Me.DetailTrackBar08.Name = StringTable2.chy(643542142)
        Me.DetailTrackBar08.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.DetailTrackBar08.Size = New System.Drawing.Size(45, 104)
        Me.DetailTrackBar08.TabIndex = 305
        Me.DetailTrackBar08.TickFrequency = 50
        '
        'DetailCheckBox05
        '
        Me.DetailCheckBox05.Image = CType(resources.GetObject(StringTable2.chy(643542121)), System.Drawing.Image)
        Me.DetailCheckBox05.Location = New System.Drawing.Point(58, 204)
        Me.DetailCheckBox05.Name = StringTable2.chy(643554750)
        Me.DetailCheckBox05.Size = New System.Drawing.Size(34, 26)
        Me.DetailCheckBox05.TabIndex = 308
        Me.DetailCheckBox05.UseVisualStyleBackColor = True
        '
        'DetailCheckBox06
        '
        Me.DetailCheckBox06.Image = CType(resources.GetObject(StringTable2.chy(643542102)), System.Drawing.Image)
        Me.DetailCheckBox06.Location = New System.Drawing.Point(10, 204)
        Me.DetailCheckBox06.Name = StringTable2.chy(643554562)
        Me.DetailCheckBox06.Size = New System.Drawing.Size(34, 26)
        Me.DetailCheckBox06.TabIndex = 307
        Me.DetailCheckBox06.UseVisualStyleBackColor = True
        '
        'DetailLabel25
        '
        Me.DetailLabel25.Location = New System.Drawing.Point(259, 188)
        Me.DetailLabel25.Name = StringTable2.chy(643537837)
        Me.DetailLabel25.Size = New System.Drawing.Size(39, 13)
        Me.DetailLabel25.TabIndex = 19
        Me.DetailLabel25.Text = StringTable2.chy(643531592)
        Me.DetailLabel25.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'DetailLabel26
        '
        Me.DetailLabel26.Location = New System.Drawing.Point(208, 188)
        Me.DetailLabel26.Name = StringTable2.chy(643537522)
        Me.DetailLabel26.Size = New System.Drawing.Size(39, 13)
        Me.DetailLabel26.TabIndex = 19
        Me.DetailLabel26.Text = StringTable2.chy(643531592)
        Me.DetailLabel26.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'DetailLabel27
        '
        Me.DetailLabel27.Location = New System.Drawing.Point(259, 175)
        Me.DetailLabel27.Name = StringTable2.chy(643542079)
        Me.DetailLabel27.Size = New System.Drawing.Size(39, 13)
        Me.DetailLabel27.TabIndex = 18
        Me.DetailLabel27.Text = StringTable2.chy(643544539)
        Me.DetailLabel27.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DetailLabel28
        '
        Me.DetailLabel28.Location = New System.Drawing.Point(157, 188)
        Me.DetailLabel28.Name = StringTable2.chy(643537472)
        Me.DetailLabel28.Size = New System.Drawing.Size(39, 13)
        Me.DetailLabel28.TabIndex = 27
        Me.DetailLabel28.Text = StringTable2.chy(643531592)
        Me.DetailLabel28.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'DetailLabel29
        '
        Me.DetailLabel29.Location = New System.Drawing.Point(262, 160)
        Me.DetailLabel29.Name = StringTable2.chy(643535221)
        Me.DetailLabel29.Size = New System.Drawing.Size(28, 13)
        Me.DetailLabel29.TabIndex = 17
        Me.DetailLabel29.Text = StringTable2.chy(643544340)
        Me.DetailLabel29.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DetailLabel30
        '
        Me.DetailLabel30.AutoSize = True
        Me.DetailLabel30.Location = New System.Drawing.Point(286, 160)
        Me.DetailLabel30.Name = StringTable2.chy(643536937)
        Me.DetailLabel30.Size = New System.Drawing.Size(15, 13)
        Me.DetailLabel30.TabIndex = 16
        Me.DetailLabel30.Text = StringTable2.chy(643549720)
        Me.DetailLabel30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DetailLabel31
        '
        Me.DetailLabel31.Location = New System.Drawing.Point(208, 175)
        Me.DetailLabel31.Name = StringTable2.chy(643542060)
        Me.DetailLabel31.Size = New System.Drawing.Size(39, 13)
        Me.DetailLabel31.TabIndex = 18
        Me.DetailLabel31.Text = StringTable2.chy(643544539)
        Me.DetailLabel31.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DetailLabel32
        '
        Me.DetailLabel32.Location = New System.Drawing.Point(157, 175)
        Me.DetailLabel32.Name = StringTable2.chy(643542045)
        Me.DetailLabel32.Size = New System.Drawing.Size(39, 13)
        Me.DetailLabel32.TabIndex = 26
        Me.DetailLabel32.Text = StringTable2.chy(643544539)
        Me.DetailLabel32.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DetailLabel33
        '
        Me.DetailLabel33.Location = New System.Drawing.Point(211, 160)
        Me.DetailLabel33.Name = StringTable2.chy(643538615)
        Me.DetailLabel33.Size = New System.Drawing.Size(28, 13)
        Me.DetailLabel33.TabIndex = 17
        Me.DetailLabel33.Text = StringTable2.chy(643544340)
        Me.DetailLabel33.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DetailLabel34
        '
        Me.DetailLabel34.AutoSize = True
        Me.DetailLabel34.Location = New System.Drawing.Point(235, 160)
        Me.DetailLabel34.Name = StringTable2.chy(643537074)
        Me.DetailLabel34.Size = New System.Drawing.Size(15, 13)
        Me.DetailLabel34.TabIndex = 16
        Me.DetailLabel34.Text = StringTable2.chy(643549720)
        Me.DetailLabel34.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DetailLabel35
        '
        Me.DetailLabel35.Location = New System.Drawing.Point(160, 160)
        Me.DetailLabel35.Name = StringTable2.chy(643538630)
        Me.DetailLabel35.Size = New System.Drawing.Size(28, 13)
        Me.DetailLabel35.TabIndex = 25
        Me.DetailLabel35.Text = StringTable2.chy(643544340)
        Me.DetailLabel35.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DetailLabel36
        '
        Me.DetailLabel36.AutoSize = True
        Me.DetailLabel36.Location = New System.Drawing.Point(184, 160)
        Me.DetailLabel36.Name = StringTable2.chy(643537747)
        Me.DetailLabel36.Size = New System.Drawing.Size(15, 13)
        Me.DetailLabel36.TabIndex = 24
        Me.DetailLabel36.Text = StringTable2.chy(643549720)
        Me.DetailLabel36.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DetailLabel37
        '
        Me.DetailLabel37.Location = New System.Drawing.Point(106, 188)
        Me.DetailLabel37.Name = StringTable2.chy(643537729)
        Me.DetailLabel37.Size = New System.Drawing.Size(39, 13)
        Me.DetailLabel37.TabIndex = 23
        Me.DetailLabel37.Text = StringTable2.chy(643531592)
        Me.DetailLabel37.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'DetailLabel38
        '
        Me.DetailLabel38.Location = New System.Drawing.Point(106, 175)
        Me.DetailLabel38.Name = StringTable2.chy(643542034)
        Me.DetailLabel38.Size = New System.Drawing.Size(39, 13)
        Me.DetailLabel38.TabIndex = 22
        Me.DetailLabel38.Text = StringTable2.chy(643544539)
        Me.DetailLabel38.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DetailLabel39
        '
        Me.DetailLabel39.Location = New System.Drawing.Point(109, 160)
        Me.DetailLabel39.Name = StringTable2.chy(643538663)
        Me.DetailLabel39.Size = New System.Drawing.Size(28, 13)
        Me.DetailLabel39.TabIndex = 21
        Me.DetailLabel39.Text = StringTable2.chy(643544340)
        Me.DetailLabel39.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DetailLabel40
        '
        Me.DetailLabel40.AutoSize = True
        Me.DetailLabel40.Location = New System.Drawing.Point(133, 160)
        Me.DetailLabel40.Name = StringTable2.chy(643549487)
        Me.DetailLabel40.Size = New System.Drawing.Size(15, 13)
        Me.DetailLabel40.TabIndex = 20
        Me.DetailLabel40.Text = StringTable2.chy(643549720)
        Me.DetailLabel40.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DetailLabel41
        '
        Me.DetailLabel41.Location = New System.Drawing.Point(55, 188)
        Me.DetailLabel41.Name = StringTable2.chy(643549497)
        Me.DetailLabel41.Size = New System.Drawing.Size(39, 13)
        Me.DetailLabel41.TabIndex = 19
        Me.DetailLabel41.Text = StringTable2.chy(643531592)
        Me.DetailLabel41.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'DetailLabel42
        '
        Me.DetailLabel42.Location = New System.Drawing.Point(55, 175)
        Me.DetailLabel42.Name = StringTable2.chy(643542019)
        Me.DetailLabel42.Size = New System.Drawing.Size(39, 13)
        Me.DetailLabel42.TabIndex = 18
        Me.DetailLabel42.Text = StringTable2.chy(643544539)
        Me.DetailLabel42.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DetailLabel43
        '
        Me.DetailLabel43.Location = New System.Drawing.Point(58, 160)
        Me.DetailLabel43.Name = StringTable2.chy(643534988)
        Me.DetailLabel43.Size = New System.Drawing.Size(28, 13)
        Me.DetailLabel43.TabIndex = 17
        Me.DetailLabel43.Text = StringTable2.chy(643544340)
        Me.DetailLabel43.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DetailLabel44
        '
        Me.DetailLabel44.AutoSize = True
        Me.DetailLabel44.Location = New System.Drawing.Point(82, 160)
        Me.DetailLabel44.Name = StringTable2.chy(643549515)
        Me.DetailLabel44.Size = New System.Drawing.Size(15, 13)
        Me.DetailLabel44.TabIndex = 16
        Me.DetailLabel44.Text = StringTable2.chy(643549720)
        Me.DetailLabel44.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DetailLabel45
        '
        Me.DetailLabel45.Location = New System.Drawing.Point(7, 188)
        Me.DetailLabel45.Name = StringTable2.chy(643549525)
        Me.DetailLabel45.Size = New System.Drawing.Size(39, 13)
        Me.DetailLabel45.TabIndex = 15
        Me.DetailLabel45.Text = StringTable2.chy(643531592)
        Me.DetailLabel45.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'DetailLabel46
        '
        Me.DetailLabel46.Location = New System.Drawing.Point(7, 175)
        Me.DetailLabel46.Name = StringTable2.chy(643542256)
        Me.DetailLabel46.Size = New System.Drawing.Size(39, 13)
        Me.DetailLabel46.TabIndex = 14
        Me.DetailLabel46.Text = StringTable2.chy(643544539)
        Me.DetailLabel46.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DetailLabel47
        '
        Me.DetailLabel47.Location = New System.Drawing.Point(10, 160)
        Me.DetailLabel47.Name = StringTable2.chy(643535007)
        Me.DetailLabel47.Size = New System.Drawing.Size(28, 13)
        Me.DetailLabel47.TabIndex = 13
        Me.DetailLabel47.Text = StringTable2.chy(643544340)
        Me.DetailLabel47.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DetailLabel48
        '
        Me.DetailLabel48.AutoSize = True
        Me.DetailLabel48.Location = New System.Drawing.Point(34, 160)
        Me.DetailLabel48.Name = StringTable2.chy(643549553)
        Me.DetailLabel48.Size = New System.Drawing.Size(15, 13)
        Me.DetailLabel48.TabIndex = 12
        Me.DetailLabel48.Text = StringTable2.chy(643549720)
        Me.DetailLabel48.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DetailLabel49
        '
        Me.DetailLabel49.AutoSize = True
        Me.DetailLabel49.Location = New System.Drawing.Point(262, 28)
        Me.DetailLabel49.Name = StringTable2.chy(643552899)
        Me.DetailLabel49.Size = New System.Drawing.Size(54, 13)
        Me.DetailLabel49.TabIndex = 11
        Me.DetailLabel49.Text = StringTable2.chy(643533554)
        '
        'DetailTrackBar09
        '
        Me.DetailTrackBar09.LargeChange = 50
        Me.DetailTrackBar09.Location = New System.Drawing.Point(10, 54)
        Me.DetailTrackBar09.Maximum = 200
        Me.DetailTrackBar09.Name = StringTable2.chy(643545029)
        Me.DetailTrackBar09.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.DetailTrackBar09.Size = New System.Drawing.Size(45, 104)
        Me.DetailTrackBar09.TabIndex = 301
        Me.DetailTrackBar09.TickFrequency = 50
        '
        'DetailLabel50
        '
        Me.DetailLabel50.AutoSize = True
        Me.DetailLabel50.Location = New System.Drawing.Point(211, 28)
        Me.DetailLabel50.Name = StringTable2.chy(643549631)
        Me.DetailLabel50.Size = New System.Drawing.Size(54, 13)
        Me.DetailLabel50.TabIndex = 9
        Me.DetailLabel50.Text = StringTable2.chy(643533314)
        '
        'DetailTrackBar10
        '
        Me.DetailTrackBar10.LargeChange = 50
        Me.DetailTrackBar10.Location = New System.Drawing.Point(61, 54)
        Me.DetailTrackBar10.Maximum = 200
        Me.DetailTrackBar10.Name = StringTable2.chy(643545012)
        Me.DetailTrackBar10.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.DetailTrackBar10.Size = New System.Drawing.Size(45, 104)
        Me.DetailTrackBar10.TabIndex = 302
        Me.DetailTrackBar10.TickFrequency = 50
        '
        'DetailLabel51
        '
        Me.DetailLabel51.AutoSize = True
        Me.DetailLabel51.Location = New System.Drawing.Point(160, 28)
        Me.DetailLabel51.Name = StringTable2.chy(643549641)
        Me.DetailLabel51.Size = New System.Drawing.Size(54, 13)
        Me.DetailLabel51.TabIndex = 7
        Me.DetailLabel51.Text = StringTable2.chy(643533330)
        '
        'DetailTrackBar11
        '
        Me.DetailTrackBar11.LargeChange = 50
        Me.DetailTrackBar11.Location = New System.Drawing.Point(112, 54)
        Me.DetailTrackBar11.Maximum = 200
        Me.DetailTrackBar11.Name = StringTable2.chy(643542241)
        Me.DetailTrackBar11.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.DetailTrackBar11.Size = New System.Drawing.Size(45, 104)
        Me.DetailTrackBar11.TabIndex = 303
        Me.DetailTrackBar11.TickFrequency = 50
        '
        'DetailLabel52
        '
        Me.DetailLabel52.AutoSize = True
        Me.DetailLabel52.Location = New System.Drawing.Point(109, 28)
        Me.DetailLabel52.Name = StringTable2.chy(643549659)
        Me.DetailLabel52.Size = New System.Drawing.Size(54, 13)
        Me.DetailLabel52.TabIndex = 5
        Me.DetailLabel52.Text = StringTable2.chy(643533346)
        '
        'DetailTrackBar12
        '
        Me.DetailTrackBar12.LargeChange = 50
        Me.DetailTrackBar12.Location = New System.Drawing.Point(163, 53)
        Me.DetailTrackBar12.Maximum = 200
        Me.DetailTrackBar12.Name = StringTable2.chy(643542224)
        Me.DetailTrackBar12.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.DetailTrackBar12.Size = New System.Drawing.Size(45, 104)
        Me.DetailTrackBar12.TabIndex = 304
        Me.DetailTrackBar12.TickFrequency = 50
        '
        'DetailLabel53
        '
        Me.DetailLabel53.AutoSize = True
        Me.DetailLabel53.Location = New System.Drawing.Point(58, 28)
        Me.DetailLabel53.Name = StringTable2.chy(643549226)
        Me.DetailLabel53.Size = New System.Drawing.Size(54, 13)
        Me.DetailLabel53.TabIndex = 3
        Me.DetailLabel53.Text = StringTable2.chy(643533362)
        '
        'DetailLabel54
        '
        Me.DetailLabel54.AutoSize = True
        Me.DetailLabel54.Location = New System.Drawing.Point(7, 28)
        Me.DetailLabel54.Name = StringTable2.chy(643549208)
        Me.DetailLabel54.Size = New System.Drawing.Size(54, 13)
        Me.DetailLabel54.TabIndex = 1
        Me.DetailLabel54.Text = StringTable2.chy(643533378)
        '
        'GroupBoxFour
        '
        Me.GroupBoxFour.Controls.Add(Me.ChartCheckBox01)
        Me.GroupBoxFour.Controls.Add(Me.ChartCheckBox02)
        Me.GroupBoxFour.Controls.Add(Me.ChartCheckBox03)
        Me.GroupBoxFour.Controls.Add(Me.ChartCheckBox04)
        Me.GroupBoxFour.Controls.Add(Me.ChartCheckBox05)
        Me.GroupBoxFour.Controls.Add(Me.ChartCheckBox06)
        Me.GroupBoxFour.Controls.Add(Me.ChartLabel01)
        Me.GroupBoxFour.Controls.Add(Me.ChartLabel02)
        Me.GroupBoxFour.Controls.Add(Me.ChartLabel03)
        Me.GroupBoxFour.Controls.Add(Me.ChartLabel04)
        Me.GroupBoxFour.Controls.Add(Me.ChartLabel05)
        Me.GroupBoxFour.Controls.Add(Me.ChartLabel06)
        Me.GroupBoxFour.Controls.Add(Me.ChartLabel07)
        Me.GroupBoxFour.Controls.Add(Me.ChartLabel08)
        Me.GroupBoxFour.Controls.Add(Me.ChartLabel09)
        Me.GroupBoxFour.Controls.Add(Me.ChartLabel10)
        Me.GroupBoxFour.Controls.Add(Me.ChartLabel11)
        Me.GroupBoxFour.Controls.Add(Me.ChartLabel12)
        Me.GroupBoxFour.Controls.Add(Me.ChartLabel13)
        Me.GroupBoxFour.Controls.Add(Me.ChartLabel14)
        Me.GroupBoxFour.Controls.Add(Me.ChartLabel15)
        Me.GroupBoxFour.Controls.Add(Me.ChartLabel16)
        Me.GroupBoxFour.Controls.Add(Me.ChartLabel17)
        Me.GroupBoxFour.Controls.Add(Me.ChartLabel18)
        Me.GroupBoxFour.Controls.Add(Me.ChartLabel19)
        Me.GroupBoxFour.Controls.Add(Me.ChartLabel20)
        Me.GroupBoxFour.Controls.Add(Me.ChartLabel21)
        Me.GroupBoxFour.Controls.Add(Me.ChartLabel22)
        Me.GroupBoxFour.Controls.Add(Me.ChartLabel23)
        Me.GroupBoxFour.Controls.Add(Me.ChartTrackBar01)
        Me.GroupBoxFour.Controls.Add(Me.ChartLabel24)
        Me.GroupBoxFour.Controls.Add(Me.ChartLabel25)
        Me.GroupBoxFour.Controls.Add(Me.ChartTrackBar02)
        Me.GroupBoxFour.Controls.Add(Me.ChartLabel26)
        Me.GroupBoxFour.Controls.Add(Me.ChartTrackBar03)
        Me.GroupBoxFour.Controls.Add(Me.ChartTrackBar04)
        Me.GroupBoxFour.Controls.Add(Me.TitleLabel)
        Me.GroupBoxFour.Controls.Add(Me.LevelTrackBar)
        Me.GroupBoxFour.Controls.Add(Me.LevelValueLabel)
        Me.GroupBoxFour.Controls.Add(Me.ScrollTrackBar)
        Me.GroupBoxFour.Controls.Add(Me.ScrollValueLabel)
        Me.GroupBoxFour.Controls.Add(Me.MinimumLabel)
        Me.GroupBoxFour.Location = New System.Drawing.Point(328, 3)
        Me.GroupBoxFour.Name = StringTable2.chy(643554551)
        Me.GroupBoxFour.Size = New System.Drawing.Size(319, 237)
        Me.GroupBoxFour.TabIndex = 200
        Me.GroupBoxFour.TabStop = False
        Me.GroupBoxFour.Text = StringTable2.chy(643542211)
        '
        'ChartCheckBox01
        '
        Me.ChartCheckBox01.Image = CType(resources.GetObject(StringTable2.chy(643542187)), System.Drawing.Image)
        Me.ChartCheckBox01.Location = New System.Drawing.Point(265, 204)
        Me.ChartCheckBox01.Name = StringTable2.chy(643554629)
        Me.ChartCheckBox01.Size = New System.Drawing.Size(34, 26)
        Me.ChartCheckBox01.TabIndex = 212
        Me.ChartCheckBox01.UseVisualStyleBackColor = True
        '
        'ChartCheckBox02
        '
        Me.ChartCheckBox02.Image = CType(resources.GetObject(StringTable2.chy(643542160)), System.Drawing.Image)
        Me.ChartCheckBox02.Location = New System.Drawing.Point(214, 204)
        Me.ChartCheckBox02.Name = StringTable2.chy(643553930)
        Me.ChartCheckBox02.Size = New System.Drawing.Size(34, 26)
        Me.ChartCheckBox02.TabIndex = 211
        Me.ChartCheckBox02.UseVisualStyleBackColor = True
        '
        'ChartCheckBox03
        '
        Me.ChartCheckBox03.Image = CType(resources.GetObject(StringTable2.chy(643542905)), System.Drawing.Image)
        Me.ChartCheckBox03.Location = New System.Drawing.Point(163, 204)
        Me.ChartCheckBox03.Name = StringTable2.chy(643553999)
        Me.ChartCheckBox03.Size = New System.Drawing.Size(34, 26)
        Me.ChartCheckBox03.TabIndex = 209
        Me.ChartCheckBox03.UseVisualStyleBackColor = True
        '
        'ChartCheckBox04
        '
        Me.ChartCheckBox04.Image = CType(resources.GetObject(StringTable2.chy(643542886)), System.Drawing.Image)
        Me.ChartCheckBox04.Location = New System.Drawing.Point(112, 204)
        Me.ChartCheckBox04.Name = StringTable2.chy(643553809)
        Me.ChartCheckBox04.Size = New System.Drawing.Size(34, 26)
        Me.ChartCheckBox04.TabIndex = 208
        Me.ChartCheckBox04.UseVisualStyleBackColor = True
        '
        'ChartCheckBox05
        '
        Me.ChartCheckBox05.Image = CType(resources.GetObject(StringTable2.chy(643542860)), System.Drawing.Image)
        Me.ChartCheckBox05.Location = New System.Drawing.Point(61, 204)
        Me.ChartCheckBox05.Name = StringTable2.chy(643553873)
        Me.ChartCheckBox05.Size = New System.Drawing.Size(34, 26)
        Me.ChartCheckBox05.TabIndex = 208
        Me.ChartCheckBox05.UseVisualStyleBackColor = True
        '
        'ChartCheckBox06
        '
        Me.ChartCheckBox06.Image = CType(resources.GetObject(StringTable2.chy(643542842)), System.Drawing.Image)
        Me.ChartCheckBox06.Location = New System.Drawing.Point(10, 204)
        Me.ChartCheckBox06.Name = StringTable2.chy(643554181)
        Me.ChartCheckBox06.Size = New System.Drawing.Size(34, 26)
        Me.ChartCheckBox06.TabIndex = 207
        Me.ChartCheckBox06.UseVisualStyleBackColor = True
        '
        'ChartLabel01
        '
        Me.ChartLabel01.Location = New System.Drawing.Point(259, 188)
        Me.ChartLabel01.Name = StringTable2.chy(643561477)
        Me.ChartLabel01.Size = New System.Drawing.Size(39, 13)
        Me.ChartLabel01.TabIndex = 19
        Me.ChartLabel01.Text = StringTable2.chy(643531592)
        Me.ChartLabel01.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ChartLabel02
        '
        Me.ChartLabel02.Location = New System.Drawing.Point(208, 188)
        Me.ChartLabel02.Name = StringTable2.chy(643552458)
        Me.ChartLabel02.Size = New System.Drawing.Size(39, 13)
        Me.ChartLabel02.TabIndex = 19
        Me.ChartLabel02.Text = StringTable2.chy(643531592)
        Me.ChartLabel02.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ChartLabel03
        '
        Me.ChartLabel03.Location = New System.Drawing.Point(259, 175)
        Me.ChartLabel03.Name = StringTable2.chy(643542816)
        Me.ChartLabel03.Size = New System.Drawing.Size(39, 13)
        Me.ChartLabel03.TabIndex = 18
        Me.ChartLabel03.Text = StringTable2.chy(643544539)
        Me.ChartLabel03.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ChartLabel04
        '
        Me.ChartLabel04.Location = New System.Drawing.Point(157, 188)
        Me.ChartLabel04.Name = StringTable2.chy(643549846)
        Me.ChartLabel04.Size = New System.Drawing.Size(39, 13)
        Me.ChartLabel04.TabIndex = 19
        Me.ChartLabel04.Text = StringTable2.chy(643531592)
        Me.ChartLabel04.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ChartLabel05
        '
        Me.ChartLabel05.Location = New System.Drawing.Point(262, 160)
        Me.ChartLabel05.Name = StringTable2.chy(643535036)
        Me.ChartLabel05.Size = New System.Drawing.Size(28, 13)
        Me.ChartLabel05.TabIndex = 17
        Me.ChartLabel05.Text = StringTable2.chy(643544340)
        Me.ChartLabel05.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ChartLabel06
        '
        Me.ChartLabel06.AutoSize = True
        Me.ChartLabel06.Location = New System.Drawing.Point(286, 160)
        Me.ChartLabel06.Name = StringTable2.chy(643561018)
        Me.ChartLabel06.Size = New System.Drawing.Size(15, 13)
        Me.ChartLabel06.TabIndex = 16
        Me.ChartLabel06.Text = StringTable2.chy(643549720)
        Me.ChartLabel06.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ChartLabel07
        '
        Me.ChartLabel07.Location = New System.Drawing.Point(208, 175)
        Me.ChartLabel07.Name = StringTable2.chy(643542801)
        Me.ChartLabel07.Size = New System.Drawing.Size(39, 13)
        Me.ChartLabel07.TabIndex = 18
        Me.ChartLabel07.Text = StringTable2.chy(643544539)
        Me.ChartLabel07.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ChartLabel08
        '
        Me.ChartLabel08.Location = New System.Drawing.Point(106, 188)
        Me.ChartLabel08.Name = StringTable2.chy(643550469)
        Me.ChartLabel08.Size = New System.Drawing.Size(39, 13)
        Me.ChartLabel08.TabIndex = 19
        Me.ChartLabel08.Text = StringTable2.chy(643531592)
        Me.ChartLabel08.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ChartLabel09
        '
        Me.ChartLabel09.Location = New System.Drawing.Point(211, 160)
        Me.ChartLabel09.Name = StringTable2.chy(643535645)
        Me.ChartLabel09.Size = New System.Drawing.Size(28, 13)
        Me.ChartLabel09.TabIndex = 17
        Me.ChartLabel09.Text = StringTable2.chy(643544340)
        Me.ChartLabel09.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ChartLabel10
        '
        Me.ChartLabel10.AutoSize = True
        Me.ChartLabel10.Location = New System.Drawing.Point(235, 160)
        Me.ChartLabel10.Name = StringTable2.chy(643549339)
        Me.ChartLabel10.Size = New System.Drawing.Size(15, 13)
        Me.ChartLabel10.TabIndex = 16
        Me.ChartLabel10.Text = StringTable2.chy(643549720)
        Me.ChartLabel10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ChartLabel11
        '
        Me.ChartLabel11.Location = New System.Drawing.Point(157, 175)
        Me.ChartLabel11.Name = StringTable2.chy(643542790)
        Me.ChartLabel11.Size = New System.Drawing.Size(39, 13)
        Me.ChartLabel11.TabIndex = 18
        Me.ChartLabel11.Text = StringTable2.chy(643544539)
        Me.ChartLabel11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ChartLabel12
        '
        Me.ChartLabel12.Location = New System.Drawing.Point(55, 188)
        Me.ChartLabel12.Name = StringTable2.chy(643550657)
        Me.ChartLabel12.Size = New System.Drawing.Size(39, 13)
        Me.ChartLabel12.TabIndex = 19
        Me.ChartLabel12.Text = StringTable2.chy(643531592)
        Me.ChartLabel12.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ChartLabel13
        '
        Me.ChartLabel13.Location = New System.Drawing.Point(160, 160)
        Me.ChartLabel13.Name = StringTable2.chy(643535660)
        Me.ChartLabel13.Size = New System.Drawing.Size(28, 13)
        Me.ChartLabel13.TabIndex = 17
        Me.ChartLabel13.Text = StringTable2.chy(643544340)
        Me.ChartLabel13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ChartLabel14
        '
        Me.ChartLabel14.AutoSize = True
        Me.ChartLabel14.Location = New System.Drawing.Point(184, 160)
        Me.ChartLabel14.Name = StringTable2.chy(643550945)
        Me.ChartLabel14.Size = New System.Drawing.Size(15, 13)
        Me.ChartLabel14.TabIndex = 16
        Me.ChartLabel14.Text = StringTable2.chy(643549720)
        Me.ChartLabel14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ChartLabel15
        '
        Me.ChartLabel15.Location = New System.Drawing.Point(106, 175)
        Me.ChartLabel15.Name = StringTable2.chy(643543031)
        Me.ChartLabel15.Size = New System.Drawing.Size(39, 13)
        Me.ChartLabel15.TabIndex = 18
        Me.ChartLabel15.Text = StringTable2.chy(643544539)
        Me.ChartLabel15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ChartLabel16
        '
        Me.ChartLabel16.Location = New System.Drawing.Point(4, 188)
        Me.ChartLabel16.Name = StringTable2.chy(643549696)
        Me.ChartLabel16.Size = New System.Drawing.Size(39, 13)
        Me.ChartLabel16.TabIndex = 19
        Me.ChartLabel16.Text = StringTable2.chy(643531592)
        Me.ChartLabel16.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ChartLabel17
        '
        Me.ChartLabel17.Location = New System.Drawing.Point(109, 160)
        Me.ChartLabel17.Name = StringTable2.chy(643535693)
        Me.ChartLabel17.Size = New System.Drawing.Size(28, 13)
        Me.ChartLabel17.TabIndex = 17
        Me.ChartLabel17.Text = StringTable2.chy(643544340)
        Me.ChartLabel17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ChartLabel18
        '
        Me.ChartLabel18.AutoSize = True
        Me.ChartLabel18.Location = New System.Drawing.Point(133, 160)
        Me.ChartLabel18.Name = StringTable2.chy(643549872)
        Me.ChartLabel18.Size = New System.Drawing.Size(15, 13)
        Me.ChartLabel18.TabIndex = 16
        Me.ChartLabel18.Text = StringTable2.chy(643549720)
        Me.ChartLabel18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ChartLabel19
        '
        Me.ChartLabel19.Location = New System.Drawing.Point(55, 175)
        Me.ChartLabel19.Name = StringTable2.chy(643543012)
        Me.ChartLabel19.Size = New System.Drawing.Size(39, 13)
        Me.ChartLabel19.TabIndex = 18
        Me.ChartLabel19.Text = StringTable2.chy(643544539)
        Me.ChartLabel19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ChartLabel20
        '
        Me.ChartLabel20.AutoSize = True
        Me.ChartLabel20.Location = New System.Drawing.Point(262, 28)
        Me.ChartLabel20.Name = StringTable2.chy(643552717)
        Me.ChartLabel20.Size = New System.Drawing.Size(54, 13)
        Me.ChartLabel20.TabIndex = 11
        Me.ChartLabel20.Text = StringTable2.chy(643534121)
        '
        'ChartLabel21
        '
        Me.ChartLabel21.Location = New System.Drawing.Point(58, 160)
        Me.ChartLabel21.Name = StringTable2.chy(643535794)
        Me.ChartLabel21.Size = New System.Drawing.Size(28, 13)
        Me.ChartLabel21.TabIndex = 17
        Me.ChartLabel21.Text = StringTable2.chy(643544340)
        Me.ChartLabel21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ChartLabel22
        '
        Me.ChartLabel22.AutoSize = True
        Me.ChartLabel22.Location = New System.Drawing.Point(82, 160)
        Me.ChartLabel22.Name = StringTable2.chy(643550503)
        Me.ChartLabel22.Size = New System.Drawing.Size(15, 13)
        Me.ChartLabel22.TabIndex = 16
        Me.ChartLabel22.Text = StringTable2.chy(643549720)
        Me.ChartLabel22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ChartLabel23
        '
        Me.ChartLabel23.Location = New System.Drawing.Point(4, 175)
        Me.ChartLabel23.Name = StringTable2.chy(643542997)
        Me.ChartLabel23.Size = New System.Drawing.Size(39, 13)
        Me.ChartLabel23.TabIndex = 18
        Me.ChartLabel23.Text = StringTable2.chy(643544539)
        Me.ChartLabel23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ChartTrackBar01
        '
        Me.ChartTrackBar01.LargeChange = 50
        Me.ChartTrackBar01.Location = New System.Drawing.Point(10, 53)
        Me.ChartTrackBar01.Maximum = 200
        Me.ChartTrackBar01.Name = StringTable2.chy(643542986)
        Me.ChartTrackBar01.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.ChartTrackBar01.Size = New System.Drawing.Size(45, 104)
        Me.ChartTrackBar01.TabIndex = 201
        Me.ChartTrackBar01.TickFrequency = 50
        '
        'ChartLabel24
        '
        Me.ChartLabel24.Location = New System.Drawing.Point(7, 160)
        Me.ChartLabel24.Name = StringTable2.chy(643535805)
        Me.ChartLabel24.Size = New System.Drawing.Size(28, 13)
        Me.ChartLabel24.TabIndex = 17
        Me.ChartLabel24.Text = StringTable2.chy(643544340)
        Me.ChartLabel24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ChartLabel25
        '
        Me.ChartLabel25.AutoSize = True
        Me.ChartLabel25.Location = New System.Drawing.Point(31, 160)
        Me.ChartLabel25.Name = StringTable2.chy(643549738)
        Me.ChartLabel25.Size = New System.Drawing.Size(15, 13)
        Me.ChartLabel25.TabIndex = 16
        Me.ChartLabel25.Text = StringTable2.chy(643549720)
        Me.ChartLabel25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ChartTrackBar02
        '
        Me.ChartTrackBar02.LargeChange = 50
        Me.ChartTrackBar02.Location = New System.Drawing.Point(265, 53)
        Me.ChartTrackBar02.Maximum = 200
        Me.ChartTrackBar02.Name = StringTable2.chy(643544646)
        Me.ChartTrackBar02.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.ChartTrackBar02.Size = New System.Drawing.Size(45, 104)
        Me.ChartTrackBar02.TabIndex = 206
        Me.ChartTrackBar02.TickFrequency = 50
        '
        'ChartLabel26
        '
        Me.ChartLabel26.AutoSize = True
        Me.ChartLabel26.Location = New System.Drawing.Point(211, 28)
        Me.ChartLabel26.Name = StringTable2.chy(643550861)
        Me.ChartLabel26.Size = New System.Drawing.Size(54, 13)
        Me.ChartLabel26.TabIndex = 9
        Me.ChartLabel26.Text = StringTable2.chy(643534137)
        '
        'ChartTrackBar03
        '
        Me.ChartTrackBar03.LargeChange = 50
        Me.ChartTrackBar03.Location = New System.Drawing.Point(214, 53)
        Me.ChartTrackBar03.Maximum = 200
        Me.ChartTrackBar03.Name = StringTable2.chy(643544625)
        Me.ChartTrackBar03.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.ChartTrackBar03.Size = New System.Drawing.Size(45, 104)
        Me.ChartTrackBar03.TabIndex = 205
        Me.ChartTrackBar03.TickFrequency = 50
        '
        'ChartTrackBar04
        '
        Me.ChartTrackBar04.LargeChange = 50
        Me.ChartTrackBar04.Location = New System.Drawing.Point(61, 53)
        Me.ChartTrackBar04.Maximum = 200
        Me.ChartTrackBar04.Name = StringTable2.chy(643542970)
        Me.ChartTrackBar04.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.ChartTrackBar04.Size = New System.Drawing.Size(45, 104)
        Me.ChartTrackBar04.TabIndex = 202
        Me.ChartTrackBar04.TickFrequency = 50
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Location = New System.Drawing.Point(160, 28)
        Me.TitleLabel.Name = StringTable2.chy(643552769)
        Me.TitleLabel.Size = New System.Drawing.Size(48, 13)
        Me.TitleLabel.TabIndex = 7
        Me.TitleLabel.Text = StringTable2.chy(643534152)
        '
        'LevelTrackBar
        '
        Me.LevelTrackBar.LargeChange = 50
        Me.LevelTrackBar.Location = New System.Drawing.Point(112, 53)
        Me.LevelTrackBar.Maximum = 200
        Me.LevelTrackBar.Name = StringTable2.chy(643546655)
        Me.LevelTrackBar.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.LevelTrackBar.Size = New System.Drawing.Size(45, 104)
        Me.LevelTrackBar.TabIndex = 203
        Me.LevelTrackBar.TickFrequency = 50
        '
        'LevelValueLabel
        '
        Me.LevelValueLabel.AutoSize = True
        Me.LevelValueLabel.Location = New System.Drawing.Point(109, 28)
        Me.LevelValueLabel.Name = StringTable2.chy(643550848)
        Me.LevelValueLabel.Size = New System.Drawing.Size(42, 13)
        Me.LevelValueLabel.TabIndex = 5
        Me.LevelValueLabel.Text = StringTable2.chy(643534170)
        '
        'ScrollTrackBar
        '
        Me.ScrollTrackBar.LargeChange = 50
        Me.ScrollTrackBar.Location = New System.Drawing.Point(163, 53)
        Me.ScrollTrackBar.Maximum = 200
        Me.ScrollTrackBar.Name = StringTable2.chy(643544663)
        Me.ScrollTrackBar.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.ScrollTrackBar.Size = New System.Drawing.Size(45, 104)
        Me.ScrollTrackBar.TabIndex = 204
        Me.ScrollTrackBar.TickFrequency = 50
        '
        'ScrollValueLabel
        '
        Me.ScrollValueLabel.AutoSize = True
        Me.ScrollValueLabel.Location = New System.Drawing.Point(58, 28)
        Me.ScrollValueLabel.Name = StringTable2.chy(643550904)
        Me.ScrollValueLabel.Size = New System.Drawing.Size(42, 13)
        Me.ScrollValueLabel.TabIndex = 3
        Me.ScrollValueLabel.Text = StringTable2.chy(643534180)
        '
        'MinimumLabel
        '
        Me.MinimumLabel.AutoSize = True
        Me.MinimumLabel.Location = New System.Drawing.Point(7, 28)
        Me.MinimumLabel.Name = StringTable2.chy(643547495)
        Me.MinimumLabel.Size = New System.Drawing.Size(42, 13)
        Me.MinimumLabel.TabIndex = 1
        Me.MinimumLabel.Text = StringTable2.chy(643534198)
        '
        'OptionsGroupBox
        '
        Me.OptionsGroupBox.Controls.Add(Me.StatusLabel)
        Me.OptionsGroupBox.Controls.Add(Me.SettingCheckBox22)
        Me.OptionsGroupBox.Controls.Add(Me.DetailsGroupBox)
        Me.OptionsGroupBox.Controls.Add(Me.SettingCheckBox10)
        Me.OptionsGroupBox.Controls.Add(Me.SettingCheckBox11)
        Me.OptionsGroupBox.Controls.Add(Me.SettingCheckBox12)
        Me.OptionsGroupBox.Controls.Add(Me.SettingCheckBox13)
        Me.OptionsGroupBox.Controls.Add(Me.SettingCheckBox14)
        Me.OptionsGroupBox.Controls.Add(Me.SettingCheckBox15)
        Me.OptionsGroupBox.Controls.Add(Me.SettingCheckBox16)
        Me.OptionsGroupBox.Controls.Add(Me.SettingCheckBox17)
        Me.OptionsGroupBox.Controls.Add(Me.SettingCheckBox18)
        Me.OptionsGroupBox.Controls.Add(Me.SettingCheckBox19)
        Me.OptionsGroupBox.Controls.Add(Me.SettingCheckBox20)
        Me.OptionsGroupBox.Controls.Add(Me.SettingCheckBox21)
        Me.OptionsGroupBox.Controls.Add(Me.SettingCheckBox1)
        Me.OptionsGroupBox.Controls.Add(Me.SettingCheckBox2)
        Me.OptionsGroupBox.Controls.Add(Me.SettingCheckBox3)
        Me.OptionsGroupBox.Controls.Add(Me.SettingCheckBox4)
        Me.OptionsGroupBox.Controls.Add(Me.SettingCheckBox5)
        Me.OptionsGroupBox.Controls.Add(Me.SettingCheckBox6)
        Me.OptionsGroupBox.Controls.Add(Me.SettingCheckBox7)
        Me.OptionsGroupBox.Controls.Add(Me.SettingCheckBox8)
        Me.OptionsGroupBox.Location = New System.Drawing.Point(675, 90)
        Me.OptionsGroupBox.Name = StringTable2.chy(643555191)
        Me.OptionsGroupBox.Size = New System.Drawing.Size(343, 250)
        Me.OptionsGroupBox.TabIndex = 20
        Me.OptionsGroupBox.TabStop = False
        Me.OptionsGroupBox.Text = StringTable2.chy(643542954)
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.Font = New System.Drawing.Font(StringTable2.chy(643552664), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabel.Location = New System.Drawing.Point(230, 11)
        Me.StatusLabel.Name = StringTable2.chy(643551006)
        Me.StatusLabel.Size = New System.Drawing.Size(19, 13)
        Me.StatusLabel.TabIndex = 23
        Me.StatusLabel.Text = StringTable2.chy(643542914)
        '
        'SettingCheckBox22
        '
        Me.SettingCheckBox22.AutoSize = True
        Me.SettingCheckBox22.Location = New System.Drawing.Point(17, 224)
        Me.SettingCheckBox22.Name = StringTable2.chy(643542645)
        Me.SettingCheckBox22.Size = New System.Drawing.Size(130, 17)
        Me.SettingCheckBox22.TabIndex = 29
        Me.SettingCheckBox22.Text = StringTable2.chy(643542631)
        Me.SettingCheckBox22.UseVisualStyleBackColor = True
        '
        'DetailsGroupBox
        '
        Me.DetailsGroupBox.Controls.Add(Me.ResetButton)
        Me.DetailsGroupBox.Controls.Add(Me.HelpButton)
        Me.DetailsGroupBox.Controls.Add(Me.BrowseButton)
        Me.DetailsGroupBox.Controls.Add(Me.DefaultButton)
        Me.DetailsGroupBox.Location = New System.Drawing.Point(175, 166)
        Me.DetailsGroupBox.Name = StringTable2.chy(643554915)
        Me.DetailsGroupBox.Size = New System.Drawing.Size(157, 78)
        Me.DetailsGroupBox.TabIndex = 21
        Me.DetailsGroupBox.TabStop = False
        Me.DetailsGroupBox.Text = StringTable2.chy(643542597)
        '
        'ResetButton
        '
        Me.ResetButton.BackColor = System.Drawing.SystemColors.Control
        Me.ResetButton.Location = New System.Drawing.Point(82, 45)
        Me.ResetButton.Name = StringTable2.chy(643555040)
        Me.ResetButton.Size = New System.Drawing.Size(70, 23)
        Me.ResetButton.TabIndex = 45
        Me.ResetButton.Text = StringTable2.chy(643542578)
        Me.ResetButton.UseVisualStyleBackColor = False
        '
        'HelpButton
        '
        Me.HelpButton.BackColor = System.Drawing.SystemColors.Control
        Me.HelpButton.Location = New System.Drawing.Point(82, 19)
        Me.HelpButton.Name = StringTable2.chy(643554882)
        Me.HelpButton.Size = New System.Drawing.Size(70, 23)
        Me.HelpButton.TabIndex = 44
        Me.HelpButton.Text = StringTable2.chy(643542562)
        Me.HelpButton.UseVisualStyleBackColor = False
        '
        'BrowseButton
        '
        Me.BrowseButton.BackColor = System.Drawing.SystemColors.Control
        Me.BrowseButton.Location = New System.Drawing.Point(8, 45)
        Me.BrowseButton.Name = StringTable2.chy(643555292)
        Me.BrowseButton.Size = New System.Drawing.Size(70, 23)
        Me.BrowseButton.TabIndex = 43
        Me.BrowseButton.Text = StringTable2.chy(643542546)
        Me.BrowseButton.UseVisualStyleBackColor = False
        '
        'DefaultButton
        '
        Me.DefaultButton.BackColor = System.Drawing.SystemColors.Control
        Me.DefaultButton.Location = New System.Drawing.Point(8, 20)
        Me.DefaultButton.Name = StringTable2.chy(643554832)
        Me.DefaultButton.Size = New System.Drawing.Size(70, 23)
        Me.DefaultButton.TabIndex = 42
        Me.DefaultButton.Text = StringTable2.chy(643542530)
        Me.DefaultButton.UseVisualStyleBackColor = False
        '
        'SettingCheckBox10
        '
        Me.SettingCheckBox10.AutoSize = True
        Me.SettingCheckBox10.Location = New System.Drawing.Point(246, 144)
        Me.SettingCheckBox10.Name = StringTable2.chy(643543921)
        Me.SettingCheckBox10.Size = New System.Drawing.Size(74, 17)
        Me.SettingCheckBox10.TabIndex = 41
        Me.SettingCheckBox10.Text = StringTable2.chy(643542764)
        Me.SettingCheckBox10.UseVisualStyleBackColor = True
        '
        'SettingCheckBox11
        '
        Me.SettingCheckBox11.AutoSize = True
        Me.SettingCheckBox11.Location = New System.Drawing.Point(246, 121)
        Me.SettingCheckBox11.Name = StringTable2.chy(643543883)
        Me.SettingCheckBox11.Size = New System.Drawing.Size(75, 17)
        Me.SettingCheckBox11.TabIndex = 40
        Me.SettingCheckBox11.Text = StringTable2.chy(643542749)
        Me.SettingCheckBox11.UseVisualStyleBackColor = True
        '
        'SettingCheckBox12
        '
        Me.SettingCheckBox12.AutoSize = True
        Me.SettingCheckBox12.Location = New System.Drawing.Point(246, 98)
        Me.SettingCheckBox12.Name = StringTable2.chy(643544055)
        Me.SettingCheckBox12.Size = New System.Drawing.Size(64, 17)
        Me.SettingCheckBox12.TabIndex = 39
        Me.SettingCheckBox12.Text = StringTable2.chy(643542738)
        Me.SettingCheckBox12.UseVisualStyleBackColor = True
        '
        'SettingCheckBox13
        '
        Me.SettingCheckBox13.AutoSize = True
        Me.SettingCheckBox13.Location = New System.Drawing.Point(246, 75)
        Me.SettingCheckBox13.Name = StringTable2.chy(643543971)
        Me.SettingCheckBox13.Size = New System.Drawing.Size(77, 17)
        Me.SettingCheckBox13.TabIndex = 38
        Me.SettingCheckBox13.Text = StringTable2.chy(643542720)
        Me.SettingCheckBox13.UseVisualStyleBackColor = True
        '
        'SettingCheckBox14
        '
        Me.SettingCheckBox14.AutoSize = True
        Me.SettingCheckBox14.Location = New System.Drawing.Point(246, 52)
        Me.SettingCheckBox14.Name = StringTable2.chy(643543585)
        Me.SettingCheckBox14.Size = New System.Drawing.Size(59, 17)
        Me.SettingCheckBox14.TabIndex = 37
        Me.SettingCheckBox14.Text = StringTable2.chy(643542704)
        Me.SettingCheckBox14.UseVisualStyleBackColor = True
        '
        'SettingCheckBox15
        '
        Me.SettingCheckBox15.AutoSize = True
        Me.SettingCheckBox15.Location = New System.Drawing.Point(246, 29)
        Me.SettingCheckBox15.Name = StringTable2.chy(643543631)
        Me.SettingCheckBox15.Size = New System.Drawing.Size(41, 17)
        Me.SettingCheckBox15.TabIndex = 36
        Me.SettingCheckBox15.Text = StringTable2.chy(643542695)
        Me.SettingCheckBox15.UseVisualStyleBackColor = True
        '
        'SettingCheckBox16
        '
        Me.SettingCheckBox16.AutoSize = True
        Me.SettingCheckBox16.Location = New System.Drawing.Point(182, 144)
        Me.SettingCheckBox16.Name = StringTable2.chy(643543669)
        Me.SettingCheckBox16.Size = New System.Drawing.Size(45, 17)
        Me.SettingCheckBox16.TabIndex = 35
        Me.SettingCheckBox16.Text = StringTable2.chy(643542680)
        Me.SettingCheckBox16.UseVisualStyleBackColor = True
        '
        'SettingCheckBox17
        '
        Me.SettingCheckBox17.AutoSize = True
        Me.SettingCheckBox17.Location = New System.Drawing.Point(182, 121)
        Me.SettingCheckBox17.Name = StringTable2.chy(643544009)
        Me.SettingCheckBox17.Size = New System.Drawing.Size(43, 17)
        Me.SettingCheckBox17.TabIndex = 34
        Me.SettingCheckBox17.Text = StringTable2.chy(643544448)
        Me.SettingCheckBox17.UseVisualStyleBackColor = True
        '
        'SettingCheckBox18
        '
        Me.SettingCheckBox18.AutoSize = True
        Me.SettingCheckBox18.Location = New System.Drawing.Point(182, 98)
        Me.SettingCheckBox18.Name = StringTable2.chy(643543837)
        Me.SettingCheckBox18.Size = New System.Drawing.Size(46, 17)
        Me.SettingCheckBox18.TabIndex = 33
        Me.SettingCheckBox18.Text = StringTable2.chy(643542669)
        Me.SettingCheckBox18.UseVisualStyleBackColor = True
        '
        'SettingCheckBox19
        '
        Me.SettingCheckBox19.AutoSize = True
        Me.SettingCheckBox19.Location = New System.Drawing.Point(182, 75)
        Me.SettingCheckBox19.Name = StringTable2.chy(643543175)
        Me.SettingCheckBox19.Size = New System.Drawing.Size(49, 17)
        Me.SettingCheckBox19.TabIndex = 32
        Me.SettingCheckBox19.Text = StringTable2.chy(643542657)
        Me.SettingCheckBox19.UseVisualStyleBackColor = True
        '
        'SettingCheckBox20
        '
        Me.SettingCheckBox20.AutoSize = True
        Me.SettingCheckBox20.Location = New System.Drawing.Point(182, 52)
        Me.SettingCheckBox20.Name = StringTable2.chy(643543213)
        Me.SettingCheckBox20.Size = New System.Drawing.Size(62, 17)
        Me.SettingCheckBox20.TabIndex = 31
        Me.SettingCheckBox20.Text = StringTable2.chy(643539322)
        Me.SettingCheckBox20.UseVisualStyleBackColor = True
        '
        'SettingCheckBox21
        '
        Me.SettingCheckBox21.AutoSize = True
        Me.SettingCheckBox21.Location = New System.Drawing.Point(182, 29)
        Me.SettingCheckBox21.Name = StringTable2.chy(643543288)
        Me.SettingCheckBox21.Size = New System.Drawing.Size(58, 17)
        Me.SettingCheckBox21.TabIndex = 30
        Me.SettingCheckBox21.Text = StringTable2.chy(643539304)
        Me.SettingCheckBox21.UseVisualStyleBackColor = True
        '
        'SettingCheckBox1
        '
        Me.SettingCheckBox1.AutoSize = True
        Me.SettingCheckBox1.Location = New System.Drawing.Point(17, 202)
        Me.SettingCheckBox1.Name = StringTable2.chy(643539295)
        Me.SettingCheckBox1.Size = New System.Drawing.Size(89, 17)
        Me.SettingCheckBox1.TabIndex = 28
        Me.SettingCheckBox1.Text = StringTable2.chy(643539273)
        Me.SettingCheckBox1.UseVisualStyleBackColor = True
        '
        'SettingCheckBox2
        '
        Me.SettingCheckBox2.AutoSize = True
        Me.SettingCheckBox2.Location = New System.Drawing.Point(17, 173)
        Me.SettingCheckBox2.Name = StringTable2.chy(643539252)
        Me.SettingCheckBox2.Size = New System.Drawing.Size(91, 17)
        Me.SettingCheckBox2.TabIndex = 27
        Me.SettingCheckBox2.Text = StringTable2.chy(643539238)
        Me.SettingCheckBox2.UseVisualStyleBackColor = True
        '
        'SettingCheckBox3
        '
        Me.SettingCheckBox3.AutoSize = True
        Me.SettingCheckBox3.Location = New System.Drawing.Point(17, 150)
        Me.SettingCheckBox3.Name = StringTable2.chy(643539218)
        Me.SettingCheckBox3.Size = New System.Drawing.Size(92, 17)
        Me.SettingCheckBox3.TabIndex = 26
        Me.SettingCheckBox3.Text = StringTable2.chy(643539452)
        Me.SettingCheckBox3.UseVisualStyleBackColor = True
        '
        'SettingCheckBox4
        '
        Me.SettingCheckBox4.AutoSize = True
        Me.SettingCheckBox4.Location = New System.Drawing.Point(17, 121)
        Me.SettingCheckBox4.Name = StringTable2.chy(643539432)
        Me.SettingCheckBox4.Size = New System.Drawing.Size(83, 17)
        Me.SettingCheckBox4.TabIndex = 25
        Me.SettingCheckBox4.Text = StringTable2.chy(643539418)
        Me.SettingCheckBox4.UseVisualStyleBackColor = True
        '
        'SettingCheckBox5
        '
        Me.SettingCheckBox5.AutoSize = True
        Me.SettingCheckBox5.Location = New System.Drawing.Point(17, 98)
        Me.SettingCheckBox5.Name = StringTable2.chy(643539398)
        Me.SettingCheckBox5.Size = New System.Drawing.Size(106, 17)
        Me.SettingCheckBox5.TabIndex = 24
        Me.SettingCheckBox5.Text = StringTable2.chy(643539376)
        Me.SettingCheckBox5.UseVisualStyleBackColor = True
        '
        'SettingCheckBox6
        '
        Me.SettingCheckBox6.AutoSize = True
        Me.SettingCheckBox6.Location = New System.Drawing.Point(17, 75)
        Me.SettingCheckBox6.Name = StringTable2.chy(643539353)
        Me.SettingCheckBox6.Size = New System.Drawing.Size(94, 17)
        Me.SettingCheckBox6.TabIndex = 23
        Me.SettingCheckBox6.Text = StringTable2.chy(643539339)
        Me.SettingCheckBox6.UseVisualStyleBackColor = True
        '
        'SettingCheckBox7
        '
        Me.SettingCheckBox7.AutoSize = True
        Me.SettingCheckBox7.Location = New System.Drawing.Point(17, 52)
        Me.SettingCheckBox7.Name = StringTable2.chy(643539062)
        Me.SettingCheckBox7.Size = New System.Drawing.Size(93, 17)
        Me.SettingCheckBox7.TabIndex = 22
        Me.SettingCheckBox7.Text = StringTable2.chy(643539040)
        Me.SettingCheckBox7.UseVisualStyleBackColor = True
        '
        'SettingCheckBox8
        '
        Me.SettingCheckBox8.AutoSize = True
        Me.SettingCheckBox8.Location = New System.Drawing.Point(17, 29)
        Me.SettingCheckBox8.Name = StringTable2.chy(643539023)
        Me.SettingCheckBox8.Size = New System.Drawing.Size(87, 17)
        Me.SettingCheckBox8.TabIndex = 21
        Me.SettingCheckBox8.Text = StringTable2.chy(643539001)
        Me.SettingCheckBox8.UseVisualStyleBackColor = True
        '
        'RangeGroupBox
        '
        Me.RangeGroupBox.Controls.Add(Me.InputTextBox)
        Me.RangeGroupBox.Controls.Add(Me.InputLabel)
        Me.RangeGroupBox.Location = New System.Drawing.Point(672, 15)
        Me.RangeGroupBox.Name = StringTable2.chy(643555159)
        Me.RangeGroupBox.Size = New System.Drawing.Size(247, 47)
        Me.RangeGroupBox.TabIndex = 10
        Me.RangeGroupBox.TabStop = False
        Me.RangeGroupBox.Text = StringTable2.chy(643538986)
        '
        'InputTextBox
        '
        Me.InputTextBox.BackColor = System.Drawing.Color.White
        Me.InputTextBox.Location = New System.Drawing.Point(22, 21)
        Me.InputTextBox.MaxLength = 7
        Me.InputTextBox.Name = StringTable2.chy(643551721)
        Me.InputTextBox.Size = New System.Drawing.Size(106, 20)
        Me.InputTextBox.TabIndex = 11
        Me.InputTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'InputLabel
        '
        Me.InputLabel.AutoSize = True
        Me.InputLabel.Location = New System.Drawing.Point(134, 24)
        Me.InputLabel.Name = StringTable2.chy(643547477)
        Me.InputLabel.Size = New System.Drawing.Size(30, 13)
        Me.InputLabel.TabIndex = 10
        Me.InputLabel.Text = StringTable2.chy(643531592)
        '
        'ApplyButton
        '
        Me.ApplyButton.BackColor = System.Drawing.SystemColors.Control
        Me.ApplyButton.Location = New System.Drawing.Point(676, 479)
        Me.ApplyButton.Name = StringTable2.chy(643554373)
        Me.ApplyButton.Size = New System.Drawing.Size(150, 23)
        Me.ApplyButton.TabIndex = 48
        Me.ApplyButton.Text = StringTable2.chy(643538953)
        Me.ApplyButton.UseVisualStyleBackColor = False
        '
        'CancelButton
        '
        Me.CancelButton.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton.Location = New System.Drawing.Point(857, 479)
        Me.CancelButton.Name = StringTable2.chy(643554942)
        Me.CancelButton.Size = New System.Drawing.Size(150, 23)
        Me.CancelButton.TabIndex = 49
        Me.CancelButton.Text = StringTable2.chy(643551626)
        Me.CancelButton.UseVisualStyleBackColor = False
        '
        'OutputTextBox
        '
        Me.OutputTextBox.BackColor = System.Drawing.Color.White
        Me.OutputTextBox.Location = New System.Drawing.Point(6, 25)
        Me.OutputTextBox.MaxLength = 12
        Me.OutputTextBox.Name = StringTable2.chy(643547510)
        Me.OutputTextBox.Size = New System.Drawing.Size(322, 20)
        Me.OutputTextBox.TabIndex = 46
        '
        'SectionGroupBox
        '
        Me.SectionGroupBox.Controls.Add(Me.SettingCheckBox9)
        Me.SectionGroupBox.Controls.Add(Me.OutputTextBox)
        Me.SectionGroupBox.Location = New System.Drawing.Point(676, 359)
        Me.SectionGroupBox.Name = StringTable2.chy(643555251)
        Me.SectionGroupBox.Size = New System.Drawing.Size(334, 72)
        Me.SectionGroupBox.TabIndex = 11
        Me.SectionGroupBox.TabStop = False
        Me.SectionGroupBox.Text = StringTable2.chy(643539181)
        '
        'SettingCheckBox9
        '
        Me.SettingCheckBox9.AutoSize = True
        Me.SettingCheckBox9.Location = New System.Drawing.Point(133, 49)
        Me.SettingCheckBox9.Name = StringTable2.chy(643539153)
        Me.SettingCheckBox9.Size = New System.Drawing.Size(83, 17)
        Me.SettingCheckBox9.TabIndex = 47
        Me.SettingCheckBox9.Text = StringTable2.chy(643539136)
        Me.SettingCheckBox9.UseVisualStyleBackColor = True
        '
        'CaptionLabel
        '
        Me.CaptionLabel.AutoSize = True
        Me.CaptionLabel.Location = New System.Drawing.Point(965, 15)
        Me.CaptionLabel.Name = StringTable2.chy(643550922)
        Me.CaptionLabel.Size = New System.Drawing.Size(45, 13)
        Me.CaptionLabel.TabIndex = 12
        Me.CaptionLabel.Text = StringTable2.chy(643550922)
        Me.CaptionLabel.Visible = False
        '
        'NoteLabel
        '
        Me.NoteLabel.Location = New System.Drawing.Point(676, 438)
        Me.NoteLabel.Name = StringTable2.chy(643550375)
        Me.NoteLabel.Size = New System.Drawing.Size(334, 32)
        Me.NoteLabel.TabIndex = 13
        Me.NoteLabel.Text = StringTable2.chy(643539122)
        '
        'ActionButton
        '
        Me.ActionButton.Location = New System.Drawing.Point(266, 506)
        Me.ActionButton.Name = StringTable2.chy(643555008)
        Me.ActionButton.Size = New System.Drawing.Size(140, 23)
        Me.ActionButton.TabIndex = 50
        Me.ActionButton.Text = StringTable2.chy(643539765)
        Me.ActionButton.UseVisualStyleBackColor = True
        '
        'FLastgangGeneratorDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1021, 537)
        Me.Controls.Add(Me.ActionButton)
        Me.Controls.Add(Me.NoteLabel)
        Me.Controls.Add(Me.CaptionLabel)
        Me.Controls.Add(Me.SectionGroupBox)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.ApplyButton)
        Me.Controls.Add(Me.RangeGroupBox)
        Me.Controls.Add(Me.OptionsGroupBox)
        Me.Controls.Add(Me.PanelOne)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = StringTable2.chy(643539743)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = StringTable2.chy(643539967)
        CType(Me.TrackBarOne, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxOne.ResumeLayout(False)
        Me.GroupBoxOne.PerformLayout()
        CType(Me.TrackBarTwo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarThree, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarFour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarFive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarSix, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelOne.ResumeLayout(False)
        Me.GroupBoxTwo.ResumeLayout(False)
        Me.GroupBoxTwo.PerformLayout()
        CType(Me.DetailTrackBar05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailTrackBar03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailTrackBar02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailTrackBar01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailTrackBar04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailTrackBar06, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxThree.ResumeLayout(False)
        Me.GroupBoxThree.PerformLayout()
        CType(Me.DetailTrackBar07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailTrackBar08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailTrackBar09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailTrackBar10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailTrackBar11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailTrackBar12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxFour.ResumeLayout(False)
        Me.GroupBoxFour.PerformLayout()
        CType(Me.ChartTrackBar01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartTrackBar02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartTrackBar03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartTrackBar04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LevelTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ScrollTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroupBox.ResumeLayout(False)
        Me.OptionsGroupBox.PerformLayout()
        Me.DetailsGroupBox.ResumeLayout(False)
        Me.RangeGroupBox.ResumeLayout(False)
        Me.RangeGroupBox.PerformLayout()
        Me.SectionGroupBox.ResumeLayout(False)
        Me.SectionGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
