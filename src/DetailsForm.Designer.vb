Partial Class DetailsForm
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea4 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea5 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend4 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea6 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend5 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Legend6 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Me.MainTabControl = New System.Windows.Forms.TabControl()
        Me.TabPageSeven = New System.Windows.Forms.TabPage()
        Me.LayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.OptionsGroup = New System.Windows.Forms.GroupBox()
        Me.DetailsListView = New System.Windows.Forms.ListView()
        Me.SelectionGroup = New System.Windows.Forms.GroupBox()
        Me.ListViewFive = New System.Windows.Forms.ListView()
        Me.FirstButton = New System.Windows.Forms.Button()
        Me.TabPage = New System.Windows.Forms.TabPage()
        Me.SummaryGroup = New System.Windows.Forms.GroupBox()
        Me.SummaryListView = New System.Windows.Forms.ListView()
        Me.TabPageSix = New System.Windows.Forms.TabPage()
        Me.Button05 = New System.Windows.Forms.Button()
        Me.Panel02 = New System.Windows.Forms.Panel()
        Me.ThirdRadio = New System.Windows.Forms.RadioButton()
        Me.FirstLabel = New System.Windows.Forms.Label()
        Me.CheckBox01 = New System.Windows.Forms.CheckBox()
        Me.SecondRadio = New System.Windows.Forms.RadioButton()
        Me.ThirdCheck = New System.Windows.Forms.CheckBox()
        Me.FirstRadio = New System.Windows.Forms.RadioButton()
        Me.SecondCheck = New System.Windows.Forms.CheckBox()
        Me.FirstCombo = New System.Windows.Forms.ComboBox()
        Me.FirstCheck = New System.Windows.Forms.CheckBox()
        Me.SecondCombo = New System.Windows.Forms.ComboBox()
        Me.ThirdLabel = New System.Windows.Forms.Label()
        Me.RangeLabel = New System.Windows.Forms.Label()
        Me.ThirdCombo = New System.Windows.Forms.ComboBox()
        Me.ChartFive = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TabPageFour = New System.Windows.Forms.TabPage()
        Me.ItemsListView = New System.Windows.Forms.ListView()
        Me.HeaderColumn = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PageComboBox = New System.Windows.Forms.ComboBox()
        Me.ChartFour = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ListViewThree = New System.Windows.Forms.ListView()
        Me.ColumnHeaderThree = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPageOne = New System.Windows.Forms.TabPage()
        Me.GroupBoxOne = New System.Windows.Forms.GroupBox()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.CountLabel = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.LabelTwo = New System.Windows.Forms.Label()
        Me.LabelThree = New System.Windows.Forms.Label()
        Me.LabelFour = New System.Windows.Forms.Label()
        Me.LabelFive = New System.Windows.Forms.Label()
        Me.LabelTwentyThree = New System.Windows.Forms.Label()
        Me.LabelThirteen = New System.Windows.Forms.Label()
        Me.LabelSix = New System.Windows.Forms.Label()
        Me.LabelSeven = New System.Windows.Forms.Label()
        Me.LabelEight = New System.Windows.Forms.Label()
        Me.LabelEleven = New System.Windows.Forms.Label()
        Me.LabelTwelve = New System.Windows.Forms.Label()
        Me.LabelFourteen = New System.Windows.Forms.Label()
        Me.LabelFifteen = New System.Windows.Forms.Label()
        Me.LabelSixteen = New System.Windows.Forms.Label()
        Me.LabelSeventeen = New System.Windows.Forms.Label()
        Me.LabelEighteen = New System.Windows.Forms.Label()
        Me.LabelTwentyOne = New System.Windows.Forms.Label()
        Me.LabelTwentyTwo = New System.Windows.Forms.Label()
        Me.LabelTwentyFour = New System.Windows.Forms.Label()
        Me.LabelTwentyFive = New System.Windows.Forms.Label()
        Me.LabelTwentySix = New System.Windows.Forms.Label()
        Me.LabelTwentySeven = New System.Windows.Forms.Label()
        Me.LabelTwentyEight = New System.Windows.Forms.Label()
        Me.LabelTwentyNine = New System.Windows.Forms.Label()
        Me.LabelThirtyTwo = New System.Windows.Forms.Label()
        Me.LabelThirtyThree = New System.Windows.Forms.Label()
        Me.ChartOne = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ThirdButton = New System.Windows.Forms.Button()
        Me.LabelTen = New System.Windows.Forms.Label()
        Me.LabelThirty = New System.Windows.Forms.Label()
        Me.LabelThirtyOne = New System.Windows.Forms.Label()
        Me.LabelTwenty = New System.Windows.Forms.Label()
        Me.LabelNineteen = New System.Windows.Forms.Label()
        Me.LabelNine = New System.Windows.Forms.Label()
        Me.TabPageTwo = New System.Windows.Forms.TabPage()
        Me.HintLabel = New System.Windows.Forms.Label()
        Me.ListViewOne = New System.Windows.Forms.ListView()
        Me.ColumnHeaderOne = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ChartTwo = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TabPageFive = New System.Windows.Forms.TabPage()
        Me.LabelOne = New System.Windows.Forms.Label()
        Me.ListViewFour = New System.Windows.Forms.ListView()
        Me.ColumnHeaderFour = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPageThree = New System.Windows.Forms.TabPage()
        Me.SortCheckBox = New System.Windows.Forms.CheckBox()
        Me.SecondGroup = New System.Windows.Forms.GroupBox()
        Me.Button01 = New System.Windows.Forms.Button()
        Me.Panel01 = New System.Windows.Forms.Panel()
        Me.Label05 = New System.Windows.Forms.Label()
        Me.TextBox05 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label09 = New System.Windows.Forms.Label()
        Me.Label07 = New System.Windows.Forms.Label()
        Me.TextBox03 = New System.Windows.Forms.TextBox()
        Me.Label04 = New System.Windows.Forms.Label()
        Me.TextBox02 = New System.Windows.Forms.TextBox()
        Me.Label03 = New System.Windows.Forms.Label()
        Me.FifteenthLabel = New System.Windows.Forms.Label()
        Me.SeventhTextBox = New System.Windows.Forms.TextBox()
        Me.SixteenthLabel = New System.Windows.Forms.Label()
        Me.SeventeenthLabel = New System.Windows.Forms.Label()
        Me.EighthTextBox = New System.Windows.Forms.TextBox()
        Me.EighteenthLabel = New System.Windows.Forms.Label()
        Me.NineteenthLabel = New System.Windows.Forms.Label()
        Me.TextBox01 = New System.Windows.Forms.TextBox()
        Me.Label02 = New System.Windows.Forms.Label()
        Me.Label06 = New System.Windows.Forms.Label()
        Me.TextBox04 = New System.Windows.Forms.TextBox()
        Me.Label08 = New System.Windows.Forms.Label()
        Me.ChartThree = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ListViewTwo = New System.Windows.Forms.ListView()
        Me.ColumnHeaderTwo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.DetailsTab = New System.Windows.Forms.TabPage()
        Me.GroupBox02 = New System.Windows.Forms.GroupBox()
        Me.ComboBox02 = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Button03 = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TrackBar02 = New System.Windows.Forms.TrackBar()
        Me.FourteenthLabel = New System.Windows.Forms.Label()
        Me.SixthTextBox = New System.Windows.Forms.TextBox()
        Me.ThirteenthLabel = New System.Windows.Forms.Label()
        Me.GroupBox01 = New System.Windows.Forms.GroupBox()
        Me.ComboBox01 = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.FourthLabel = New System.Windows.Forms.Label()
        Me.Button02 = New System.Windows.Forms.Button()
        Me.FirstTextBox = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ListLabel = New System.Windows.Forms.Label()
        Me.TrackBar01 = New System.Windows.Forms.TrackBar()
        Me.SecondChart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.FirstGroup = New System.Windows.Forms.GroupBox()
        Me.OptionOneRadio = New System.Windows.Forms.RadioButton()
        Me.ThirdTextBox = New System.Windows.Forms.TextBox()
        Me.Button06 = New System.Windows.Forms.Button()
        Me.OptionTwoRadio = New System.Windows.Forms.RadioButton()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBox06 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBox07 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBox08 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel03 = New System.Windows.Forms.Panel()
        Me.EleventhLabel = New System.Windows.Forms.Label()
        Me.TenthLabel = New System.Windows.Forms.Label()
        Me.FifthTextBox = New System.Windows.Forms.TextBox()
        Me.TwelfthLabel = New System.Windows.Forms.Label()
        Me.SeventhLabel = New System.Windows.Forms.Label()
        Me.FifthLabel = New System.Windows.Forms.Label()
        Me.SecondTextBox = New System.Windows.Forms.TextBox()
        Me.FourthTextBox = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.EighthLabel = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ItemList = New System.Windows.Forms.ListView()
        Me.ColumnHeader = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ButtonOne = New System.Windows.Forms.Button()
        Me.ProgressBar = New System.Windows.Forms.ProgressBar()
        Me.SecondButton = New System.Windows.Forms.Button()
        Me.Button04 = New System.Windows.Forms.Button()
        Me.ChartStyleComboBox = New System.Windows.Forms.ComboBox()
        Me.CheckBoxTilgungkumulieren = New System.Windows.Forms.CheckBox()
        Me.MainTabControl.SuspendLayout()
        Me.TabPageSeven.SuspendLayout()
        Me.LayoutPanel.SuspendLayout()
        Me.OptionsGroup.SuspendLayout()
        Me.SelectionGroup.SuspendLayout()
        Me.TabPage.SuspendLayout()
        Me.SummaryGroup.SuspendLayout()
        Me.TabPageSix.SuspendLayout()
        Me.Panel02.SuspendLayout()
        CType(Me.ChartFive, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageFour.SuspendLayout()
        CType(Me.ChartFour, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageOne.SuspendLayout()
        Me.GroupBoxOne.SuspendLayout()
        CType(Me.ChartOne, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageTwo.SuspendLayout()
        CType(Me.ChartTwo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageFive.SuspendLayout()
        Me.TabPageThree.SuspendLayout()
        Me.SecondGroup.SuspendLayout()
        Me.Panel01.SuspendLayout()
        CType(Me.ChartThree, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailsTab.SuspendLayout()
        Me.GroupBox02.SuspendLayout()
        CType(Me.TrackBar02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox01.SuspendLayout()
        CType(Me.TrackBar01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FirstGroup.SuspendLayout()
        Me.Panel03.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainTabControl
        '
        Me.MainTabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainTabControl.Controls.Add(Me.TabPageSeven)
        Me.MainTabControl.Controls.Add(Me.TabPage)
        Me.MainTabControl.Controls.Add(Me.TabPageSix)
        Me.MainTabControl.Controls.Add(Me.TabPageFour)
        Me.MainTabControl.Controls.Add(Me.TabPageOne)
        Me.MainTabControl.Controls.Add(Me.TabPageTwo)
        Me.MainTabControl.Controls.Add(Me.TabPageFive)
        Me.MainTabControl.Controls.Add(Me.TabPageThree)
        Me.MainTabControl.Controls.Add(Me.DetailsTab)
        Me.MainTabControl.Location = New System.Drawing.Point(5, 12)
        Me.MainTabControl.Name = "TabPage1"
        Me.MainTabControl.SelectedIndex = 0
        Me.MainTabControl.Size = New System.Drawing.Size(1414, 808)
        Me.MainTabControl.TabIndex = 10
        Me.MainTabControl.TabStop = False
        '
        'TabPageSeven
        '
        Me.TabPageSeven.AutoScroll = True
        Me.TabPageSeven.BackColor = System.Drawing.Color.White
        Me.TabPageSeven.Controls.Add(Me.LayoutPanel)
        Me.TabPageSeven.Controls.Add(Me.FirstButton)
        Me.TabPageSeven.Location = New System.Drawing.Point(4, 22)
        Me.TabPageSeven.Name = "TabPage7"
        Me.TabPageSeven.Size = New System.Drawing.Size(1406, 782)
        Me.TabPageSeven.TabIndex = 7
        Me.TabPageSeven.Text = "Gewerke"
        '
        'LayoutPanel
        '
        Me.LayoutPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LayoutPanel.AutoSize = True
        Me.LayoutPanel.ColumnCount = 2
        Me.LayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.LayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.LayoutPanel.Controls.Add(Me.OptionsGroup, 1, 0)
        Me.LayoutPanel.Controls.Add(Me.SelectionGroup, 0, 0)
        Me.LayoutPanel.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.LayoutPanel.Location = New System.Drawing.Point(6, 6)
        Me.LayoutPanel.Name = "TableLayoutPanel1"
        Me.LayoutPanel.RowCount = 1
        Me.LayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.LayoutPanel.Size = New System.Drawing.Size(1397, 773)
        Me.LayoutPanel.TabIndex = 20
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OptionsGroup.Controls.Add(Me.DetailsListView)
        Me.OptionsGroup.Location = New System.Drawing.Point(701, 3)
        Me.OptionsGroup.Name = "GroupBox7"
        Me.OptionsGroup.Size = New System.Drawing.Size(693, 767)
        Me.OptionsGroup.TabIndex = 19
        Me.OptionsGroup.TabStop = False
        Me.OptionsGroup.Text = "Gewerke"
        '
        'DetailsListView
        '
        Me.DetailsListView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DetailsListView.BackColor = System.Drawing.Color.White
        Me.DetailsListView.Location = New System.Drawing.Point(6, 19)
        Me.DetailsListView.Name = "ListView7"
        Me.DetailsListView.Size = New System.Drawing.Size(681, 742)
        Me.DetailsListView.TabIndex = 17
        Me.DetailsListView.TabStop = False
        Me.DetailsListView.UseCompatibleStateImageBehavior = False
        '
        'SelectionGroup
        '
        Me.SelectionGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SelectionGroup.Controls.Add(Me.ListViewFive)
        Me.SelectionGroup.Location = New System.Drawing.Point(3, 3)
        Me.SelectionGroup.Name = "GroupBox3"
        Me.SelectionGroup.Size = New System.Drawing.Size(692, 767)
        Me.SelectionGroup.TabIndex = 20
        Me.SelectionGroup.TabStop = False
        Me.SelectionGroup.Text = "Kostenstellenplan"
        '
        'ListViewFive
        '
        Me.ListViewFive.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListViewFive.BackColor = System.Drawing.Color.White
        Me.ListViewFive.Location = New System.Drawing.Point(6, 19)
        Me.ListViewFive.Name = "ListView3"
        Me.ListViewFive.Size = New System.Drawing.Size(680, 742)
        Me.ListViewFive.TabIndex = 16
        Me.ListViewFive.TabStop = False
        Me.ListViewFive.UseCompatibleStateImageBehavior = False
        '
        'FirstButton
        '
        Me.FirstButton.AutoSize = True
        Me.FirstButton.Location = New System.Drawing.Point(383, 593)
        Me.FirstButton.Name = "Button13"
        Me.FirstButton.Size = New System.Drawing.Size(141, 23)
        Me.FirstButton.TabIndex = 3
        Me.FirstButton.Text = "Teste Breitensuche"
        Me.FirstButton.UseVisualStyleBackColor = True
        Me.FirstButton.Visible = False
        '
        'TabPage
        '
        Me.TabPage.Controls.Add(Me.SummaryGroup)
        Me.TabPage.Location = New System.Drawing.Point(4, 22)
        Me.TabPage.Name = "TabPage12"
        Me.TabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage.Size = New System.Drawing.Size(1406, 782)
        Me.TabPage.TabIndex = 9
        Me.TabPage.Text = "Anlagen"
        Me.TabPage.UseVisualStyleBackColor = True
        '
        'SummaryGroup
        '
        Me.SummaryGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SummaryGroup.Controls.Add(Me.SummaryListView)
        Me.SummaryGroup.Location = New System.Drawing.Point(9, 9)
        Me.SummaryGroup.Name = "GroupBox13"
        Me.SummaryGroup.Size = New System.Drawing.Size(763, 767)
        Me.SummaryGroup.TabIndex = 18
        Me.SummaryGroup.TabStop = False
        Me.SummaryGroup.Text = "Anlagen"
        '
        'SummaryListView
        '
        Me.SummaryListView.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.SummaryListView.BackColor = System.Drawing.Color.White
        Me.SummaryListView.Location = New System.Drawing.Point(6, 19)
        Me.SummaryListView.Name = "ListView13"
        Me.SummaryListView.Size = New System.Drawing.Size(751, 742)
        Me.SummaryListView.TabIndex = 17
        Me.SummaryListView.TabStop = False
        Me.SummaryListView.UseCompatibleStateImageBehavior = False
        '
        'TabPageSix
        '
        Me.TabPageSix.AutoScroll = True
        Me.TabPageSix.BackColor = System.Drawing.Color.White
        Me.TabPageSix.Controls.Add(Me.Button05)
        Me.TabPageSix.Controls.Add(Me.Panel02)
        Me.TabPageSix.Controls.Add(Me.ChartFive)
        Me.TabPageSix.Location = New System.Drawing.Point(4, 22)
        Me.TabPageSix.Name = "TabPage6"
        Me.TabPageSix.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageSix.Size = New System.Drawing.Size(1406, 782)
        Me.TabPageSix.TabIndex = 6
        Me.TabPageSix.Text = "kWh-Verbrauch"
        '
        'Button05
        '
        Me.Button05.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button05.BackColor = System.Drawing.SystemColors.Control
        Me.Button05.Image = AppResources.GetBitmap74()
        Me.Button05.Location = New System.Drawing.Point(1270, 6)
        Me.Button05.Name = "Button18"
        Me.Button05.Size = New System.Drawing.Size(130, 23)
        Me.Button05.TabIndex = 31
        Me.Button05.Text = "Bericht"
        Me.Button05.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button05.UseVisualStyleBackColor = False
        '
        'Panel02
        '
        Me.Panel02.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Panel02.Controls.Add(Me.ThirdRadio)
        Me.Panel02.Controls.Add(Me.FirstLabel)
        Me.Panel02.Controls.Add(Me.CheckBox01)
        Me.Panel02.Controls.Add(Me.SecondRadio)
        Me.Panel02.Controls.Add(Me.ThirdCheck)
        Me.Panel02.Controls.Add(Me.FirstRadio)
        Me.Panel02.Controls.Add(Me.SecondCheck)
        Me.Panel02.Controls.Add(Me.FirstCombo)
        Me.Panel02.Controls.Add(Me.FirstCheck)
        Me.Panel02.Controls.Add(Me.SecondCombo)
        Me.Panel02.Controls.Add(Me.ThirdLabel)
        Me.Panel02.Controls.Add(Me.RangeLabel)
        Me.Panel02.Controls.Add(Me.ThirdCombo)
        Me.Panel02.Controls.Add(Me.ChartStyleComboBox)
        Me.Panel02.Location = New System.Drawing.Point(246, 678)
        Me.Panel02.Name = "Panel2"
        Me.Panel02.Size = New System.Drawing.Size(939, 97)
        Me.Panel02.TabIndex = 30
        '
        'ThirdRadio
        '
        Me.ThirdRadio.AutoSize = True
        Me.ThirdRadio.Location = New System.Drawing.Point(542, 32)
        Me.ThirdRadio.Name = "RadioButton11"
        Me.ThirdRadio.Size = New System.Drawing.Size(177, 17)
        Me.ThirdRadio.TabIndex = 30
        Me.ThirdRadio.Text = "Netto / Brutto / Kosten"
        Me.ThirdRadio.UseVisualStyleBackColor = True
        '
        'FirstLabel
        '
        Me.FirstLabel.AutoSize = True
        Me.FirstLabel.Location = New System.Drawing.Point(4, 49)
        Me.FirstLabel.Name = "lblchartinfo"
        Me.FirstLabel.Size = New System.Drawing.Size(30, 13)
        Me.FirstLabel.TabIndex = 9
        Me.FirstLabel.Text = "Info:"
        '
        'CheckBox01
        '
        Me.CheckBox01.AutoSize = True
        Me.CheckBox01.Location = New System.Drawing.Point(738, 9)
        Me.CheckBox01.Name = "cbxnomasar"
        Me.CheckBox01.Size = New System.Drawing.Size(195, 17)
        Me.CheckBox01.TabIndex = 29
        Me.CheckBox01.Text = "Summe Masch. Arbeit (kWh)"
        Me.CheckBox01.UseVisualStyleBackColor = True
        '
        'SecondRadio
        '
        Me.SecondRadio.AutoSize = True
        Me.SecondRadio.Location = New System.Drawing.Point(542, 9)
        Me.SecondRadio.Name = "RadioButton2"
        Me.SecondRadio.Size = New System.Drawing.Size(155, 17)
        Me.SecondRadio.TabIndex = 24
        Me.SecondRadio.Text = "Zählerstand kWh pro m³"
        Me.SecondRadio.UseVisualStyleBackColor = True
        '
        'ThirdCheck
        '
        Me.ThirdCheck.AutoSize = True
        Me.ThirdCheck.Location = New System.Drawing.Point(738, 78)
        Me.ThirdCheck.Name = "cbxnomasch"
        Me.ThirdCheck.Size = New System.Drawing.Size(155, 17)
        Me.ThirdCheck.TabIndex = 28
        Me.ThirdCheck.Text = "Anzeige Minuten / Std"
        Me.ThirdCheck.UseVisualStyleBackColor = True
        '
        'FirstRadio
        '
        Me.FirstRadio.AutoSize = True
        Me.FirstRadio.Location = New System.Drawing.Point(542, 55)
        Me.FirstRadio.Name = "RadioButton1"
        Me.FirstRadio.Size = New System.Drawing.Size(106, 17)
        Me.FirstRadio.TabIndex = 25
        Me.FirstRadio.Text = "Zählerstände"
        Me.FirstRadio.UseVisualStyleBackColor = True
        '
        'SecondCheck
        '
        Me.SecondCheck.AutoSize = True
        Me.SecondCheck.Location = New System.Drawing.Point(738, 55)
        Me.SecondCheck.Name = "cbxkonto2"
        Me.SecondCheck.Size = New System.Drawing.Size(157, 17)
        Me.SecondCheck.TabIndex = 27
        Me.SecondCheck.Text = "2. Kostenkonto anzeigen"
        Me.SecondCheck.UseVisualStyleBackColor = True
        '
        'FirstCombo
        '
        Me.FirstCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FirstCombo.FormattingEnabled = True
        Me.FirstCombo.Location = New System.Drawing.Point(54, 45)
        Me.FirstCombo.Name = "ComboBox14"
        Me.FirstCombo.Size = New System.Drawing.Size(79, 21)
        Me.FirstCombo.TabIndex = 21
        '
        'FirstCheck
        '
        Me.FirstCheck.AutoSize = True
        Me.FirstCheck.Location = New System.Drawing.Point(738, 32)
        Me.FirstCheck.Name = "cbxmasarkw"
        Me.FirstCheck.Size = New System.Drawing.Size(140, 17)
        Me.FirstCheck.TabIndex = 26
        Me.FirstCheck.Text = "Summe Masch. Arbeit"
        Me.FirstCheck.UseVisualStyleBackColor = True
        '
        'SecondCombo
        '
        Me.SecondCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SecondCombo.FormattingEnabled = True
        Me.SecondCombo.Location = New System.Drawing.Point(200, 45)
        Me.SecondCombo.Name = "ComboBox1"
        Me.SecondCombo.Size = New System.Drawing.Size(114, 21)
        Me.SecondCombo.TabIndex = 22
        '
        'ThirdLabel
        '
        Me.ThirdLabel.AutoSize = True
        Me.ThirdLabel.Location = New System.Drawing.Point(351, 49)
        Me.ThirdLabel.Name = "Label88"
        Me.ThirdLabel.Size = New System.Drawing.Size(29, 13)
        Me.ThirdLabel.TabIndex = 13
        Me.ThirdLabel.Text = "bis:"
        '
        'RangeLabel
        '
        Me.RangeLabel.AutoSize = True
        Me.RangeLabel.Location = New System.Drawing.Point(154, 49)
        Me.RangeLabel.Name = "Label85"
        Me.RangeLabel.Size = New System.Drawing.Size(40, 13)
        Me.RangeLabel.TabIndex = 11
        Me.RangeLabel.Text = "Zeitspan"
        '
        'ThirdCombo
        '
        Me.ThirdCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ThirdCombo.FormattingEnabled = True
        Me.ThirdCombo.Location = New System.Drawing.Point(386, 45)
        Me.ThirdCombo.Name = "ComboBox12"
        Me.ThirdCombo.Size = New System.Drawing.Size(91, 21)
        Me.ThirdCombo.TabIndex = 23
        '
        'ChartFive
        '
        Me.ChartFive.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea1.AxisX.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea1.AxisX.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Days
        ChartArea1.AxisX.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Days
        ChartArea1.AxisX.LabelStyle.Font = New System.Drawing.Font("Trebuchet MS", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea1.AxisX.LabelStyle.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Days
        ChartArea1.AxisX.LabelStyle.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Days
        ChartArea1.AxisX.MajorGrid.Enabled = False
        ChartArea1.Name = "ChartArea1"
        Me.ChartFive.ChartAreas.Add(ChartArea1)
        Legend6.Name = "Legend1"
        Me.ChartFive.Legends.Add(Legend6)
        Me.ChartFive.Location = New System.Drawing.Point(3, 0)
        Me.ChartFive.Margin = New System.Windows.Forms.Padding(0)
        Me.ChartFive.Name = "Chart3"
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Series1.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Date
        Me.ChartFive.Series.Add(Series1)
        Me.ChartFive.Size = New System.Drawing.Size(1400, 672)
        Me.ChartFive.TabIndex = 20
        Me.ChartFive.TabStop = False
        Me.ChartFive.Text = "Chart3"
        '
        'TabPageFour
        '
        Me.TabPageFour.AutoScroll = True
        Me.TabPageFour.BackColor = System.Drawing.Color.White
        Me.TabPageFour.Controls.Add(Me.ItemsListView)
        Me.TabPageFour.Controls.Add(Me.PageComboBox)
        Me.TabPageFour.Controls.Add(Me.ChartFour)
        Me.TabPageFour.Controls.Add(Me.ListViewThree)
        Me.TabPageFour.Location = New System.Drawing.Point(4, 22)
        Me.TabPageFour.Name = "TabPage2"
        Me.TabPageFour.Size = New System.Drawing.Size(1406, 782)
        Me.TabPageFour.TabIndex = 4
        Me.TabPageFour.Text = "kW-Leistung / Tag"
        '
        'ItemsListView
        '
        Me.ItemsListView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ItemsListView.BackColor = System.Drawing.Color.White
        Me.ItemsListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.HeaderColumn})
        Me.ItemsListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ItemsListView.Location = New System.Drawing.Point(3, 248)
        Me.ItemsListView.MultiSelect = False
        Me.ItemsListView.Name = "ListBox1"
        Me.ItemsListView.Size = New System.Drawing.Size(1400, 531)
        Me.ItemsListView.TabIndex = 33
        Me.ItemsListView.UseCompatibleStateImageBehavior = False
        Me.ItemsListView.View = System.Windows.Forms.View.List
        '
        'PageComboBox
        '
        Me.PageComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PageComboBox.FormattingEnabled = True
        Me.PageComboBox.Items.AddRange(New Object() {"Kostenstellenplan", "Gewerke"})
        Me.PageComboBox.Location = New System.Drawing.Point(3, 221)
        Me.PageComboBox.Name = "ComboBox5"
        Me.PageComboBox.Size = New System.Drawing.Size(161, 21)
        Me.PageComboBox.TabIndex = 32
        '
        'ChartFour
        '
        Me.ChartFour.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea2.Area3DStyle.Enable3D = True
        ChartArea2.Area3DStyle.PointDepth = 50
        ChartArea2.AxisX.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea2.AxisX.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Years
        ChartArea2.AxisX.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Years
        ChartArea2.AxisX.TitleAlignment = System.Drawing.StringAlignment.Far
        ChartArea2.AxisY.IsStartedFromZero = False
        ChartArea2.BackColor = System.Drawing.Color.White
        ChartArea2.Name = "ChartArea1"
        ChartArea2.ShadowColor = System.Drawing.Color.DarkGray
        Me.ChartFour.ChartAreas.Add(ChartArea2)
        Legend1.Name = "Legend1"
        Me.ChartFour.Legends.Add(Legend1)
        Me.ChartFour.Location = New System.Drawing.Point(3, 3)
        Me.ChartFour.Name = "Chart1"
        Series2.ChartArea = "ChartArea1"
        Series2.IsXValueIndexed = True
        Series2.Legend = "Legend1"
        Series2.Name = "Series1"
        Me.ChartFour.Series.Add(Series2)
        Me.ChartFour.Size = New System.Drawing.Size(1400, 239)
        Me.ChartFour.TabIndex = 30
        Me.ChartFour.TabStop = False
        Me.ChartFour.Text = "Chart1"
        '
        'ListViewThree
        '
        Me.ListViewThree.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListViewThree.BackColor = System.Drawing.Color.White
        Me.ListViewThree.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeaderThree})
        Me.ListViewThree.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListViewThree.Location = New System.Drawing.Point(3, 248)
        Me.ListViewThree.MultiSelect = False
        Me.ListViewThree.Name = "ListBox2"
        Me.ListViewThree.Size = New System.Drawing.Size(1400, 531)
        Me.ListViewThree.TabIndex = 31
        Me.ListViewThree.UseCompatibleStateImageBehavior = False
        Me.ListViewThree.View = System.Windows.Forms.View.List
        '
        'TabPageOne
        '
        Me.TabPageOne.AutoScroll = True
        Me.TabPageOne.BackColor = System.Drawing.Color.White
        Me.TabPageOne.Controls.Add(Me.GroupBoxOne)
        Me.TabPageOne.Controls.Add(Me.ChartOne)
        Me.TabPageOne.Controls.Add(Me.ThirdButton)
        Me.TabPageOne.Controls.Add(Me.LabelTen)
        Me.TabPageOne.Controls.Add(Me.LabelThirty)
        Me.TabPageOne.Controls.Add(Me.LabelThirtyOne)
        Me.TabPageOne.Controls.Add(Me.LabelTwenty)
        Me.TabPageOne.Controls.Add(Me.LabelNineteen)
        Me.TabPageOne.Controls.Add(Me.LabelNine)
        Me.TabPageOne.Location = New System.Drawing.Point(4, 22)
        Me.TabPageOne.Name = "TabPage3"
        Me.TabPageOne.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageOne.Size = New System.Drawing.Size(1406, 782)
        Me.TabPageOne.TabIndex = 0
        Me.TabPageOne.Text = "Bilanz"
        '
        'GroupBoxOne
        '
        Me.GroupBoxOne.Controls.Add(Me.TitleLabel)
        Me.GroupBoxOne.Controls.Add(Me.StatusLabel)
        Me.GroupBoxOne.Controls.Add(Me.CountLabel)
        Me.GroupBoxOne.Controls.Add(Me.Label19)
        Me.GroupBoxOne.Controls.Add(Me.LabelTwo)
        Me.GroupBoxOne.Controls.Add(Me.LabelThree)
        Me.GroupBoxOne.Controls.Add(Me.LabelFour)
        Me.GroupBoxOne.Controls.Add(Me.LabelFive)
        Me.GroupBoxOne.Controls.Add(Me.LabelTwentyThree)
        Me.GroupBoxOne.Controls.Add(Me.LabelThirteen)
        Me.GroupBoxOne.Controls.Add(Me.LabelSix)
        Me.GroupBoxOne.Controls.Add(Me.LabelSeven)
        Me.GroupBoxOne.Controls.Add(Me.LabelEight)
        Me.GroupBoxOne.Controls.Add(Me.LabelEleven)
        Me.GroupBoxOne.Controls.Add(Me.LabelTwelve)
        Me.GroupBoxOne.Controls.Add(Me.LabelFourteen)
        Me.GroupBoxOne.Controls.Add(Me.LabelFifteen)
        Me.GroupBoxOne.Controls.Add(Me.LabelSixteen)
        Me.GroupBoxOne.Controls.Add(Me.LabelSeventeen)
        Me.GroupBoxOne.Controls.Add(Me.LabelEighteen)
        Me.GroupBoxOne.Controls.Add(Me.LabelTwentyOne)
        Me.GroupBoxOne.Controls.Add(Me.LabelTwentyTwo)
        Me.GroupBoxOne.Controls.Add(Me.LabelTwentyFour)
        Me.GroupBoxOne.Controls.Add(Me.LabelTwentyFive)
        Me.GroupBoxOne.Controls.Add(Me.LabelTwentySix)
        Me.GroupBoxOne.Controls.Add(Me.LabelTwentySeven)
        Me.GroupBoxOne.Controls.Add(Me.LabelTwentyEight)
        Me.GroupBoxOne.Controls.Add(Me.LabelTwentyNine)
        Me.GroupBoxOne.Controls.Add(Me.LabelThirtyTwo)
        Me.GroupBoxOne.Controls.Add(Me.LabelThirtyThree)
        Me.GroupBoxOne.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxOne.Name = "GroupBox34"
        Me.GroupBoxOne.Size = New System.Drawing.Size(542, 405)
        Me.GroupBoxOne.TabIndex = 40
        Me.GroupBoxOne.TabStop = False
        '
        'TitleLabel
        '
        Me.TitleLabel.Location = New System.Drawing.Point(3, 269)
        Me.TitleLabel.Name = "Label75"
        Me.TitleLabel.Size = New System.Drawing.Size(289, 28)
        Me.TitleLabel.TabIndex = 43
        Me.TitleLabel.Text = "Zählerstand 1"
        '
        'StatusLabel
        '
        Me.StatusLabel.Location = New System.Drawing.Point(298, 271)
        Me.StatusLabel.Name = "Label73"
        Me.StatusLabel.Size = New System.Drawing.Size(90, 28)
        Me.StatusLabel.TabIndex = 42
        Me.StatusLabel.Text = "Label73"
        Me.StatusLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CountLabel
        '
        Me.CountLabel.Location = New System.Drawing.Point(413, 271)
        Me.CountLabel.Name = "Label71"
        Me.CountLabel.Size = New System.Drawing.Size(90, 28)
        Me.CountLabel.TabIndex = 41
        Me.CountLabel.Text = "Label71"
        Me.CountLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(20, 372)
        Me.Label19.Name = "Label69"
        Me.Label19.Size = New System.Drawing.Size(361, 13)
        Me.Label19.TabIndex = 40
        Me.Label19.Text = "Ergebnis 'Ist' im linken Bereich wird errechnet aus den Zählerständen 2 und 1 - d" & _
    "er Verbrauch."
        '
        'LabelTwo
        '
        Me.LabelTwo.Location = New System.Drawing.Point(318, 16)
        Me.LabelTwo.Name = "Label67"
        Me.LabelTwo.Size = New System.Drawing.Size(109, 28)
        Me.LabelTwo.TabIndex = 39
        Me.LabelTwo.Text = "Zählung der Wärme"
        '
        'LabelThree
        '
        Me.LabelThree.Location = New System.Drawing.Point(433, 16)
        Me.LabelThree.Name = "Label65"
        Me.LabelThree.Size = New System.Drawing.Size(103, 28)
        Me.LabelThree.TabIndex = 38
        Me.LabelThree.Text = "Adressierung"
        '
        'LabelFour
        '
        Me.LabelFour.Location = New System.Drawing.Point(6, 308)
        Me.LabelFour.Name = "Label63"
        Me.LabelFour.Size = New System.Drawing.Size(289, 28)
        Me.LabelFour.TabIndex = 37
        Me.LabelFour.Text = "Bilanz"
        '
        'LabelFive
        '
        Me.LabelFive.Location = New System.Drawing.Point(3, 241)
        Me.LabelFive.Name = "Label61"
        Me.LabelFive.Size = New System.Drawing.Size(289, 28)
        Me.LabelFive.TabIndex = 36
        Me.LabelFive.Text = "Zählerstand 2"
        '
        'LabelTwentyThree
        '
        Me.LabelTwentyThree.Location = New System.Drawing.Point(298, 62)
        Me.LabelTwentyThree.Name = "Label59"
        Me.LabelTwentyThree.Size = New System.Drawing.Size(90, 28)
        Me.LabelTwentyThree.TabIndex = 18
        Me.LabelTwentyThree.Text = "Label55"
        Me.LabelTwentyThree.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelThirteen
        '
        Me.LabelThirteen.Location = New System.Drawing.Point(3, 60)
        Me.LabelThirteen.Name = "Label57"
        Me.LabelThirteen.Size = New System.Drawing.Size(289, 28)
        Me.LabelThirteen.TabIndex = 28
        Me.LabelThirteen.Text = "Zeitstempel Z.1"
        '
        'LabelSix
        '
        Me.LabelSix.Location = New System.Drawing.Point(3, 200)
        Me.LabelSix.Name = "Label55"
        Me.LabelSix.Size = New System.Drawing.Size(289, 28)
        Me.LabelSix.TabIndex = 35
        Me.LabelSix.Text = "Zeitstempel Z.2"
        '
        'LabelSeven
        '
        Me.LabelSeven.Location = New System.Drawing.Point(3, 172)
        Me.LabelSeven.Name = "Label53"
        Me.LabelSeven.Size = New System.Drawing.Size(289, 28)
        Me.LabelSeven.TabIndex = 34
        Me.LabelSeven.Text = "Abgerechnet (kWh)"
        '
        'LabelEight
        '
        Me.LabelEight.Location = New System.Drawing.Point(3, 144)
        Me.LabelEight.Name = "Label51"
        Me.LabelEight.Size = New System.Drawing.Size(289, 28)
        Me.LabelEight.TabIndex = 33
        Me.LabelEight.Text = "Messdifferenz m% 2-1"
        '
        'LabelEleven
        '
        Me.LabelEleven.Location = New System.Drawing.Point(3, 116)
        Me.LabelEleven.Name = "Label49"
        Me.LabelEleven.Size = New System.Drawing.Size(289, 28)
        Me.LabelEleven.TabIndex = 30
        Me.LabelEleven.Text = "Zählung kw"
        '
        'LabelTwelve
        '
        Me.LabelTwelve.Location = New System.Drawing.Point(3, 88)
        Me.LabelTwelve.Name = "Label47"
        Me.LabelTwelve.Size = New System.Drawing.Size(289, 28)
        Me.LabelTwelve.TabIndex = 29
        Me.LabelTwelve.Text = "Zählerstand 1"
        '
        'LabelFourteen
        '
        Me.LabelFourteen.Location = New System.Drawing.Point(298, 308)
        Me.LabelFourteen.Name = "Label45"
        Me.LabelFourteen.Size = New System.Drawing.Size(90, 28)
        Me.LabelFourteen.TabIndex = 27
        Me.LabelFourteen.Text = "Label55"
        Me.LabelFourteen.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelFifteen
        '
        Me.LabelFifteen.Location = New System.Drawing.Point(298, 243)
        Me.LabelFifteen.Name = "Label43"
        Me.LabelFifteen.Size = New System.Drawing.Size(90, 28)
        Me.LabelFifteen.TabIndex = 26
        Me.LabelFifteen.Text = "Label55"
        Me.LabelFifteen.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelSixteen
        '
        Me.LabelSixteen.Location = New System.Drawing.Point(298, 202)
        Me.LabelSixteen.Name = "Label41"
        Me.LabelSixteen.Size = New System.Drawing.Size(90, 28)
        Me.LabelSixteen.TabIndex = 25
        Me.LabelSixteen.Text = "Label55"
        Me.LabelSixteen.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelSeventeen
        '
        Me.LabelSeventeen.Location = New System.Drawing.Point(298, 174)
        Me.LabelSeventeen.Name = "Label39"
        Me.LabelSeventeen.Size = New System.Drawing.Size(90, 28)
        Me.LabelSeventeen.TabIndex = 24
        Me.LabelSeventeen.Text = "Label55"
        Me.LabelSeventeen.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelEighteen
        '
        Me.LabelEighteen.Location = New System.Drawing.Point(298, 146)
        Me.LabelEighteen.Name = "Label37"
        Me.LabelEighteen.Size = New System.Drawing.Size(90, 28)
        Me.LabelEighteen.TabIndex = 23
        Me.LabelEighteen.Text = "Label55"
        Me.LabelEighteen.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelTwentyOne
        '
        Me.LabelTwentyOne.Location = New System.Drawing.Point(298, 118)
        Me.LabelTwentyOne.Name = "Label35"
        Me.LabelTwentyOne.Size = New System.Drawing.Size(90, 28)
        Me.LabelTwentyOne.TabIndex = 20
        Me.LabelTwentyOne.Text = "Label55"
        Me.LabelTwentyOne.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelTwentyTwo
        '
        Me.LabelTwentyTwo.Location = New System.Drawing.Point(298, 90)
        Me.LabelTwentyTwo.Name = "Label33"
        Me.LabelTwentyTwo.Size = New System.Drawing.Size(90, 28)
        Me.LabelTwentyTwo.TabIndex = 19
        Me.LabelTwentyTwo.Text = "Label55"
        Me.LabelTwentyTwo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelTwentyFour
        '
        Me.LabelTwentyFour.Location = New System.Drawing.Point(413, 308)
        Me.LabelTwentyFour.Name = "Label31"
        Me.LabelTwentyFour.Size = New System.Drawing.Size(90, 28)
        Me.LabelTwentyFour.TabIndex = 17
        Me.LabelTwentyFour.Text = "Label55"
        Me.LabelTwentyFour.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelTwentyFive
        '
        Me.LabelTwentyFive.Location = New System.Drawing.Point(413, 243)
        Me.LabelTwentyFive.Name = "Label29"
        Me.LabelTwentyFive.Size = New System.Drawing.Size(90, 28)
        Me.LabelTwentyFive.TabIndex = 16
        Me.LabelTwentyFive.Text = "Label55"
        Me.LabelTwentyFive.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelTwentySix
        '
        Me.LabelTwentySix.Location = New System.Drawing.Point(413, 202)
        Me.LabelTwentySix.Name = "Label27"
        Me.LabelTwentySix.Size = New System.Drawing.Size(90, 28)
        Me.LabelTwentySix.TabIndex = 15
        Me.LabelTwentySix.Text = "Label55"
        Me.LabelTwentySix.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelTwentySeven
        '
        Me.LabelTwentySeven.Location = New System.Drawing.Point(413, 174)
        Me.LabelTwentySeven.Name = "Label24"
        Me.LabelTwentySeven.Size = New System.Drawing.Size(90, 28)
        Me.LabelTwentySeven.TabIndex = 14
        Me.LabelTwentySeven.Text = "Label55"
        Me.LabelTwentySeven.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelTwentyEight
        '
        Me.LabelTwentyEight.Location = New System.Drawing.Point(413, 146)
        Me.LabelTwentyEight.Name = "Label22"
        Me.LabelTwentyEight.Size = New System.Drawing.Size(90, 28)
        Me.LabelTwentyEight.TabIndex = 13
        Me.LabelTwentyEight.Text = "Label55"
        Me.LabelTwentyEight.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelTwentyNine
        '
        Me.LabelTwentyNine.Location = New System.Drawing.Point(413, 118)
        Me.LabelTwentyNine.Name = "Label20"
        Me.LabelTwentyNine.Size = New System.Drawing.Size(90, 28)
        Me.LabelTwentyNine.TabIndex = 10
        Me.LabelTwentyNine.Text = "Label55"
        Me.LabelTwentyNine.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelThirtyTwo
        '
        Me.LabelThirtyTwo.Location = New System.Drawing.Point(413, 90)
        Me.LabelThirtyTwo.Name = "Label18"
        Me.LabelThirtyTwo.Size = New System.Drawing.Size(90, 28)
        Me.LabelThirtyTwo.TabIndex = 9
        Me.LabelThirtyTwo.Text = "Label55"
        Me.LabelThirtyTwo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelThirtyThree
        '
        Me.LabelThirtyThree.Location = New System.Drawing.Point(413, 62)
        Me.LabelThirtyThree.Name = "Label16"
        Me.LabelThirtyThree.Size = New System.Drawing.Size(90, 28)
        Me.LabelThirtyThree.TabIndex = 8
        Me.LabelThirtyThree.Text = "Label55"
        Me.LabelThirtyThree.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ChartOne
        '
        Me.ChartOne.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea3.AlignmentOrientation = System.Windows.Forms.DataVisualization.Charting.AreaAlignmentOrientations.None
        ChartArea3.AlignmentStyle = System.Windows.Forms.DataVisualization.Charting.AreaAlignmentStyles.None
        ChartArea3.Area3DStyle.Enable3D = True
        ChartArea3.Area3DStyle.Inclination = 50
        ChartArea3.Name = "ChartArea1"
        Me.ChartOne.ChartAreas.Add(ChartArea3)
        Me.ChartOne.IsSoftShadows = False
        Legend2.Alignment = System.Drawing.StringAlignment.Center
        Legend2.DockedToChartArea = "ChartArea1"
        Legend2.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend2.IsDockedInsideChartArea = False
        Legend2.MaximumAutoSize = 100.0!
        Legend2.Name = "Legend1"
        Me.ChartOne.Legends.Add(Legend2)
        Me.ChartOne.Location = New System.Drawing.Point(554, 6)
        Me.ChartOne.Name = "ListView18"
        Me.ChartOne.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.None
        Me.ChartOne.PaletteCustomColors = New System.Drawing.Color() {System.Drawing.Color.Yellow, System.Drawing.Color.Red, System.Drawing.Color.LightGreen, System.Drawing.Color.Blue, System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.Green, System.Drawing.Color.Purple, System.Drawing.Color.LightSkyBlue, System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer)), System.Drawing.Color.Magenta, System.Drawing.Color.Olive, System.Drawing.Color.Navy, System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer)), System.Drawing.Color.Gray}
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series3.CustomProperties = "PieLabelStyle=Outside"
        Series3.IsValueShownAsLabel = True
        Series3.LabelFormat = "#,#0 kWh"
        Series3.Legend = "Legend1"
        Series3.Name = "Series1"
        Series3.SmartLabelStyle.Enabled = False
        Me.ChartOne.Series.Add(Series3)
        Me.ChartOne.Size = New System.Drawing.Size(846, 405)
        Me.ChartOne.TabIndex = 41
        Me.ChartOne.TabStop = False
        Me.ChartOne.Text = "ListView18"
        '
        'ThirdButton
        '
        Me.ThirdButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ThirdButton.AutoSize = True
        Me.ThirdButton.BackColor = System.Drawing.SystemColors.Control
        Me.ThirdButton.Location = New System.Drawing.Point(1196, 741)
        Me.ThirdButton.Name = "Label14"
        Me.ThirdButton.Size = New System.Drawing.Size(174, 23)
        Me.ThirdButton.TabIndex = 103
        Me.ThirdButton.Text = "Berichte Blockheizkraftwerk"
        Me.ThirdButton.UseVisualStyleBackColor = False
        Me.ThirdButton.Visible = False
        '
        'LabelTen
        '
        Me.LabelTen.Location = New System.Drawing.Point(114, 457)
        Me.LabelTen.Name = "Label6"
        Me.LabelTen.Size = New System.Drawing.Size(155, 28)
        Me.LabelTen.TabIndex = 31
        Me.LabelTen.Text = "Anzahl Befüllungen"
        Me.LabelTen.Visible = False
        '
        'LabelThirty
        '
        Me.LabelThirty.Location = New System.Drawing.Point(376, 457)
        Me.LabelThirty.Name = "Label4"
        Me.LabelThirty.Size = New System.Drawing.Size(90, 28)
        Me.LabelThirty.TabIndex = 11
        Me.LabelThirty.Text = "Label55"
        Me.LabelThirty.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.LabelThirty.Visible = False
        '
        'LabelThirtyOne
        '
        Me.LabelThirtyOne.Location = New System.Drawing.Point(376, 485)
        Me.LabelThirtyOne.Name = "Label2"
        Me.LabelThirtyOne.Size = New System.Drawing.Size(90, 28)
        Me.LabelThirtyOne.TabIndex = 12
        Me.LabelThirtyOne.Text = "Label55"
        Me.LabelThirtyOne.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.LabelThirtyOne.Visible = False
        '
        'LabelTwenty
        '
        Me.LabelTwenty.Location = New System.Drawing.Point(261, 457)
        Me.LabelTwenty.Name = "Label80"
        Me.LabelTwenty.Size = New System.Drawing.Size(90, 28)
        Me.LabelTwenty.TabIndex = 21
        Me.LabelTwenty.Text = "Label67"
        Me.LabelTwenty.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.LabelTwenty.Visible = False
        '
        'LabelNineteen
        '
        Me.LabelNineteen.Location = New System.Drawing.Point(261, 485)
        Me.LabelNineteen.Name = "Label86"
        Me.LabelNineteen.Size = New System.Drawing.Size(90, 28)
        Me.LabelNineteen.TabIndex = 22
        Me.LabelNineteen.Text = "Label55"
        Me.LabelNineteen.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.LabelNineteen.Visible = False
        '
        'LabelNine
        '
        Me.LabelNine.Location = New System.Drawing.Point(114, 485)
        Me.LabelNine.Name = "Label123"
        Me.LabelNine.Size = New System.Drawing.Size(155, 28)
        Me.LabelNine.TabIndex = 32
        Me.LabelNine.Text = "Anlage Fläche (m²)"
        Me.LabelNine.Visible = False
        '
        'TabPageTwo
        '
        Me.TabPageTwo.AutoScroll = True
        Me.TabPageTwo.BackColor = System.Drawing.Color.White
        Me.TabPageTwo.Controls.Add(Me.HintLabel)
        Me.TabPageTwo.Controls.Add(Me.ListViewOne)
        Me.TabPageTwo.Controls.Add(Me.ChartTwo)
        Me.TabPageTwo.Location = New System.Drawing.Point(4, 22)
        Me.TabPageTwo.Name = "TabPage4"
        Me.TabPageTwo.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageTwo.Size = New System.Drawing.Size(1406, 782)
        Me.TabPageTwo.TabIndex = 1
        Me.TabPageTwo.Text = "Produkte"
        '
        'HintLabel
        '
        Me.HintLabel.AutoSize = True
        Me.HintLabel.Location = New System.Drawing.Point(4, 18)
        Me.HintLabel.Name = "HintLabel"
        Me.HintLabel.Size = New System.Drawing.Size(45, 13)
        Me.HintLabel.TabIndex = 52
        Me.HintLabel.Text = "HintLabel"
        Me.HintLabel.Visible = False
        '
        'ListViewOne
        '
        Me.ListViewOne.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListViewOne.BackColor = System.Drawing.Color.White
        Me.ListViewOne.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeaderOne})
        Me.ListViewOne.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListViewOne.Location = New System.Drawing.Point(0, 323)
        Me.ListViewOne.MultiSelect = False
        Me.ListViewOne.Name = "ListView9"
        Me.ListViewOne.Size = New System.Drawing.Size(1400, 453)
        Me.ListViewOne.TabIndex = 51
        Me.ListViewOne.UseCompatibleStateImageBehavior = False
        Me.ListViewOne.View = System.Windows.Forms.View.List
        '
        'ChartTwo
        '
        Me.ChartTwo.Anchor = System.Windows.Forms.AnchorStyles.Top
        ChartArea4.AlignmentOrientation = System.Windows.Forms.DataVisualization.Charting.AreaAlignmentOrientations.None
        ChartArea4.AlignmentStyle = System.Windows.Forms.DataVisualization.Charting.AreaAlignmentStyles.None
        ChartArea4.Area3DStyle.Enable3D = True
        ChartArea4.Area3DStyle.Inclination = 50
        ChartArea4.Name = "ChartArea1"
        Me.ChartTwo.ChartAreas.Add(ChartArea4)
        Legend3.Alignment = System.Drawing.StringAlignment.Center
        Legend3.DockedToChartArea = "ChartArea1"
        Legend3.IsDockedInsideChartArea = False
        Legend3.LegendStyle = System.Windows.Forms.DataVisualization.Charting.LegendStyle.Column
        Legend3.MaximumAutoSize = 100.0!
        Legend3.Name = "Legend1"
        Me.ChartTwo.Legends.Add(Legend3)
        Me.ChartTwo.Location = New System.Drawing.Point(206, 6)
        Me.ChartTwo.Name = "Chart2"
        Me.ChartTwo.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.None
        Me.ChartTwo.PaletteCustomColors = New System.Drawing.Color() {System.Drawing.Color.Yellow, System.Drawing.Color.Red, System.Drawing.Color.LightGreen, System.Drawing.Color.Blue, System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.Green, System.Drawing.Color.Purple, System.Drawing.Color.LightSkyBlue}
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series4.CustomProperties = "PieLabelStyle=Outside"
        Series4.IsValueShownAsLabel = True
        Series4.LabelFormat = "#,#0 kWh"
        Series4.Legend = "Legend1"
        Series4.Name = "Series1"
        Series4.SmartLabelStyle.Enabled = False
        Me.ChartTwo.Series.Add(Series4)
        Me.ChartTwo.Size = New System.Drawing.Size(991, 311)
        Me.ChartTwo.TabIndex = 50
        Me.ChartTwo.TabStop = False
        Me.ChartTwo.Text = "Chart2"
        '
        'TabPageFive
        '
        Me.TabPageFive.AutoScroll = True
        Me.TabPageFive.BackColor = System.Drawing.Color.White
        Me.TabPageFive.Controls.Add(Me.LabelOne)
        Me.TabPageFive.Controls.Add(Me.ListViewFour)
        Me.TabPageFive.Location = New System.Drawing.Point(4, 22)
        Me.TabPageFive.Name = "TabPage5"
        Me.TabPageFive.Size = New System.Drawing.Size(1406, 782)
        Me.TabPageFive.TabIndex = 5
        Me.TabPageFive.Text = "Wasser"
        '
        'LabelOne
        '
        Me.LabelOne.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelOne.AutoSize = True
        Me.LabelOne.Location = New System.Drawing.Point(4, 18)
        Me.LabelOne.Name = "Label17"
        Me.LabelOne.Size = New System.Drawing.Size(45, 13)
        Me.LabelOne.TabIndex = 4
        Me.LabelOne.Text = "Label17"
        '
        'ListViewFour
        '
        Me.ListViewFour.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListViewFour.BackColor = System.Drawing.Color.White
        Me.ListViewFour.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeaderFour})
        Me.ListViewFour.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListViewFour.Location = New System.Drawing.Point(4, 49)
        Me.ListViewFour.MultiSelect = False
        Me.ListViewFour.Name = "ListView2"
        Me.ListViewFour.Size = New System.Drawing.Size(1399, 685)
        Me.ListViewFour.TabIndex = 60
        Me.ListViewFour.TabStop = False
        Me.ListViewFour.UseCompatibleStateImageBehavior = False
        Me.ListViewFour.View = System.Windows.Forms.View.List
        '
        'TabPageThree
        '
        Me.TabPageThree.AutoScroll = True
        Me.TabPageThree.BackColor = System.Drawing.Color.White
        Me.TabPageThree.Controls.Add(Me.SortCheckBox)
        Me.TabPageThree.Controls.Add(Me.CheckBoxTilgungkumulieren)
        Me.TabPageThree.Controls.Add(Me.SecondGroup)
        Me.TabPageThree.Controls.Add(Me.ChartThree)
        Me.TabPageThree.Controls.Add(Me.ListViewTwo)
        Me.TabPageThree.Location = New System.Drawing.Point(4, 22)
        Me.TabPageThree.Name = "TabPage9"
        Me.TabPageThree.Size = New System.Drawing.Size(1406, 782)
        Me.TabPageThree.TabIndex = 3
        Me.TabPageThree.Text = "Heizung"
        '
        'SortCheckBox
        '
        Me.SortCheckBox.Location = New System.Drawing.Point(497, 186)
        Me.SortCheckBox.Name = "cbxvaito"
        Me.SortCheckBox.Size = New System.Drawing.Size(500, 17)
        Me.SortCheckBox.TabIndex = 0
        Me.SortCheckBox.Text = "Verbrauchersignale durch Vaito bei zu hohem Verbrauch permanent eingeblendet."
        Me.SortCheckBox.UseVisualStyleBackColor = True
        '
        'SecondGroup
        '
        Me.SecondGroup.BackColor = System.Drawing.Color.White
        Me.SecondGroup.Controls.Add(Me.Button01)
        Me.SecondGroup.Controls.Add(Me.Panel01)
        Me.SecondGroup.Controls.Add(Me.FifteenthLabel)
        Me.SecondGroup.Controls.Add(Me.SeventhTextBox)
        Me.SecondGroup.Controls.Add(Me.SixteenthLabel)
        Me.SecondGroup.Controls.Add(Me.SeventeenthLabel)
        Me.SecondGroup.Controls.Add(Me.EighthTextBox)
        Me.SecondGroup.Controls.Add(Me.EighteenthLabel)
        Me.SecondGroup.Controls.Add(Me.NineteenthLabel)
        Me.SecondGroup.Controls.Add(Me.TextBox01)
        Me.SecondGroup.Controls.Add(Me.Label02)
        Me.SecondGroup.Controls.Add(Me.Label06)
        Me.SecondGroup.Controls.Add(Me.TextBox04)
        Me.SecondGroup.Controls.Add(Me.Label08)
        Me.SecondGroup.Location = New System.Drawing.Point(3, 3)
        Me.SecondGroup.Name = "GroupBox10"
        Me.SecondGroup.Size = New System.Drawing.Size(316, 200)
        Me.SecondGroup.TabIndex = 90
        Me.SecondGroup.TabStop = False
        Me.SecondGroup.Text = "kW-Simulator"
        '
        'Button01
        '
        Me.Button01.BackColor = System.Drawing.SystemColors.Control
        Me.Button01.Location = New System.Drawing.Point(98, 69)
        Me.Button01.Name = "Button17"
        Me.Button01.Size = New System.Drawing.Size(54, 23)
        Me.Button01.TabIndex = 93
        Me.Button01.Text = "Weiter"
        Me.Button01.UseVisualStyleBackColor = False
        '
        'Panel01
        '
        Me.Panel01.Controls.Add(Me.Label05)
        Me.Panel01.Controls.Add(Me.TextBox05)
        Me.Panel01.Controls.Add(Me.Label10)
        Me.Panel01.Controls.Add(Me.Label09)
        Me.Panel01.Controls.Add(Me.Label07)
        Me.Panel01.Controls.Add(Me.TextBox03)
        Me.Panel01.Controls.Add(Me.Label04)
        Me.Panel01.Controls.Add(Me.TextBox02)
        Me.Panel01.Controls.Add(Me.Label03)
        Me.Panel01.Location = New System.Drawing.Point(6, 119)
        Me.Panel01.Name = "Panel1"
        Me.Panel01.Size = New System.Drawing.Size(304, 79)
        Me.Panel01.TabIndex = 95
        '
        'Label05
        '
        Me.Label05.AutoSize = True
        Me.Label05.Location = New System.Drawing.Point(13, 9)
        Me.Label05.Name = "Label48"
        Me.Label05.Size = New System.Drawing.Size(49, 13)
        Me.Label05.TabIndex = 41
        Me.Label05.Text = "Leistung"
        '
        'TextBox05
        '
        Me.TextBox05.BackColor = System.Drawing.Color.White
        Me.TextBox05.Location = New System.Drawing.Point(203, 28)
        Me.TextBox05.MaxLength = 3
        Me.TextBox05.Name = "tbnominalsoll"
        Me.TextBox05.Size = New System.Drawing.Size(49, 20)
        Me.TextBox05.TabIndex = 97
        Me.TextBox05.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(258, 31)
        Me.Label10.Name = "Label40"
        Me.Label10.Size = New System.Drawing.Size(43, 13)
        Me.Label10.TabIndex = 46
        Me.Label10.Text = "kW (Soll)"
        '
        'Label09
        '
        Me.Label09.AutoSize = True
        Me.Label09.Location = New System.Drawing.Point(13, 31)
        Me.Label09.Name = "Label36"
        Me.Label09.Size = New System.Drawing.Size(47, 13)
        Me.Label09.TabIndex = 44
        Me.Label09.Text = "Nominal"
        '
        'Label07
        '
        Me.Label07.AutoSize = True
        Me.Label07.Location = New System.Drawing.Point(258, 9)
        Me.Label07.Name = "Label34"
        Me.Label07.Size = New System.Drawing.Size(15, 13)
        Me.Label07.TabIndex = 43
        Me.Label07.Text = "kW"
        '
        'TextBox03
        '
        Me.TextBox03.BackColor = System.Drawing.Color.White
        Me.TextBox03.Location = New System.Drawing.Point(203, 6)
        Me.TextBox03.MaxLength = 7
        Me.TextBox03.Name = "tbnominalist"
        Me.TextBox03.Size = New System.Drawing.Size(49, 20)
        Me.TextBox03.TabIndex = 96
        Me.TextBox03.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label04
        '
        Me.Label04.AutoSize = True
        Me.Label04.Location = New System.Drawing.Point(13, 55)
        Me.Label04.Name = "Label32"
        Me.Label04.Size = New System.Drawing.Size(103, 13)
        Me.Label04.TabIndex = 50
        Me.Label04.Text = "Differenz (kW - kW soll)"
        '
        'TextBox02
        '
        Me.TextBox02.BackColor = System.Drawing.Color.White
        Me.TextBox02.Enabled = False
        Me.TextBox02.Location = New System.Drawing.Point(173, 52)
        Me.TextBox02.MaxLength = 9
        Me.TextBox02.Name = "tbdiffkw"
        Me.TextBox02.Size = New System.Drawing.Size(79, 20)
        Me.TextBox02.TabIndex = 98
        Me.TextBox02.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label03
        '
        Me.Label03.AutoSize = True
        Me.Label03.Location = New System.Drawing.Point(258, 55)
        Me.Label03.Name = "Label30"
        Me.Label03.Size = New System.Drawing.Size(13, 13)
        Me.Label03.TabIndex = 52
        Me.Label03.Text = "h"
        '
        'FifteenthLabel
        '
        Me.FifteenthLabel.AutoSize = True
        Me.FifteenthLabel.Location = New System.Drawing.Point(264, 73)
        Me.FifteenthLabel.Name = "Label25"
        Me.FifteenthLabel.Size = New System.Drawing.Size(13, 13)
        Me.FifteenthLabel.TabIndex = 93
        Me.FifteenthLabel.Text = "h"
        '
        'SeventhTextBox
        '
        Me.SeventhTextBox.BackColor = System.Drawing.Color.White
        Me.SeventhTextBox.Location = New System.Drawing.Point(179, 70)
        Me.SeventhTextBox.MaxLength = 8
        Me.SeventhTextBox.Name = "tbgesamtfix"
        Me.SeventhTextBox.Size = New System.Drawing.Size(79, 20)
        Me.SeventhTextBox.TabIndex = 94
        Me.SeventhTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SixteenthLabel
        '
        Me.SixteenthLabel.Location = New System.Drawing.Point(19, 74)
        Me.SixteenthLabel.Name = "Label28"
        Me.SixteenthLabel.Size = New System.Drawing.Size(73, 13)
        Me.SixteenthLabel.TabIndex = 92
        Me.SixteenthLabel.Text = "Gesamt fix:"
        '
        'SeventeenthLabel
        '
        Me.SeventeenthLabel.AutoSize = True
        Me.SeventeenthLabel.Location = New System.Drawing.Point(264, 47)
        Me.SeventeenthLabel.Name = "Label26"
        Me.SeventeenthLabel.Size = New System.Drawing.Size(13, 13)
        Me.SeventeenthLabel.TabIndex = 90
        Me.SeventeenthLabel.Text = "h"
        '
        'EighthTextBox
        '
        Me.EighthTextBox.BackColor = System.Drawing.Color.White
        Me.EighthTextBox.Enabled = False
        Me.EighthTextBox.Location = New System.Drawing.Point(179, 45)
        Me.EighthTextBox.MaxLength = 8
        Me.EighthTextBox.Name = "tbeinsmax"
        Me.EighthTextBox.Size = New System.Drawing.Size(79, 20)
        Me.EighthTextBox.TabIndex = 92
        Me.EighthTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'EighteenthLabel
        '
        Me.EighteenthLabel.AutoSize = True
        Me.EighteenthLabel.Location = New System.Drawing.Point(19, 48)
        Me.EighteenthLabel.Name = "Label10"
        Me.EighteenthLabel.Size = New System.Drawing.Size(137, 13)
        Me.EighteenthLabel.TabIndex = 89
        Me.EighteenthLabel.Text = "Einsparpotential max. (bis):"
        '
        'NineteenthLabel
        '
        Me.NineteenthLabel.AutoSize = True
        Me.NineteenthLabel.Location = New System.Drawing.Point(264, 24)
        Me.NineteenthLabel.Name = "Label25"
        Me.NineteenthLabel.Size = New System.Drawing.Size(13, 13)
        Me.NineteenthLabel.TabIndex = 87
        Me.NineteenthLabel.Text = "h"
        '
        'TextBox01
        '
        Me.TextBox01.BackColor = System.Drawing.Color.White
        Me.TextBox01.Enabled = False
        Me.TextBox01.Location = New System.Drawing.Point(179, 22)
        Me.TextBox01.MaxLength = 8
        Me.TextBox01.Name = "tbvariabel"
        Me.TextBox01.Size = New System.Drawing.Size(79, 20)
        Me.TextBox01.TabIndex = 91
        Me.TextBox01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label02
        '
        Me.Label02.AutoSize = True
        Me.Label02.Location = New System.Drawing.Point(19, 25)
        Me.Label02.Name = "Label12"
        Me.Label02.Size = New System.Drawing.Size(91, 13)
        Me.Label02.TabIndex = 86
        Me.Label02.Text = "Variabel Katalogfile"
        '
        'Label06
        '
        Me.Label06.AutoSize = True
        Me.Label06.Location = New System.Drawing.Point(264, 98)
        Me.Label06.Name = "Label14"
        Me.Label06.Size = New System.Drawing.Size(13, 13)
        Me.Label06.TabIndex = 49
        Me.Label06.Text = "h"
        '
        'TextBox04
        '
        Me.TextBox04.BackColor = System.Drawing.Color.White
        Me.TextBox04.Enabled = False
        Me.TextBox04.Location = New System.Drawing.Point(179, 95)
        Me.TextBox04.MaxLength = 8
        Me.TextBox04.Name = "tbkwsoll"
        Me.TextBox04.Size = New System.Drawing.Size(79, 20)
        Me.TextBox04.TabIndex = 95
        Me.TextBox04.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label08
        '
        Me.Label08.AutoSize = True
        Me.Label08.Location = New System.Drawing.Point(19, 99)
        Me.Label08.Name = "Label16"
        Me.Label08.Size = New System.Drawing.Size(67, 13)
        Me.Label08.TabIndex = 47
        Me.Label08.Text = "kW Verlauf:"
        '
        'ChartThree
        '
        Me.ChartThree.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea5.Area3DStyle.Enable3D = True
        ChartArea5.Area3DStyle.PointDepth = 50
        ChartArea5.AxisX.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea5.AxisX.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Years
        ChartArea5.AxisX.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Years
        ChartArea5.AxisX.TitleAlignment = System.Drawing.StringAlignment.Far
        ChartArea5.AxisY.IsStartedFromZero = False
        ChartArea5.BackColor = System.Drawing.Color.White
        ChartArea5.Name = "ChartArea1"
        ChartArea5.ShadowColor = System.Drawing.Color.DarkGray
        Me.ChartThree.ChartAreas.Add(ChartArea5)
        Legend4.Name = "Legend1"
        Me.ChartThree.Legends.Add(Legend4)
        Me.ChartThree.Location = New System.Drawing.Point(325, 3)
        Me.ChartThree.Name = "Chart8"
        Series5.ChartArea = "ChartArea1"
        Series5.IsXValueIndexed = True
        Series5.Legend = "Legend1"
        Series5.Name = "Series1"
        Me.ChartThree.Series.Add(Series5)
        Me.ChartThree.Size = New System.Drawing.Size(1078, 200)
        Me.ChartThree.TabIndex = 70
        Me.ChartThree.TabStop = False
        Me.ChartThree.Text = "Chart1"
        '
        'ListViewTwo
        '
        Me.ListViewTwo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListViewTwo.BackColor = System.Drawing.Color.White
        Me.ListViewTwo.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeaderTwo})
        Me.ListViewTwo.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListViewTwo.Location = New System.Drawing.Point(3, 209)
        Me.ListViewTwo.MultiSelect = False
        Me.ListViewTwo.Name = "ListView20"
        Me.ListViewTwo.Size = New System.Drawing.Size(1400, 570)
        Me.ListViewTwo.TabIndex = 100
        Me.ListViewTwo.UseCompatibleStateImageBehavior = False
        Me.ListViewTwo.View = System.Windows.Forms.View.List
        '
        'DetailsTab
        '
        Me.DetailsTab.AutoScroll = True
        Me.DetailsTab.BackColor = System.Drawing.Color.White
        Me.DetailsTab.Controls.Add(Me.GroupBox02)
        Me.DetailsTab.Controls.Add(Me.GroupBox01)
        Me.DetailsTab.Controls.Add(Me.SecondChart)
        Me.DetailsTab.Controls.Add(Me.FirstGroup)
        Me.DetailsTab.Controls.Add(Me.ItemList)
        Me.DetailsTab.Location = New System.Drawing.Point(4, 22)
        Me.DetailsTab.Name = "TabPage10"
        Me.DetailsTab.Size = New System.Drawing.Size(1406, 782)
        Me.DetailsTab.TabIndex = 8
        Me.DetailsTab.Text = "TabPage10"
        '
        'GroupBox02
        '
        Me.GroupBox02.BackColor = System.Drawing.Color.White
        Me.GroupBox02.Controls.Add(Me.ComboBox02)
        Me.GroupBox02.Controls.Add(Me.Label18)
        Me.GroupBox02.Controls.Add(Me.Label13)
        Me.GroupBox02.Controls.Add(Me.Button03)
        Me.GroupBox02.Controls.Add(Me.Label14)
        Me.GroupBox02.Controls.Add(Me.Label15)
        Me.GroupBox02.Controls.Add(Me.TrackBar02)
        Me.GroupBox02.Controls.Add(Me.FourteenthLabel)
        Me.GroupBox02.Controls.Add(Me.SixthTextBox)
        Me.GroupBox02.Controls.Add(Me.ThirteenthLabel)
        Me.GroupBox02.Location = New System.Drawing.Point(307, 125)
        Me.GroupBox02.Name = "GroupBox22"
        Me.GroupBox02.Size = New System.Drawing.Size(433, 97)
        Me.GroupBox02.TabIndex = 210
        Me.GroupBox02.TabStop = False
        Me.GroupBox02.Text = "kW-Simulator"
        '
        'ComboBox02
        '
        Me.ComboBox02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox02.FormattingEnabled = True
        Me.ComboBox02.Location = New System.Drawing.Point(367, 22)
        Me.ComboBox02.Name = "cbxkwshistwahl"
        Me.ComboBox02.Size = New System.Drawing.Size(60, 21)
        Me.ComboBox02.TabIndex = 212
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(234, 26)
        Me.Label18.Name = "Label114"
        Me.Label18.Size = New System.Drawing.Size(127, 13)
        Me.Label18.TabIndex = 103
        Me.Label18.Text = "Grenze kW (historisch):"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(15, 53)
        Me.Label13.Name = "Label126"
        Me.Label13.Size = New System.Drawing.Size(92, 29)
        Me.Label13.TabIndex = 102
        Me.Label13.Text = "Simulator Steuerung:"
        '
        'Button03
        '
        Me.Button03.BackColor = System.Drawing.Color.White
        Me.Button03.Location = New System.Drawing.Point(386, 56)
        Me.Button03.Name = "Button30"
        Me.Button03.Size = New System.Drawing.Size(41, 20)
        Me.Button03.TabIndex = 214
        Me.Button03.Text = "fort"
        Me.Button03.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(352, 60)
        Me.Label14.Name = "Label50"
        Me.Label14.Size = New System.Drawing.Size(36, 13)
        Me.Label14.TabIndex = 99
        Me.Label14.Text = "Faktor:"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(322, 59)
        Me.Label15.Name = "Label52"
        Me.Label15.Size = New System.Drawing.Size(25, 22)
        Me.Label15.TabIndex = 100
        Me.Label15.Text = "0,5"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TrackBar02
        '
        Me.TrackBar02.AutoSize = False
        Me.TrackBar02.BackColor = System.Drawing.Color.White
        Me.TrackBar02.LargeChange = 10
        Me.TrackBar02.Location = New System.Drawing.Point(113, 53)
        Me.TrackBar02.Maximum = 50
        Me.TrackBar02.Minimum = -50
        Me.TrackBar02.Name = "TrackBar2"
        Me.TrackBar02.Size = New System.Drawing.Size(203, 29)
        Me.TrackBar02.TabIndex = 213
        Me.TrackBar02.TickFrequency = 10
        '
        'FourteenthLabel
        '
        Me.FourteenthLabel.Location = New System.Drawing.Point(15, 26)
        Me.FourteenthLabel.Name = "Label54"
        Me.FourteenthLabel.Size = New System.Drawing.Size(92, 13)
        Me.FourteenthLabel.TabIndex = 91
        Me.FourteenthLabel.Text = "Grenze kW (soll):"
        '
        'SixthTextBox
        '
        Me.SixthTextBox.BackColor = System.Drawing.Color.White
        Me.SixthTextBox.Location = New System.Drawing.Point(113, 22)
        Me.SixthTextBox.MaxLength = 7
        Me.SixthTextBox.Name = "tbnom_bfa_soll"
        Me.SixthTextBox.Size = New System.Drawing.Size(65, 20)
        Me.SixthTextBox.TabIndex = 211
        Me.SixthTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ThirteenthLabel
        '
        Me.ThirteenthLabel.AutoSize = True
        Me.ThirteenthLabel.Location = New System.Drawing.Point(184, 26)
        Me.ThirteenthLabel.Name = "Label56"
        Me.ThirteenthLabel.Size = New System.Drawing.Size(44, 13)
        Me.ThirteenthLabel.TabIndex = 92
        Me.ThirteenthLabel.Text = "kW Soll"
        '
        'GroupBox01
        '
        Me.GroupBox01.BackColor = System.Drawing.Color.White
        Me.GroupBox01.Controls.Add(Me.ComboBox01)
        Me.GroupBox01.Controls.Add(Me.Label17)
        Me.GroupBox01.Controls.Add(Me.Label16)
        Me.GroupBox01.Controls.Add(Me.FourthLabel)
        Me.GroupBox01.Controls.Add(Me.Button02)
        Me.GroupBox01.Controls.Add(Me.FirstTextBox)
        Me.GroupBox01.Controls.Add(Me.Label12)
        Me.GroupBox01.Controls.Add(Me.Label11)
        Me.GroupBox01.Controls.Add(Me.ListLabel)
        Me.GroupBox01.Controls.Add(Me.TrackBar01)
        Me.GroupBox01.Location = New System.Drawing.Point(307, 10)
        Me.GroupBox01.Name = "GroupBox01"
        Me.GroupBox01.Size = New System.Drawing.Size(433, 97)
        Me.GroupBox01.TabIndex = 200
        Me.GroupBox01.TabStop = False
        Me.GroupBox01.Text = ""
        '
        'ComboBox01
        '
        Me.ComboBox01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox01.FormattingEnabled = True
        Me.ComboBox01.Location = New System.Drawing.Point(367, 22)
        Me.ComboBox01.Name = "ComboBox01"
        Me.ComboBox01.Size = New System.Drawing.Size(60, 21)
        Me.ComboBox01.TabIndex = 202
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(237, 26)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(124, 13)
        Me.Label17.TabIndex = 98
        Me.Label17.Text = "Grenze kW (historisch):"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(15, 55)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(84, 32)
        Me.Label16.TabIndex = 97
        Me.Label16.Text = "Simulator Steuerung:"
        '
        'FourthLabel
        '
        Me.FourthLabel.Location = New System.Drawing.Point(15, 26)
        Me.FourthLabel.Name = "FourthLabel"
        Me.FourthLabel.Size = New System.Drawing.Size(92, 13)
        Me.FourthLabel.TabIndex = 38
        Me.FourthLabel.Text = "Grenze kW (soll):"
        '
        'Button02
        '
        Me.Button02.BackColor = System.Drawing.Color.White
        Me.Button02.Location = New System.Drawing.Point(386, 55)
        Me.Button02.Name = "Button02"
        Me.Button02.Size = New System.Drawing.Size(41, 20)
        Me.Button02.TabIndex = 204
        Me.Button02.Text = "fort"
        Me.Button02.UseVisualStyleBackColor = False
        '
        'FirstTextBox
        '
        Me.FirstTextBox.BackColor = System.Drawing.Color.White
        Me.FirstTextBox.Location = New System.Drawing.Point(113, 22)
        Me.FirstTextBox.MaxLength = 7
        Me.FirstTextBox.Name = "FirstTextBox"
        Me.FirstTextBox.Size = New System.Drawing.Size(65, 20)
        Me.FirstTextBox.TabIndex = 201
        Me.FirstTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(352, 59)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(36, 13)
        Me.Label12.TabIndex = 94
        Me.Label12.Text = "Faktor:"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(322, 59)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(25, 22)
        Me.Label11.TabIndex = 95
        Me.Label11.Text = "0,5"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ListLabel
        '
        Me.ListLabel.AutoSize = True
        Me.ListLabel.Location = New System.Drawing.Point(184, 26)
        Me.ListLabel.Name = "ListLabel"
        Me.ListLabel.Size = New System.Drawing.Size(44, 13)
        Me.ListLabel.TabIndex = 40
        Me.ListLabel.Text = "kW Soll"
        '
        'TrackBar01
        '
        Me.TrackBar01.AutoSize = False
        Me.TrackBar01.BackColor = System.Drawing.Color.White
        Me.TrackBar01.LargeChange = 10
        Me.TrackBar01.Location = New System.Drawing.Point(113, 55)
        Me.TrackBar01.Maximum = 50
        Me.TrackBar01.Minimum = -50
        Me.TrackBar01.Name = "TrackBar01"
        Me.TrackBar01.Size = New System.Drawing.Size(203, 29)
        Me.TrackBar01.TabIndex = 203
        Me.TrackBar01.TickFrequency = 10
        '
        'SecondChart
        '
        Me.SecondChart.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea6.Area3DStyle.Enable3D = True
        ChartArea6.Area3DStyle.PointDepth = 50
        ChartArea6.AxisX.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea6.AxisX.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Years
        ChartArea6.AxisX.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Years
        ChartArea6.AxisX.TitleAlignment = System.Drawing.StringAlignment.Far
        ChartArea6.AxisY.IsStartedFromZero = False
        ChartArea6.BackColor = System.Drawing.Color.White
        ChartArea6.Name = "ChartArea1"
        ChartArea6.ShadowColor = System.Drawing.Color.DarkGray
        Me.SecondChart.ChartAreas.Add(ChartArea6)
        Legend5.Name = "Legend1"
        Me.SecondChart.Legends.Add(Legend5)
        Me.SecondChart.Location = New System.Drawing.Point(746, 3)
        Me.SecondChart.Name = "Chart7"
        Series6.ChartArea = "ChartArea1"
        Series6.IsXValueIndexed = True
        Series6.Legend = "Legend1"
        Series6.Name = "Series1"
        Me.SecondChart.Series.Add(Series6)
        Me.SecondChart.Size = New System.Drawing.Size(657, 219)
        Me.SecondChart.TabIndex = 86
        Me.SecondChart.TabStop = False
        Me.SecondChart.Text = "Chart1"
        '
        'FirstGroup
        '
        Me.FirstGroup.BackColor = System.Drawing.Color.White
        Me.FirstGroup.Controls.Add(Me.OptionOneRadio)
        Me.FirstGroup.Controls.Add(Me.ThirdTextBox)
        Me.FirstGroup.Controls.Add(Me.Button06)
        Me.FirstGroup.Controls.Add(Me.OptionTwoRadio)
        Me.FirstGroup.Controls.Add(Me.Label20)
        Me.FirstGroup.Controls.Add(Me.TextBox06)
        Me.FirstGroup.Controls.Add(Me.Label21)
        Me.FirstGroup.Controls.Add(Me.Label22)
        Me.FirstGroup.Controls.Add(Me.TextBox07)
        Me.FirstGroup.Controls.Add(Me.Label23)
        Me.FirstGroup.Controls.Add(Me.Label24)
        Me.FirstGroup.Controls.Add(Me.TextBox08)
        Me.FirstGroup.Controls.Add(Me.Label25)
        Me.FirstGroup.Controls.Add(Me.Panel03)
        Me.FirstGroup.Controls.Add(Me.EighthLabel)
        Me.FirstGroup.Controls.Add(Me.Label27)
        Me.FirstGroup.Location = New System.Drawing.Point(3, 10)
        Me.FirstGroup.Name = "GroupBox5"
        Me.FirstGroup.Size = New System.Drawing.Size(298, 212)
        Me.FirstGroup.TabIndex = 89
        Me.FirstGroup.TabStop = False
        Me.FirstGroup.Text = "kW-Simulator"
        '
        'OptionOneRadio
        '
        Me.OptionOneRadio.AutoSize = True
        Me.OptionOneRadio.Location = New System.Drawing.Point(82, 19)
        Me.OptionOneRadio.Name = "RadioButton8"
        Me.OptionOneRadio.Size = New System.Drawing.Size(53, 17)
        Me.OptionOneRadio.TabIndex = 106
        Me.OptionOneRadio.TabStop = True
        Me.OptionOneRadio.Text = "Stop "
        Me.OptionOneRadio.UseVisualStyleBackColor = True
        '
        'ThirdTextBox
        '
        Me.ThirdTextBox.BackColor = System.Drawing.Color.White
        Me.ThirdTextBox.Enabled = False
        Me.ThirdTextBox.Location = New System.Drawing.Point(157, 108)
        Me.ThirdTextBox.MaxLength = 8
        Me.ThirdTextBox.Name = "tbkwist"
        Me.ThirdTextBox.Size = New System.Drawing.Size(79, 20)
        Me.ThirdTextBox.TabIndex = 84
        Me.ThirdTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button06
        '
        Me.Button06.BackColor = System.Drawing.SystemColors.Control
        Me.Button06.Location = New System.Drawing.Point(82, 84)
        Me.Button06.Name = "Button10"
        Me.Button06.Size = New System.Drawing.Size(57, 23)
        Me.Button06.TabIndex = 102
        Me.Button06.Text = "Weiter"
        Me.Button06.UseVisualStyleBackColor = False
        '
        'OptionTwoRadio
        '
        Me.OptionTwoRadio.AutoSize = True
        Me.OptionTwoRadio.Location = New System.Drawing.Point(9, 19)
        Me.OptionTwoRadio.Name = "RadioButton7"
        Me.OptionTwoRadio.Size = New System.Drawing.Size(67, 17)
        Me.OptionTwoRadio.TabIndex = 105
        Me.OptionTwoRadio.TabStop = True
        Me.OptionTwoRadio.Text = "Starten  "
        Me.OptionTwoRadio.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(242, 88)
        Me.Label20.Name = "Label73a"
        Me.Label20.Size = New System.Drawing.Size(13, 13)
        Me.Label20.TabIndex = 103
        Me.Label20.Text = "h"
        '
        'TextBox06
        '
        Me.TextBox06.BackColor = System.Drawing.Color.White
        Me.TextBox06.Location = New System.Drawing.Point(157, 85)
        Me.TextBox06.MaxLength = 8
        Me.TextBox06.Name = "tbkwhist"
        Me.TextBox06.Size = New System.Drawing.Size(79, 20)
        Me.TextBox06.TabIndex = 104
        Me.TextBox06.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(6, 89)
        Me.Label21.Name = "Label58"
        Me.Label21.Size = New System.Drawing.Size(70, 13)
        Me.Label21.TabIndex = 100
        Me.Label21.Text = "Gesamt fix:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(242, 64)
        Me.Label22.Name = "Label66"
        Me.Label22.Size = New System.Drawing.Size(13, 13)
        Me.Label22.TabIndex = 98
        Me.Label22.Text = "h"
        '
        'TextBox07
        '
        Me.TextBox07.BackColor = System.Drawing.Color.White
        Me.TextBox07.Enabled = False
        Me.TextBox07.Location = New System.Drawing.Point(157, 62)
        Me.TextBox07.MaxLength = 8
        Me.TextBox07.Name = "TextBox07"
        Me.TextBox07.Size = New System.Drawing.Size(79, 20)
        Me.TextBox07.TabIndex = 101
        Me.TextBox07.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(6, 65)
        Me.Label23.Name = "Label70"
        Me.Label23.Size = New System.Drawing.Size(137, 13)
        Me.Label23.TabIndex = 97
        Me.Label23.Text = "Einsparpotential max. (bis):"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(242, 41)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(13, 13)
        Me.Label24.TabIndex = 96
        Me.Label24.Text = "h"
        '
        'TextBox08
        '
        Me.TextBox08.BackColor = System.Drawing.Color.White
        Me.TextBox08.Enabled = False
        Me.TextBox08.Location = New System.Drawing.Point(157, 39)
        Me.TextBox08.MaxLength = 8
        Me.TextBox08.Name = "TextBox08"
        Me.TextBox08.Size = New System.Drawing.Size(79, 20)
        Me.TextBox08.TabIndex = 99
        Me.TextBox08.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(6, 42)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(91, 13)
        Me.Label25.TabIndex = 95
        Me.Label25.Text = "Variabel Katalogfile"
        '
        'Panel03
        '
        Me.Panel03.Controls.Add(Me.EleventhLabel)
        Me.Panel03.Controls.Add(Me.TenthLabel)
        Me.Panel03.Controls.Add(Me.FifthTextBox)
        Me.Panel03.Controls.Add(Me.TwelfthLabel)
        Me.Panel03.Controls.Add(Me.SeventhLabel)
        Me.Panel03.Controls.Add(Me.FifthLabel)
        Me.Panel03.Controls.Add(Me.SecondTextBox)
        Me.Panel03.Controls.Add(Me.FourthTextBox)
        Me.Panel03.Controls.Add(Me.Label26)
        Me.Panel03.Location = New System.Drawing.Point(0, 133)
        Me.Panel03.Name = "Panel3"
        Me.Panel03.Size = New System.Drawing.Size(292, 79)
        Me.Panel03.TabIndex = 86
        '
        'EleventhLabel
        '
        Me.EleventhLabel.AutoSize = True
        Me.EleventhLabel.Location = New System.Drawing.Point(242, 54)
        Me.EleventhLabel.Name = "lblperioddauer2"
        Me.EleventhLabel.Size = New System.Drawing.Size(13, 13)
        Me.EleventhLabel.TabIndex = 52
        Me.EleventhLabel.Text = "h"
        '
        'TenthLabel
        '
        Me.TenthLabel.AutoSize = True
        Me.TenthLabel.Location = New System.Drawing.Point(242, 31)
        Me.TenthLabel.Name = "lblperiodaktion2"
        Me.TenthLabel.Size = New System.Drawing.Size(43, 13)
        Me.TenthLabel.TabIndex = 46
        Me.TenthLabel.Text = "kW (Soll)"
        '
        'FifthTextBox
        '
        Me.FifthTextBox.BackColor = System.Drawing.Color.White
        Me.FifthTextBox.Enabled = False
        Me.FifthTextBox.Location = New System.Drawing.Point(157, 51)
        Me.FifthTextBox.MaxLength = 9
        Me.FifthTextBox.Name = "FifthTextBox"
        Me.FifthTextBox.Size = New System.Drawing.Size(79, 20)
        Me.FifthTextBox.TabIndex = 85
        Me.FifthTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TwelfthLabel
        '
        Me.TwelfthLabel.AutoSize = True
        Me.TwelfthLabel.Location = New System.Drawing.Point(8, 54)
        Me.TwelfthLabel.Name = "TwelfthLabel"
        Me.TwelfthLabel.Size = New System.Drawing.Size(103, 13)
        Me.TwelfthLabel.TabIndex = 50
        Me.TwelfthLabel.Text = "Differenz (kW - kW soll)"
        '
        'SeventhLabel
        '
        Me.SeventhLabel.AutoSize = True
        Me.SeventhLabel.Location = New System.Drawing.Point(242, 8)
        Me.SeventhLabel.Name = "Label30a"
        Me.SeventhLabel.Size = New System.Drawing.Size(15, 13)
        Me.SeventhLabel.TabIndex = 43
        Me.SeventhLabel.Text = "kW"
        '
        'FifthLabel
        '
        Me.FifthLabel.AutoSize = True
        Me.FifthLabel.Location = New System.Drawing.Point(6, 8)
        Me.FifthLabel.Name = "FifthLabel"
        Me.FifthLabel.Size = New System.Drawing.Size(49, 13)
        Me.FifthLabel.TabIndex = 41
        Me.FifthLabel.Text = "Leistung"
        '
        'SecondTextBox
        '
        Me.SecondTextBox.BackColor = System.Drawing.Color.White
        Me.SecondTextBox.Location = New System.Drawing.Point(187, 5)
        Me.SecondTextBox.MaxLength = 7
        Me.SecondTextBox.Name = "ComboBox3"
        Me.SecondTextBox.Size = New System.Drawing.Size(49, 20)
        Me.SecondTextBox.TabIndex = 82
        Me.SecondTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'FourthTextBox
        '
        Me.FourthTextBox.BackColor = System.Drawing.Color.White
        Me.FourthTextBox.Location = New System.Drawing.Point(202, 28)
        Me.FourthTextBox.MaxLength = 3
        Me.FourthTextBox.Name = "ComboBox2"
        Me.FourthTextBox.Size = New System.Drawing.Size(34, 20)
        Me.FourthTextBox.TabIndex = 83
        Me.FourthTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(8, 31)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(47, 13)
        Me.Label26.TabIndex = 44
        Me.Label26.Text = "Nominal"
        '
        'EighthLabel
        '
        Me.EighthLabel.AutoSize = True
        Me.EighthLabel.Location = New System.Drawing.Point(6, 114)
        Me.EighthLabel.Name = "EighthLabel"
        Me.EighthLabel.Size = New System.Drawing.Size(67, 13)
        Me.EighthLabel.TabIndex = 47
        Me.EighthLabel.Text = "kW Verlauf:"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(242, 111)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(13, 13)
        Me.Label27.TabIndex = 49
        Me.Label27.Text = "h"
        '
        'ItemList
        '
        Me.ItemList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ItemList.BackColor = System.Drawing.Color.White
        Me.ItemList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader})
        Me.ItemList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ItemList.Location = New System.Drawing.Point(3, 226)
        Me.ItemList.MultiSelect = False
        Me.ItemList.Name = "ListView19"
        Me.ItemList.Size = New System.Drawing.Size(1400, 553)
        Me.ItemList.TabIndex = 220
        Me.ItemList.UseCompatibleStateImageBehavior = False
        Me.ItemList.View = System.Windows.Forms.View.List
        '
        'ButtonOne
        '
        Me.ButtonOne.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonOne.AutoSize = True
        Me.ButtonOne.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonOne.Location = New System.Drawing.Point(5, 826)
        Me.ButtonOne.Name = "Button3"
        Me.ButtonOne.Size = New System.Drawing.Size(220, 23)
        Me.ButtonOne.TabIndex = 100
        Me.ButtonOne.Text = ""
        Me.ButtonOne.UseVisualStyleBackColor = False
        Me.ButtonOne.Visible = False
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar.BackColor = System.Drawing.Color.White
        Me.ProgressBar.Location = New System.Drawing.Point(683, 826)
        Me.ProgressBar.Name = "ProgressBar1"
        Me.ProgressBar.Size = New System.Drawing.Size(732, 23)
        Me.ProgressBar.TabIndex = 4
        Me.ProgressBar.Visible = False
        '
        'SecondButton
        '
        Me.SecondButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SecondButton.AutoSize = True
        Me.SecondButton.BackColor = System.Drawing.SystemColors.Control
        Me.SecondButton.Location = New System.Drawing.Point(231, 826)
        Me.SecondButton.Name = "Button2"
        Me.SecondButton.Size = New System.Drawing.Size(220, 23)
        Me.SecondButton.TabIndex = 101
        Me.SecondButton.Text = "BHKW-Auswertungsblatt (xlsx)"
        Me.SecondButton.UseVisualStyleBackColor = False
        Me.SecondButton.Visible = False
        '
        'ChartStyleComboBox
        '
        Me.ChartStyleComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ChartStyleComboBox.FormattingEnabled = True
        Me.ChartStyleComboBox.Location = New System.Drawing.Point(54, 72)
        Me.ChartStyleComboBox.Name = "ChartStyleComboBox"
        Me.ChartStyleComboBox.Size = New System.Drawing.Size(79, 21)
        Me.ChartStyleComboBox.TabIndex = 24
        '
        'CheckBoxTilgungkumulieren
        '
        Me.CheckBoxTilgungkumulieren.AutoSize = True
        Me.CheckBoxTilgungkumulieren.Location = New System.Drawing.Point(497, 163)
        Me.CheckBoxTilgungkumulieren.Name = "CheckBoxTilgungkumulieren"
        Me.CheckBoxTilgungkumulieren.Size = New System.Drawing.Size(120, 17)
        Me.CheckBoxTilgungkumulieren.TabIndex = 1
        Me.CheckBoxTilgungkumulieren.Text = "Tilgung kumulieren"
        Me.CheckBoxTilgungkumulieren.UseVisualStyleBackColor = True
        '
        'Button04
        '
        Me.Button04.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button04.AutoSize = True
        Me.Button04.BackColor = System.Drawing.SystemColors.Control
        Me.Button04.Location = New System.Drawing.Point(457, 826)
        Me.Button04.Name = "Button4"
        Me.Button04.Size = New System.Drawing.Size(220, 23)
        Me.Button04.TabIndex = 104
        Me.Button04.Text = "BHKW-Kennzahlen Export Excel"
        Me.Button04.UseVisualStyleBackColor = False
        Me.Button04.Visible = False
        '
        'DetailsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1424, 861)
        Me.Controls.Add(Me.Button04)
        Me.Controls.Add(Me.SecondButton)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.ButtonOne)
        Me.Controls.Add(Me.MainTabControl)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1440, 900)
        Me.Name = "FDetailsBHKW"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Details BHKW oder Heizung"
        Me.MainTabControl.ResumeLayout(False)
        Me.TabPageSeven.ResumeLayout(False)
        Me.TabPageSeven.PerformLayout()
        Me.LayoutPanel.ResumeLayout(False)
        Me.OptionsGroup.ResumeLayout(False)
        Me.SelectionGroup.ResumeLayout(False)
        Me.TabPage.ResumeLayout(False)
        Me.SummaryGroup.ResumeLayout(False)
        Me.TabPageSix.ResumeLayout(False)
        Me.Panel02.ResumeLayout(False)
        Me.Panel02.PerformLayout()
        CType(Me.ChartFive, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageFour.ResumeLayout(False)
        CType(Me.ChartFour, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageOne.ResumeLayout(False)
        Me.TabPageOne.PerformLayout()
        Me.GroupBoxOne.ResumeLayout(False)
        Me.GroupBoxOne.PerformLayout()
        CType(Me.ChartOne, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageTwo.ResumeLayout(False)
        Me.TabPageTwo.PerformLayout()
        CType(Me.ChartTwo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageFive.ResumeLayout(False)
        Me.TabPageFive.PerformLayout()
        Me.TabPageThree.ResumeLayout(False)
        Me.SecondGroup.ResumeLayout(False)
        Me.SecondGroup.PerformLayout()
        Me.Panel01.ResumeLayout(False)
        Me.Panel01.PerformLayout()
        CType(Me.ChartThree, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailsTab.ResumeLayout(False)
        Me.GroupBox02.ResumeLayout(False)
        Me.GroupBox02.PerformLayout()
        CType(Me.TrackBar02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox01.ResumeLayout(False)
        Me.GroupBox01.PerformLayout()
        CType(Me.TrackBar01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FirstGroup.ResumeLayout(False)
        Me.FirstGroup.PerformLayout()
        Me.Panel03.ResumeLayout(False)
        Me.Panel03.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    Friend WithEvents LayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OptionsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents DetailsListView As System.Windows.Forms.ListView
    Friend WithEvents SelectionGroup As System.Windows.Forms.GroupBox
    Friend WithEvents FirstButton As System.Windows.Forms.Button
    Friend WithEvents TabPage As System.Windows.Forms.TabPage
    Friend WithEvents SummaryGroup As System.Windows.Forms.GroupBox
    Friend WithEvents SummaryListView As System.Windows.Forms.ListView
    Friend WithEvents ThirdRadio As System.Windows.Forms.RadioButton
    Friend WithEvents FirstLabel As System.Windows.Forms.Label
    Friend WithEvents SecondRadio As System.Windows.Forms.RadioButton
    Friend WithEvents ThirdCheck As System.Windows.Forms.CheckBox
    Friend WithEvents FirstRadio As System.Windows.Forms.RadioButton
    Friend WithEvents SecondCheck As System.Windows.Forms.CheckBox
    Friend WithEvents FirstCombo As System.Windows.Forms.ComboBox
    Friend WithEvents FirstCheck As System.Windows.Forms.CheckBox
    Friend WithEvents SecondCombo As System.Windows.Forms.ComboBox
    Friend WithEvents ThirdLabel As System.Windows.Forms.Label
    Friend WithEvents RangeLabel As System.Windows.Forms.Label
    Friend WithEvents ThirdCombo As System.Windows.Forms.ComboBox
    Friend WithEvents ItemsListView As System.Windows.Forms.ListView
    Friend WithEvents HeaderColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents PageComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents CountLabel As System.Windows.Forms.Label
    Friend WithEvents ThirdButton As System.Windows.Forms.Button
    Friend WithEvents HintLabel As System.Windows.Forms.Label
    Friend WithEvents SortCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SecondGroup As System.Windows.Forms.GroupBox
    Friend WithEvents FifteenthLabel As System.Windows.Forms.Label
    Friend WithEvents SeventhTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SixteenthLabel As System.Windows.Forms.Label
    Friend WithEvents SeventeenthLabel As System.Windows.Forms.Label
    Friend WithEvents EighthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EighteenthLabel As System.Windows.Forms.Label
    Friend WithEvents NineteenthLabel As System.Windows.Forms.Label
    Friend WithEvents DetailsTab As System.Windows.Forms.TabPage
    Friend WithEvents FourteenthLabel As System.Windows.Forms.Label
    Friend WithEvents SixthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ThirteenthLabel As System.Windows.Forms.Label
    Friend WithEvents FourthLabel As System.Windows.Forms.Label
    Friend WithEvents FirstTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ListLabel As System.Windows.Forms.Label
    Friend WithEvents SecondChart As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents FirstGroup As System.Windows.Forms.GroupBox
    Friend WithEvents OptionOneRadio As System.Windows.Forms.RadioButton
    Friend WithEvents ThirdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OptionTwoRadio As System.Windows.Forms.RadioButton
    Friend WithEvents EleventhLabel As System.Windows.Forms.Label
    Friend WithEvents TenthLabel As System.Windows.Forms.Label
    Friend WithEvents FifthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TwelfthLabel As System.Windows.Forms.Label
    Friend WithEvents SeventhLabel As System.Windows.Forms.Label
    Friend WithEvents FifthLabel As System.Windows.Forms.Label
    Friend WithEvents SecondTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FourthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents EighthLabel As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents ItemList As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents ProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents SecondButton As System.Windows.Forms.Button
    Friend WithEvents ChartStyleComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxTilgungkumulieren As System.Windows.Forms.CheckBox
End Class
