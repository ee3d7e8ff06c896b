Partial Class Hauptform
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabWillkommen = New System.Windows.Forms.TabPage()
        Me.TabLastgangimport = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TabWirtschaftsdaten = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label1009 = New System.Windows.Forms.Label()
        Me.Label1006 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.CheckBox25 = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox47 = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.TabBHKWAuswahl = New System.Windows.Forms.TabPage()
        Me.ToggleButton1 = New System.Windows.Forms.RadioButton()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button105 = New System.Windows.Forms.Button()
        Me.ListView4 = New System.Windows.Forms.ListView()
        Me.ListView3 = New System.Windows.Forms.ListView()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me._components)
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me._components)
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.HilfeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VersionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.HilfeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SchliessenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.ListView10 = New WindowsApplication1.CheckSuppressingListView()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.ListView9 = New WindowsApplication1.CheckSuppressingListView()
        Me.Button43 = New System.Windows.Forms.Button()
        Me.Button44 = New System.Windows.Forms.Button()
        Me.Button45 = New System.Windows.Forms.Button()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.Button42 = New System.Windows.Forms.Button()
        Me.ListView12 = New System.Windows.Forms.ListView()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton15 = New System.Windows.Forms.RadioButton()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.Button46 = New System.Windows.Forms.Button()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.Button47 = New System.Windows.Forms.Button()
        Me.CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.CheckBox20 = New System.Windows.Forms.CheckBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Button48 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.Listview8 = New WindowsApplication1.CheckSuppressingListView()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.CheckBox27 = New System.Windows.Forms.CheckBox()
        Me.UpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionenMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BerichtsspracheToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeutschToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnglischToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlausibilityCheckToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox30 = New System.Windows.Forms.GroupBox()
        Me.Button74 = New System.Windows.Forms.Button()
        Me.Button75 = New System.Windows.Forms.Button()
        Me.GroupBox38 = New System.Windows.Forms.GroupBox()
        Me.DataGridView5 = New System.Windows.Forms.DataGridView()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Button68 = New System.Windows.Forms.Button()
        Me.Button69 = New System.Windows.Forms.Button()
        Me.Button70 = New System.Windows.Forms.Button()
        Me.Button71 = New System.Windows.Forms.Button()
        Me.Button76 = New System.Windows.Forms.Button()
        Me.Button78 = New System.Windows.Forms.Button()
        Me.Button77 = New System.Windows.Forms.Button()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.ComboBox17 = New System.Windows.Forms.ComboBox()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCheckBoxColumn6 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn7 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCheckBoxColumn3 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn5 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CheckColumn8 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.CheckColumn9 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CheckColumn2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.checkBox4 = New System.Windows.Forms.CheckBox()
        Me.listView5 = New System.Windows.Forms.ListView()
        Me.listView6 = New System.Windows.Forms.ListView()
        Me.groupBox9 = New System.Windows.Forms.GroupBox()
        Me.button10 = New System.Windows.Forms.Button()
        Me.listView2 = New System.Windows.Forms.ListView()
        Me.ListViewHersteller = New System.Windows.Forms.ListView()
        Me.label23 = New System.Windows.Forms.Label()
        Me.textBox10 = New System.Windows.Forms.TextBox()
        Me.label24 = New System.Windows.Forms.Label()
        Me.label22 = New System.Windows.Forms.Label()
        Me.textBox9 = New System.Windows.Forms.TextBox()
        Me.label18 = New System.Windows.Forms.Label()
        Me.pictureBox14 = New System.Windows.Forms.PictureBox()
        Me.tabMeineBHKW = New System.Windows.Forms.TabPage()
        Me.tabBHKWDaten = New System.Windows.Forms.TabPage()
        Me.listView7 = New System.Windows.Forms.ListView()
        Me.button13 = New System.Windows.Forms.Button()
        Me.button14 = New System.Windows.Forms.Button()
        Me.button15 = New System.Windows.Forms.Button()
        Me.groupBox12 = New System.Windows.Forms.GroupBox()
        Me.label51 = New System.Windows.Forms.Label()
        Me.label41 = New System.Windows.Forms.Label()
        Me.label33 = New System.Windows.Forms.Label()
        Me.label34 = New System.Windows.Forms.Label()
        Me.label35 = New System.Windows.Forms.Label()
        Me.label36 = New System.Windows.Forms.Label()
        Me.label37 = New System.Windows.Forms.Label()
        Me.label38 = New System.Windows.Forms.Label()
        Me.textBox15 = New System.Windows.Forms.TextBox()
        Me.textBox16 = New System.Windows.Forms.TextBox()
        Me.textBox19 = New System.Windows.Forms.TextBox()
        Me.textBox20 = New System.Windows.Forms.TextBox()
        Me.button16 = New System.Windows.Forms.Button()
        Me.label39 = New System.Windows.Forms.Label()
        Me.button17 = New System.Windows.Forms.Button()
        Me.label40 = New System.Windows.Forms.Label()
        Me.comboBox7 = New System.Windows.Forms.ComboBox()
        Me.textBox22 = New System.Windows.Forms.TextBox()
        Me.groupBox13 = New System.Windows.Forms.GroupBox()
        Me.label44 = New System.Windows.Forms.Label()
        Me.textBox25 = New System.Windows.Forms.TextBox()
        Me.radioButton10 = New System.Windows.Forms.RadioButton()
        Me.label43 = New System.Windows.Forms.Label()
        Me.textBox24 = New System.Windows.Forms.TextBox()
        Me.radioButton9 = New System.Windows.Forms.RadioButton()
        Me.label45 = New System.Windows.Forms.Label()
        Me.groupBox11 = New System.Windows.Forms.GroupBox()
        Me.button29 = New System.Windows.Forms.Button()
        Me.button28 = New System.Windows.Forms.Button()
        Me.button26 = New System.Windows.Forms.Button()
        Me.button33 = New System.Windows.Forms.Button()
        Me.button34 = New System.Windows.Forms.Button()
        Me.button35 = New System.Windows.Forms.Button()
        Me.button30 = New System.Windows.Forms.Button()
        Me.button32 = New System.Windows.Forms.Button()
        Me.button31 = New System.Windows.Forms.Button()
        Me.panel1 = New System.Windows.Forms.Panel()
        Me.checkBox15 = New System.Windows.Forms.CheckBox()
        Me.checkBox14 = New System.Windows.Forms.CheckBox()
        Me.checkBox13 = New System.Windows.Forms.CheckBox()
        Me.checkBox12 = New System.Windows.Forms.CheckBox()
        Me.checkBox11 = New System.Windows.Forms.CheckBox()
        Me.toolTip2 = New System.Windows.Forms.ToolTip(Me._components)
        Me.groupBox20 = New System.Windows.Forms.GroupBox()
        Me.button36 = New System.Windows.Forms.Button()
        Me.listView11 = New System.Windows.Forms.ListView()
        Me.button37 = New System.Windows.Forms.Button()
        Me.groupBox21 = New System.Windows.Forms.GroupBox()
        Me.label27 = New System.Windows.Forms.Label()
        Me.projektToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ladenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.speichernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.speichernUnterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.button38 = New System.Windows.Forms.Button()
        Me.button39 = New System.Windows.Forms.Button()
        Me.pictureBox16 = New System.Windows.Forms.PictureBox()
        Me.pictureBox17 = New System.Windows.Forms.PictureBox()
        Me.pictureBox18 = New System.Windows.Forms.PictureBox()
        Me.textBox11 = New System.Windows.Forms.TextBox()
        Me.label28 = New System.Windows.Forms.Label()
        Me.button40 = New System.Windows.Forms.Button()
        Me.button41 = New System.Windows.Forms.Button()
        Me.importierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.exportierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.checkBox7 = New System.Windows.Forms.CheckBox()
        Me.pictureBox101 = New System.Windows.Forms.PictureBox()
        Me.toolTip3 = New System.Windows.Forms.ToolTip(Me._components)
        Me.pictureBox102 = New System.Windows.Forms.PictureBox()
        Me.groupBox25 = New System.Windows.Forms.GroupBox()
        Me.label32 = New System.Windows.Forms.Label()
        Me.label31 = New System.Windows.Forms.Label()
        Me.trackBar1 = New System.Windows.Forms.TrackBar()
        Me.einToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ausToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.immernachfragenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.checkBox17 = New System.Windows.Forms.CheckBox()
        Me.checkBox21 = New System.Windows.Forms.CheckBox()
        Me.groupBox22 = New System.Windows.Forms.GroupBox()
        Me.label68 = New System.Windows.Forms.Label()
        Me.textBox13 = New System.Windows.Forms.TextBox()
        Me.radioButton12 = New System.Windows.Forms.RadioButton()
        Me.radioButton13 = New System.Windows.Forms.RadioButton()
        Me.radioButton16 = New System.Windows.Forms.RadioButton()
        Me.linkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.linkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.pictureBox20 = New System.Windows.Forms.PictureBox()
        Me.linkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.proxyEinstellungenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.alleExportierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.datenbankImportierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.licenseKeyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.label69 = New System.Windows.Forms.Label()
        Me.textBox14 = New System.Windows.Forms.TextBox()
        Me.pictureBox21 = New System.Windows.Forms.PictureBox()
        Me.linkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.radioButton17 = New System.Windows.Forms.RadioButton()
        Me.polnischToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.webClient1 = New System.Net.WebClient()
        Me.frenchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.panel6 = New System.Windows.Forms.Panel()
        Me.panel7 = New System.Windows.Forms.Panel()
        Me.button49 = New System.Windows.Forms.Button()
        Me.label71 = New System.Windows.Forms.Label()
        Me.button50 = New System.Windows.Forms.Button()
        Me.label74 = New System.Windows.Forms.Label()
        Me.textBox32 = New System.Windows.Forms.TextBox()
        Me.label75 = New System.Windows.Forms.Label()
        Me.label73 = New System.Windows.Forms.Label()
        Me.textBox23 = New System.Windows.Forms.TextBox()
        Me.label72 = New System.Windows.Forms.Label()
        Me.pictureBox22 = New System.Windows.Forms.PictureBox()
        Me.interfaceLanguageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.deutschToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.englischToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.frenchToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.localizationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.deutschlandToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.frankreichToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.checkBox8 = New System.Windows.Forms.CheckBox()
        Me.button51 = New System.Windows.Forms.Button()
        Me.checkBox22 = New System.Windows.Forms.CheckBox()
        Me.panel9 = New System.Windows.Forms.Panel()
        Me.pictureBox23 = New System.Windows.Forms.PictureBox()
        Me.button52 = New System.Windows.Forms.Button()
        Me.label70 = New System.Windows.Forms.Label()
        Me.textBox34 = New System.Windows.Forms.TextBox()
        Me.label76 = New System.Windows.Forms.Label()
        Me.label77 = New System.Windows.Forms.Label()
        Me.textBox35 = New System.Windows.Forms.TextBox()
        Me.label78 = New System.Windows.Forms.Label()
        Me.belgienToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.austriaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.comboBox13 = New System.Windows.Forms.ComboBox()
        Me.label81 = New System.Windows.Forms.Label()
        Me.textBox37 = New System.Windows.Forms.TextBox()
        Me.label82 = New System.Windows.Forms.Label()
        Me.comboBox12 = New System.Windows.Forms.ComboBox()
        Me.label79 = New System.Windows.Forms.Label()
        Me.textBox36 = New System.Windows.Forms.TextBox()
        Me.label80 = New System.Windows.Forms.Label()
        Me.button53 = New System.Windows.Forms.Button()
        Me.linkLabel6 = New System.Windows.Forms.LinkLabel()
        Me.groupBox24 = New System.Windows.Forms.GroupBox()
        Me.hinweiseBeimStartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.aktiviertToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.jetztAnzeigenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.resetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.button54 = New System.Windows.Forms.Button()
        Me.currencyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.eurToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.plnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.czkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.usdToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.gpbToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.polnischToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tschechischToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tschechienToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tschechischToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.panel5 = New System.Windows.Forms.Panel()
        Me.linkLabel5 = New System.Windows.Forms.LinkLabel()
        Me.checkBox28 = New System.Windows.Forms.CheckBox()
        Me.checkBox29 = New System.Windows.Forms.CheckBox()
        Me.label61 = New System.Windows.Forms.Label()
        Me.checkBox23 = New System.Windows.Forms.CheckBox()
        Me.label66 = New System.Windows.Forms.Label()
        Me.label67 = New System.Windows.Forms.Label()
        Me.textBox38 = New System.Windows.Forms.TextBox()
        Me.panel10 = New System.Windows.Forms.Panel()
        Me.button55 = New System.Windows.Forms.Button()
        Me.button56 = New System.Windows.Forms.Button()
        Me.button57 = New System.Windows.Forms.Button()
        Me.listView13 = New System.Windows.Forms.ListView()
        Me.button58 = New System.Windows.Forms.Button()
        Me.button59 = New System.Windows.Forms.Button()
        Me.panel11 = New System.Windows.Forms.Panel()
        Me.checkBox24 = New System.Windows.Forms.CheckBox()
        Me.checkBox26 = New System.Windows.Forms.CheckBox()
        Me.button60 = New System.Windows.Forms.Button()
        Me.button61 = New System.Windows.Forms.Button()
        Me.groupBox36 = New System.Windows.Forms.GroupBox()
        Me.dataGridView4 = New System.Windows.Forms.DataGridView()
        Me.button87 = New System.Windows.Forms.Button()
        Me.button88 = New System.Windows.Forms.Button()
        Me.button89 = New System.Windows.Forms.Button()
        Me.button90 = New System.Windows.Forms.Button()
        Me.column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nutzungstyp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.groupBox32 = New System.Windows.Forms.GroupBox()
        Me.dataGridView3 = New System.Windows.Forms.DataGridView()
        Me.dataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dataGridViewCheckBoxColumn4 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.plantCommissioningColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.plantPowerColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.button83 = New System.Windows.Forms.Button()
        Me.button84 = New System.Windows.Forms.Button()
        Me.button85 = New System.Windows.Forms.Button()
        Me.button86 = New System.Windows.Forms.Button()
        Me.PlantKindComboBox = New System.Windows.Forms.ComboBox()
        Me.NewPlantButton = New System.Windows.Forms.Button()
        Me.groupBox27 = New System.Windows.Forms.GroupBox()
        Me.dataGridView2 = New System.Windows.Forms.DataGridView()
        Me.button62 = New System.Windows.Forms.Button()
        Me.button63 = New System.Windows.Forms.Button()
        Me.button64 = New System.Windows.Forms.Button()
        Me.button65 = New System.Windows.Forms.Button()
        Me.groupBox26 = New System.Windows.Forms.GroupBox()
        Me.groupBox28 = New System.Windows.Forms.GroupBox()
        Me.listView15 = New System.Windows.Forms.ListView()
        Me.groupBox29 = New System.Windows.Forms.GroupBox()
        Me.listView14 = New System.Windows.Forms.ListView()
        Me.checkBox30 = New System.Windows.Forms.CheckBox()
        Me.groupBox31 = New System.Windows.Forms.GroupBox()
        Me.linkLabel7 = New System.Windows.Forms.LinkLabel()
        Me.groupBox10 = New System.Windows.Forms.GroupBox()
        Me.panel8 = New System.Windows.Forms.Panel()
        Me.comboBox11 = New System.Windows.Forms.ComboBox()
        Me.checkBox18 = New System.Windows.Forms.CheckBox()
        Me.label62 = New System.Windows.Forms.Label()
        Me.comboBox8 = New System.Windows.Forms.ComboBox()
        Me.label9 = New System.Windows.Forms.Label()
        Me.dateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.label6 = New System.Windows.Forms.Label()
        Me.dataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.groupBox33 = New System.Windows.Forms.GroupBox()
        Me.panel12 = New System.Windows.Forms.Panel()
        Me.groupBox37 = New System.Windows.Forms.GroupBox()
        Me.label83 = New System.Windows.Forms.Label()
        Me.comboBox14 = New System.Windows.Forms.ComboBox()
        Me.dataGridView1 = New System.Windows.Forms.DataGridView()
        Me.label84 = New System.Windows.Forms.Label()
        Me.label85 = New System.Windows.Forms.Label()
        Me.comboBox15 = New System.Windows.Forms.ComboBox()
        Me.comboBox16 = New System.Windows.Forms.ComboBox()
        Me.button66 = New System.Windows.Forms.Button()
        Me.button67 = New System.Windows.Forms.Button()
        Me.pictureBox19 = New System.Windows.Forms.PictureBox()
        Me.dataGridView6 = New System.Windows.Forms.DataGridView()
        Me.tableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.groupBox39 = New System.Windows.Forms.GroupBox()
        Me.dataGridView7 = New System.Windows.Forms.DataGridView()
        Me.panel14 = New System.Windows.Forms.Panel()
        Me.button72 = New System.Windows.Forms.Button()
        Me.button73 = New System.Windows.Forms.Button()
        Me.DataGridViewCheckBoxColumn8 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn9 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.pnlOptionsA = New System.Windows.Forms.Panel()
        Me.pnlOptionsB = New System.Windows.Forms.Panel()
        Me.pnlOptionsC = New System.Windows.Forms.Panel()
        Me.pnlStageExtra = New System.Windows.Forms.Panel()
        Me.ConnectionGroupBox = New System.Windows.Forms.GroupBox()
        Me.MainGroupBox = New System.Windows.Forms.GroupBox()
        Me.TreeGroupBox = New System.Windows.Forms.GroupBox()
        Me.HostTextBox = New System.Windows.Forms.TextBox()
        Me.PortTextBox = New System.Windows.Forms.TextBox()
        Me.AddButton = New System.Windows.Forms.Button()
        Me.BannerPictureBox = New System.Windows.Forms.PictureBox()
        Me.ChkSimpleView = New System.Windows.Forms.CheckBox()
        Me.cboParentCategories = New System.Windows.Forms.ComboBox()
        Me.lblStageValue = New System.Windows.Forms.Label()
        Me.MenuItem03 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem02 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem01 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CashflowRecordsListView = New System.Windows.Forms.ListView()
        Me.ModeComboBox = New System.Windows.Forms.ComboBox()
        Me.PrefixLabel = New System.Windows.Forms.Label()
        Me.UserTextBox = New System.Windows.Forms.TextBox()
        Me.CountryComboBox = New System.Windows.Forms.ComboBox()
        Me.SearchTextBox2 = New System.Windows.Forms.TextBox()
        Me.CountryLabel = New System.Windows.Forms.Label()
        Me.CityComboBox = New System.Windows.Forms.ComboBox()
        Me.ZipTextBox = New System.Windows.Forms.TextBox()
        Me.CityLabel = New System.Windows.Forms.Label()
        Me.CheckBox32 = New System.Windows.Forms.CheckBox()
        Me.DescriptionTextBox = New System.Windows.Forms.TextBox()
        Me.PasswordTextBox = New System.Windows.Forms.TextBox()
        Me.ScheduleMode1CheckBox = New System.Windows.Forms.CheckBox()
        Me.FirstRadioButton = New System.Windows.Forms.RadioButton()
        Me.SecondCheckBox = New System.Windows.Forms.CheckBox()
        Me.ScheduleFromRecordsCheckBox = New System.Windows.Forms.CheckBox()
        Me.DefaultScheduleCheckBox = New System.Windows.Forms.CheckBox()
        Me.NoScheduleCheckBox = New System.Windows.Forms.CheckBox()
        Me.BufferCheckBox = New System.Windows.Forms.CheckBox()
        Me.StorageCheckBox = New System.Windows.Forms.CheckBox()
        Me.StorageLossRateTextBox = New System.Windows.Forms.TextBox()
        Me.GridChargeCheckBox = New System.Windows.Forms.CheckBox()
        Me.TariffACheckBox = New System.Windows.Forms.CheckBox()
        Me.StorageChargeCheckBox = New System.Windows.Forms.CheckBox()
        Me.MonitoringCheckBox = New System.Windows.Forms.CheckBox()
        Me.ShowHiddenCheckBox = New System.Windows.Forms.CheckBox()
        Me.MaxFlowTemperatureUnitLabel = New System.Windows.Forms.Label()
        Me.TariffBCheckBox = New System.Windows.Forms.CheckBox()
        Me.CaptionControl01 = New System.Windows.Forms.Label()
        Me.Button112 = New System.Windows.Forms.Button()
        Me.CaptionControl02 = New System.Windows.Forms.Label()
        Me.CaptionControl03 = New System.Windows.Forms.Label()
        Me.CaptionControl04 = New System.Windows.Forms.Label()
        Me.CaptionControl05 = New System.Windows.Forms.Label()
        Me.CaptionControl06 = New System.Windows.Forms.Label()
        Me.CaptionControl07 = New System.Windows.Forms.Label()
        Me.CaptionControl08 = New System.Windows.Forms.Label()
        Me.CaptionControl09 = New System.Windows.Forms.Label()
        Me.CaptionControl10 = New System.Windows.Forms.Label()
        Me.CaptionControl11 = New System.Windows.Forms.Label()
        Me.CaptionControl12 = New System.Windows.Forms.Label()
        Me.CaptionControl13 = New System.Windows.Forms.Label()
        Me.CaptionControl14 = New System.Windows.Forms.Label()
        Me.CaptionControl15 = New System.Windows.Forms.Label()
        Me.CaptionControl16 = New System.Windows.Forms.Label()
        Me.CaptionControl17 = New System.Windows.Forms.Label()
        Me.CaptionControl18 = New System.Windows.Forms.Label()
        Me.NameLabel2 = New System.Windows.Forms.Label()
        Me.CaptionControl19 = New System.Windows.Forms.Label()
        Me.CaptionControl20 = New System.Windows.Forms.Label()
        Me.ValueLabel = New System.Windows.Forms.Label()
        Me.OptionCheckBox = New System.Windows.Forms.CheckBox()
        Me.FirstCheckBox = New System.Windows.Forms.CheckBox()
        Me.CaptionControl21 = New System.Windows.Forms.Label()
        Me.CaptionControl22 = New System.Windows.Forms.Label()
        Me.CaptionControl23 = New System.Windows.Forms.Label()
        Me.UserLabel = New System.Windows.Forms.Label()
        Me.SecondLabel2 = New System.Windows.Forms.Label()
        Me.CaptionControl24 = New System.Windows.Forms.Label()
        Me.CaptionControl25 = New System.Windows.Forms.Label()
        Me.ThirdLabel2 = New System.Windows.Forms.Label()
        Me.CaptionControl26 = New System.Windows.Forms.Label()
        Me.CaptionControl27 = New System.Windows.Forms.Label()
        Me.CaptionControl28 = New System.Windows.Forms.Label()
        Me.BrowseButton2 = New System.Windows.Forms.Button()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.CaptionControl29 = New System.Windows.Forms.Label()
        Me.UnitLabel = New System.Windows.Forms.Label()
        Me.CaptionControl30 = New System.Windows.Forms.Label()
        Me.CaptionControl31 = New System.Windows.Forms.Label()
        Me.CaptionControl32 = New System.Windows.Forms.Label()
        Me.MessageLabel = New System.Windows.Forms.Label()
        Me.ConfirmButton = New System.Windows.Forms.Button()
        Me.CaptionControl33 = New System.Windows.Forms.Label()
        Me.CaptionControl34 = New System.Windows.Forms.Label()
        Me.CaptionControl35 = New System.Windows.Forms.Label()
        Me.CaptionControl36 = New System.Windows.Forms.Label()
        Me.CaptionControl37 = New System.Windows.Forms.Label()
        Me.ToolStripMenuItem03 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CaptionControl38 = New System.Windows.Forms.Label()
        Me.ToolStripMenuItem07 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem04 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem05 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem06 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CaptionControl39 = New System.Windows.Forms.Label()
        Me.CaptionControl40 = New System.Windows.Forms.Label()
        Me.CaptionControl41 = New System.Windows.Forms.Label()
        Me.CaptionControl42 = New System.Windows.Forms.Label()
        Me.CaptionControl43 = New System.Windows.Forms.Label()
        Me.CaptionControl44 = New System.Windows.Forms.Label()
        Me.CaptionControl45 = New System.Windows.Forms.Label()
        Me.CaptionControl46 = New System.Windows.Forms.Label()
        Me.MenuItem07 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutoSaveCheckBox = New System.Windows.Forms.CheckBox()
        Me.SearchLabel = New System.Windows.Forms.Label()
        Me.ZipLabel = New System.Windows.Forms.Label()
        Me.CaptionControl48 = New System.Windows.Forms.Label()
        Me.CaptionControl49 = New System.Windows.Forms.Label()
        Me.CaptionControl50 = New System.Windows.Forms.Label()
        Me.CaptionControl51 = New System.Windows.Forms.Label()
        Me.OptionalValueCheckBox = New System.Windows.Forms.CheckBox()
        Me.OptionalValueTextBox = New System.Windows.Forms.TextBox()
        Me.DetailListView = New System.Windows.Forms.ListView()
        Me.CalculationControl = New System.Windows.Forms.Button()
        Me.SelectionListView = New System.Windows.Forms.ListView()
        Me.NameTextBox2 = New System.Windows.Forms.TextBox()
        Me.EntryComboBox = New System.Windows.Forms.ComboBox()
        Me.NumberTextBox = New System.Windows.Forms.TextBox()
        Me.ValueTextBox = New System.Windows.Forms.TextBox()
        Me.EditButton = New System.Windows.Forms.Button()
        Me.DeleteButton = New System.Windows.Forms.Button()
        Me.CopyButton = New System.Windows.Forms.Button()
        Me.MaintenanceListView2 = New System.Windows.Forms.ListView()
        Me.MaintenanceListView3 = New System.Windows.Forms.ListView()
        Me.MaintenanceButton2 = New System.Windows.Forms.Button()
        Me.LimitTextBox = New System.Windows.Forms.TextBox()
        Me.UpdateListView = New System.Windows.Forms.ListView()
        Me.UpdateButton = New System.Windows.Forms.Button()
        Me.OptionRadioButton1 = New System.Windows.Forms.RadioButton()
        Me.OptionControl1 = New System.Windows.Forms.TextBox()
        Me.OptionControl2 = New System.Windows.Forms.TextBox()
        Me.OverrideCheckBox = New System.Windows.Forms.CheckBox()
        Me.OverrideTextBox = New System.Windows.Forms.TextBox()
        Me.OptionControl3 = New System.Windows.Forms.TextBox()
        Me.OptionControl4 = New System.Windows.Forms.TextBox()
        Me.OptionControl5 = New System.Windows.Forms.TextBox()
        Me.OptionRadioButton2 = New System.Windows.Forms.RadioButton()
        Me.OptionRadioButton3 = New System.Windows.Forms.RadioButton()
        Me.SupportLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.ImportFileTextBox = New System.Windows.Forms.TextBox()
        Me.ImportPathTextBox = New System.Windows.Forms.TextBox()
        Me.ImportButton = New System.Windows.Forms.Button()
        Me.InfoLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.SecondaryListView = New System.Windows.Forms.ListView()
        Me.TemplatesCheckBox = New System.Windows.Forms.CheckBox()
        Me.ProjectsCheckBox = New System.Windows.Forms.CheckBox()
        Me.CheckBox42 = New System.Windows.Forms.CheckBox()
        Me.ShareTextBox = New System.Windows.Forms.TextBox()
        Me.NoProfileCheckBox = New System.Windows.Forms.CheckBox()
        Me.ThirdListView = New System.Windows.Forms.ListView()
        Me.Suchgebaeude = New System.Windows.Forms.TextBox()
        Me.Gebaeudeliste = New System.Windows.Forms.ListView()
        Me.Wgfaktor = New System.Windows.Forms.TextBox()
        Me.Wgtemperatur = New System.Windows.Forms.TextBox()
        Me.Wgbukoptimum = New System.Windows.Forms.TextBox()
        Me.Wggradstundenheizung = New System.Windows.Forms.TextBox()
        Me.ProjectLabel = New System.Windows.Forms.Label()
        Me.OptionControl = New System.Windows.Forms.TextBox()
        Me.__nac7f599b17ec18f2d8bde4f9 = New System.Windows.Forms.CheckBox()
        Me.__n81c53efe04cf75ecc62d2cba = New System.Windows.Forms.CheckBox()
        Me.__n8d0c59d6c005263ea312d4c7 = New System.Windows.Forms.CheckBox()
        Me.InfoLabel = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabWillkommen.SuspendLayout()
        Me.TabLastgangimport.SuspendLayout()
        Me.TabWirtschaftsdaten.SuspendLayout()
        Me.TabBHKWAuswahl.SuspendLayout()
        Me.tabMeineBHKW.SuspendLayout()
        Me.tabBHKWDaten.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.GroupBox38.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.groupBox9.SuspendLayout()
        Me.groupBox12.SuspendLayout()
        Me.groupBox13.SuspendLayout()
        Me.groupBox11.SuspendLayout()
        Me.panel1.SuspendLayout()
        Me.groupBox20.SuspendLayout()
        Me.groupBox21.SuspendLayout()
        Me.groupBox25.SuspendLayout()
        Me.groupBox22.SuspendLayout()
        Me.panel6.SuspendLayout()
        Me.panel7.SuspendLayout()
        Me.panel9.SuspendLayout()
        Me.groupBox24.SuspendLayout()
        Me.panel5.SuspendLayout()
        Me.panel10.SuspendLayout()
        Me.panel11.SuspendLayout()
        Me.groupBox36.SuspendLayout()
        Me.groupBox32.SuspendLayout()
        Me.groupBox27.SuspendLayout()
        Me.groupBox26.SuspendLayout()
        Me.groupBox28.SuspendLayout()
        Me.groupBox29.SuspendLayout()
        Me.groupBox31.SuspendLayout()
        Me.groupBox10.SuspendLayout()
        Me.panel8.SuspendLayout()
        Me.groupBox33.SuspendLayout()
        Me.panel12.SuspendLayout()
        Me.groupBox37.SuspendLayout()
        Me.groupBox39.SuspendLayout()
        Me.panel14.SuspendLayout()
        Me.pnlOptionsA.SuspendLayout()
        Me.pnlOptionsB.SuspendLayout()
        Me.pnlOptionsC.SuspendLayout()
        Me.pnlStageExtra.SuspendLayout()
        Me.ConnectionGroupBox.SuspendLayout()
        Me.MainGroupBox.SuspendLayout()
        Me.TreeGroupBox.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox102, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dataGridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dataGridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dataGridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BannerPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.projektToolStripMenuItem, Me.OptionenMenuItem, Me.ToolStripMenuItem1, Me.HilfeToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1264, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'projektToolStripMenuItem
        '
        Me.projektToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolStripMenuItem2, Me.ladenToolStripMenuItem, Me.speichernToolStripMenuItem, Me.speichernUnterToolStripMenuItem, Me.importierenToolStripMenuItem, Me.exportierenToolStripMenuItem, Me.alleExportierenToolStripMenuItem, Me.datenbankImportierenToolStripMenuItem, Me.SchliessenToolStripMenuItem})
        Me.projektToolStripMenuItem.Name = "projektToolStripMenuItem"
        Me.projektToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        '
        'toolStripMenuItem2
        '
        Me.toolStripMenuItem2.Name = "toolStripMenuItem2"
        Me.toolStripMenuItem2.Size = New System.Drawing.Size(180, 22)
        '
        'ladenToolStripMenuItem
        '
        Me.ladenToolStripMenuItem.Name = "ladenToolStripMenuItem"
        Me.ladenToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        '
        'speichernToolStripMenuItem
        '
        Me.speichernToolStripMenuItem.Name = "speichernToolStripMenuItem"
        Me.speichernToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        '
        'speichernUnterToolStripMenuItem
        '
        Me.speichernUnterToolStripMenuItem.Name = "speichernUnterToolStripMenuItem"
        Me.speichernUnterToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        '
        'importierenToolStripMenuItem
        '
        Me.importierenToolStripMenuItem.Name = "importierenToolStripMenuItem"
        Me.importierenToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        '
        'exportierenToolStripMenuItem
        '
        Me.exportierenToolStripMenuItem.Name = "exportierenToolStripMenuItem"
        Me.exportierenToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        '
        'alleExportierenToolStripMenuItem
        '
        Me.alleExportierenToolStripMenuItem.Name = "alleExportierenToolStripMenuItem"
        Me.alleExportierenToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        '
        'datenbankImportierenToolStripMenuItem
        '
        Me.datenbankImportierenToolStripMenuItem.Name = "datenbankImportierenToolStripMenuItem"
        Me.datenbankImportierenToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        '
        'SchliessenToolStripMenuItem
        '
        Me.SchliessenToolStripMenuItem.Name = "SchliessenToolStripMenuItem"
        Me.SchliessenToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        '
        'OptionenMenuItem
        '
        Me.OptionenMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.interfaceLanguageToolStripMenuItem, Me.BerichtsspracheToolStripMenuItem, Me.localizationToolStripMenuItem, Me.currencyToolStripMenuItem, Me.hinweiseBeimStartToolStripMenuItem, Me.proxyEinstellungenToolStripMenuItem, Me.PlausibilityCheckToolStripMenuItem, Me.MenuItem01, Me.MenuItem02})
        Me.OptionenMenuItem.Name = "OptionenMenuItem"
        Me.OptionenMenuItem.Size = New System.Drawing.Size(60, 20)
        '
        'interfaceLanguageToolStripMenuItem
        '
        Me.interfaceLanguageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.deutschToolStripMenuItem1, Me.englischToolStripMenuItem1, Me.polnischToolStripMenuItem1, Me.frenchToolStripMenuItem1, Me.tschechischToolStripMenuItem1})
        Me.interfaceLanguageToolStripMenuItem.Name = "interfaceLanguageToolStripMenuItem"
        Me.interfaceLanguageToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        '
        'deutschToolStripMenuItem1
        '
        Me.deutschToolStripMenuItem1.Name = "deutschToolStripMenuItem1"
        Me.deutschToolStripMenuItem1.Size = New System.Drawing.Size(180, 22)
        '
        'englischToolStripMenuItem1
        '
        Me.englischToolStripMenuItem1.Name = "englischToolStripMenuItem1"
        Me.englischToolStripMenuItem1.Size = New System.Drawing.Size(180, 22)
        '
        'polnischToolStripMenuItem1
        '
        Me.polnischToolStripMenuItem1.Name = "polnischToolStripMenuItem1"
        Me.polnischToolStripMenuItem1.Size = New System.Drawing.Size(180, 22)
        '
        'frenchToolStripMenuItem1
        '
        Me.frenchToolStripMenuItem1.Name = "frenchToolStripMenuItem1"
        Me.frenchToolStripMenuItem1.Size = New System.Drawing.Size(180, 22)
        '
        'tschechischToolStripMenuItem1
        '
        Me.tschechischToolStripMenuItem1.Name = "tschechischToolStripMenuItem1"
        Me.tschechischToolStripMenuItem1.Size = New System.Drawing.Size(180, 22)
        '
        'BerichtsspracheToolStripMenuItem
        '
        Me.BerichtsspracheToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem03, Me.DeutschToolStripMenuItem, Me.EnglischToolStripMenuItem, Me.polnischToolStripMenuItem, Me.frenchToolStripMenuItem, Me.tschechischToolStripMenuItem})
        Me.BerichtsspracheToolStripMenuItem.Name = "BerichtsspracheToolStripMenuItem"
        Me.BerichtsspracheToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        '
        'MenuItem03
        '
        Me.MenuItem03.Name = "MenuItem03"
        Me.MenuItem03.Size = New System.Drawing.Size(180, 22)
        '
        'DeutschToolStripMenuItem
        '
        Me.DeutschToolStripMenuItem.Name = "DeutschToolStripMenuItem"
        Me.DeutschToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        '
        'EnglischToolStripMenuItem
        '
        Me.EnglischToolStripMenuItem.Name = "EnglischToolStripMenuItem"
        Me.EnglischToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        '
        'polnischToolStripMenuItem
        '
        Me.polnischToolStripMenuItem.Name = "polnischToolStripMenuItem"
        Me.polnischToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        '
        'frenchToolStripMenuItem
        '
        Me.frenchToolStripMenuItem.Name = "frenchToolStripMenuItem"
        Me.frenchToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        '
        'tschechischToolStripMenuItem
        '
        Me.tschechischToolStripMenuItem.Name = "tschechischToolStripMenuItem"
        Me.tschechischToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        '
        'localizationToolStripMenuItem
        '
        Me.localizationToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.deutschlandToolStripMenuItem, Me.frankreichToolStripMenuItem, Me.belgienToolStripMenuItem, Me.austriaToolStripMenuItem, Me.tschechienToolStripMenuItem})
        Me.localizationToolStripMenuItem.Name = "localizationToolStripMenuItem"
        Me.localizationToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        '
        'deutschlandToolStripMenuItem
        '
        Me.deutschlandToolStripMenuItem.Name = "deutschlandToolStripMenuItem"
        Me.deutschlandToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        '
        'frankreichToolStripMenuItem
        '
        Me.frankreichToolStripMenuItem.Name = "frankreichToolStripMenuItem"
        Me.frankreichToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        '
        'belgienToolStripMenuItem
        '
        Me.belgienToolStripMenuItem.Name = "belgienToolStripMenuItem"
        Me.belgienToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        '
        'austriaToolStripMenuItem
        '
        Me.austriaToolStripMenuItem.Name = "austriaToolStripMenuItem"
        Me.austriaToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        '
        'tschechienToolStripMenuItem
        '
        Me.tschechienToolStripMenuItem.Name = "tschechienToolStripMenuItem"
        Me.tschechienToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        '
        'currencyToolStripMenuItem
        '
        Me.currencyToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.eurToolStripMenuItem, Me.plnToolStripMenuItem, Me.czkToolStripMenuItem, Me.usdToolStripMenuItem, Me.gpbToolStripMenuItem})
        Me.currencyToolStripMenuItem.Name = "currencyToolStripMenuItem"
        Me.currencyToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        '
        'eurToolStripMenuItem
        '
        Me.eurToolStripMenuItem.Name = "eurToolStripMenuItem"
        Me.eurToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        '
        'plnToolStripMenuItem
        '
        Me.plnToolStripMenuItem.Name = "plnToolStripMenuItem"
        Me.plnToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        '
        'czkToolStripMenuItem
        '
        Me.czkToolStripMenuItem.Name = "czkToolStripMenuItem"
        Me.czkToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        '
        'usdToolStripMenuItem
        '
        Me.usdToolStripMenuItem.Name = "usdToolStripMenuItem"
        Me.usdToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        '
        'gpbToolStripMenuItem
        '
        Me.gpbToolStripMenuItem.Name = "gpbToolStripMenuItem"
        Me.gpbToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        '
        'hinweiseBeimStartToolStripMenuItem
        '
        Me.hinweiseBeimStartToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.aktiviertToolStripMenuItem, Me.jetztAnzeigenToolStripMenuItem, Me.resetToolStripMenuItem})
        Me.hinweiseBeimStartToolStripMenuItem.Name = "hinweiseBeimStartToolStripMenuItem"
        Me.hinweiseBeimStartToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        '
        'aktiviertToolStripMenuItem
        '
        Me.aktiviertToolStripMenuItem.CheckOnClick = True
        Me.aktiviertToolStripMenuItem.Name = "aktiviertToolStripMenuItem"
        Me.aktiviertToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        '
        'jetztAnzeigenToolStripMenuItem
        '
        Me.jetztAnzeigenToolStripMenuItem.Name = "jetztAnzeigenToolStripMenuItem"
        Me.jetztAnzeigenToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        '
        'resetToolStripMenuItem
        '
        Me.resetToolStripMenuItem.Name = "resetToolStripMenuItem"
        Me.resetToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        '
        'proxyEinstellungenToolStripMenuItem
        '
        Me.proxyEinstellungenToolStripMenuItem.Name = "proxyEinstellungenToolStripMenuItem"
        Me.proxyEinstellungenToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        '
        'PlausibilityCheckToolStripMenuItem
        '
        Me.PlausibilityCheckToolStripMenuItem.Name = "PlausibilityCheckToolStripMenuItem"
        Me.PlausibilityCheckToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        '
        'MenuItem01
        '
        Me.MenuItem01.Name = "MenuItem01"
        Me.MenuItem01.Size = New System.Drawing.Size(180, 22)
        '
        'MenuItem02
        '
        Me.MenuItem02.Name = "MenuItem02"
        Me.MenuItem02.Size = New System.Drawing.Size(180, 22)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem06, Me.MenuItem07, Me.ToolStripMenuItem03, Me.ToolStripMenuItem04, Me.ToolStripMenuItem05, Me.ToolStripMenuItem07})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(60, 20)
        '
        'MenuItem06
        '
        Me.MenuItem06.Name = "MenuItem06"
        Me.MenuItem06.Size = New System.Drawing.Size(180, 22)
        '
        'MenuItem07
        '
        Me.MenuItem07.Name = "MenuItem07"
        Me.MenuItem07.Size = New System.Drawing.Size(180, 22)
        '
        'ToolStripMenuItem03
        '
        Me.ToolStripMenuItem03.Name = "ToolStripMenuItem03"
        Me.ToolStripMenuItem03.Size = New System.Drawing.Size(180, 22)
        '
        'ToolStripMenuItem04
        '
        Me.ToolStripMenuItem04.Name = "ToolStripMenuItem04"
        Me.ToolStripMenuItem04.Size = New System.Drawing.Size(180, 22)
        '
        'ToolStripMenuItem05
        '
        Me.ToolStripMenuItem05.Name = "ToolStripMenuItem05"
        Me.ToolStripMenuItem05.Size = New System.Drawing.Size(180, 22)
        '
        'ToolStripMenuItem07
        '
        Me.ToolStripMenuItem07.Name = "ToolStripMenuItem07"
        Me.ToolStripMenuItem07.Size = New System.Drawing.Size(180, 22)
        '
        'HilfeToolStripMenuItem
        '
        Me.HilfeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HilfeToolStripMenuItem1, Me.VersionToolStripMenuItem, Me.UpdateToolStripMenuItem, Me.licenseKeyToolStripMenuItem})
        Me.HilfeToolStripMenuItem.Name = "HilfeToolStripMenuItem"
        Me.HilfeToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        '
        'HilfeToolStripMenuItem1
        '
        Me.HilfeToolStripMenuItem1.Name = "HilfeToolStripMenuItem1"
        Me.HilfeToolStripMenuItem1.Size = New System.Drawing.Size(180, 22)
        '
        'VersionToolStripMenuItem
        '
        Me.VersionToolStripMenuItem.Name = "VersionToolStripMenuItem"
        Me.VersionToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        '
        'UpdateToolStripMenuItem
        '
        Me.UpdateToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.einToolStripMenuItem, Me.ausToolStripMenuItem, Me.immernachfragenToolStripMenuItem})
        Me.UpdateToolStripMenuItem.Name = "UpdateToolStripMenuItem"
        Me.UpdateToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        '
        'einToolStripMenuItem
        '
        Me.einToolStripMenuItem.Name = "einToolStripMenuItem"
        Me.einToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        '
        'ausToolStripMenuItem
        '
        Me.ausToolStripMenuItem.Name = "ausToolStripMenuItem"
        Me.ausToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        '
        'immernachfragenToolStripMenuItem
        '
        Me.immernachfragenToolStripMenuItem.Name = "immernachfragenToolStripMenuItem"
        Me.immernachfragenToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        '
        'licenseKeyToolStripMenuItem
        '
        Me.licenseKeyToolStripMenuItem.Name = "licenseKeyToolStripMenuItem"
        Me.licenseKeyToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripProgressBar1, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 739)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1264, 22)
        Me.StatusStrip1.TabIndex = 2
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 17)
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(200, 16)
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(0, 17)
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabWillkommen)
        Me.TabControl1.Controls.Add(Me.TabLastgangimport)
        Me.TabControl1.Controls.Add(Me.TabWirtschaftsdaten)
        Me.TabControl1.Controls.Add(Me.TabBHKWAuswahl)
        Me.TabControl1.Controls.Add(Me.tabMeineBHKW)
        Me.TabControl1.Controls.Add(Me.tabBHKWDaten)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 24)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1264, 715)
        Me.TabControl1.TabIndex = 1
        '
        'ChartArea1
        '
        ChartArea1.Name = "ChartArea1"
        '
        'TabWillkommen
        '
        Me.TabWillkommen.Controls.Add(Me.GroupBox1)
        Me.TabLastgangimport.Controls.Add(Me.GroupBox2)
        Me.TabWirtschaftsdaten.Controls.Add(Me.GroupBox3)
        Me.TabLastgangimport.Controls.Add(Me.GroupBox4)
        Me.TabLastgangimport.Controls.Add(Me.GroupBox5)
        Me.TabLastgangimport.Controls.Add(Me.GroupBox6)
        Me.tabMeineBHKW.Controls.Add(Me.GroupBox7)
        Me.TabBHKWAuswahl.Controls.Add(Me.GroupBox8)
        Me.tabBHKWDaten.Controls.Add(Me.GroupBox14)
        Me.TabWillkommen.AutoScroll = True
        Me.TabWillkommen.Location = New System.Drawing.Point(4, 22)
        Me.TabWillkommen.Name = "TabWillkommen"
        Me.TabWillkommen.Padding = New System.Windows.Forms.Padding(3)
        Me.TabWillkommen.Size = New System.Drawing.Size(1256, 689)
        Me.TabWillkommen.TabIndex = 0
        Me.TabWillkommen.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(546, 77)
        Me.GroupBox1.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(6, 19)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(90, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(102, 19)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(100, 20)
        Me.TextBox2.TabIndex = 1
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(208, 19)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox1.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(314, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 17)
        Me.Label3.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(430, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 17)
        Me.Label2.TabIndex = 4
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(6, 48)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(90, 23)
        Me.Button2.TabIndex = 5
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(102, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 17)
        Me.Label4.TabIndex = 6
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(218, 48)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(90, 23)
        Me.Button3.TabIndex = 7
        Me.Button3.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBox17)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.ComboBox2)
        Me.GroupBox2.Controls.Add(Me.ComboBox1)
        Me.GroupBox2.Controls.Add(Me.Label1009)
        Me.GroupBox2.Controls.Add(Me.Label1006)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.ComboBox5)
        Me.GroupBox2.Controls.Add(Me.ComboBox6)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.ComboBox3)
        Me.GroupBox2.Controls.Add(Me.ComboBox4)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.TextBox18)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(492, 176)
        Me.GroupBox2.TabIndex = 1
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(6, 19)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(100, 20)
        Me.TextBox17.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(112, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 17)
        Me.Label5.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(228, 19)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(110, 17)
        Me.Label10.TabIndex = 2
        '
        'ComboBox2
        '
        Me.ComboBox2.Location = New System.Drawing.Point(344, 19)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox2.TabIndex = 3
        '
        'ComboBox1
        '
        Me.ComboBox1.Location = New System.Drawing.Point(6, 46)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox1.TabIndex = 4
        '
        'Label1009
        '
        Me.Label1009.Location = New System.Drawing.Point(133, 46)
        Me.Label1009.Name = "Label1009"
        Me.Label1009.Size = New System.Drawing.Size(110, 17)
        Me.Label1009.TabIndex = 5
        '
        'Label1006
        '
        Me.Label1006.Location = New System.Drawing.Point(249, 46)
        Me.Label1006.Name = "Label1006"
        Me.Label1006.Size = New System.Drawing.Size(110, 17)
        Me.Label1006.TabIndex = 6
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(365, 46)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(110, 17)
        Me.Label15.TabIndex = 7
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(6, 73)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(110, 17)
        Me.Label16.TabIndex = 8
        '
        'ComboBox5
        '
        Me.ComboBox5.Location = New System.Drawing.Point(122, 73)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox5.TabIndex = 9
        '
        'ComboBox6
        '
        Me.ComboBox6.Location = New System.Drawing.Point(249, 73)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox6.TabIndex = 10
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(376, 73)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(110, 17)
        Me.Label17.TabIndex = 11
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(6, 100)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(110, 17)
        Me.Label12.TabIndex = 12
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(122, 100)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(110, 17)
        Me.Label13.TabIndex = 13
        '
        'ComboBox3
        '
        Me.ComboBox3.Location = New System.Drawing.Point(238, 100)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox3.TabIndex = 14
        '
        'ComboBox4
        '
        Me.ComboBox4.Location = New System.Drawing.Point(365, 100)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox4.TabIndex = 15
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(6, 127)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(110, 17)
        Me.Label14.TabIndex = 16
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(122, 127)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(110, 17)
        Me.Label11.TabIndex = 17
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(238, 127)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(110, 17)
        Me.Label25.TabIndex = 18
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(354, 127)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(100, 20)
        Me.TextBox18.TabIndex = 19
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(6, 153)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(110, 17)
        Me.Label26.TabIndex = 20
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ListView1)
        Me.GroupBox3.Controls.Add(Me.Button4)
        Me.GroupBox3.Controls.Add(Me.CheckBox25)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.TextBox21)
        Me.GroupBox3.Controls.Add(Me.Chart1)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(552, 417)
        Me.GroupBox3.TabIndex = 2
        '
        'ListView1
        '
        Me.ListView1.FullRowSelect = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(6, 19)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(260, 120)
        Me.ListView1.TabIndex = 0
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(272, 19)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(90, 23)
        Me.Button4.TabIndex = 1
        Me.Button4.UseVisualStyleBackColor = True
        '
        'CheckBox25
        '
        Me.CheckBox25.Location = New System.Drawing.Point(368, 19)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox25.TabIndex = 2
        Me.CheckBox25.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(6, 145)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(110, 17)
        Me.Label8.TabIndex = 3
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(122, 145)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(100, 20)
        Me.TextBox21.TabIndex = 4
        '
        'Chart1
        '
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Me.Chart1.Location = New System.Drawing.Point(6, 171)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.Size = New System.Drawing.Size(540, 240)
        Me.Chart1.TabIndex = 5
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.TextBox47)
        Me.GroupBox4.Controls.Add(Me.Button5)
        Me.GroupBox4.Controls.Add(Me.ToggleButton1)
        Me.GroupBox4.Controls.Add(Me.Button27)
        Me.GroupBox4.Controls.Add(Me.Button105)
        Me.GroupBox4.Controls.Add(Me.ListView4)
        Me.GroupBox4.Controls.Add(Me.ListView3)
        Me.GroupBox4.Controls.Add(Me.TextBox3)
        Me.GroupBox4.Controls.Add(Me.CheckBox3)
        Me.GroupBox4.Controls.Add(Me.CheckBox2)
        Me.GroupBox4.Controls.Add(Me.CheckBox1)
        Me.GroupBox4.Controls.Add(Me.Button6)
        Me.GroupBox4.Controls.Add(Me.Button7)
        Me.GroupBox4.Location = New System.Drawing.Point(630, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(536, 329)
        Me.GroupBox4.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(6, 19)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(110, 17)
        Me.Label7.TabIndex = 0
        '
        'TextBox47
        '
        Me.TextBox47.Location = New System.Drawing.Point(122, 19)
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Size = New System.Drawing.Size(100, 20)
        Me.TextBox47.TabIndex = 1
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(228, 19)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(90, 23)
        Me.Button5.TabIndex = 2
        Me.Button5.UseVisualStyleBackColor = True
        '
        'ToggleButton1
        '
        Me.ToggleButton1.Location = New System.Drawing.Point(324, 19)
        Me.ToggleButton1.Name = "ToggleButton1"
        Me.ToggleButton1.Size = New System.Drawing.Size(110, 17)
        Me.ToggleButton1.TabIndex = 3
        Me.ToggleButton1.UseVisualStyleBackColor = True
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(440, 19)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(90, 23)
        Me.Button27.TabIndex = 4
        Me.Button27.UseVisualStyleBackColor = True
        '
        'Button105
        '
        Me.Button105.Location = New System.Drawing.Point(6, 48)
        Me.Button105.Name = "Button105"
        Me.Button105.Size = New System.Drawing.Size(90, 23)
        Me.Button105.TabIndex = 5
        Me.Button105.UseVisualStyleBackColor = True
        '
        'ListView4
        '
        Me.ListView4.FullRowSelect = True
        Me.ListView4.HideSelection = False
        Me.ListView4.Location = New System.Drawing.Point(102, 48)
        Me.ListView4.Name = "ListView4"
        Me.ListView4.Size = New System.Drawing.Size(260, 120)
        Me.ListView4.TabIndex = 6
        Me.ListView4.UseCompatibleStateImageBehavior = False
        Me.ListView4.View = System.Windows.Forms.View.Details
        '
        'ListView3
        '
        Me.ListView3.FullRowSelect = True
        Me.ListView3.HideSelection = False
        Me.ListView3.Location = New System.Drawing.Point(6, 174)
        Me.ListView3.Name = "ListView3"
        Me.ListView3.Size = New System.Drawing.Size(260, 120)
        Me.ListView3.TabIndex = 7
        Me.ListView3.UseCompatibleStateImageBehavior = False
        Me.ListView3.View = System.Windows.Forms.View.Details
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(272, 174)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(100, 20)
        Me.TextBox3.TabIndex = 8
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(378, 174)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox3.TabIndex = 9
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(6, 300)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox2.TabIndex = 10
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(122, 300)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox1.TabIndex = 11
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(238, 300)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(90, 23)
        Me.Button6.TabIndex = 12
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(334, 300)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(90, 23)
        Me.Button7.TabIndex = 13
        Me.Button7.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Location = New System.Drawing.Point(6, 289)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(120, 40)
        Me.GroupBox5.TabIndex = 4
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.PictureBox1)
        Me.GroupBox6.Controls.Add(Me.PictureBox2)
        Me.GroupBox6.Controls.Add(Me.TextBox6)
        Me.GroupBox6.Controls.Add(Me.TextBox5)
        Me.GroupBox6.Controls.Add(Me.TextBox4)
        Me.GroupBox6.Controls.Add(Me.PictureBox3)
        Me.GroupBox6.Controls.Add(Me.PictureBox5)
        Me.GroupBox6.Controls.Add(Me.PictureBox4)
        Me.GroupBox6.Controls.Add(Me.PictureBox6)
        Me.GroupBox6.Controls.Add(Me.PictureBox7)
        Me.GroupBox6.Controls.Add(Me.PictureBox8)
        Me.GroupBox6.Controls.Add(Me.PictureBox10)
        Me.GroupBox6.Controls.Add(Me.PictureBox9)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 188)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(552, 95)
        Me.GroupBox6.TabIndex = 5
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(6, 19)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(44, 19)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(82, 19)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(100, 20)
        Me.TextBox6.TabIndex = 2
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(188, 19)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(100, 20)
        Me.TextBox5.TabIndex = 3
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(294, 19)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(100, 20)
        Me.TextBox4.TabIndex = 4
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(400, 19)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox3.TabIndex = 5
        Me.PictureBox3.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Location = New System.Drawing.Point(438, 19)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox5.TabIndex = 6
        Me.PictureBox5.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Location = New System.Drawing.Point(476, 19)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox4.TabIndex = 7
        Me.PictureBox4.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Location = New System.Drawing.Point(514, 19)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox6.TabIndex = 8
        Me.PictureBox6.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Location = New System.Drawing.Point(6, 57)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox7.TabIndex = 9
        Me.PictureBox7.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Location = New System.Drawing.Point(44, 57)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox8.TabIndex = 10
        Me.PictureBox8.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.Location = New System.Drawing.Point(82, 57)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox10.TabIndex = 11
        Me.PictureBox10.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.Location = New System.Drawing.Point(120, 57)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox9.TabIndex = 12
        Me.PictureBox9.TabStop = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.PictureBox11)
        Me.GroupBox7.Controls.Add(Me.Button8)
        Me.GroupBox7.Controls.Add(Me.Button9)
        Me.GroupBox7.Location = New System.Drawing.Point(630, 893)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(236, 57)
        Me.GroupBox7.TabIndex = 6
        '
        'PictureBox11
        '
        Me.PictureBox11.Location = New System.Drawing.Point(6, 19)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox11.TabIndex = 0
        Me.PictureBox11.TabStop = False
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(44, 19)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(90, 23)
        Me.Button8.TabIndex = 1
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(140, 19)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(90, 23)
        Me.Button9.TabIndex = 2
        Me.Button9.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label19)
        Me.GroupBox8.Controls.Add(Me.TextBox8)
        Me.GroupBox8.Controls.Add(Me.Label21)
        Me.GroupBox8.Controls.Add(Me.Label1)
        Me.GroupBox8.Controls.Add(Me.TextBox7)
        Me.GroupBox8.Controls.Add(Me.Label20)
        Me.GroupBox8.Controls.Add(Me.PictureBox12)
        Me.GroupBox8.Controls.Add(Me.Button11)
        Me.GroupBox8.Controls.Add(Me.Button12)
        Me.GroupBox8.Controls.Add(Me.CheckBox5)
        Me.GroupBox8.Controls.Add(Me.TextBox26)
        Me.GroupBox8.Controls.Add(Me.Label48)
        Me.GroupBox8.Controls.Add(Me.Label49)
        Me.GroupBox8.Controls.Add(Me.TextBox27)
        Me.GroupBox8.Controls.Add(Me.Label47)
        Me.GroupBox8.Controls.Add(Me.Label46)
        Me.GroupBox8.Controls.Add(Me.RadioButton11)
        Me.GroupBox8.Location = New System.Drawing.Point(630, 582)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(566, 132)
        Me.GroupBox8.TabIndex = 7
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(6, 19)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(110, 17)
        Me.Label19.TabIndex = 0
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(122, 19)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(100, 20)
        Me.TextBox8.TabIndex = 1
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(228, 19)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(110, 17)
        Me.Label21.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(344, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 17)
        Me.Label1.TabIndex = 3
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(460, 19)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(100, 20)
        Me.TextBox7.TabIndex = 4
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(6, 45)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(110, 17)
        Me.Label20.TabIndex = 5
        '
        'PictureBox12
        '
        Me.PictureBox12.Location = New System.Drawing.Point(122, 45)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox12.TabIndex = 6
        Me.PictureBox12.TabStop = False
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(160, 45)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(90, 23)
        Me.Button11.TabIndex = 7
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(256, 45)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(90, 23)
        Me.Button12.TabIndex = 8
        Me.Button12.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.Location = New System.Drawing.Point(352, 45)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox5.TabIndex = 9
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'TextBox26
        '
        Me.TextBox26.Location = New System.Drawing.Point(6, 83)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(100, 20)
        Me.TextBox26.TabIndex = 10
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(112, 83)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(110, 17)
        Me.Label48.TabIndex = 11
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(228, 83)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(110, 17)
        Me.Label49.TabIndex = 12
        '
        'TextBox27
        '
        Me.TextBox27.Location = New System.Drawing.Point(344, 83)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(100, 20)
        Me.TextBox27.TabIndex = 13
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(450, 83)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(110, 17)
        Me.Label47.TabIndex = 14
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(6, 109)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(110, 17)
        Me.Label46.TabIndex = 15
        '
        'RadioButton11
        '
        Me.RadioButton11.Location = New System.Drawing.Point(122, 109)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(110, 17)
        Me.RadioButton11.TabIndex = 16
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Button18)
        Me.GroupBox14.Controls.Add(Me.Button19)
        Me.GroupBox14.Controls.Add(Me.Button20)
        Me.GroupBox14.Controls.Add(Me.Button22)
        Me.GroupBox14.Controls.Add(Me.Button21)
        Me.GroupBox14.Controls.Add(Me.Button23)
        Me.GroupBox14.Controls.Add(Me.Button24)
        Me.GroupBox14.Controls.Add(Me.Button25)
        Me.GroupBox14.Controls.Add(Me.Label52)
        Me.GroupBox14.Controls.Add(Me.Label53)
        Me.GroupBox14.Controls.Add(Me.TextBox29)
        Me.GroupBox14.Location = New System.Drawing.Point(630, 734)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(526, 103)
        Me.GroupBox14.TabIndex = 8
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(6, 19)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(90, 23)
        Me.Button18.TabIndex = 0
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(102, 19)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(90, 23)
        Me.Button19.TabIndex = 1
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(198, 19)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(90, 23)
        Me.Button20.TabIndex = 2
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(294, 19)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(90, 23)
        Me.Button22.TabIndex = 3
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(390, 19)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(90, 23)
        Me.Button21.TabIndex = 4
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(6, 48)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(90, 23)
        Me.Button23.TabIndex = 5
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(102, 48)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(90, 23)
        Me.Button24.TabIndex = 6
        Me.Button24.UseVisualStyleBackColor = True
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(198, 48)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(90, 23)
        Me.Button25.TabIndex = 7
        Me.Button25.UseVisualStyleBackColor = True
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(294, 48)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(110, 17)
        Me.Label52.TabIndex = 8
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(410, 48)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(110, 17)
        Me.Label53.TabIndex = 9
        '
        'TextBox29
        '
        Me.TextBox29.Location = New System.Drawing.Point(6, 77)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(100, 20)
        Me.TextBox29.TabIndex = 10
        '
        'TabLastgangimport
        '
        Me.TabWirtschaftsdaten.Controls.Add(Me.GroupBox16)
        Me.TabBHKWAuswahl.Controls.Add(Me.GroupBox17)
        Me.TabBHKWAuswahl.Controls.Add(Me.GroupBox19)
        Me.TabBHKWAuswahl.Controls.Add(Me.GroupBox18)
        Me.TabBHKWAuswahl.Controls.Add(Me.GroupBox23)
        Me.TabBHKWAuswahl.Controls.Add(Me.GroupBox15)
        Me.tabMeineBHKW.Controls.Add(Me.GroupBox30)
        Me.tabMeineBHKW.Controls.Add(Me.GroupBox38)
        Me.TabLastgangimport.AutoScroll = True
        Me.TabLastgangimport.Location = New System.Drawing.Point(4, 22)
        Me.TabLastgangimport.Name = "TabLastgangimport"
        Me.TabLastgangimport.Padding = New System.Windows.Forms.Padding(3)
        Me.TabLastgangimport.Size = New System.Drawing.Size(1256, 689)
        Me.TabLastgangimport.TabIndex = 1
        Me.TabLastgangimport.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.DateTimePicker2)
        Me.GroupBox16.Controls.Add(Me.Label56)
        Me.GroupBox16.Controls.Add(Me.Label54)
        Me.GroupBox16.Controls.Add(Me.Label55)
        Me.GroupBox16.Controls.Add(Me.Label58)
        Me.GroupBox16.Controls.Add(Me.TextBox30)
        Me.GroupBox16.Controls.Add(Me.ComboBox9)
        Me.GroupBox16.Controls.Add(Me.CheckBox6)
        Me.GroupBox16.Controls.Add(Me.Label57)
        Me.GroupBox16.Controls.Add(Me.Label59)
        Me.GroupBox16.Controls.Add(Me.TextBox31)
        Me.GroupBox16.Controls.Add(Me.Panel3)
        Me.GroupBox16.Location = New System.Drawing.Point(630, 6)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(490, 118)
        Me.GroupBox16.TabIndex = 0
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Location = New System.Drawing.Point(6, 19)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(130, 20)
        Me.DateTimePicker2.TabIndex = 0
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(142, 19)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(110, 17)
        Me.Label56.TabIndex = 1
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(258, 19)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(110, 17)
        Me.Label54.TabIndex = 2
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(374, 19)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(110, 17)
        Me.Label55.TabIndex = 3
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(6, 45)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(110, 17)
        Me.Label58.TabIndex = 4
        '
        'TextBox30
        '
        Me.TextBox30.Location = New System.Drawing.Point(122, 45)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(100, 20)
        Me.TextBox30.TabIndex = 5
        '
        'ComboBox9
        '
        Me.ComboBox9.Location = New System.Drawing.Point(228, 45)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox9.TabIndex = 6
        '
        'CheckBox6
        '
        Me.CheckBox6.Location = New System.Drawing.Point(355, 45)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox6.TabIndex = 7
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(6, 72)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(110, 17)
        Me.Label57.TabIndex = 8
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(122, 72)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(110, 17)
        Me.Label59.TabIndex = 9
        '
        'TextBox31
        '
        Me.TextBox31.Location = New System.Drawing.Point(238, 72)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(100, 20)
        Me.TextBox31.TabIndex = 10
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label63)
        Me.Panel3.Location = New System.Drawing.Point(344, 72)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(120, 40)
        Me.Panel3.TabIndex = 11
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(3, 3)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(110, 17)
        Me.Label63.TabIndex = 0
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.Label65)
        Me.GroupBox17.Controls.Add(Me.TextBox33)
        Me.GroupBox17.Controls.Add(Me.Label64)
        Me.GroupBox17.Controls.Add(Me.PictureBox13)
        Me.GroupBox17.Controls.Add(Me.PictureBox15)
        Me.GroupBox17.Location = New System.Drawing.Point(630, 519)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(420, 57)
        Me.GroupBox17.TabIndex = 1
        '
        'Label65
        '
        Me.Label65.Location = New System.Drawing.Point(6, 19)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(110, 17)
        Me.Label65.TabIndex = 0
        '
        'TextBox33
        '
        Me.TextBox33.Location = New System.Drawing.Point(122, 19)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(100, 20)
        Me.TextBox33.TabIndex = 1
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(228, 19)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(110, 17)
        Me.Label64.TabIndex = 2
        '
        'PictureBox13
        '
        Me.PictureBox13.Location = New System.Drawing.Point(344, 19)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox13.TabIndex = 3
        Me.PictureBox13.TabStop = False
        '
        'PictureBox15
        '
        Me.PictureBox15.Location = New System.Drawing.Point(382, 19)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox15.TabIndex = 4
        Me.PictureBox15.TabStop = False
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.ListView10)
        Me.GroupBox19.Location = New System.Drawing.Point(6, 338)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(272, 145)
        Me.GroupBox19.TabIndex = 2
        '
        'ListView10
        '
        Me.ListView10.FullRowSelect = True
        Me.ListView10.HideSelection = False
        Me.ListView10.Location = New System.Drawing.Point(6, 19)
        Me.ListView10.Name = "ListView10"
        Me.ListView10.Size = New System.Drawing.Size(260, 120)
        Me.ListView10.TabIndex = 0
        Me.ListView10.UseCompatibleStateImageBehavior = False
        Me.ListView10.View = System.Windows.Forms.View.Details
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.ListView9)
        Me.GroupBox18.Controls.Add(Me.Button43)
        Me.GroupBox18.Controls.Add(Me.Button44)
        Me.GroupBox18.Controls.Add(Me.Button45)
        Me.GroupBox18.Location = New System.Drawing.Point(630, 6)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(560, 145)
        Me.GroupBox18.TabIndex = 3
        '
        'ListView9
        '
        Me.ListView9.FullRowSelect = True
        Me.ListView9.HideSelection = False
        Me.ListView9.Location = New System.Drawing.Point(6, 19)
        Me.ListView9.Name = "ListView9"
        Me.ListView9.Size = New System.Drawing.Size(260, 120)
        Me.ListView9.TabIndex = 0
        Me.ListView9.UseCompatibleStateImageBehavior = False
        Me.ListView9.View = System.Windows.Forms.View.Details
        '
        'Button43
        '
        Me.Button43.Location = New System.Drawing.Point(272, 19)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(90, 23)
        Me.Button43.TabIndex = 1
        Me.Button43.UseVisualStyleBackColor = True
        '
        'Button44
        '
        Me.Button44.Location = New System.Drawing.Point(368, 19)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(90, 23)
        Me.Button44.TabIndex = 2
        Me.Button44.UseVisualStyleBackColor = True
        '
        'Button45
        '
        Me.Button45.Location = New System.Drawing.Point(464, 19)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(90, 23)
        Me.Button45.TabIndex = 3
        Me.Button45.UseVisualStyleBackColor = True
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.Button42)
        Me.GroupBox23.Controls.Add(Me.ListView12)
        Me.GroupBox23.Controls.Add(Me.CheckBox10)
        Me.GroupBox23.Controls.Add(Me.Label50)
        Me.GroupBox23.Controls.Add(Me.TextBox28)
        Me.GroupBox23.Location = New System.Drawing.Point(6, 489)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(484, 171)
        Me.GroupBox23.TabIndex = 4
        '
        'Button42
        '
        Me.Button42.Location = New System.Drawing.Point(6, 19)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(90, 23)
        Me.Button42.TabIndex = 0
        Me.Button42.UseVisualStyleBackColor = True
        '
        'ListView12
        '
        Me.ListView12.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2})
        Me.ListView12.FullRowSelect = True
        Me.ListView12.HideSelection = False
        Me.ListView12.Location = New System.Drawing.Point(102, 19)
        Me.ListView12.Name = "ListView12"
        Me.ListView12.Size = New System.Drawing.Size(260, 120)
        Me.ListView12.TabIndex = 1
        Me.ListView12.UseCompatibleStateImageBehavior = False
        Me.ListView12.View = System.Windows.Forms.View.Details
        '
        'CheckBox10
        '
        Me.CheckBox10.Location = New System.Drawing.Point(368, 19)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox10.TabIndex = 2
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(6, 145)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(110, 17)
        Me.Label50.TabIndex = 3
        '
        'TextBox28
        '
        Me.TextBox28.Location = New System.Drawing.Point(122, 145)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(100, 20)
        Me.TextBox28.TabIndex = 4
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.RadioButton1)
        Me.GroupBox15.Controls.Add(Me.RadioButton15)
        Me.GroupBox15.Controls.Add(Me.RadioButton14)
        Me.GroupBox15.Controls.Add(Me.Button46)
        Me.GroupBox15.Controls.Add(Me.CheckBox9)
        Me.GroupBox15.Controls.Add(Me.Label29)
        Me.GroupBox15.Controls.Add(Me.ComboBox10)
        Me.GroupBox15.Controls.Add(Me.CheckBox16)
        Me.GroupBox15.Controls.Add(Me.Button47)
        Me.GroupBox15.Controls.Add(Me.CheckBox19)
        Me.GroupBox15.Controls.Add(Me.CheckBox20)
        Me.GroupBox15.Controls.Add(Me.Label30)
        Me.GroupBox15.Controls.Add(Me.Label42)
        Me.GroupBox15.Controls.Add(Me.TextBox12)
        Me.GroupBox15.Controls.Add(Me.RadioButton3)
        Me.GroupBox15.Controls.Add(Me.RadioButton2)
        Me.GroupBox15.Controls.Add(Me.Label60)
        Me.GroupBox15.Controls.Add(Me.Button48)
        Me.GroupBox15.Controls.Add(Me.Panel2)
        Me.GroupBox15.Controls.Add(Me.Panel4)
        Me.GroupBox15.Location = New System.Drawing.Point(630, 157)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(566, 356)
        Me.GroupBox15.TabIndex = 5
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(6, 19)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(110, 17)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton15
        '
        Me.RadioButton15.Location = New System.Drawing.Point(122, 19)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(110, 17)
        Me.RadioButton15.TabIndex = 1
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        Me.RadioButton14.Location = New System.Drawing.Point(238, 19)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(110, 17)
        Me.RadioButton14.TabIndex = 2
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'Button46
        '
        Me.Button46.Location = New System.Drawing.Point(354, 19)
        Me.Button46.Name = "Button46"
        Me.Button46.Size = New System.Drawing.Size(90, 23)
        Me.Button46.TabIndex = 3
        Me.Button46.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.Location = New System.Drawing.Point(450, 19)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox9.TabIndex = 4
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(6, 48)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(110, 17)
        Me.Label29.TabIndex = 5
        '
        'ComboBox10
        '
        Me.ComboBox10.Location = New System.Drawing.Point(122, 48)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox10.TabIndex = 6
        '
        'CheckBox16
        '
        Me.CheckBox16.Location = New System.Drawing.Point(249, 48)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox16.TabIndex = 7
        Me.CheckBox16.UseVisualStyleBackColor = True
        '
        'Button47
        '
        Me.Button47.Location = New System.Drawing.Point(365, 48)
        Me.Button47.Name = "Button47"
        Me.Button47.Size = New System.Drawing.Size(90, 23)
        Me.Button47.TabIndex = 8
        Me.Button47.UseVisualStyleBackColor = True
        '
        'CheckBox19
        '
        Me.CheckBox19.Location = New System.Drawing.Point(6, 77)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox19.TabIndex = 9
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'CheckBox20
        '
        Me.CheckBox20.Location = New System.Drawing.Point(122, 77)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox20.TabIndex = 10
        Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(238, 77)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(110, 17)
        Me.Label30.TabIndex = 11
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(354, 77)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(110, 17)
        Me.Label42.TabIndex = 12
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(6, 100)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(100, 20)
        Me.TextBox12.TabIndex = 13
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(112, 100)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(110, 17)
        Me.RadioButton3.TabIndex = 14
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(228, 100)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(110, 17)
        Me.RadioButton2.TabIndex = 15
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(344, 100)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(110, 17)
        Me.Label60.TabIndex = 16
        '
        'Button48
        '
        Me.Button48.Location = New System.Drawing.Point(460, 100)
        Me.Button48.Name = "Button48"
        Me.Button48.Size = New System.Drawing.Size(90, 23)
        Me.Button48.TabIndex = 17
        Me.Button48.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Location = New System.Drawing.Point(6, 129)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(120, 40)
        Me.Panel2.TabIndex = 18
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.RadioButton4)
        Me.Panel4.Controls.Add(Me.RadioButton6)
        Me.Panel4.Controls.Add(Me.RadioButton5)
        Me.Panel4.Controls.Add(Me.Listview8)
        Me.Panel4.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel4.Controls.Add(Me.CheckBox27)
        Me.Panel4.Location = New System.Drawing.Point(6, 175)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(475, 175)
        Me.Panel4.TabIndex = 19
        '
        'RadioButton4
        '
        Me.RadioButton4.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(110, 17)
        Me.RadioButton4.TabIndex = 0
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.Location = New System.Drawing.Point(119, 3)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(110, 17)
        Me.RadioButton6.TabIndex = 1
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.Location = New System.Drawing.Point(235, 3)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(110, 17)
        Me.RadioButton5.TabIndex = 2
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'Listview8
        '
        Me.Listview8.FullRowSelect = True
        Me.Listview8.HideSelection = False
        Me.Listview8.Location = New System.Drawing.Point(3, 26)
        Me.Listview8.Name = "Listview8"
        Me.Listview8.Size = New System.Drawing.Size(260, 120)
        Me.Listview8.TabIndex = 3
        Me.Listview8.UseCompatibleStateImageBehavior = False
        Me.Listview8.View = System.Windows.Forms.View.Details
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(269, 26)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(200, 30)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'CheckBox27
        '
        Me.CheckBox27.Location = New System.Drawing.Point(3, 152)
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox27.TabIndex = 5
        Me.CheckBox27.UseVisualStyleBackColor = True
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.Button74)
        Me.GroupBox30.Controls.Add(Me.Button75)
        Me.GroupBox30.Location = New System.Drawing.Point(630, 491)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(198, 48)
        Me.GroupBox30.TabIndex = 6
        '
        'Button74
        '
        Me.Button74.Location = New System.Drawing.Point(6, 19)
        Me.Button74.Name = "Button74"
        Me.Button74.Size = New System.Drawing.Size(90, 23)
        Me.Button74.TabIndex = 0
        Me.Button74.UseVisualStyleBackColor = True
        '
        'Button75
        '
        Me.Button75.Location = New System.Drawing.Point(102, 19)
        Me.Button75.Name = "Button75"
        Me.Button75.Size = New System.Drawing.Size(90, 23)
        Me.Button75.TabIndex = 1
        Me.Button75.UseVisualStyleBackColor = True
        '
        'GroupBox38
        '
        Me.GroupBox38.Controls.Add(Me.DataGridView5)
        Me.GroupBox38.Controls.Add(Me.Panel13)
        Me.GroupBox38.Controls.Add(Me.Panel15)
        Me.GroupBox38.Location = New System.Drawing.Point(6, 463)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Size = New System.Drawing.Size(552, 414)
        Me.GroupBox38.TabIndex = 7
        '
        'DataGridView5
        '
        Me.DataGridView5.AllowUserToAddRows = False
        Me.DataGridView5.AllowUserToDeleteRows = False
        Me.DataGridView5.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView5.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn22, Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn26, Me.DataGridViewTextBoxColumn29, Me.DataGridViewTextBoxColumn30, Me.DataGridViewTextBoxColumn27, Me.DataGridViewTextBoxColumn28, Me.DataGridViewTextBoxColumn31, Me.DataGridViewCheckBoxColumn6, Me.DataGridViewCheckBoxColumn7, Me.DataGridViewTextBoxColumn24})
        Me.DataGridView5.Location = New System.Drawing.Point(6, 19)
        Me.DataGridView5.MultiSelect = False
        Me.DataGridView5.Name = "DataGridView5"
        Me.DataGridView5.RowHeadersVisible = False
        Me.DataGridView5.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView5.Size = New System.Drawing.Size(540, 160)
        Me.DataGridView5.TabIndex = 0
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        '
        'DataGridViewCheckBoxColumn6
        '
        Me.DataGridViewCheckBoxColumn6.Name = "DataGridViewCheckBoxColumn6"
        '
        'DataGridViewCheckBoxColumn7
        '
        Me.DataGridViewCheckBoxColumn7.Name = "DataGridViewCheckBoxColumn7"
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.Button68)
        Me.Panel13.Controls.Add(Me.Button69)
        Me.Panel13.Controls.Add(Me.Button70)
        Me.Panel13.Controls.Add(Me.Button71)
        Me.Panel13.Controls.Add(Me.Button76)
        Me.Panel13.Controls.Add(Me.Button78)
        Me.Panel13.Controls.Add(Me.Button77)
        Me.Panel13.Location = New System.Drawing.Point(6, 185)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(483, 61)
        Me.Panel13.TabIndex = 1
        '
        'Button68
        '
        Me.Button68.Location = New System.Drawing.Point(3, 3)
        Me.Button68.Name = "Button68"
        Me.Button68.Size = New System.Drawing.Size(90, 23)
        Me.Button68.TabIndex = 0
        Me.Button68.UseVisualStyleBackColor = True
        '
        'Button69
        '
        Me.Button69.Location = New System.Drawing.Point(99, 3)
        Me.Button69.Name = "Button69"
        Me.Button69.Size = New System.Drawing.Size(90, 23)
        Me.Button69.TabIndex = 1
        Me.Button69.UseVisualStyleBackColor = True
        '
        'Button70
        '
        Me.Button70.Location = New System.Drawing.Point(195, 3)
        Me.Button70.Name = "Button70"
        Me.Button70.Size = New System.Drawing.Size(90, 23)
        Me.Button70.TabIndex = 2
        Me.Button70.UseVisualStyleBackColor = True
        '
        'Button71
        '
        Me.Button71.Location = New System.Drawing.Point(291, 3)
        Me.Button71.Name = "Button71"
        Me.Button71.Size = New System.Drawing.Size(90, 23)
        Me.Button71.TabIndex = 3
        Me.Button71.UseVisualStyleBackColor = True
        '
        'Button76
        '
        Me.Button76.Location = New System.Drawing.Point(387, 3)
        Me.Button76.Name = "Button76"
        Me.Button76.Size = New System.Drawing.Size(90, 23)
        Me.Button76.TabIndex = 4
        Me.Button76.UseVisualStyleBackColor = True
        '
        'Button78
        '
        Me.Button78.Location = New System.Drawing.Point(3, 32)
        Me.Button78.Name = "Button78"
        Me.Button78.Size = New System.Drawing.Size(90, 23)
        Me.Button78.TabIndex = 5
        Me.Button78.UseVisualStyleBackColor = True
        '
        'Button77
        '
        Me.Button77.Location = New System.Drawing.Point(99, 32)
        Me.Button77.Name = "Button77"
        Me.Button77.Size = New System.Drawing.Size(90, 23)
        Me.Button77.TabIndex = 6
        Me.Button77.UseVisualStyleBackColor = True
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.Label86)
        Me.Panel15.Controls.Add(Me.ComboBox17)
        Me.Panel15.Controls.Add(Me.checkBox4)
        Me.Panel15.Controls.Add(Me.listView5)
        Me.Panel15.Controls.Add(Me.listView6)
        Me.Panel15.Location = New System.Drawing.Point(6, 252)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(535, 156)
        Me.Panel15.TabIndex = 2
        '
        'Label86
        '
        Me.Label86.Location = New System.Drawing.Point(3, 3)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(110, 17)
        Me.Label86.TabIndex = 0
        '
        'ComboBox17
        '
        Me.ComboBox17.Location = New System.Drawing.Point(119, 3)
        Me.ComboBox17.Name = "ComboBox17"
        Me.ComboBox17.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox17.TabIndex = 1
        '
        'checkBox4
        '
        Me.checkBox4.Location = New System.Drawing.Point(246, 3)
        Me.checkBox4.Name = "checkBox4"
        Me.checkBox4.Size = New System.Drawing.Size(110, 17)
        Me.checkBox4.TabIndex = 2
        Me.checkBox4.UseVisualStyleBackColor = True
        '
        'listView5
        '
        Me.listView5.FullRowSelect = True
        Me.listView5.HideSelection = False
        Me.listView5.Location = New System.Drawing.Point(3, 30)
        Me.listView5.Name = "listView5"
        Me.listView5.Size = New System.Drawing.Size(260, 120)
        Me.listView5.TabIndex = 3
        Me.listView5.UseCompatibleStateImageBehavior = False
        Me.listView5.View = System.Windows.Forms.View.Details
        '
        'listView6
        '
        Me.listView6.FullRowSelect = True
        Me.listView6.HideSelection = False
        Me.listView6.Location = New System.Drawing.Point(269, 30)
        Me.listView6.Name = "listView6"
        Me.listView6.Size = New System.Drawing.Size(260, 120)
        Me.listView6.TabIndex = 4
        Me.listView6.UseCompatibleStateImageBehavior = False
        Me.listView6.View = System.Windows.Forms.View.Details
        '
        'TabWirtschaftsdaten
        '
        Me.TabBHKWAuswahl.Controls.Add(Me.groupBox9)
        Me.TabWillkommen.Controls.Add(Me.groupBox12)
        Me.TabWillkommen.Controls.Add(Me.groupBox13)
        Me.TabBHKWAuswahl.Controls.Add(Me.groupBox11)
        Me.TabBHKWAuswahl.Controls.Add(Me.groupBox20)
        Me.TabBHKWAuswahl.Controls.Add(Me.groupBox21)
        Me.TabBHKWAuswahl.Controls.Add(Me.groupBox25)
        Me.TabBHKWAuswahl.Controls.Add(Me.groupBox22)
        Me.TabWirtschaftsdaten.AutoScroll = True
        Me.TabWirtschaftsdaten.Location = New System.Drawing.Point(4, 22)
        Me.TabWirtschaftsdaten.Name = "TabWirtschaftsdaten"
        Me.TabWirtschaftsdaten.Padding = New System.Windows.Forms.Padding(3)
        Me.TabWirtschaftsdaten.Size = New System.Drawing.Size(1256, 689)
        Me.TabWirtschaftsdaten.TabIndex = 2
        Me.TabWirtschaftsdaten.UseVisualStyleBackColor = True
        '
        'groupBox9
        '
        Me.groupBox9.Controls.Add(Me.button10)
        Me.groupBox9.Controls.Add(Me.listView2)
        Me.groupBox9.Controls.Add(Me.label23)
        Me.groupBox9.Controls.Add(Me.textBox10)
        Me.groupBox9.Controls.Add(Me.label24)
        Me.groupBox9.Controls.Add(Me.label22)
        Me.groupBox9.Controls.Add(Me.textBox9)
        Me.groupBox9.Controls.Add(Me.label18)
        Me.groupBox9.Controls.Add(Me.pictureBox14)
        Me.groupBox9.Controls.Add(Me.listView7)
        Me.groupBox9.Controls.Add(Me.button13)
        Me.groupBox9.Controls.Add(Me.button14)
        Me.groupBox9.Controls.Add(Me.button15)
        Me.groupBox9.Controls.Add(Me.ListViewHersteller)
        Me.groupBox9.Location = New System.Drawing.Point(6, 6)
        Me.groupBox9.Name = "groupBox9"
        Me.groupBox9.Size = New System.Drawing.Size(566, 326)
        Me.groupBox9.TabIndex = 0
        '
        'button10
        '
        Me.button10.Location = New System.Drawing.Point(6, 19)
        Me.button10.Name = "button10"
        Me.button10.Size = New System.Drawing.Size(90, 23)
        Me.button10.TabIndex = 0
        Me.button10.UseVisualStyleBackColor = True
        '
        'listView2
        '
        Me.listView2.FullRowSelect = True
        Me.listView2.HideSelection = False
        Me.listView2.Location = New System.Drawing.Point(102, 19)
        Me.listView2.Name = "listView2"
        Me.listView2.Size = New System.Drawing.Size(260, 120)
        Me.listView2.TabIndex = 1
        Me.listView2.UseCompatibleStateImageBehavior = False
        Me.listView2.View = System.Windows.Forms.View.Details
        '
        'ListViewHersteller
        '
        Me.ListViewHersteller.FullRowSelect = True
        Me.ListViewHersteller.HideSelection = False
        Me.ListViewHersteller.Location = New System.Drawing.Point(310, 200)
        Me.ListViewHersteller.Name = "ListViewHersteller"
        Me.ListViewHersteller.Size = New System.Drawing.Size(250, 120)
        Me.ListViewHersteller.TabIndex = 13
        Me.ListViewHersteller.UseCompatibleStateImageBehavior = False
        Me.ListViewHersteller.View = System.Windows.Forms.View.Details
        '
        'label23
        '
        Me.label23.Location = New System.Drawing.Point(368, 19)
        Me.label23.Name = "label23"
        Me.label23.Size = New System.Drawing.Size(110, 17)
        Me.label23.TabIndex = 2
        '
        'textBox10
        '
        Me.textBox10.Location = New System.Drawing.Point(6, 145)
        Me.textBox10.Name = "textBox10"
        Me.textBox10.Size = New System.Drawing.Size(100, 20)
        Me.textBox10.TabIndex = 3
        '
        'label24
        '
        Me.label24.Location = New System.Drawing.Point(112, 145)
        Me.label24.Name = "label24"
        Me.label24.Size = New System.Drawing.Size(110, 17)
        Me.label24.TabIndex = 4
        '
        'label22
        '
        Me.label22.Location = New System.Drawing.Point(228, 145)
        Me.label22.Name = "label22"
        Me.label22.Size = New System.Drawing.Size(110, 17)
        Me.label22.TabIndex = 5
        '
        'textBox9
        '
        Me.textBox9.Location = New System.Drawing.Point(344, 145)
        Me.textBox9.Name = "textBox9"
        Me.textBox9.Size = New System.Drawing.Size(100, 20)
        Me.textBox9.TabIndex = 6
        '
        'label18
        '
        Me.label18.Location = New System.Drawing.Point(450, 145)
        Me.label18.Name = "label18"
        Me.label18.Size = New System.Drawing.Size(110, 17)
        Me.label18.TabIndex = 7
        '
        'pictureBox14
        '
        Me.pictureBox14.Location = New System.Drawing.Point(6, 171)
        Me.pictureBox14.Name = "pictureBox14"
        Me.pictureBox14.Size = New System.Drawing.Size(32, 32)
        Me.pictureBox14.TabIndex = 8
        Me.pictureBox14.TabStop = False
        '
        'listView7
        '
        Me.listView7.FullRowSelect = True
        Me.listView7.HideSelection = False
        Me.listView7.Location = New System.Drawing.Point(44, 171)
        Me.listView7.Name = "listView7"
        Me.listView7.Size = New System.Drawing.Size(260, 120)
        Me.listView7.TabIndex = 9
        Me.listView7.UseCompatibleStateImageBehavior = False
        Me.listView7.View = System.Windows.Forms.View.Details
        '
        'button13
        '
        Me.button13.Location = New System.Drawing.Point(310, 171)
        Me.button13.Name = "button13"
        Me.button13.Size = New System.Drawing.Size(90, 23)
        Me.button13.TabIndex = 10
        Me.button13.UseVisualStyleBackColor = True
        '
        'button14
        '
        Me.button14.Location = New System.Drawing.Point(406, 171)
        Me.button14.Name = "button14"
        Me.button14.Size = New System.Drawing.Size(90, 23)
        Me.button14.TabIndex = 11
        Me.button14.UseVisualStyleBackColor = True
        '
        'button15
        '
        Me.button15.Location = New System.Drawing.Point(6, 297)
        Me.button15.Name = "button15"
        Me.button15.Size = New System.Drawing.Size(90, 23)
        Me.button15.TabIndex = 12
        Me.button15.UseVisualStyleBackColor = True
        '
        'groupBox12
        '
        Me.groupBox12.Controls.Add(Me.label51)
        Me.groupBox12.Controls.Add(Me.label41)
        Me.groupBox12.Controls.Add(Me.label33)
        Me.groupBox12.Controls.Add(Me.label34)
        Me.groupBox12.Controls.Add(Me.label35)
        Me.groupBox12.Controls.Add(Me.label36)
        Me.groupBox12.Controls.Add(Me.label37)
        Me.groupBox12.Controls.Add(Me.label38)
        Me.groupBox12.Controls.Add(Me.textBox15)
        Me.groupBox12.Controls.Add(Me.textBox16)
        Me.groupBox12.Controls.Add(Me.textBox19)
        Me.groupBox12.Controls.Add(Me.textBox20)
        Me.groupBox12.Controls.Add(Me.button16)
        Me.groupBox12.Controls.Add(Me.label39)
        Me.groupBox12.Controls.Add(Me.button17)
        Me.groupBox12.Controls.Add(Me.label40)
        Me.groupBox12.Controls.Add(Me.comboBox7)
        Me.groupBox12.Controls.Add(Me.textBox22)
        Me.groupBox12.Location = New System.Drawing.Point(630, 6)
        Me.groupBox12.Name = "groupBox12"
        Me.groupBox12.Size = New System.Drawing.Size(526, 149)
        Me.groupBox12.TabIndex = 1
        '
        'label51
        '
        Me.label51.Location = New System.Drawing.Point(6, 19)
        Me.label51.Name = "label51"
        Me.label51.Size = New System.Drawing.Size(110, 17)
        Me.label51.TabIndex = 0
        '
        'label41
        '
        Me.label41.Location = New System.Drawing.Point(122, 19)
        Me.label41.Name = "label41"
        Me.label41.Size = New System.Drawing.Size(110, 17)
        Me.label41.TabIndex = 1
        '
        'label33
        '
        Me.label33.Location = New System.Drawing.Point(238, 19)
        Me.label33.Name = "label33"
        Me.label33.Size = New System.Drawing.Size(110, 17)
        Me.label33.TabIndex = 2
        '
        'label34
        '
        Me.label34.Location = New System.Drawing.Point(354, 19)
        Me.label34.Name = "label34"
        Me.label34.Size = New System.Drawing.Size(110, 17)
        Me.label34.TabIndex = 3
        '
        'label35
        '
        Me.label35.Location = New System.Drawing.Point(6, 42)
        Me.label35.Name = "label35"
        Me.label35.Size = New System.Drawing.Size(110, 17)
        Me.label35.TabIndex = 4
        '
        'label36
        '
        Me.label36.Location = New System.Drawing.Point(122, 42)
        Me.label36.Name = "label36"
        Me.label36.Size = New System.Drawing.Size(110, 17)
        Me.label36.TabIndex = 5
        '
        'label37
        '
        Me.label37.Location = New System.Drawing.Point(238, 42)
        Me.label37.Name = "label37"
        Me.label37.Size = New System.Drawing.Size(110, 17)
        Me.label37.TabIndex = 6
        '
        'label38
        '
        Me.label38.Location = New System.Drawing.Point(354, 42)
        Me.label38.Name = "label38"
        Me.label38.Size = New System.Drawing.Size(110, 17)
        Me.label38.TabIndex = 7
        '
        'textBox15
        '
        Me.textBox15.Location = New System.Drawing.Point(6, 65)
        Me.textBox15.Name = "textBox15"
        Me.textBox15.Size = New System.Drawing.Size(100, 20)
        Me.textBox15.TabIndex = 8
        '
        'textBox16
        '
        Me.textBox16.Location = New System.Drawing.Point(112, 65)
        Me.textBox16.Name = "textBox16"
        Me.textBox16.Size = New System.Drawing.Size(100, 20)
        Me.textBox16.TabIndex = 9
        '
        'textBox19
        '
        Me.textBox19.Location = New System.Drawing.Point(218, 65)
        Me.textBox19.Name = "textBox19"
        Me.textBox19.Size = New System.Drawing.Size(100, 20)
        Me.textBox19.TabIndex = 10
        '
        'textBox20
        '
        Me.textBox20.Location = New System.Drawing.Point(324, 65)
        Me.textBox20.Name = "textBox20"
        Me.textBox20.Size = New System.Drawing.Size(100, 20)
        Me.textBox20.TabIndex = 11
        '
        'button16
        '
        Me.button16.Location = New System.Drawing.Point(430, 65)
        Me.button16.Name = "button16"
        Me.button16.Size = New System.Drawing.Size(90, 23)
        Me.button16.TabIndex = 12
        Me.button16.UseVisualStyleBackColor = True
        '
        'label39
        '
        Me.label39.Location = New System.Drawing.Point(6, 94)
        Me.label39.Name = "label39"
        Me.label39.Size = New System.Drawing.Size(110, 17)
        Me.label39.TabIndex = 13
        '
        'button17
        '
        Me.button17.Location = New System.Drawing.Point(122, 94)
        Me.button17.Name = "button17"
        Me.button17.Size = New System.Drawing.Size(90, 23)
        Me.button17.TabIndex = 14
        Me.button17.UseVisualStyleBackColor = True
        '
        'label40
        '
        Me.label40.Location = New System.Drawing.Point(218, 94)
        Me.label40.Name = "label40"
        Me.label40.Size = New System.Drawing.Size(110, 17)
        Me.label40.TabIndex = 15
        '
        'comboBox7
        '
        Me.comboBox7.Location = New System.Drawing.Point(334, 94)
        Me.comboBox7.Name = "comboBox7"
        Me.comboBox7.Size = New System.Drawing.Size(121, 21)
        Me.comboBox7.TabIndex = 16
        '
        'textBox22
        '
        Me.textBox22.Location = New System.Drawing.Point(6, 123)
        Me.textBox22.Name = "textBox22"
        Me.textBox22.Size = New System.Drawing.Size(100, 20)
        Me.textBox22.TabIndex = 17
        '
        'groupBox13
        '
        Me.groupBox13.Controls.Add(Me.label44)
        Me.groupBox13.Controls.Add(Me.textBox25)
        Me.groupBox13.Controls.Add(Me.radioButton10)
        Me.groupBox13.Controls.Add(Me.label43)
        Me.groupBox13.Controls.Add(Me.textBox24)
        Me.groupBox13.Controls.Add(Me.radioButton9)
        Me.groupBox13.Controls.Add(Me.label45)
        Me.groupBox13.Location = New System.Drawing.Point(6, 89)
        Me.groupBox13.Name = "groupBox13"
        Me.groupBox13.Size = New System.Drawing.Size(566, 68)
        Me.groupBox13.TabIndex = 2
        '
        'label44
        '
        Me.label44.Location = New System.Drawing.Point(6, 19)
        Me.label44.Name = "label44"
        Me.label44.Size = New System.Drawing.Size(110, 17)
        Me.label44.TabIndex = 0
        '
        'textBox25
        '
        Me.textBox25.Location = New System.Drawing.Point(122, 19)
        Me.textBox25.Name = "textBox25"
        Me.textBox25.Size = New System.Drawing.Size(100, 20)
        Me.textBox25.TabIndex = 1
        '
        'radioButton10
        '
        Me.radioButton10.Location = New System.Drawing.Point(228, 19)
        Me.radioButton10.Name = "radioButton10"
        Me.radioButton10.Size = New System.Drawing.Size(110, 17)
        Me.radioButton10.TabIndex = 2
        Me.radioButton10.UseVisualStyleBackColor = True
        '
        'label43
        '
        Me.label43.Location = New System.Drawing.Point(344, 19)
        Me.label43.Name = "label43"
        Me.label43.Size = New System.Drawing.Size(110, 17)
        Me.label43.TabIndex = 3
        '
        'textBox24
        '
        Me.textBox24.Location = New System.Drawing.Point(460, 19)
        Me.textBox24.Name = "textBox24"
        Me.textBox24.Size = New System.Drawing.Size(100, 20)
        Me.textBox24.TabIndex = 4
        '
        'radioButton9
        '
        Me.radioButton9.Location = New System.Drawing.Point(6, 45)
        Me.radioButton9.Name = "radioButton9"
        Me.radioButton9.Size = New System.Drawing.Size(110, 17)
        Me.radioButton9.TabIndex = 5
        Me.radioButton9.UseVisualStyleBackColor = True
        '
        'label45
        '
        Me.label45.Location = New System.Drawing.Point(122, 45)
        Me.label45.Name = "label45"
        Me.label45.Size = New System.Drawing.Size(110, 17)
        Me.label45.TabIndex = 6
        '
        'groupBox11
        '
        Me.groupBox11.Controls.Add(Me.button29)
        Me.groupBox11.Controls.Add(Me.button28)
        Me.groupBox11.Controls.Add(Me.button26)
        Me.groupBox11.Controls.Add(Me.button33)
        Me.groupBox11.Controls.Add(Me.button34)
        Me.groupBox11.Controls.Add(Me.button35)
        Me.groupBox11.Controls.Add(Me.button30)
        Me.groupBox11.Controls.Add(Me.button32)
        Me.groupBox11.Controls.Add(Me.button31)
        Me.groupBox11.Controls.Add(Me.panel1)
        Me.groupBox11.Location = New System.Drawing.Point(6, 753)
        Me.groupBox11.Name = "groupBox11"
        Me.groupBox11.Size = New System.Drawing.Size(486, 132)
        Me.groupBox11.TabIndex = 3
        '
        'button29
        '
        Me.button29.Location = New System.Drawing.Point(6, 19)
        Me.button29.Name = "button29"
        Me.button29.Size = New System.Drawing.Size(90, 23)
        Me.button29.TabIndex = 0
        Me.button29.UseVisualStyleBackColor = True
        '
        'button28
        '
        Me.button28.Location = New System.Drawing.Point(102, 19)
        Me.button28.Name = "button28"
        Me.button28.Size = New System.Drawing.Size(90, 23)
        Me.button28.TabIndex = 1
        Me.button28.UseVisualStyleBackColor = True
        '
        'button26
        '
        Me.button26.Location = New System.Drawing.Point(198, 19)
        Me.button26.Name = "button26"
        Me.button26.Size = New System.Drawing.Size(90, 23)
        Me.button26.TabIndex = 2
        Me.button26.UseVisualStyleBackColor = True
        '
        'button33
        '
        Me.button33.Location = New System.Drawing.Point(294, 19)
        Me.button33.Name = "button33"
        Me.button33.Size = New System.Drawing.Size(90, 23)
        Me.button33.TabIndex = 3
        Me.button33.UseVisualStyleBackColor = True
        '
        'button34
        '
        Me.button34.Location = New System.Drawing.Point(390, 19)
        Me.button34.Name = "button34"
        Me.button34.Size = New System.Drawing.Size(90, 23)
        Me.button34.TabIndex = 4
        Me.button34.UseVisualStyleBackColor = True
        '
        'button35
        '
        Me.button35.Location = New System.Drawing.Point(6, 48)
        Me.button35.Name = "button35"
        Me.button35.Size = New System.Drawing.Size(90, 23)
        Me.button35.TabIndex = 5
        Me.button35.UseVisualStyleBackColor = True
        '
        'button30
        '
        Me.button30.Location = New System.Drawing.Point(102, 48)
        Me.button30.Name = "button30"
        Me.button30.Size = New System.Drawing.Size(90, 23)
        Me.button30.TabIndex = 6
        Me.button30.UseVisualStyleBackColor = True
        '
        'button32
        '
        Me.button32.Location = New System.Drawing.Point(198, 48)
        Me.button32.Name = "button32"
        Me.button32.Size = New System.Drawing.Size(90, 23)
        Me.button32.TabIndex = 7
        Me.button32.UseVisualStyleBackColor = True
        '
        'button31
        '
        Me.button31.Location = New System.Drawing.Point(294, 48)
        Me.button31.Name = "button31"
        Me.button31.Size = New System.Drawing.Size(90, 23)
        Me.button31.TabIndex = 8
        Me.button31.UseVisualStyleBackColor = True
        '
        'panel1
        '
        Me.panel1.Controls.Add(Me.checkBox15)
        Me.panel1.Controls.Add(Me.checkBox14)
        Me.panel1.Controls.Add(Me.checkBox13)
        Me.panel1.Controls.Add(Me.checkBox12)
        Me.panel1.Controls.Add(Me.checkBox11)
        Me.panel1.Location = New System.Drawing.Point(6, 77)
        Me.panel1.Name = "panel1"
        Me.panel1.Size = New System.Drawing.Size(467, 49)
        Me.panel1.TabIndex = 9
        '
        'checkBox15
        '
        Me.checkBox15.Location = New System.Drawing.Point(3, 3)
        Me.checkBox15.Name = "checkBox15"
        Me.checkBox15.Size = New System.Drawing.Size(110, 17)
        Me.checkBox15.TabIndex = 0
        Me.checkBox15.UseVisualStyleBackColor = True
        '
        'checkBox14
        '
        Me.checkBox14.Location = New System.Drawing.Point(119, 3)
        Me.checkBox14.Name = "checkBox14"
        Me.checkBox14.Size = New System.Drawing.Size(110, 17)
        Me.checkBox14.TabIndex = 1
        Me.checkBox14.UseVisualStyleBackColor = True
        '
        'checkBox13
        '
        Me.checkBox13.Location = New System.Drawing.Point(235, 3)
        Me.checkBox13.Name = "checkBox13"
        Me.checkBox13.Size = New System.Drawing.Size(110, 17)
        Me.checkBox13.TabIndex = 2
        Me.checkBox13.UseVisualStyleBackColor = True
        '
        'checkBox12
        '
        Me.checkBox12.Location = New System.Drawing.Point(351, 3)
        Me.checkBox12.Name = "checkBox12"
        Me.checkBox12.Size = New System.Drawing.Size(110, 17)
        Me.checkBox12.TabIndex = 3
        Me.checkBox12.UseVisualStyleBackColor = True
        '
        'checkBox11
        '
        Me.checkBox11.Location = New System.Drawing.Point(3, 26)
        Me.checkBox11.Name = "checkBox11"
        Me.checkBox11.Size = New System.Drawing.Size(110, 17)
        Me.checkBox11.TabIndex = 4
        Me.checkBox11.UseVisualStyleBackColor = True
        '
        'groupBox20
        '
        Me.groupBox20.Controls.Add(Me.button36)
        Me.groupBox20.Controls.Add(Me.listView11)
        Me.groupBox20.Controls.Add(Me.button37)
        Me.groupBox20.Location = New System.Drawing.Point(630, 791)
        Me.groupBox20.Name = "groupBox20"
        Me.groupBox20.Size = New System.Drawing.Size(464, 145)
        Me.groupBox20.TabIndex = 4
        '
        'button36
        '
        Me.button36.Location = New System.Drawing.Point(6, 19)
        Me.button36.Name = "button36"
        Me.button36.Size = New System.Drawing.Size(90, 23)
        Me.button36.TabIndex = 0
        Me.button36.UseVisualStyleBackColor = True
        '
        'listView11
        '
        Me.listView11.FullRowSelect = True
        Me.listView11.HideSelection = False
        Me.listView11.Location = New System.Drawing.Point(102, 19)
        Me.listView11.Name = "listView11"
        Me.listView11.Size = New System.Drawing.Size(260, 120)
        Me.listView11.TabIndex = 1
        Me.listView11.UseCompatibleStateImageBehavior = False
        Me.listView11.View = System.Windows.Forms.View.Details
        '
        'button37
        '
        Me.button37.Location = New System.Drawing.Point(368, 19)
        Me.button37.Name = "button37"
        Me.button37.Size = New System.Drawing.Size(90, 23)
        Me.button37.TabIndex = 2
        Me.button37.UseVisualStyleBackColor = True
        '
        'groupBox21
        '
        Me.groupBox21.Controls.Add(Me.label27)
        Me.groupBox21.Controls.Add(Me.button38)
        Me.groupBox21.Controls.Add(Me.button39)
        Me.groupBox21.Controls.Add(Me.pictureBox16)
        Me.groupBox21.Controls.Add(Me.pictureBox17)
        Me.groupBox21.Controls.Add(Me.pictureBox18)
        Me.groupBox21.Controls.Add(Me.textBox11)
        Me.groupBox21.Controls.Add(Me.label28)
        Me.groupBox21.Controls.Add(Me.button40)
        Me.groupBox21.Controls.Add(Me.button41)
        Me.groupBox21.Controls.Add(Me.checkBox7)
        Me.groupBox21.Controls.Add(Me.pictureBox101)
        Me.groupBox21.Controls.Add(Me.pictureBox102)
        Me.groupBox21.Location = New System.Drawing.Point(6, 891)
        Me.groupBox21.Name = "groupBox21"
        Me.groupBox21.Size = New System.Drawing.Size(534, 95)
        Me.groupBox21.TabIndex = 5
        '
        'label27
        '
        Me.label27.Location = New System.Drawing.Point(6, 19)
        Me.label27.Name = "label27"
        Me.label27.Size = New System.Drawing.Size(110, 17)
        Me.label27.TabIndex = 0
        '
        'button38
        '
        Me.button38.Location = New System.Drawing.Point(122, 19)
        Me.button38.Name = "button38"
        Me.button38.Size = New System.Drawing.Size(90, 23)
        Me.button38.TabIndex = 1
        Me.button38.UseVisualStyleBackColor = True
        '
        'button39
        '
        Me.button39.Location = New System.Drawing.Point(218, 19)
        Me.button39.Name = "button39"
        Me.button39.Size = New System.Drawing.Size(90, 23)
        Me.button39.TabIndex = 2
        Me.button39.UseVisualStyleBackColor = True
        '
        'pictureBox16
        '
        Me.pictureBox16.Location = New System.Drawing.Point(314, 19)
        Me.pictureBox16.Name = "pictureBox16"
        Me.pictureBox16.Size = New System.Drawing.Size(32, 32)
        Me.pictureBox16.TabIndex = 3
        Me.pictureBox16.TabStop = False
        '
        'pictureBox17
        '
        Me.pictureBox17.Location = New System.Drawing.Point(352, 19)
        Me.pictureBox17.Name = "pictureBox17"
        Me.pictureBox17.Size = New System.Drawing.Size(32, 32)
        Me.pictureBox17.TabIndex = 4
        Me.pictureBox17.TabStop = False
        '
        'pictureBox18
        '
        Me.pictureBox18.Location = New System.Drawing.Point(390, 19)
        Me.pictureBox18.Name = "pictureBox18"
        Me.pictureBox18.Size = New System.Drawing.Size(32, 32)
        Me.pictureBox18.TabIndex = 5
        Me.pictureBox18.TabStop = False
        '
        'textBox11
        '
        Me.textBox11.Location = New System.Drawing.Point(428, 19)
        Me.textBox11.Name = "textBox11"
        Me.textBox11.Size = New System.Drawing.Size(100, 20)
        Me.textBox11.TabIndex = 6
        '
        'label28
        '
        Me.label28.Location = New System.Drawing.Point(6, 57)
        Me.label28.Name = "label28"
        Me.label28.Size = New System.Drawing.Size(110, 17)
        Me.label28.TabIndex = 7
        '
        'button40
        '
        Me.button40.Location = New System.Drawing.Point(122, 57)
        Me.button40.Name = "button40"
        Me.button40.Size = New System.Drawing.Size(90, 23)
        Me.button40.TabIndex = 8
        Me.button40.UseVisualStyleBackColor = True
        '
        'button41
        '
        Me.button41.Location = New System.Drawing.Point(218, 57)
        Me.button41.Name = "button41"
        Me.button41.Size = New System.Drawing.Size(90, 23)
        Me.button41.TabIndex = 9
        Me.button41.UseVisualStyleBackColor = True
        '
        'checkBox7
        '
        Me.checkBox7.Location = New System.Drawing.Point(314, 57)
        Me.checkBox7.Name = "checkBox7"
        Me.checkBox7.Size = New System.Drawing.Size(110, 17)
        Me.checkBox7.TabIndex = 10
        Me.checkBox7.UseVisualStyleBackColor = True
        '
        'pictureBox101
        '
        Me.pictureBox101.Location = New System.Drawing.Point(430, 57)
        Me.pictureBox101.Name = "pictureBox101"
        Me.pictureBox101.Size = New System.Drawing.Size(32, 32)
        Me.pictureBox101.TabIndex = 11
        Me.pictureBox101.TabStop = False
        '
        'pictureBox102
        '
        Me.pictureBox102.Location = New System.Drawing.Point(468, 57)
        Me.pictureBox102.Name = "pictureBox102"
        Me.pictureBox102.Size = New System.Drawing.Size(32, 32)
        Me.pictureBox102.TabIndex = 12
        Me.pictureBox102.TabStop = False
        '
        'groupBox25
        '
        Me.groupBox25.Controls.Add(Me.label32)
        Me.groupBox25.Controls.Add(Me.label31)
        Me.groupBox25.Controls.Add(Me.trackBar1)
        Me.groupBox25.Controls.Add(Me.checkBox17)
        Me.groupBox25.Controls.Add(Me.checkBox21)
        Me.groupBox25.Location = New System.Drawing.Point(630, 942)
        Me.groupBox25.Name = "groupBox25"
        Me.groupBox25.Size = New System.Drawing.Size(464, 93)
        Me.groupBox25.TabIndex = 6
        '
        'label32
        '
        Me.label32.Location = New System.Drawing.Point(6, 19)
        Me.label32.Name = "label32"
        Me.label32.Size = New System.Drawing.Size(110, 17)
        Me.label32.TabIndex = 0
        '
        'label31
        '
        Me.label31.Location = New System.Drawing.Point(122, 19)
        Me.label31.Name = "label31"
        Me.label31.Size = New System.Drawing.Size(110, 17)
        Me.label31.TabIndex = 1
        '
        'trackBar1
        '
        Me.trackBar1.Location = New System.Drawing.Point(238, 19)
        Me.trackBar1.Name = "trackBar1"
        Me.trackBar1.Size = New System.Drawing.Size(104, 45)
        Me.trackBar1.TabIndex = 2
        '
        'checkBox17
        '
        Me.checkBox17.Location = New System.Drawing.Point(348, 19)
        Me.checkBox17.Name = "checkBox17"
        Me.checkBox17.Size = New System.Drawing.Size(110, 17)
        Me.checkBox17.TabIndex = 3
        Me.checkBox17.UseVisualStyleBackColor = True
        '
        'checkBox21
        '
        Me.checkBox21.Location = New System.Drawing.Point(6, 70)
        Me.checkBox21.Name = "checkBox21"
        Me.checkBox21.Size = New System.Drawing.Size(110, 17)
        Me.checkBox21.TabIndex = 4
        Me.checkBox21.UseVisualStyleBackColor = True
        '
        'groupBox22
        '
        Me.groupBox22.Controls.Add(Me.label68)
        Me.groupBox22.Controls.Add(Me.textBox13)
        Me.groupBox22.Controls.Add(Me.radioButton12)
        Me.groupBox22.Controls.Add(Me.radioButton13)
        Me.groupBox22.Controls.Add(Me.radioButton16)
        Me.groupBox22.Controls.Add(Me.linkLabel1)
        Me.groupBox22.Controls.Add(Me.linkLabel2)
        Me.groupBox22.Controls.Add(Me.pictureBox20)
        Me.groupBox22.Controls.Add(Me.linkLabel3)
        Me.groupBox22.Controls.Add(Me.label69)
        Me.groupBox22.Controls.Add(Me.textBox14)
        Me.groupBox22.Controls.Add(Me.pictureBox21)
        Me.groupBox22.Controls.Add(Me.linkLabel4)
        Me.groupBox22.Controls.Add(Me.radioButton17)
        Me.groupBox22.Controls.Add(Me.panel6)
        Me.groupBox22.Controls.Add(Me.panel7)
        Me.groupBox22.Controls.Add(Me.panel9)
        Me.groupBox22.Location = New System.Drawing.Point(6, 992)
        Me.groupBox22.Name = "groupBox22"
        Me.groupBox22.Size = New System.Drawing.Size(545, 425)
        Me.groupBox22.TabIndex = 7
        '
        'label68
        '
        Me.label68.Location = New System.Drawing.Point(6, 19)
        Me.label68.Name = "label68"
        Me.label68.Size = New System.Drawing.Size(110, 17)
        Me.label68.TabIndex = 0
        '
        'textBox13
        '
        Me.textBox13.Location = New System.Drawing.Point(122, 19)
        Me.textBox13.Name = "textBox13"
        Me.textBox13.Size = New System.Drawing.Size(100, 20)
        Me.textBox13.TabIndex = 1
        '
        'radioButton12
        '
        Me.radioButton12.Location = New System.Drawing.Point(228, 19)
        Me.radioButton12.Name = "radioButton12"
        Me.radioButton12.Size = New System.Drawing.Size(110, 17)
        Me.radioButton12.TabIndex = 2
        Me.radioButton12.UseVisualStyleBackColor = True
        '
        'radioButton13
        '
        Me.radioButton13.Location = New System.Drawing.Point(344, 19)
        Me.radioButton13.Name = "radioButton13"
        Me.radioButton13.Size = New System.Drawing.Size(110, 17)
        Me.radioButton13.TabIndex = 3
        Me.radioButton13.UseVisualStyleBackColor = True
        '
        'radioButton16
        '
        Me.radioButton16.Location = New System.Drawing.Point(6, 45)
        Me.radioButton16.Name = "radioButton16"
        Me.radioButton16.Size = New System.Drawing.Size(110, 17)
        Me.radioButton16.TabIndex = 4
        Me.radioButton16.UseVisualStyleBackColor = True
        '
        'linkLabel1
        '
        Me.linkLabel1.Location = New System.Drawing.Point(122, 45)
        Me.linkLabel1.Name = "linkLabel1"
        Me.linkLabel1.Size = New System.Drawing.Size(110, 17)
        Me.linkLabel1.TabIndex = 5
        '
        'linkLabel2
        '
        Me.linkLabel2.Location = New System.Drawing.Point(238, 45)
        Me.linkLabel2.Name = "linkLabel2"
        Me.linkLabel2.Size = New System.Drawing.Size(110, 17)
        Me.linkLabel2.TabIndex = 6
        '
        'pictureBox20
        '
        Me.pictureBox20.Location = New System.Drawing.Point(354, 45)
        Me.pictureBox20.Name = "pictureBox20"
        Me.pictureBox20.Size = New System.Drawing.Size(32, 32)
        Me.pictureBox20.TabIndex = 7
        Me.pictureBox20.TabStop = False
        '
        'linkLabel3
        '
        Me.linkLabel3.Location = New System.Drawing.Point(392, 45)
        Me.linkLabel3.Name = "linkLabel3"
        Me.linkLabel3.Size = New System.Drawing.Size(110, 17)
        Me.linkLabel3.TabIndex = 8
        '
        'label69
        '
        Me.label69.Location = New System.Drawing.Point(6, 83)
        Me.label69.Name = "label69"
        Me.label69.Size = New System.Drawing.Size(110, 17)
        Me.label69.TabIndex = 9
        '
        'textBox14
        '
        Me.textBox14.Location = New System.Drawing.Point(122, 83)
        Me.textBox14.Name = "textBox14"
        Me.textBox14.Size = New System.Drawing.Size(100, 20)
        Me.textBox14.TabIndex = 10
        '
        'pictureBox21
        '
        Me.pictureBox21.Location = New System.Drawing.Point(228, 83)
        Me.pictureBox21.Name = "pictureBox21"
        Me.pictureBox21.Size = New System.Drawing.Size(32, 32)
        Me.pictureBox21.TabIndex = 11
        Me.pictureBox21.TabStop = False
        '
        'linkLabel4
        '
        Me.linkLabel4.Location = New System.Drawing.Point(266, 83)
        Me.linkLabel4.Name = "linkLabel4"
        Me.linkLabel4.Size = New System.Drawing.Size(110, 17)
        Me.linkLabel4.TabIndex = 12
        '
        'radioButton17
        '
        Me.radioButton17.Location = New System.Drawing.Point(382, 83)
        Me.radioButton17.Name = "radioButton17"
        Me.radioButton17.Size = New System.Drawing.Size(110, 17)
        Me.radioButton17.TabIndex = 13
        Me.radioButton17.UseVisualStyleBackColor = True
        '
        'panel6
        '
        Me.panel6.Location = New System.Drawing.Point(6, 121)
        Me.panel6.Name = "panel6"
        Me.panel6.Size = New System.Drawing.Size(120, 40)
        Me.panel6.TabIndex = 14
        '
        'panel7
        '
        Me.panel7.Controls.Add(Me.button49)
        Me.panel7.Controls.Add(Me.label71)
        Me.panel7.Controls.Add(Me.button50)
        Me.panel7.Controls.Add(Me.label74)
        Me.panel7.Controls.Add(Me.textBox32)
        Me.panel7.Controls.Add(Me.label75)
        Me.panel7.Controls.Add(Me.label73)
        Me.panel7.Controls.Add(Me.textBox23)
        Me.panel7.Controls.Add(Me.label72)
        Me.panel7.Controls.Add(Me.pictureBox22)
        Me.panel7.Controls.Add(Me.checkBox8)
        Me.panel7.Controls.Add(Me.button51)
        Me.panel7.Controls.Add(Me.checkBox22)
        Me.panel7.Location = New System.Drawing.Point(6, 167)
        Me.panel7.Name = "panel7"
        Me.panel7.Size = New System.Drawing.Size(533, 99)
        Me.panel7.TabIndex = 15
        '
        'button49
        '
        Me.button49.Location = New System.Drawing.Point(3, 3)
        Me.button49.Name = "button49"
        Me.button49.Size = New System.Drawing.Size(90, 23)
        Me.button49.TabIndex = 0
        Me.button49.UseVisualStyleBackColor = True
        '
        'label71
        '
        Me.label71.Location = New System.Drawing.Point(99, 3)
        Me.label71.Name = "label71"
        Me.label71.Size = New System.Drawing.Size(110, 17)
        Me.label71.TabIndex = 1
        '
        'button50
        '
        Me.button50.Location = New System.Drawing.Point(215, 3)
        Me.button50.Name = "button50"
        Me.button50.Size = New System.Drawing.Size(90, 23)
        Me.button50.TabIndex = 2
        Me.button50.UseVisualStyleBackColor = True
        '
        'label74
        '
        Me.label74.Location = New System.Drawing.Point(311, 3)
        Me.label74.Name = "label74"
        Me.label74.Size = New System.Drawing.Size(110, 17)
        Me.label74.TabIndex = 3
        '
        'textBox32
        '
        Me.textBox32.Location = New System.Drawing.Point(427, 3)
        Me.textBox32.Name = "textBox32"
        Me.textBox32.Size = New System.Drawing.Size(100, 20)
        Me.textBox32.TabIndex = 4
        '
        'label75
        '
        Me.label75.Location = New System.Drawing.Point(3, 32)
        Me.label75.Name = "label75"
        Me.label75.Size = New System.Drawing.Size(110, 17)
        Me.label75.TabIndex = 5
        '
        'label73
        '
        Me.label73.Location = New System.Drawing.Point(119, 32)
        Me.label73.Name = "label73"
        Me.label73.Size = New System.Drawing.Size(110, 17)
        Me.label73.TabIndex = 6
        '
        'textBox23
        '
        Me.textBox23.Location = New System.Drawing.Point(235, 32)
        Me.textBox23.Name = "textBox23"
        Me.textBox23.Size = New System.Drawing.Size(100, 20)
        Me.textBox23.TabIndex = 7
        '
        'label72
        '
        Me.label72.Location = New System.Drawing.Point(341, 32)
        Me.label72.Name = "label72"
        Me.label72.Size = New System.Drawing.Size(110, 17)
        Me.label72.TabIndex = 8
        '
        'pictureBox22
        '
        Me.pictureBox22.Location = New System.Drawing.Point(457, 32)
        Me.pictureBox22.Name = "pictureBox22"
        Me.pictureBox22.Size = New System.Drawing.Size(32, 32)
        Me.pictureBox22.TabIndex = 9
        Me.pictureBox22.TabStop = False
        '
        'checkBox8
        '
        Me.checkBox8.Location = New System.Drawing.Point(3, 70)
        Me.checkBox8.Name = "checkBox8"
        Me.checkBox8.Size = New System.Drawing.Size(110, 17)
        Me.checkBox8.TabIndex = 10
        Me.checkBox8.UseVisualStyleBackColor = True
        '
        'button51
        '
        Me.button51.Location = New System.Drawing.Point(119, 70)
        Me.button51.Name = "button51"
        Me.button51.Size = New System.Drawing.Size(90, 23)
        Me.button51.TabIndex = 11
        Me.button51.UseVisualStyleBackColor = True
        '
        'checkBox22
        '
        Me.checkBox22.Location = New System.Drawing.Point(215, 70)
        Me.checkBox22.Name = "checkBox22"
        Me.checkBox22.Size = New System.Drawing.Size(110, 17)
        Me.checkBox22.TabIndex = 12
        Me.checkBox22.UseVisualStyleBackColor = True
        '
        'panel9
        '
        Me.panel9.Controls.Add(Me.pictureBox23)
        Me.panel9.Controls.Add(Me.button52)
        Me.panel9.Controls.Add(Me.label70)
        Me.panel9.Controls.Add(Me.textBox34)
        Me.panel9.Controls.Add(Me.label76)
        Me.panel9.Controls.Add(Me.label77)
        Me.panel9.Controls.Add(Me.textBox35)
        Me.panel9.Controls.Add(Me.label78)
        Me.panel9.Controls.Add(Me.comboBox13)
        Me.panel9.Controls.Add(Me.label81)
        Me.panel9.Controls.Add(Me.textBox37)
        Me.panel9.Controls.Add(Me.label82)
        Me.panel9.Controls.Add(Me.comboBox12)
        Me.panel9.Controls.Add(Me.label79)
        Me.panel9.Controls.Add(Me.textBox36)
        Me.panel9.Controls.Add(Me.label80)
        Me.panel9.Controls.Add(Me.button53)
        Me.panel9.Controls.Add(Me.linkLabel6)
        Me.panel9.Location = New System.Drawing.Point(6, 272)
        Me.panel9.Name = "panel9"
        Me.panel9.Size = New System.Drawing.Size(475, 147)
        Me.panel9.TabIndex = 16
        '
        'pictureBox23
        '
        Me.pictureBox23.Location = New System.Drawing.Point(3, 3)
        Me.pictureBox23.Name = "pictureBox23"
        Me.pictureBox23.Size = New System.Drawing.Size(32, 32)
        Me.pictureBox23.TabIndex = 0
        Me.pictureBox23.TabStop = False
        '
        'button52
        '
        Me.button52.Location = New System.Drawing.Point(41, 3)
        Me.button52.Name = "button52"
        Me.button52.Size = New System.Drawing.Size(90, 23)
        Me.button52.TabIndex = 1
        Me.button52.UseVisualStyleBackColor = True
        '
        'label70
        '
        Me.label70.Location = New System.Drawing.Point(137, 3)
        Me.label70.Name = "label70"
        Me.label70.Size = New System.Drawing.Size(110, 17)
        Me.label70.TabIndex = 2
        '
        'textBox34
        '
        Me.textBox34.Location = New System.Drawing.Point(253, 3)
        Me.textBox34.Name = "textBox34"
        Me.textBox34.Size = New System.Drawing.Size(100, 20)
        Me.textBox34.TabIndex = 3
        '
        'label76
        '
        Me.label76.Location = New System.Drawing.Point(359, 3)
        Me.label76.Name = "label76"
        Me.label76.Size = New System.Drawing.Size(110, 17)
        Me.label76.TabIndex = 4
        '
        'label77
        '
        Me.label77.Location = New System.Drawing.Point(3, 41)
        Me.label77.Name = "label77"
        Me.label77.Size = New System.Drawing.Size(110, 17)
        Me.label77.TabIndex = 5
        '
        'textBox35
        '
        Me.textBox35.Location = New System.Drawing.Point(119, 41)
        Me.textBox35.Name = "textBox35"
        Me.textBox35.Size = New System.Drawing.Size(100, 20)
        Me.textBox35.TabIndex = 6
        '
        'label78
        '
        Me.label78.Location = New System.Drawing.Point(225, 41)
        Me.label78.Name = "label78"
        Me.label78.Size = New System.Drawing.Size(110, 17)
        Me.label78.TabIndex = 7
        '
        'comboBox13
        '
        Me.comboBox13.Location = New System.Drawing.Point(341, 41)
        Me.comboBox13.Name = "comboBox13"
        Me.comboBox13.Size = New System.Drawing.Size(121, 21)
        Me.comboBox13.TabIndex = 8
        '
        'label81
        '
        Me.label81.Location = New System.Drawing.Point(3, 68)
        Me.label81.Name = "label81"
        Me.label81.Size = New System.Drawing.Size(110, 17)
        Me.label81.TabIndex = 9
        '
        'textBox37
        '
        Me.textBox37.Location = New System.Drawing.Point(119, 68)
        Me.textBox37.Name = "textBox37"
        Me.textBox37.Size = New System.Drawing.Size(100, 20)
        Me.textBox37.TabIndex = 10
        '
        'label82
        '
        Me.label82.Location = New System.Drawing.Point(225, 68)
        Me.label82.Name = "label82"
        Me.label82.Size = New System.Drawing.Size(110, 17)
        Me.label82.TabIndex = 11
        '
        'comboBox12
        '
        Me.comboBox12.Location = New System.Drawing.Point(341, 68)
        Me.comboBox12.Name = "comboBox12"
        Me.comboBox12.Size = New System.Drawing.Size(121, 21)
        Me.comboBox12.TabIndex = 12
        '
        'label79
        '
        Me.label79.Location = New System.Drawing.Point(3, 95)
        Me.label79.Name = "label79"
        Me.label79.Size = New System.Drawing.Size(110, 17)
        Me.label79.TabIndex = 13
        '
        'textBox36
        '
        Me.textBox36.Location = New System.Drawing.Point(119, 95)
        Me.textBox36.Name = "textBox36"
        Me.textBox36.Size = New System.Drawing.Size(100, 20)
        Me.textBox36.TabIndex = 14
        '
        'label80
        '
        Me.label80.Location = New System.Drawing.Point(225, 95)
        Me.label80.Name = "label80"
        Me.label80.Size = New System.Drawing.Size(110, 17)
        Me.label80.TabIndex = 15
        '
        'button53
        '
        Me.button53.Location = New System.Drawing.Point(341, 95)
        Me.button53.Name = "button53"
        Me.button53.Size = New System.Drawing.Size(90, 23)
        Me.button53.TabIndex = 16
        Me.button53.UseVisualStyleBackColor = True
        '
        'linkLabel6
        '
        Me.linkLabel6.Location = New System.Drawing.Point(3, 124)
        Me.linkLabel6.Name = "linkLabel6"
        Me.linkLabel6.Size = New System.Drawing.Size(110, 17)
        Me.linkLabel6.TabIndex = 17
        '
        'TabBHKWAuswahl
        '
        Me.TabBHKWAuswahl.Controls.Add(Me.groupBox24)
        Me.TabBHKWAuswahl.Controls.Add(Me.groupBox36)
        Me.tabBHKWDaten.Controls.Add(Me.groupBox32)
        Me.tabMeineBHKW.Controls.Add(Me.groupBox27)
        Me.tabMeineBHKW.Controls.Add(Me.groupBox26)
        Me.tabMeineBHKW.Controls.Add(Me.groupBox28)
        Me.tabMeineBHKW.Controls.Add(Me.groupBox29)
        Me.tabMeineBHKW.Controls.Add(Me.groupBox31)
        Me.TabBHKWAuswahl.Controls.Add(Me.groupBox10)
        Me.TabBHKWAuswahl.Controls.Add(Me.groupBox33)
        Me.tabMeineBHKW.Controls.Add(Me.groupBox37)
        Me.TabBHKWAuswahl.AutoScroll = True
        Me.TabBHKWAuswahl.Location = New System.Drawing.Point(4, 22)
        Me.TabBHKWAuswahl.Name = "TabBHKWAuswahl"
        Me.TabBHKWAuswahl.Padding = New System.Windows.Forms.Padding(3)
        Me.TabBHKWAuswahl.Size = New System.Drawing.Size(1256, 689)
        Me.TabBHKWAuswahl.TabIndex = 3
        Me.TabBHKWAuswahl.UseVisualStyleBackColor = True
        '
        'groupBox24
        '
        Me.groupBox24.Controls.Add(Me.button54)
        Me.groupBox24.Controls.Add(Me.panel5)
        Me.groupBox24.Controls.Add(Me.panel10)
        Me.groupBox24.Controls.Add(Me.panel11)
        Me.groupBox24.Location = New System.Drawing.Point(630, 1041)
        Me.groupBox24.Name = "groupBox24"
        Me.groupBox24.Size = New System.Drawing.Size(479, 316)
        Me.groupBox24.TabIndex = 0
        '
        'button54
        '
        Me.button54.Location = New System.Drawing.Point(6, 19)
        Me.button54.Name = "button54"
        Me.button54.Size = New System.Drawing.Size(90, 23)
        Me.button54.TabIndex = 0
        Me.button54.UseVisualStyleBackColor = True
        '
        'panel5
        '
        Me.panel5.Controls.Add(Me.linkLabel5)
        Me.panel5.Controls.Add(Me.checkBox28)
        Me.panel5.Controls.Add(Me.checkBox29)
        Me.panel5.Controls.Add(Me.label61)
        Me.panel5.Controls.Add(Me.checkBox23)
        Me.panel5.Controls.Add(Me.label66)
        Me.panel5.Controls.Add(Me.label67)
        Me.panel5.Controls.Add(Me.textBox38)
        Me.panel5.Location = New System.Drawing.Point(6, 48)
        Me.panel5.Name = "panel5"
        Me.panel5.Size = New System.Drawing.Size(467, 52)
        Me.panel5.TabIndex = 1
        '
        'linkLabel5
        '
        Me.linkLabel5.Location = New System.Drawing.Point(3, 3)
        Me.linkLabel5.Name = "linkLabel5"
        Me.linkLabel5.Size = New System.Drawing.Size(110, 17)
        Me.linkLabel5.TabIndex = 0
        '
        'checkBox28
        '
        Me.checkBox28.Location = New System.Drawing.Point(119, 3)
        Me.checkBox28.Name = "checkBox28"
        Me.checkBox28.Size = New System.Drawing.Size(110, 17)
        Me.checkBox28.TabIndex = 1
        Me.checkBox28.UseVisualStyleBackColor = True
        '
        'checkBox29
        '
        Me.checkBox29.Location = New System.Drawing.Point(235, 3)
        Me.checkBox29.Name = "checkBox29"
        Me.checkBox29.Size = New System.Drawing.Size(110, 17)
        Me.checkBox29.TabIndex = 2
        Me.checkBox29.UseVisualStyleBackColor = True
        '
        'label61
        '
        Me.label61.Location = New System.Drawing.Point(351, 3)
        Me.label61.Name = "label61"
        Me.label61.Size = New System.Drawing.Size(110, 17)
        Me.label61.TabIndex = 3
        '
        'checkBox23
        '
        Me.checkBox23.Location = New System.Drawing.Point(3, 26)
        Me.checkBox23.Name = "checkBox23"
        Me.checkBox23.Size = New System.Drawing.Size(110, 17)
        Me.checkBox23.TabIndex = 4
        Me.checkBox23.UseVisualStyleBackColor = True
        '
        'label66
        '
        Me.label66.Location = New System.Drawing.Point(119, 26)
        Me.label66.Name = "label66"
        Me.label66.Size = New System.Drawing.Size(110, 17)
        Me.label66.TabIndex = 5
        '
        'label67
        '
        Me.label67.Location = New System.Drawing.Point(235, 26)
        Me.label67.Name = "label67"
        Me.label67.Size = New System.Drawing.Size(110, 17)
        Me.label67.TabIndex = 6
        '
        'textBox38
        '
        Me.textBox38.Location = New System.Drawing.Point(351, 26)
        Me.textBox38.Name = "textBox38"
        Me.textBox38.Size = New System.Drawing.Size(100, 20)
        Me.textBox38.TabIndex = 7
        '
        'panel10
        '
        Me.panel10.Controls.Add(Me.button55)
        Me.panel10.Controls.Add(Me.button56)
        Me.panel10.Controls.Add(Me.button57)
        Me.panel10.Controls.Add(Me.listView13)
        Me.panel10.Controls.Add(Me.button58)
        Me.panel10.Controls.Add(Me.button59)
        Me.panel10.Location = New System.Drawing.Point(6, 106)
        Me.panel10.Name = "panel10"
        Me.panel10.Size = New System.Drawing.Size(461, 158)
        Me.panel10.TabIndex = 2
        '
        'button55
        '
        Me.button55.Location = New System.Drawing.Point(3, 3)
        Me.button55.Name = "button55"
        Me.button55.Size = New System.Drawing.Size(90, 23)
        Me.button55.TabIndex = 0
        Me.button55.UseVisualStyleBackColor = True
        '
        'button56
        '
        Me.button56.Location = New System.Drawing.Point(99, 3)
        Me.button56.Name = "button56"
        Me.button56.Size = New System.Drawing.Size(90, 23)
        Me.button56.TabIndex = 1
        Me.button56.UseVisualStyleBackColor = True
        '
        'button57
        '
        Me.button57.Location = New System.Drawing.Point(195, 3)
        Me.button57.Name = "button57"
        Me.button57.Size = New System.Drawing.Size(90, 23)
        Me.button57.TabIndex = 2
        Me.button57.UseVisualStyleBackColor = True
        '
        'listView13
        '
        Me.listView13.FullRowSelect = True
        Me.listView13.HideSelection = False
        Me.listView13.Location = New System.Drawing.Point(3, 32)
        Me.listView13.Name = "listView13"
        Me.listView13.Size = New System.Drawing.Size(260, 120)
        Me.listView13.TabIndex = 3
        Me.listView13.UseCompatibleStateImageBehavior = False
        Me.listView13.View = System.Windows.Forms.View.Details
        '
        'button58
        '
        Me.button58.Location = New System.Drawing.Point(269, 32)
        Me.button58.Name = "button58"
        Me.button58.Size = New System.Drawing.Size(90, 23)
        Me.button58.TabIndex = 4
        Me.button58.UseVisualStyleBackColor = True
        '
        'button59
        '
        Me.button59.Location = New System.Drawing.Point(365, 32)
        Me.button59.Name = "button59"
        Me.button59.Size = New System.Drawing.Size(90, 23)
        Me.button59.TabIndex = 5
        Me.button59.UseVisualStyleBackColor = True
        '
        'panel11
        '
        Me.panel11.Controls.Add(Me.checkBox24)
        Me.panel11.Controls.Add(Me.checkBox26)
        Me.panel11.Controls.Add(Me.button60)
        Me.panel11.Controls.Add(Me.button61)
        Me.panel11.Location = New System.Drawing.Point(6, 270)
        Me.panel11.Name = "panel11"
        Me.panel11.Size = New System.Drawing.Size(427, 40)
        Me.panel11.TabIndex = 3
        '
        'checkBox24
        '
        Me.checkBox24.Location = New System.Drawing.Point(3, 3)
        Me.checkBox24.Name = "checkBox24"
        Me.checkBox24.Size = New System.Drawing.Size(110, 17)
        Me.checkBox24.TabIndex = 0
        Me.checkBox24.UseVisualStyleBackColor = True
        '
        'checkBox26
        '
        Me.checkBox26.Location = New System.Drawing.Point(119, 3)
        Me.checkBox26.Name = "checkBox26"
        Me.checkBox26.Size = New System.Drawing.Size(110, 17)
        Me.checkBox26.TabIndex = 1
        Me.checkBox26.UseVisualStyleBackColor = True
        '
        'button60
        '
        Me.button60.Location = New System.Drawing.Point(235, 3)
        Me.button60.Name = "button60"
        Me.button60.Size = New System.Drawing.Size(90, 23)
        Me.button60.TabIndex = 2
        Me.button60.UseVisualStyleBackColor = True
        '
        'button61
        '
        Me.button61.Location = New System.Drawing.Point(331, 3)
        Me.button61.Name = "button61"
        Me.button61.Size = New System.Drawing.Size(90, 23)
        Me.button61.TabIndex = 3
        Me.button61.UseVisualStyleBackColor = True
        '
        'groupBox36
        '
        Me.groupBox36.Controls.Add(Me.dataGridView4)
        Me.groupBox36.Controls.Add(Me.button87)
        Me.groupBox36.Controls.Add(Me.button88)
        Me.groupBox36.Controls.Add(Me.button89)
        Me.groupBox36.Controls.Add(Me.button90)
        Me.groupBox36.Location = New System.Drawing.Point(630, 1363)
        Me.groupBox36.Name = "groupBox36"
        Me.groupBox36.Size = New System.Drawing.Size(552, 214)
        Me.groupBox36.TabIndex = 1
        '
        'dataGridView4
        '
        Me.dataGridView4.AllowUserToAddRows = False
        Me.dataGridView4.AllowUserToDeleteRows = False
        Me.dataGridView4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dataGridView4.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.column5, Me.dataGridViewTextBoxColumn3, Me.nutzungstyp, Me.column1, Me.column2, Me.column3, Me.column4})
        Me.dataGridView4.Location = New System.Drawing.Point(6, 19)
        Me.dataGridView4.MultiSelect = False
        Me.dataGridView4.Name = "dataGridView4"
        Me.dataGridView4.RowHeadersVisible = False
        Me.dataGridView4.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dataGridView4.Size = New System.Drawing.Size(540, 160)
        Me.dataGridView4.TabIndex = 0
        '
        'column5
        '
        Me.column5.Name = "column5"
        '
        'dataGridViewTextBoxColumn3
        '
        Me.dataGridViewTextBoxColumn3.Name = "dataGridViewTextBoxColumn3"
        '
        'nutzungstyp
        '
        Me.nutzungstyp.Name = "nutzungstyp"
        '
        'column1
        '
        Me.column1.Name = "column1"
        '
        'column2
        '
        Me.column2.Name = "column2"
        '
        'column3
        '
        Me.column3.Name = "column3"
        '
        'column4
        '
        Me.column4.Name = "column4"
        '
        'button87
        '
        Me.button87.Location = New System.Drawing.Point(6, 185)
        Me.button87.Name = "button87"
        Me.button87.Size = New System.Drawing.Size(90, 23)
        Me.button87.TabIndex = 1
        Me.button87.UseVisualStyleBackColor = True
        '
        'button88
        '
        Me.button88.Location = New System.Drawing.Point(102, 185)
        Me.button88.Name = "button88"
        Me.button88.Size = New System.Drawing.Size(90, 23)
        Me.button88.TabIndex = 2
        Me.button88.UseVisualStyleBackColor = True
        '
        'button89
        '
        Me.button89.Location = New System.Drawing.Point(198, 185)
        Me.button89.Name = "button89"
        Me.button89.Size = New System.Drawing.Size(90, 23)
        Me.button89.TabIndex = 3
        Me.button89.UseVisualStyleBackColor = True
        '
        'button90
        '
        Me.button90.Location = New System.Drawing.Point(294, 185)
        Me.button90.Name = "button90"
        Me.button90.Size = New System.Drawing.Size(90, 23)
        Me.button90.TabIndex = 4
        Me.button90.UseVisualStyleBackColor = True
        '
        'groupBox32
        '
        Me.groupBox32.Controls.Add(Me.dataGridView3)
        Me.groupBox32.Controls.Add(Me.button83)
        Me.groupBox32.Controls.Add(Me.button84)
        Me.groupBox32.Controls.Add(Me.button85)
        Me.groupBox32.Controls.Add(Me.button86)
        Me.groupBox32.Controls.Add(Me.PlantKindComboBox)
        Me.groupBox32.Controls.Add(Me.NewPlantButton)
        Me.groupBox32.Location = New System.Drawing.Point(630, 6)
        Me.groupBox32.Name = "groupBox32"
        Me.groupBox32.Size = New System.Drawing.Size(552, 214)
        Me.groupBox32.TabIndex = 2
        '
        'dataGridView3
        '
        Me.dataGridView3.AllowUserToAddRows = False
        Me.dataGridView3.AllowUserToDeleteRows = False
        Me.dataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dataGridView3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dataGridViewTextBoxColumn5, Me.dataGridViewCheckBoxColumn4, Me.dataGridViewTextBoxColumn6, Me.dataGridViewTextBoxColumn7, Me.dataGridViewTextBoxColumn12, Me.dataGridViewTextBoxColumn15, Me.plantCommissioningColumn, Me.plantPowerColumn})
        Me.dataGridView3.Location = New System.Drawing.Point(6, 19)
        Me.dataGridView3.MultiSelect = False
        Me.dataGridView3.Name = "dataGridView3"
        Me.dataGridView3.RowHeadersVisible = False
        Me.dataGridView3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dataGridView3.Size = New System.Drawing.Size(540, 160)
        Me.dataGridView3.TabIndex = 0
        '
        'dataGridViewTextBoxColumn5
        '
        Me.dataGridViewTextBoxColumn5.Name = "dataGridViewTextBoxColumn5"
        '
        'dataGridViewCheckBoxColumn4
        '
        Me.dataGridViewCheckBoxColumn4.Name = "dataGridViewCheckBoxColumn4"
        '
        'dataGridViewTextBoxColumn6
        '
        Me.dataGridViewTextBoxColumn6.Name = "dataGridViewTextBoxColumn6"
        '
        'dataGridViewTextBoxColumn7
        '
        Me.dataGridViewTextBoxColumn7.Name = "dataGridViewTextBoxColumn7"
        '
        'dataGridViewTextBoxColumn12
        '
        Me.dataGridViewTextBoxColumn12.Name = "dataGridViewTextBoxColumn12"
        '
        'dataGridViewTextBoxColumn15
        '
        Me.dataGridViewTextBoxColumn15.Name = "dataGridViewTextBoxColumn15"
        Me.plantCommissioningColumn.Name = "plantCommissioningColumn"
        Me.plantPowerColumn.Name = "plantPowerColumn"
        '
        'button83
        '
        Me.button83.Location = New System.Drawing.Point(6, 185)
        Me.button83.Name = "button83"
        Me.button83.Size = New System.Drawing.Size(90, 23)
        Me.button83.TabIndex = 1
        Me.button83.UseVisualStyleBackColor = True
        '
        'button84
        '
        Me.button84.Location = New System.Drawing.Point(102, 185)
        Me.button84.Name = "button84"
        Me.button84.Size = New System.Drawing.Size(90, 23)
        Me.button84.TabIndex = 2
        Me.button84.UseVisualStyleBackColor = True
        '
        'button85
        '
        Me.button85.Location = New System.Drawing.Point(198, 185)
        Me.button85.Name = "button85"
        Me.button85.Size = New System.Drawing.Size(90, 23)
        Me.button85.TabIndex = 3
        Me.button85.UseVisualStyleBackColor = True
        '
        'button86
        '
        Me.button86.Location = New System.Drawing.Point(294, 185)
        Me.button86.Name = "button86"
        Me.button86.Size = New System.Drawing.Size(90, 23)
        Me.button86.TabIndex = 4
        Me.button86.UseVisualStyleBackColor = True
        '
        'PlantKindComboBox
        '
        Me.PlantKindComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PlantKindComboBox.Location = New System.Drawing.Point(390, 186)
        Me.PlantKindComboBox.Name = "PlantKindComboBox"
        Me.PlantKindComboBox.Size = New System.Drawing.Size(90, 21)
        Me.PlantKindComboBox.TabIndex = 5
        '
        'NewPlantButton
        '
        Me.NewPlantButton.Location = New System.Drawing.Point(486, 185)
        Me.NewPlantButton.Name = "NewPlantButton"
        Me.NewPlantButton.Size = New System.Drawing.Size(60, 23)
        Me.NewPlantButton.TabIndex = 6
        Me.NewPlantButton.UseVisualStyleBackColor = True
        '
        'groupBox27
        '
        Me.groupBox27.Controls.Add(Me.dataGridView2)
        Me.groupBox27.Controls.Add(Me.button62)
        Me.groupBox27.Controls.Add(Me.button63)
        Me.groupBox27.Controls.Add(Me.button64)
        Me.groupBox27.Controls.Add(Me.button65)
        Me.groupBox27.Location = New System.Drawing.Point(6, 6)
        Me.groupBox27.Name = "groupBox27"
        Me.groupBox27.Size = New System.Drawing.Size(552, 214)
        Me.groupBox27.TabIndex = 3
        '
        'dataGridView2
        '
        Me.dataGridView2.AllowUserToAddRows = False
        Me.dataGridView2.AllowUserToDeleteRows = False
        Me.dataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dataGridViewTextBoxColumn1, Me.dataGridViewCheckBoxColumn1, Me.dataGridViewTextBoxColumn2, Me.dataGridViewTextBoxColumn4})
        Me.dataGridView2.Location = New System.Drawing.Point(6, 19)
        Me.dataGridView2.MultiSelect = False
        Me.dataGridView2.Name = "dataGridView2"
        Me.dataGridView2.RowHeadersVisible = False
        Me.dataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dataGridView2.Size = New System.Drawing.Size(540, 160)
        Me.dataGridView2.TabIndex = 0
        '
        'dataGridViewTextBoxColumn1
        '
        Me.dataGridViewTextBoxColumn1.Name = "dataGridViewTextBoxColumn1"
        '
        'dataGridViewCheckBoxColumn1
        '
        Me.dataGridViewCheckBoxColumn1.Name = "dataGridViewCheckBoxColumn1"
        '
        'dataGridViewTextBoxColumn2
        '
        Me.dataGridViewTextBoxColumn2.Name = "dataGridViewTextBoxColumn2"
        '
        'dataGridViewTextBoxColumn4
        '
        Me.dataGridViewTextBoxColumn4.Name = "dataGridViewTextBoxColumn4"
        '
        'button62
        '
        Me.button62.Location = New System.Drawing.Point(6, 185)
        Me.button62.Name = "button62"
        Me.button62.Size = New System.Drawing.Size(90, 23)
        Me.button62.TabIndex = 1
        Me.button62.UseVisualStyleBackColor = True
        '
        'button63
        '
        Me.button63.Location = New System.Drawing.Point(102, 185)
        Me.button63.Name = "button63"
        Me.button63.Size = New System.Drawing.Size(90, 23)
        Me.button63.TabIndex = 2
        Me.button63.UseVisualStyleBackColor = True
        '
        'button64
        '
        Me.button64.Location = New System.Drawing.Point(198, 185)
        Me.button64.Name = "button64"
        Me.button64.Size = New System.Drawing.Size(90, 23)
        Me.button64.TabIndex = 3
        Me.button64.UseVisualStyleBackColor = True
        '
        'button65
        '
        Me.button65.Location = New System.Drawing.Point(294, 185)
        Me.button65.Name = "button65"
        Me.button65.Size = New System.Drawing.Size(90, 23)
        Me.button65.TabIndex = 4
        Me.button65.UseVisualStyleBackColor = True
        '
        'groupBox26
        '
        Me.groupBox26.Location = New System.Drawing.Point(630, 545)
        Me.groupBox26.Name = "groupBox26"
        Me.groupBox26.Size = New System.Drawing.Size(120, 40)
        Me.groupBox26.TabIndex = 4
        '
        'groupBox28
        '
        Me.groupBox28.Controls.Add(Me.listView15)
        Me.groupBox28.Location = New System.Drawing.Point(630, 591)
        Me.groupBox28.Name = "groupBox28"
        Me.groupBox28.Size = New System.Drawing.Size(272, 145)
        Me.groupBox28.TabIndex = 5
        '
        'listView15
        '
        Me.listView15.FullRowSelect = True
        Me.listView15.HideSelection = False
        Me.listView15.Location = New System.Drawing.Point(6, 19)
        Me.listView15.Name = "listView15"
        Me.listView15.Size = New System.Drawing.Size(260, 120)
        Me.listView15.TabIndex = 0
        Me.listView15.UseCompatibleStateImageBehavior = False
        Me.listView15.View = System.Windows.Forms.View.Details
        '
        'groupBox29
        '
        Me.groupBox29.Controls.Add(Me.listView14)
        Me.groupBox29.Controls.Add(Me.checkBox30)
        Me.groupBox29.Location = New System.Drawing.Point(630, 742)
        Me.groupBox29.Name = "groupBox29"
        Me.groupBox29.Size = New System.Drawing.Size(388, 145)
        Me.groupBox29.TabIndex = 6
        '
        'listView14
        '
        Me.listView14.FullRowSelect = True
        Me.listView14.HideSelection = False
        Me.listView14.Location = New System.Drawing.Point(6, 19)
        Me.listView14.Name = "listView14"
        Me.listView14.Size = New System.Drawing.Size(260, 120)
        Me.listView14.TabIndex = 0
        Me.listView14.UseCompatibleStateImageBehavior = False
        Me.listView14.View = System.Windows.Forms.View.Details
        '
        'checkBox30
        '
        Me.checkBox30.Location = New System.Drawing.Point(272, 19)
        Me.checkBox30.Name = "checkBox30"
        Me.checkBox30.Size = New System.Drawing.Size(110, 17)
        Me.checkBox30.TabIndex = 1
        Me.checkBox30.UseVisualStyleBackColor = True
        '
        'groupBox31
        '
        Me.groupBox31.Controls.Add(Me.linkLabel7)
        Me.groupBox31.Location = New System.Drawing.Point(6, 883)
        Me.groupBox31.Name = "groupBox31"
        Me.groupBox31.Size = New System.Drawing.Size(122, 42)
        Me.groupBox31.TabIndex = 7
        '
        'linkLabel7
        '
        Me.linkLabel7.Location = New System.Drawing.Point(6, 19)
        Me.linkLabel7.Name = "linkLabel7"
        Me.linkLabel7.Size = New System.Drawing.Size(110, 17)
        Me.linkLabel7.TabIndex = 0
        '
        'groupBox10
        '
        Me.groupBox10.Controls.Add(Me.panel8)
        Me.groupBox10.Location = New System.Drawing.Point(6, 666)
        Me.groupBox10.Name = "groupBox10"
        Me.groupBox10.Size = New System.Drawing.Size(501, 81)
        Me.groupBox10.TabIndex = 8
        '
        'panel8
        '
        Me.panel8.Controls.Add(Me.comboBox11)
        Me.panel8.Controls.Add(Me.checkBox18)
        Me.panel8.Controls.Add(Me.label62)
        Me.panel8.Controls.Add(Me.comboBox8)
        Me.panel8.Controls.Add(Me.label9)
        Me.panel8.Controls.Add(Me.dateTimePicker1)
        Me.panel8.Controls.Add(Me.label6)
        Me.panel8.Location = New System.Drawing.Point(6, 19)
        Me.panel8.Name = "panel8"
        Me.panel8.Size = New System.Drawing.Size(489, 56)
        Me.panel8.TabIndex = 0
        '
        'comboBox11
        '
        Me.comboBox11.Location = New System.Drawing.Point(3, 3)
        Me.comboBox11.Name = "comboBox11"
        Me.comboBox11.Size = New System.Drawing.Size(121, 21)
        Me.comboBox11.TabIndex = 0
        '
        'checkBox18
        '
        Me.checkBox18.Location = New System.Drawing.Point(130, 3)
        Me.checkBox18.Name = "checkBox18"
        Me.checkBox18.Size = New System.Drawing.Size(110, 17)
        Me.checkBox18.TabIndex = 1
        Me.checkBox18.UseVisualStyleBackColor = True
        '
        'label62
        '
        Me.label62.Location = New System.Drawing.Point(246, 3)
        Me.label62.Name = "label62"
        Me.label62.Size = New System.Drawing.Size(110, 17)
        Me.label62.TabIndex = 2
        '
        'comboBox8
        '
        Me.comboBox8.Location = New System.Drawing.Point(362, 3)
        Me.comboBox8.Name = "comboBox8"
        Me.comboBox8.Size = New System.Drawing.Size(121, 21)
        Me.comboBox8.TabIndex = 3
        '
        'label9
        '
        Me.label9.Location = New System.Drawing.Point(3, 30)
        Me.label9.Name = "label9"
        Me.label9.Size = New System.Drawing.Size(110, 17)
        Me.label9.TabIndex = 4
        '
        'dateTimePicker1
        '
        Me.dateTimePicker1.Location = New System.Drawing.Point(119, 30)
        Me.dateTimePicker1.Name = "dateTimePicker1"
        Me.dateTimePicker1.Size = New System.Drawing.Size(130, 20)
        Me.dateTimePicker1.TabIndex = 5
        '
        'label6
        '
        Me.label6.Location = New System.Drawing.Point(255, 30)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(110, 17)
        Me.label6.TabIndex = 6
        '
        'groupBox33
        '
        Me.groupBox33.Controls.Add(Me.panel12)
        Me.groupBox33.Location = New System.Drawing.Point(630, 720)
        Me.groupBox33.Name = "groupBox33"
        Me.groupBox33.Size = New System.Drawing.Size(132, 65)
        Me.groupBox33.TabIndex = 9
        '
        'panel12
        '
        Me.panel12.Location = New System.Drawing.Point(6, 19)
        Me.panel12.Name = "panel12"
        Me.panel12.Size = New System.Drawing.Size(120, 40)
        Me.panel12.TabIndex = 0
        '
        'groupBox37
        '
        Me.groupBox37.Controls.Add(Me.label83)
        Me.groupBox37.Controls.Add(Me.comboBox14)
        Me.groupBox37.Controls.Add(Me.dataGridView1)
        Me.groupBox37.Controls.Add(Me.label84)
        Me.groupBox37.Controls.Add(Me.label85)
        Me.groupBox37.Controls.Add(Me.comboBox15)
        Me.groupBox37.Controls.Add(Me.comboBox16)
        Me.groupBox37.Controls.Add(Me.button66)
        Me.groupBox37.Controls.Add(Me.button67)
        Me.groupBox37.Controls.Add(Me.pictureBox19)
        Me.groupBox37.Controls.Add(Me.dataGridView6)
        Me.groupBox37.Controls.Add(Me.tableLayoutPanel2)
        Me.groupBox37.Location = New System.Drawing.Point(630, 6)
        Me.groupBox37.Name = "groupBox37"
        Me.groupBox37.Size = New System.Drawing.Size(552, 479)
        Me.groupBox37.TabIndex = 10
        '
        'label83
        '
        Me.label83.Location = New System.Drawing.Point(6, 19)
        Me.label83.Name = "label83"
        Me.label83.Size = New System.Drawing.Size(110, 17)
        Me.label83.TabIndex = 0
        '
        'comboBox14
        '
        Me.comboBox14.Location = New System.Drawing.Point(122, 19)
        Me.comboBox14.Name = "comboBox14"
        Me.comboBox14.Size = New System.Drawing.Size(121, 21)
        Me.comboBox14.TabIndex = 1
        '
        'dataGridView1
        '
        Me.dataGridView1.AllowUserToAddRows = False
        Me.dataGridView1.AllowUserToDeleteRows = False
        Me.dataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn8, Me.CheckColumn2, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.column6, Me.column7, Me.column10, Me.column8})
        Me.dataGridView1.Location = New System.Drawing.Point(6, 46)
        Me.dataGridView1.MultiSelect = False
        Me.dataGridView1.Name = "dataGridView1"
        Me.dataGridView1.RowHeadersVisible = False
        Me.dataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dataGridView1.Size = New System.Drawing.Size(540, 160)
        Me.dataGridView1.TabIndex = 2
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'CheckColumn2
        '
        Me.CheckColumn2.Name = "CheckColumn2"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'column6
        '
        Me.column6.Name = "column6"
        '
        'column7
        '
        Me.column7.Name = "column7"
        '
        'column10
        '
        Me.column10.Name = "column10"
        '
        'column8
        '
        Me.column8.Name = "column8"
        '
        'label84
        '
        Me.label84.Location = New System.Drawing.Point(6, 212)
        Me.label84.Name = "label84"
        Me.label84.Size = New System.Drawing.Size(110, 17)
        Me.label84.TabIndex = 3
        '
        'label85
        '
        Me.label85.Location = New System.Drawing.Point(122, 212)
        Me.label85.Name = "label85"
        Me.label85.Size = New System.Drawing.Size(110, 17)
        Me.label85.TabIndex = 4
        '
        'comboBox15
        '
        Me.comboBox15.Location = New System.Drawing.Point(238, 212)
        Me.comboBox15.Name = "comboBox15"
        Me.comboBox15.Size = New System.Drawing.Size(121, 21)
        Me.comboBox15.TabIndex = 5
        '
        'comboBox16
        '
        Me.comboBox16.Location = New System.Drawing.Point(365, 212)
        Me.comboBox16.Name = "comboBox16"
        Me.comboBox16.Size = New System.Drawing.Size(121, 21)
        Me.comboBox16.TabIndex = 6
        '
        'button66
        '
        Me.button66.Location = New System.Drawing.Point(6, 239)
        Me.button66.Name = "button66"
        Me.button66.Size = New System.Drawing.Size(90, 23)
        Me.button66.TabIndex = 7
        Me.button66.UseVisualStyleBackColor = True
        '
        'button67
        '
        Me.button67.Location = New System.Drawing.Point(102, 239)
        Me.button67.Name = "button67"
        Me.button67.Size = New System.Drawing.Size(90, 23)
        Me.button67.TabIndex = 8
        Me.button67.UseVisualStyleBackColor = True
        '
        'pictureBox19
        '
        Me.pictureBox19.Location = New System.Drawing.Point(198, 239)
        Me.pictureBox19.Name = "pictureBox19"
        Me.pictureBox19.Size = New System.Drawing.Size(32, 32)
        Me.pictureBox19.TabIndex = 9
        Me.pictureBox19.TabStop = False
        '
        'dataGridView6
        '
        Me.dataGridView6.AllowUserToAddRows = False
        Me.dataGridView6.AllowUserToDeleteRows = False
        Me.dataGridView6.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dataGridView6.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn21, Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn32, Me.DataGridViewCheckBoxColumn3, Me.DataGridViewCheckBoxColumn5, Me.DataGridViewTextBoxColumn14})
        Me.dataGridView6.Location = New System.Drawing.Point(6, 277)
        Me.dataGridView6.MultiSelect = False
        Me.dataGridView6.Name = "dataGridView6"
        Me.dataGridView6.RowHeadersVisible = False
        Me.dataGridView6.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dataGridView6.Size = New System.Drawing.Size(540, 160)
        Me.dataGridView6.TabIndex = 10
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        '
        'DataGridViewCheckBoxColumn3
        '
        Me.DataGridViewCheckBoxColumn3.Name = "DataGridViewCheckBoxColumn3"
        '
        'DataGridViewCheckBoxColumn5
        '
        Me.DataGridViewCheckBoxColumn5.Name = "DataGridViewCheckBoxColumn5"
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        '
        'tableLayoutPanel2
        '
        Me.tableLayoutPanel2.Location = New System.Drawing.Point(6, 443)
        Me.tableLayoutPanel2.Name = "tableLayoutPanel2"
        Me.tableLayoutPanel2.Size = New System.Drawing.Size(200, 30)
        Me.tableLayoutPanel2.TabIndex = 11
        '
        'tabMeineBHKW
        '
        Me.tabMeineBHKW.Controls.Add(Me.groupBox39)
        Me.TabLastgangimport.Controls.Add(Me.pnlOptionsA)
        Me.TabBHKWAuswahl.Controls.Add(Me.pnlOptionsB)
        Me.TabBHKWAuswahl.Controls.Add(Me.pnlOptionsC)
        Me.tabBHKWDaten.Controls.Add(Me.pnlStageExtra)
        Me.tabMeineBHKW.AutoScroll = True
        Me.tabMeineBHKW.Location = New System.Drawing.Point(4, 22)
        Me.tabMeineBHKW.Name = "tabMeineBHKW"
        Me.tabMeineBHKW.Padding = New System.Windows.Forms.Padding(3)
        Me.tabMeineBHKW.Size = New System.Drawing.Size(1256, 689)
        Me.tabMeineBHKW.TabIndex = 4
        Me.tabMeineBHKW.UseVisualStyleBackColor = True
        '
        'groupBox39
        '
        Me.groupBox39.Controls.Add(Me.dataGridView7)
        Me.groupBox39.Controls.Add(Me.panel14)
        Me.groupBox39.Location = New System.Drawing.Point(6, 226)
        Me.groupBox39.Name = "groupBox39"
        Me.groupBox39.Size = New System.Drawing.Size(552, 231)
        Me.groupBox39.TabIndex = 0
        '
        'dataGridView7
        '
        Me.dataGridView7.AllowUserToAddRows = False
        Me.dataGridView7.AllowUserToDeleteRows = False
        Me.dataGridView7.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dataGridView7.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn33, Me.DataGridViewTextBoxColumn34, Me.DataGridViewTextBoxColumn35, Me.DataGridViewTextBoxColumn36, Me.DataGridViewTextBoxColumn38, Me.DataGridViewTextBoxColumn37, Me.DataGridViewTextBoxColumn39, Me.DataGridViewTextBoxColumn40, Me.DataGridViewTextBoxColumn41, Me.DataGridViewTextBoxColumn42, Me.CheckColumn8, Me.CheckColumn9})
        Me.dataGridView7.Location = New System.Drawing.Point(6, 19)
        Me.dataGridView7.MultiSelect = False
        Me.dataGridView7.Name = "dataGridView7"
        Me.dataGridView7.RowHeadersVisible = False
        Me.dataGridView7.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dataGridView7.Size = New System.Drawing.Size(540, 160)
        Me.dataGridView7.TabIndex = 0
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        '
        'CheckColumn8
        '
        Me.CheckColumn8.Name = "CheckColumn8"
        '
        'CheckColumn9
        '
        Me.CheckColumn9.Name = "CheckColumn9"
        '
        'panel14
        '
        Me.panel14.Controls.Add(Me.button72)
        Me.panel14.Controls.Add(Me.button73)
        Me.panel14.Location = New System.Drawing.Point(6, 185)
        Me.panel14.Name = "panel14"
        Me.panel14.Size = New System.Drawing.Size(195, 40)
        Me.panel14.TabIndex = 1
        '
        'button72
        '
        Me.button72.Location = New System.Drawing.Point(3, 3)
        Me.button72.Name = "button72"
        Me.button72.Size = New System.Drawing.Size(90, 23)
        Me.button72.TabIndex = 0
        Me.button72.UseVisualStyleBackColor = True
        '
        'button73
        '
        Me.button73.Location = New System.Drawing.Point(99, 3)
        Me.button73.Name = "button73"
        Me.button73.Size = New System.Drawing.Size(90, 23)
        Me.button73.TabIndex = 1
        Me.button73.UseVisualStyleBackColor = True
        '
        'pnlOptionsA
        '
        Me.pnlOptionsA.Controls.Add(Me.HostTextBox)
        Me.pnlOptionsA.Controls.Add(Me.PortTextBox)
        Me.pnlOptionsA.Controls.Add(Me.AddButton)
        Me.pnlOptionsA.Controls.Add(Me.BannerPictureBox)
        Me.pnlOptionsA.Controls.Add(Me.ChkSimpleView)
        Me.pnlOptionsA.Controls.Add(Me.cboParentCategories)
        Me.pnlOptionsA.Controls.Add(Me.lblStageValue)
        Me.pnlOptionsA.Controls.Add(Me.CashflowRecordsListView)
        Me.pnlOptionsA.Controls.Add(Me.ModeComboBox)
        Me.pnlOptionsA.Controls.Add(Me.PrefixLabel)
        Me.pnlOptionsA.Controls.Add(Me.UserTextBox)
        Me.pnlOptionsA.Controls.Add(Me.CountryComboBox)
        Me.pnlOptionsA.Controls.Add(Me.SearchTextBox2)
        Me.pnlOptionsA.Controls.Add(Me.CountryLabel)
        Me.pnlOptionsA.Controls.Add(Me.CityComboBox)
        Me.pnlOptionsA.Controls.Add(Me.ZipTextBox)
        Me.pnlOptionsA.Controls.Add(Me.CityLabel)
        Me.pnlOptionsA.Controls.Add(Me.CheckBox32)
        Me.pnlOptionsA.Controls.Add(Me.DescriptionTextBox)
        Me.pnlOptionsA.Controls.Add(Me.PasswordTextBox)
        Me.pnlOptionsA.Controls.Add(Me.ScheduleMode1CheckBox)
        Me.pnlOptionsA.Controls.Add(Me.FirstRadioButton)
        Me.pnlOptionsA.Location = New System.Drawing.Point(6, 335)
        Me.pnlOptionsA.Name = "pnlOptionsA"
        Me.pnlOptionsA.Size = New System.Drawing.Size(512, 373)
        Me.pnlOptionsA.TabIndex = 1
        '
        'HostTextBox
        '
        Me.HostTextBox.Location = New System.Drawing.Point(269, 3)
        Me.HostTextBox.Name = "HostTextBox"
        Me.HostTextBox.Size = New System.Drawing.Size(100, 20)
        Me.HostTextBox.TabIndex = 1
        '
        'PortTextBox
        '
        Me.PortTextBox.Location = New System.Drawing.Point(375, 3)
        Me.PortTextBox.Name = "PortTextBox"
        Me.PortTextBox.Size = New System.Drawing.Size(100, 20)
        Me.PortTextBox.TabIndex = 2
        '
        'AddButton
        '
        Me.AddButton.Location = New System.Drawing.Point(3, 129)
        Me.AddButton.Name = "AddButton"
        Me.AddButton.Size = New System.Drawing.Size(90, 23)
        Me.AddButton.TabIndex = 3
        Me.AddButton.UseVisualStyleBackColor = True
        '
        'BannerPictureBox
        '
        Me.BannerPictureBox.Location = New System.Drawing.Point(99, 129)
        Me.BannerPictureBox.Name = "BannerPictureBox"
        Me.BannerPictureBox.Size = New System.Drawing.Size(32, 32)
        Me.BannerPictureBox.TabIndex = 4
        Me.BannerPictureBox.TabStop = False
        '
        'ChkSimpleView
        '
        Me.ChkSimpleView.Location = New System.Drawing.Point(137, 129)
        Me.ChkSimpleView.Name = "ChkSimpleView"
        Me.ChkSimpleView.Size = New System.Drawing.Size(110, 17)
        Me.ChkSimpleView.TabIndex = 5
        Me.ChkSimpleView.UseVisualStyleBackColor = True
        '
        'cboParentCategories
        '
        Me.cboParentCategories.Location = New System.Drawing.Point(253, 129)
        Me.cboParentCategories.Name = "cboParentCategories"
        Me.cboParentCategories.Size = New System.Drawing.Size(121, 21)
        Me.cboParentCategories.TabIndex = 6
        '
        'lblStageValue
        '
        Me.lblStageValue.Location = New System.Drawing.Point(380, 129)
        Me.lblStageValue.Name = "lblStageValue"
        Me.lblStageValue.Size = New System.Drawing.Size(110, 17)
        Me.lblStageValue.TabIndex = 7
        '
        'CashflowRecordsListView
        '
        Me.CashflowRecordsListView.FullRowSelect = True
        Me.CashflowRecordsListView.HideSelection = False
        Me.CashflowRecordsListView.Location = New System.Drawing.Point(3, 167)
        Me.CashflowRecordsListView.Name = "CashflowRecordsListView"
        Me.CashflowRecordsListView.Size = New System.Drawing.Size(260, 120)
        Me.CashflowRecordsListView.TabIndex = 8
        Me.CashflowRecordsListView.UseCompatibleStateImageBehavior = False
        Me.CashflowRecordsListView.View = System.Windows.Forms.View.Details
        '
        'ModeComboBox
        '
        Me.ModeComboBox.Location = New System.Drawing.Point(269, 167)
        Me.ModeComboBox.Name = "ModeComboBox"
        Me.ModeComboBox.Size = New System.Drawing.Size(121, 21)
        Me.ModeComboBox.TabIndex = 9
        '
        'PrefixLabel
        '
        Me.PrefixLabel.Location = New System.Drawing.Point(396, 167)
        Me.PrefixLabel.Name = "PrefixLabel"
        Me.PrefixLabel.Size = New System.Drawing.Size(110, 17)
        Me.PrefixLabel.TabIndex = 10
        '
        'UserTextBox
        '
        Me.UserTextBox.Location = New System.Drawing.Point(3, 293)
        Me.UserTextBox.Name = "UserTextBox"
        Me.UserTextBox.Size = New System.Drawing.Size(100, 20)
        Me.UserTextBox.TabIndex = 11
        '
        'CountryComboBox
        '
        Me.CountryComboBox.Location = New System.Drawing.Point(109, 293)
        Me.CountryComboBox.Name = "CountryComboBox"
        Me.CountryComboBox.Size = New System.Drawing.Size(121, 21)
        Me.CountryComboBox.TabIndex = 12
        '
        'SearchTextBox2
        '
        Me.SearchTextBox2.Location = New System.Drawing.Point(236, 293)
        Me.SearchTextBox2.Name = "SearchTextBox2"
        Me.SearchTextBox2.Size = New System.Drawing.Size(100, 20)
        Me.SearchTextBox2.TabIndex = 13
        '
        'CountryLabel
        '
        Me.CountryLabel.Location = New System.Drawing.Point(342, 293)
        Me.CountryLabel.Name = "CountryLabel"
        Me.CountryLabel.Size = New System.Drawing.Size(110, 17)
        Me.CountryLabel.TabIndex = 14
        '
        'CityComboBox
        '
        Me.CityComboBox.Location = New System.Drawing.Point(3, 320)
        Me.CityComboBox.Name = "CityComboBox"
        Me.CityComboBox.Size = New System.Drawing.Size(121, 21)
        Me.CityComboBox.TabIndex = 15
        '
        'ZipTextBox
        '
        Me.ZipTextBox.Location = New System.Drawing.Point(130, 320)
        Me.ZipTextBox.Name = "ZipTextBox"
        Me.ZipTextBox.Size = New System.Drawing.Size(100, 20)
        Me.ZipTextBox.TabIndex = 16
        '
        'CityLabel
        '
        Me.CityLabel.Location = New System.Drawing.Point(236, 320)
        Me.CityLabel.Name = "CityLabel"
        Me.CityLabel.Size = New System.Drawing.Size(110, 17)
        Me.CityLabel.TabIndex = 17
        '
        'CheckBox32
        '
        Me.CheckBox32.Location = New System.Drawing.Point(352, 320)
        Me.CheckBox32.Name = "CheckBox32"
        Me.CheckBox32.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox32.TabIndex = 18
        Me.CheckBox32.UseVisualStyleBackColor = True
        '
        'DescriptionTextBox
        '
        Me.DescriptionTextBox.Location = New System.Drawing.Point(3, 347)
        Me.DescriptionTextBox.Name = "DescriptionTextBox"
        Me.DescriptionTextBox.Size = New System.Drawing.Size(100, 20)
        Me.DescriptionTextBox.TabIndex = 19
        '
        'PasswordTextBox
        '
        Me.PasswordTextBox.Location = New System.Drawing.Point(109, 347)
        Me.PasswordTextBox.Name = "PasswordTextBox"
        Me.PasswordTextBox.Size = New System.Drawing.Size(100, 20)
        Me.PasswordTextBox.TabIndex = 20
        '
        'ScheduleMode1CheckBox
        '
        Me.ScheduleMode1CheckBox.Location = New System.Drawing.Point(215, 347)
        Me.ScheduleMode1CheckBox.Name = "ScheduleMode1CheckBox"
        Me.ScheduleMode1CheckBox.Size = New System.Drawing.Size(110, 17)
        Me.ScheduleMode1CheckBox.TabIndex = 21
        Me.ScheduleMode1CheckBox.UseVisualStyleBackColor = True
        '
        'FirstRadioButton
        '
        Me.FirstRadioButton.Location = New System.Drawing.Point(331, 347)
        Me.FirstRadioButton.Name = "FirstRadioButton"
        Me.FirstRadioButton.Size = New System.Drawing.Size(110, 17)
        Me.FirstRadioButton.TabIndex = 22
        Me.FirstRadioButton.UseVisualStyleBackColor = True
        '
        'pnlOptionsB
        '
        Me.pnlOptionsB.Controls.Add(Me.SecondCheckBox)
        Me.pnlOptionsB.Controls.Add(Me.ScheduleFromRecordsCheckBox)
        Me.pnlOptionsB.Controls.Add(Me.DefaultScheduleCheckBox)
        Me.pnlOptionsB.Controls.Add(Me.NoScheduleCheckBox)
        Me.pnlOptionsB.Controls.Add(Me.BufferCheckBox)
        Me.pnlOptionsB.Controls.Add(Me.StorageCheckBox)
        Me.pnlOptionsB.Controls.Add(Me.StorageLossRateTextBox)
        Me.pnlOptionsB.Controls.Add(Me.GridChargeCheckBox)
        Me.pnlOptionsB.Controls.Add(Me.TariffACheckBox)
        Me.pnlOptionsB.Controls.Add(Me.StorageChargeCheckBox)
        Me.pnlOptionsB.Controls.Add(Me.MonitoringCheckBox)
        Me.pnlOptionsB.Controls.Add(Me.ShowHiddenCheckBox)
        Me.pnlOptionsB.Controls.Add(Me.MaxFlowTemperatureUnitLabel)
        Me.pnlOptionsB.Controls.Add(Me.TariffBCheckBox)
        Me.pnlOptionsB.Controls.Add(Me.CaptionControl01)
        Me.pnlOptionsB.Controls.Add(Me.Button112)
        Me.pnlOptionsB.Controls.Add(Me.CaptionControl02)
        Me.pnlOptionsB.Controls.Add(Me.CaptionControl03)
        Me.pnlOptionsB.Controls.Add(Me.CaptionControl04)
        Me.pnlOptionsB.Controls.Add(Me.CaptionControl05)
        Me.pnlOptionsB.Controls.Add(Me.CaptionControl06)
        Me.pnlOptionsB.Controls.Add(Me.CaptionControl07)
        Me.pnlOptionsB.Controls.Add(Me.CaptionControl08)
        Me.pnlOptionsB.Location = New System.Drawing.Point(6, 1423)
        Me.pnlOptionsB.Name = "pnlOptionsB"
        Me.pnlOptionsB.Size = New System.Drawing.Size(467, 150)
        Me.pnlOptionsB.TabIndex = 2
        '
        'SecondCheckBox
        '
        Me.SecondCheckBox.Location = New System.Drawing.Point(3, 3)
        Me.SecondCheckBox.Name = "SecondCheckBox"
        Me.SecondCheckBox.Size = New System.Drawing.Size(110, 17)
        Me.SecondCheckBox.TabIndex = 0
        Me.SecondCheckBox.UseVisualStyleBackColor = True
        '
        'ScheduleFromRecordsCheckBox
        '
        Me.ScheduleFromRecordsCheckBox.Location = New System.Drawing.Point(119, 3)
        Me.ScheduleFromRecordsCheckBox.Name = "ScheduleFromRecordsCheckBox"
        Me.ScheduleFromRecordsCheckBox.Size = New System.Drawing.Size(110, 17)
        Me.ScheduleFromRecordsCheckBox.TabIndex = 1
        Me.ScheduleFromRecordsCheckBox.UseVisualStyleBackColor = True
        '
        'DefaultScheduleCheckBox
        '
        Me.DefaultScheduleCheckBox.Location = New System.Drawing.Point(235, 3)
        Me.DefaultScheduleCheckBox.Name = "DefaultScheduleCheckBox"
        Me.DefaultScheduleCheckBox.Size = New System.Drawing.Size(110, 17)
        Me.DefaultScheduleCheckBox.TabIndex = 2
        Me.DefaultScheduleCheckBox.UseVisualStyleBackColor = True
        '
        'NoScheduleCheckBox
        '
        Me.NoScheduleCheckBox.Location = New System.Drawing.Point(351, 3)
        Me.NoScheduleCheckBox.Name = "NoScheduleCheckBox"
        Me.NoScheduleCheckBox.Size = New System.Drawing.Size(110, 17)
        Me.NoScheduleCheckBox.TabIndex = 3
        Me.NoScheduleCheckBox.UseVisualStyleBackColor = True
        '
        'BufferCheckBox
        '
        Me.BufferCheckBox.Location = New System.Drawing.Point(3, 26)
        Me.BufferCheckBox.Name = "BufferCheckBox"
        Me.BufferCheckBox.Size = New System.Drawing.Size(110, 17)
        Me.BufferCheckBox.TabIndex = 4
        Me.BufferCheckBox.UseVisualStyleBackColor = True
        '
        'StorageCheckBox
        '
        Me.StorageCheckBox.Location = New System.Drawing.Point(119, 26)
        Me.StorageCheckBox.Name = "StorageCheckBox"
        Me.StorageCheckBox.Size = New System.Drawing.Size(110, 17)
        Me.StorageCheckBox.TabIndex = 5
        Me.StorageCheckBox.UseVisualStyleBackColor = True
        '
        'StorageLossRateTextBox
        '
        Me.StorageLossRateTextBox.Location = New System.Drawing.Point(235, 26)
        Me.StorageLossRateTextBox.Name = "StorageLossRateTextBox"
        Me.StorageLossRateTextBox.Size = New System.Drawing.Size(100, 20)
        Me.StorageLossRateTextBox.TabIndex = 6
        '
        'GridChargeCheckBox
        '
        Me.GridChargeCheckBox.Location = New System.Drawing.Point(341, 26)
        Me.GridChargeCheckBox.Name = "GridChargeCheckBox"
        Me.GridChargeCheckBox.Size = New System.Drawing.Size(110, 17)
        Me.GridChargeCheckBox.TabIndex = 7
        Me.GridChargeCheckBox.UseVisualStyleBackColor = True
        '
        'TariffACheckBox
        '
        Me.TariffACheckBox.Location = New System.Drawing.Point(3, 52)
        Me.TariffACheckBox.Name = "TariffACheckBox"
        Me.TariffACheckBox.Size = New System.Drawing.Size(110, 17)
        Me.TariffACheckBox.TabIndex = 8
        Me.TariffACheckBox.UseVisualStyleBackColor = True
        '
        'StorageChargeCheckBox
        '
        Me.StorageChargeCheckBox.Location = New System.Drawing.Point(119, 52)
        Me.StorageChargeCheckBox.Name = "StorageChargeCheckBox"
        Me.StorageChargeCheckBox.Size = New System.Drawing.Size(110, 17)
        Me.StorageChargeCheckBox.TabIndex = 9
        Me.StorageChargeCheckBox.UseVisualStyleBackColor = True
        '
        'MonitoringCheckBox
        '
        Me.MonitoringCheckBox.Location = New System.Drawing.Point(235, 52)
        Me.MonitoringCheckBox.Name = "MonitoringCheckBox"
        Me.MonitoringCheckBox.Size = New System.Drawing.Size(110, 17)
        Me.MonitoringCheckBox.TabIndex = 10
        Me.MonitoringCheckBox.UseVisualStyleBackColor = True
        '
        'ShowHiddenCheckBox
        '
        Me.ShowHiddenCheckBox.Location = New System.Drawing.Point(351, 52)
        Me.ShowHiddenCheckBox.Name = "ShowHiddenCheckBox"
        Me.ShowHiddenCheckBox.Size = New System.Drawing.Size(110, 17)
        Me.ShowHiddenCheckBox.TabIndex = 11
        Me.ShowHiddenCheckBox.UseVisualStyleBackColor = True
        '
        'MaxFlowTemperatureUnitLabel
        '
        Me.MaxFlowTemperatureUnitLabel.Location = New System.Drawing.Point(3, 75)
        Me.MaxFlowTemperatureUnitLabel.Name = "MaxFlowTemperatureUnitLabel"
        Me.MaxFlowTemperatureUnitLabel.Size = New System.Drawing.Size(110, 17)
        Me.MaxFlowTemperatureUnitLabel.TabIndex = 12
        '
        'TariffBCheckBox
        '
        Me.TariffBCheckBox.Location = New System.Drawing.Point(119, 75)
        Me.TariffBCheckBox.Name = "TariffBCheckBox"
        Me.TariffBCheckBox.Size = New System.Drawing.Size(110, 17)
        Me.TariffBCheckBox.TabIndex = 13
        Me.TariffBCheckBox.UseVisualStyleBackColor = True
        '
        'CaptionControl01
        '
        Me.CaptionControl01.Location = New System.Drawing.Point(235, 75)
        Me.CaptionControl01.Name = "CaptionControl01"
        Me.CaptionControl01.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl01.TabIndex = 14
        '
        'Button112
        '
        Me.Button112.Location = New System.Drawing.Point(351, 75)
        Me.Button112.Name = "Button112"
        Me.Button112.Size = New System.Drawing.Size(90, 23)
        Me.Button112.TabIndex = 15
        Me.Button112.UseVisualStyleBackColor = True
        '
        'CaptionControl02
        '
        Me.CaptionControl02.Location = New System.Drawing.Point(3, 104)
        Me.CaptionControl02.Name = "CaptionControl02"
        Me.CaptionControl02.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl02.TabIndex = 16
        '
        'CaptionControl03
        '
        Me.CaptionControl03.Location = New System.Drawing.Point(119, 104)
        Me.CaptionControl03.Name = "CaptionControl03"
        Me.CaptionControl03.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl03.TabIndex = 17
        '
        'CaptionControl04
        '
        Me.CaptionControl04.Location = New System.Drawing.Point(235, 104)
        Me.CaptionControl04.Name = "CaptionControl04"
        Me.CaptionControl04.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl04.TabIndex = 18
        '
        'CaptionControl05
        '
        Me.CaptionControl05.Location = New System.Drawing.Point(351, 104)
        Me.CaptionControl05.Name = "CaptionControl05"
        Me.CaptionControl05.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl05.TabIndex = 19
        '
        'CaptionControl06
        '
        Me.CaptionControl06.Location = New System.Drawing.Point(3, 127)
        Me.CaptionControl06.Name = "CaptionControl06"
        Me.CaptionControl06.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl06.TabIndex = 20
        '
        'CaptionControl07
        '
        Me.CaptionControl07.Location = New System.Drawing.Point(119, 127)
        Me.CaptionControl07.Name = "CaptionControl07"
        Me.CaptionControl07.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl07.TabIndex = 21
        '
        'CaptionControl08
        '
        Me.CaptionControl08.Location = New System.Drawing.Point(235, 127)
        Me.CaptionControl08.Name = "CaptionControl08"
        Me.CaptionControl08.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl08.TabIndex = 22
        '
        'pnlOptionsC
        '
        Me.pnlOptionsC.Controls.Add(Me.CaptionControl09)
        Me.pnlOptionsC.Controls.Add(Me.CaptionControl10)
        Me.pnlOptionsC.Controls.Add(Me.CaptionControl11)
        Me.pnlOptionsC.Controls.Add(Me.CaptionControl12)
        Me.pnlOptionsC.Controls.Add(Me.CaptionControl13)
        Me.pnlOptionsC.Controls.Add(Me.CaptionControl14)
        Me.pnlOptionsC.Controls.Add(Me.CaptionControl15)
        Me.pnlOptionsC.Controls.Add(Me.CaptionControl16)
        Me.pnlOptionsC.Controls.Add(Me.CaptionControl17)
        Me.pnlOptionsC.Controls.Add(Me.CaptionControl18)
        Me.pnlOptionsC.Controls.Add(Me.NameLabel2)
        Me.pnlOptionsC.Controls.Add(Me.CaptionControl19)
        Me.pnlOptionsC.Controls.Add(Me.CaptionControl20)
        Me.pnlOptionsC.Controls.Add(Me.ValueLabel)
        Me.pnlOptionsC.Controls.Add(Me.OptionCheckBox)
        Me.pnlOptionsC.Controls.Add(Me.FirstCheckBox)
        Me.pnlOptionsC.Controls.Add(Me.CaptionControl21)
        Me.pnlOptionsC.Controls.Add(Me.CaptionControl22)
        Me.pnlOptionsC.Controls.Add(Me.CaptionControl23)
        Me.pnlOptionsC.Controls.Add(Me.UserLabel)
        Me.pnlOptionsC.Controls.Add(Me.SecondLabel2)
        Me.pnlOptionsC.Controls.Add(Me.CaptionControl24)
        Me.pnlOptionsC.Controls.Add(Me.CaptionControl25)
        Me.pnlOptionsC.Location = New System.Drawing.Point(6, 1579)
        Me.pnlOptionsC.Name = "pnlOptionsC"
        Me.pnlOptionsC.Size = New System.Drawing.Size(467, 141)
        Me.pnlOptionsC.TabIndex = 3
        '
        'CaptionControl09
        '
        Me.CaptionControl09.Location = New System.Drawing.Point(3, 3)
        Me.CaptionControl09.Name = "CaptionControl09"
        Me.CaptionControl09.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl09.TabIndex = 0
        '
        'CaptionControl10
        '
        Me.CaptionControl10.Location = New System.Drawing.Point(119, 3)
        Me.CaptionControl10.Name = "CaptionControl10"
        Me.CaptionControl10.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl10.TabIndex = 1
        '
        'CaptionControl11
        '
        Me.CaptionControl11.Location = New System.Drawing.Point(235, 3)
        Me.CaptionControl11.Name = "CaptionControl11"
        Me.CaptionControl11.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl11.TabIndex = 2
        '
        'CaptionControl12
        '
        Me.CaptionControl12.Location = New System.Drawing.Point(351, 3)
        Me.CaptionControl12.Name = "CaptionControl12"
        Me.CaptionControl12.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl12.TabIndex = 3
        '
        'CaptionControl13
        '
        Me.CaptionControl13.Location = New System.Drawing.Point(3, 26)
        Me.CaptionControl13.Name = "CaptionControl13"
        Me.CaptionControl13.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl13.TabIndex = 4
        '
        'CaptionControl14
        '
        Me.CaptionControl14.Location = New System.Drawing.Point(119, 26)
        Me.CaptionControl14.Name = "CaptionControl14"
        Me.CaptionControl14.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl14.TabIndex = 5
        '
        'CaptionControl15
        '
        Me.CaptionControl15.Location = New System.Drawing.Point(235, 26)
        Me.CaptionControl15.Name = "CaptionControl15"
        Me.CaptionControl15.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl15.TabIndex = 6
        '
        'CaptionControl16
        '
        Me.CaptionControl16.Location = New System.Drawing.Point(351, 26)
        Me.CaptionControl16.Name = "CaptionControl16"
        Me.CaptionControl16.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl16.TabIndex = 7
        '
        'CaptionControl17
        '
        Me.CaptionControl17.Location = New System.Drawing.Point(3, 49)
        Me.CaptionControl17.Name = "CaptionControl17"
        Me.CaptionControl17.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl17.TabIndex = 8
        '
        'CaptionControl18
        '
        Me.CaptionControl18.Location = New System.Drawing.Point(119, 49)
        Me.CaptionControl18.Name = "CaptionControl18"
        Me.CaptionControl18.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl18.TabIndex = 9
        '
        'NameLabel2
        '
        Me.NameLabel2.Location = New System.Drawing.Point(235, 49)
        Me.NameLabel2.Name = "NameLabel2"
        Me.NameLabel2.Size = New System.Drawing.Size(110, 17)
        Me.NameLabel2.TabIndex = 10
        '
        'CaptionControl19
        '
        Me.CaptionControl19.Location = New System.Drawing.Point(351, 49)
        Me.CaptionControl19.Name = "CaptionControl19"
        Me.CaptionControl19.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl19.TabIndex = 11
        '
        'CaptionControl20
        '
        Me.CaptionControl20.Location = New System.Drawing.Point(3, 72)
        Me.CaptionControl20.Name = "CaptionControl20"
        Me.CaptionControl20.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl20.TabIndex = 12
        '
        'ValueLabel
        '
        Me.ValueLabel.Location = New System.Drawing.Point(119, 72)
        Me.ValueLabel.Name = "ValueLabel"
        Me.ValueLabel.Size = New System.Drawing.Size(110, 17)
        Me.ValueLabel.TabIndex = 13
        '
        'OptionCheckBox
        '
        Me.OptionCheckBox.Location = New System.Drawing.Point(235, 72)
        Me.OptionCheckBox.Name = "OptionCheckBox"
        Me.OptionCheckBox.Size = New System.Drawing.Size(110, 17)
        Me.OptionCheckBox.TabIndex = 14
        Me.OptionCheckBox.UseVisualStyleBackColor = True
        '
        'FirstCheckBox
        '
        Me.FirstCheckBox.Location = New System.Drawing.Point(351, 72)
        Me.FirstCheckBox.Name = "FirstCheckBox"
        Me.FirstCheckBox.Size = New System.Drawing.Size(110, 17)
        Me.FirstCheckBox.TabIndex = 15
        Me.FirstCheckBox.UseVisualStyleBackColor = True
        '
        'CaptionControl21
        '
        Me.CaptionControl21.Location = New System.Drawing.Point(3, 95)
        Me.CaptionControl21.Name = "CaptionControl21"
        Me.CaptionControl21.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl21.TabIndex = 16
        '
        'CaptionControl22
        '
        Me.CaptionControl22.Location = New System.Drawing.Point(119, 95)
        Me.CaptionControl22.Name = "CaptionControl22"
        Me.CaptionControl22.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl22.TabIndex = 17
        '
        'CaptionControl23
        '
        Me.CaptionControl23.Location = New System.Drawing.Point(235, 95)
        Me.CaptionControl23.Name = "CaptionControl23"
        Me.CaptionControl23.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl23.TabIndex = 18
        '
        'UserLabel
        '
        Me.UserLabel.Location = New System.Drawing.Point(351, 95)
        Me.UserLabel.Name = "UserLabel"
        Me.UserLabel.Size = New System.Drawing.Size(110, 17)
        Me.UserLabel.TabIndex = 19
        '
        'SecondLabel2
        '
        Me.SecondLabel2.Location = New System.Drawing.Point(3, 118)
        Me.SecondLabel2.Name = "SecondLabel2"
        Me.SecondLabel2.Size = New System.Drawing.Size(110, 17)
        Me.SecondLabel2.TabIndex = 20
        '
        'CaptionControl24
        '
        Me.CaptionControl24.Location = New System.Drawing.Point(119, 118)
        Me.CaptionControl24.Name = "CaptionControl24"
        Me.CaptionControl24.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl24.TabIndex = 21
        '
        'CaptionControl25
        '
        Me.CaptionControl25.Location = New System.Drawing.Point(235, 118)
        Me.CaptionControl25.Name = "CaptionControl25"
        Me.CaptionControl25.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl25.TabIndex = 22
        '
        'pnlStageExtra
        '
        Me.pnlStageExtra.Controls.Add(Me.ThirdLabel2)
        Me.pnlStageExtra.Controls.Add(Me.CaptionControl26)
        Me.pnlStageExtra.Controls.Add(Me.CaptionControl27)
        Me.pnlStageExtra.Controls.Add(Me.CaptionControl28)
        Me.pnlStageExtra.Controls.Add(Me.BrowseButton2)
        Me.pnlStageExtra.Controls.Add(Me.OkButton)
        Me.pnlStageExtra.Controls.Add(Me.CaptionControl29)
        Me.pnlStageExtra.Controls.Add(Me.UnitLabel)
        Me.pnlStageExtra.Controls.Add(Me.CaptionControl30)
        Me.pnlStageExtra.Controls.Add(Me.CaptionControl31)
        Me.pnlStageExtra.Controls.Add(Me.CaptionControl32)
        Me.pnlStageExtra.Controls.Add(Me.MessageLabel)
        Me.pnlStageExtra.Controls.Add(Me.ConfirmButton)
        Me.pnlStageExtra.Controls.Add(Me.CaptionControl33)
        Me.pnlStageExtra.Controls.Add(Me.CaptionControl34)
        Me.pnlStageExtra.Controls.Add(Me.CaptionControl35)
        Me.pnlStageExtra.Controls.Add(Me.CaptionControl36)
        Me.pnlStageExtra.Controls.Add(Me.CaptionControl37)
        Me.pnlStageExtra.Controls.Add(Me.CaptionControl38)
        Me.pnlStageExtra.Controls.Add(Me.CaptionControl39)
        Me.pnlStageExtra.Controls.Add(Me.CaptionControl40)
        Me.pnlStageExtra.Controls.Add(Me.CaptionControl41)
        Me.pnlStageExtra.Controls.Add(Me.CaptionControl42)
        Me.pnlStageExtra.Location = New System.Drawing.Point(6, 733)
        Me.pnlStageExtra.Name = "pnlStageExtra"
        Me.pnlStageExtra.Size = New System.Drawing.Size(543, 153)
        Me.pnlStageExtra.TabIndex = 4
        '
        'ThirdLabel2
        '
        Me.ThirdLabel2.Location = New System.Drawing.Point(3, 3)
        Me.ThirdLabel2.Name = "ThirdLabel2"
        Me.ThirdLabel2.Size = New System.Drawing.Size(110, 17)
        Me.ThirdLabel2.TabIndex = 0
        '
        'CaptionControl26
        '
        Me.CaptionControl26.Location = New System.Drawing.Point(119, 3)
        Me.CaptionControl26.Name = "CaptionControl26"
        Me.CaptionControl26.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl26.TabIndex = 1
        '
        'CaptionControl27
        '
        Me.CaptionControl27.Location = New System.Drawing.Point(235, 3)
        Me.CaptionControl27.Name = "CaptionControl27"
        Me.CaptionControl27.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl27.TabIndex = 2
        '
        'CaptionControl28
        '
        Me.CaptionControl28.Location = New System.Drawing.Point(351, 3)
        Me.CaptionControl28.Name = "CaptionControl28"
        Me.CaptionControl28.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl28.TabIndex = 3
        '
        'BrowseButton2
        '
        Me.BrowseButton2.Location = New System.Drawing.Point(3, 26)
        Me.BrowseButton2.Name = "BrowseButton2"
        Me.BrowseButton2.Size = New System.Drawing.Size(90, 23)
        Me.BrowseButton2.TabIndex = 4
        Me.BrowseButton2.UseVisualStyleBackColor = True
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(99, 26)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(90, 23)
        Me.OkButton.TabIndex = 5
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'CaptionControl29
        '
        Me.CaptionControl29.Location = New System.Drawing.Point(195, 26)
        Me.CaptionControl29.Name = "CaptionControl29"
        Me.CaptionControl29.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl29.TabIndex = 6
        '
        'UnitLabel
        '
        Me.UnitLabel.Location = New System.Drawing.Point(311, 26)
        Me.UnitLabel.Name = "UnitLabel"
        Me.UnitLabel.Size = New System.Drawing.Size(110, 17)
        Me.UnitLabel.TabIndex = 7
        '
        'CaptionControl30
        '
        Me.CaptionControl30.Location = New System.Drawing.Point(427, 26)
        Me.CaptionControl30.Name = "CaptionControl30"
        Me.CaptionControl30.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl30.TabIndex = 8
        '
        'CaptionControl31
        '
        Me.CaptionControl31.Location = New System.Drawing.Point(3, 55)
        Me.CaptionControl31.Name = "CaptionControl31"
        Me.CaptionControl31.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl31.TabIndex = 9
        '
        'CaptionControl32
        '
        Me.CaptionControl32.Location = New System.Drawing.Point(119, 55)
        Me.CaptionControl32.Name = "CaptionControl32"
        Me.CaptionControl32.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl32.TabIndex = 10
        '
        'MessageLabel
        '
        Me.MessageLabel.Location = New System.Drawing.Point(235, 55)
        Me.MessageLabel.Name = "MessageLabel"
        Me.MessageLabel.Size = New System.Drawing.Size(110, 17)
        Me.MessageLabel.TabIndex = 11
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Location = New System.Drawing.Point(351, 55)
        Me.ConfirmButton.Name = "ConfirmButton"
        Me.ConfirmButton.Size = New System.Drawing.Size(90, 23)
        Me.ConfirmButton.TabIndex = 12
        Me.ConfirmButton.UseVisualStyleBackColor = True
        '
        'CaptionControl33
        '
        Me.CaptionControl33.Location = New System.Drawing.Point(3, 84)
        Me.CaptionControl33.Name = "CaptionControl33"
        Me.CaptionControl33.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl33.TabIndex = 13
        '
        'CaptionControl34
        '
        Me.CaptionControl34.Location = New System.Drawing.Point(119, 84)
        Me.CaptionControl34.Name = "CaptionControl34"
        Me.CaptionControl34.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl34.TabIndex = 14
        '
        'CaptionControl35
        '
        Me.CaptionControl35.Location = New System.Drawing.Point(235, 84)
        Me.CaptionControl35.Name = "CaptionControl35"
        Me.CaptionControl35.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl35.TabIndex = 15
        '
        'CaptionControl36
        '
        Me.CaptionControl36.Location = New System.Drawing.Point(351, 84)
        Me.CaptionControl36.Name = "CaptionControl36"
        Me.CaptionControl36.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl36.TabIndex = 16
        '
        'CaptionControl37
        '
        Me.CaptionControl37.Location = New System.Drawing.Point(3, 107)
        Me.CaptionControl37.Name = "CaptionControl37"
        Me.CaptionControl37.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl37.TabIndex = 17
        '
        'CaptionControl38
        '
        Me.CaptionControl38.Location = New System.Drawing.Point(119, 107)
        Me.CaptionControl38.Name = "CaptionControl38"
        Me.CaptionControl38.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl38.TabIndex = 18
        '
        'CaptionControl39
        '
        Me.CaptionControl39.Location = New System.Drawing.Point(235, 107)
        Me.CaptionControl39.Name = "CaptionControl39"
        Me.CaptionControl39.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl39.TabIndex = 19
        '
        'CaptionControl40
        '
        Me.CaptionControl40.Location = New System.Drawing.Point(351, 107)
        Me.CaptionControl40.Name = "CaptionControl40"
        Me.CaptionControl40.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl40.TabIndex = 20
        '
        'CaptionControl41
        '
        Me.CaptionControl41.Location = New System.Drawing.Point(3, 130)
        Me.CaptionControl41.Name = "CaptionControl41"
        Me.CaptionControl41.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl41.TabIndex = 21
        '
        'CaptionControl42
        '
        Me.CaptionControl42.Location = New System.Drawing.Point(119, 130)
        Me.CaptionControl42.Name = "CaptionControl42"
        Me.CaptionControl42.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl42.TabIndex = 22
        '
        'tabBHKWDaten
        '
        Me.tabBHKWDaten.Controls.Add(Me.ConnectionGroupBox)
        Me.tabBHKWDaten.Controls.Add(Me.MainGroupBox)
        Me.tabBHKWDaten.Controls.Add(Me.TreeGroupBox)
        Me.tabBHKWDaten.AutoScroll = True
        Me.tabBHKWDaten.Location = New System.Drawing.Point(4, 22)
        Me.tabBHKWDaten.Name = "tabBHKWDaten"
        Me.tabBHKWDaten.Padding = New System.Windows.Forms.Padding(3)
        Me.tabBHKWDaten.Size = New System.Drawing.Size(1256, 689)
        Me.tabBHKWDaten.TabIndex = 5
        Me.tabBHKWDaten.UseVisualStyleBackColor = True
        '
        'ConnectionGroupBox
        '
        Me.ConnectionGroupBox.Controls.Add(Me.CaptionControl43)
        Me.ConnectionGroupBox.Controls.Add(Me.CaptionControl44)
        Me.ConnectionGroupBox.Controls.Add(Me.CaptionControl45)
        Me.ConnectionGroupBox.Controls.Add(Me.CaptionControl46)
        Me.ConnectionGroupBox.Controls.Add(Me.AutoSaveCheckBox)
        Me.ConnectionGroupBox.Controls.Add(Me.SearchLabel)
        Me.ConnectionGroupBox.Controls.Add(Me.ZipLabel)
        Me.ConnectionGroupBox.Controls.Add(Me.CaptionControl48)
        Me.ConnectionGroupBox.Controls.Add(Me.CaptionControl49)
        Me.ConnectionGroupBox.Controls.Add(Me.CaptionControl50)
        Me.ConnectionGroupBox.Controls.Add(Me.CaptionControl51)
        Me.ConnectionGroupBox.Controls.Add(Me.OptionalValueCheckBox)
        Me.ConnectionGroupBox.Controls.Add(Me.OptionalValueTextBox)
        Me.ConnectionGroupBox.Controls.Add(Me.DetailListView)
        Me.ConnectionGroupBox.Controls.Add(Me.CalculationControl)
        Me.ConnectionGroupBox.Controls.Add(Me.SelectionListView)
        Me.ConnectionGroupBox.Controls.Add(Me.NameTextBox2)
        Me.ConnectionGroupBox.Controls.Add(Me.EntryComboBox)
        Me.ConnectionGroupBox.Controls.Add(Me.NumberTextBox)
        Me.ConnectionGroupBox.Controls.Add(Me.ValueTextBox)
        Me.ConnectionGroupBox.Controls.Add(Me.EditButton)
        Me.ConnectionGroupBox.Controls.Add(Me.DeleteButton)
        Me.ConnectionGroupBox.Controls.Add(Me.CopyButton)
        Me.ConnectionGroupBox.Location = New System.Drawing.Point(6, 6)
        Me.ConnectionGroupBox.Name = "ConnectionGroupBox"
        Me.ConnectionGroupBox.Size = New System.Drawing.Size(506, 369)
        Me.ConnectionGroupBox.TabIndex = 0
        '
        'CaptionControl43
        '
        Me.CaptionControl43.Location = New System.Drawing.Point(6, 19)
        Me.CaptionControl43.Name = "CaptionControl43"
        Me.CaptionControl43.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl43.TabIndex = 0
        '
        'CaptionControl44
        '
        Me.CaptionControl44.Location = New System.Drawing.Point(122, 19)
        Me.CaptionControl44.Name = "CaptionControl44"
        Me.CaptionControl44.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl44.TabIndex = 1
        '
        'CaptionControl45
        '
        Me.CaptionControl45.Location = New System.Drawing.Point(238, 19)
        Me.CaptionControl45.Name = "CaptionControl45"
        Me.CaptionControl45.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl45.TabIndex = 2
        '
        'CaptionControl46
        '
        Me.CaptionControl46.Location = New System.Drawing.Point(354, 19)
        Me.CaptionControl46.Name = "CaptionControl46"
        Me.CaptionControl46.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl46.TabIndex = 3
        '
        'AutoSaveCheckBox
        '
        Me.AutoSaveCheckBox.Location = New System.Drawing.Point(6, 42)
        Me.AutoSaveCheckBox.Name = "AutoSaveCheckBox"
        Me.AutoSaveCheckBox.Size = New System.Drawing.Size(110, 17)
        Me.AutoSaveCheckBox.TabIndex = 4
        Me.AutoSaveCheckBox.UseVisualStyleBackColor = True
        '
        'SearchLabel
        '
        Me.SearchLabel.Location = New System.Drawing.Point(122, 42)
        Me.SearchLabel.Name = "SearchLabel"
        Me.SearchLabel.Size = New System.Drawing.Size(110, 17)
        Me.SearchLabel.TabIndex = 5
        '
        'ZipLabel
        '
        Me.ZipLabel.Location = New System.Drawing.Point(238, 42)
        Me.ZipLabel.Name = "ZipLabel"
        Me.ZipLabel.Size = New System.Drawing.Size(110, 17)
        Me.ZipLabel.TabIndex = 6
        '
        'CaptionControl48
        '
        Me.CaptionControl48.Location = New System.Drawing.Point(354, 42)
        Me.CaptionControl48.Name = "CaptionControl48"
        Me.CaptionControl48.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl48.TabIndex = 7
        '
        'CaptionControl49
        '
        Me.CaptionControl49.Location = New System.Drawing.Point(6, 65)
        Me.CaptionControl49.Name = "CaptionControl49"
        Me.CaptionControl49.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl49.TabIndex = 8
        '
        'CaptionControl50
        '
        Me.CaptionControl50.Location = New System.Drawing.Point(122, 65)
        Me.CaptionControl50.Name = "CaptionControl50"
        Me.CaptionControl50.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl50.TabIndex = 9
        '
        'CaptionControl51
        '
        Me.CaptionControl51.Location = New System.Drawing.Point(238, 65)
        Me.CaptionControl51.Name = "CaptionControl51"
        Me.CaptionControl51.Size = New System.Drawing.Size(110, 17)
        Me.CaptionControl51.TabIndex = 10
        '
        'OptionalValueCheckBox
        '
        Me.OptionalValueCheckBox.Location = New System.Drawing.Point(354, 65)
        Me.OptionalValueCheckBox.Name = "OptionalValueCheckBox"
        Me.OptionalValueCheckBox.Size = New System.Drawing.Size(110, 17)
        Me.OptionalValueCheckBox.TabIndex = 11
        Me.OptionalValueCheckBox.UseVisualStyleBackColor = True
        '
        'OptionalValueTextBox
        '
        Me.OptionalValueTextBox.Location = New System.Drawing.Point(6, 88)
        Me.OptionalValueTextBox.Name = "OptionalValueTextBox"
        Me.OptionalValueTextBox.Size = New System.Drawing.Size(100, 20)
        Me.OptionalValueTextBox.TabIndex = 12
        '
        'DetailListView
        '
        Me.DetailListView.FullRowSelect = True
        Me.DetailListView.HideSelection = False
        Me.DetailListView.Location = New System.Drawing.Point(112, 88)
        Me.DetailListView.Name = "DetailListView"
        Me.DetailListView.Size = New System.Drawing.Size(260, 120)
        Me.DetailListView.TabIndex = 13
        Me.DetailListView.UseCompatibleStateImageBehavior = False
        Me.DetailListView.View = System.Windows.Forms.View.Details
        '
        'CalculationControl
        '
        Me.CalculationControl.Location = New System.Drawing.Point(378, 88)
        Me.CalculationControl.Name = "CalculationControl"
        Me.CalculationControl.Size = New System.Drawing.Size(90, 23)
        Me.CalculationControl.TabIndex = 14
        Me.CalculationControl.UseVisualStyleBackColor = True
        '
        'SelectionListView
        '
        Me.SelectionListView.FullRowSelect = True
        Me.SelectionListView.HideSelection = False
        Me.SelectionListView.Location = New System.Drawing.Point(6, 214)
        Me.SelectionListView.Name = "SelectionListView"
        Me.SelectionListView.Size = New System.Drawing.Size(260, 120)
        Me.SelectionListView.TabIndex = 15
        Me.SelectionListView.UseCompatibleStateImageBehavior = False
        Me.SelectionListView.View = System.Windows.Forms.View.Details
        '
        'NameTextBox2
        '
        Me.NameTextBox2.Location = New System.Drawing.Point(272, 214)
        Me.NameTextBox2.Name = "NameTextBox2"
        Me.NameTextBox2.Size = New System.Drawing.Size(100, 20)
        Me.NameTextBox2.TabIndex = 16
        '
        'EntryComboBox
        '
        ' The three list modes of PlantRecordStore.LoadEntries; nothing fills their texts.
        Me.EntryComboBox.Items.AddRange(New Object() {String.Empty, String.Empty, String.Empty})
        Me.EntryComboBox.Location = New System.Drawing.Point(378, 214)
        Me.EntryComboBox.Name = "EntryComboBox"
        Me.EntryComboBox.Size = New System.Drawing.Size(121, 21)
        Me.EntryComboBox.TabIndex = 17
        '
        'NumberTextBox
        '
        Me.NumberTextBox.Location = New System.Drawing.Point(6, 340)
        Me.NumberTextBox.Name = "NumberTextBox"
        Me.NumberTextBox.Size = New System.Drawing.Size(100, 20)
        Me.NumberTextBox.TabIndex = 18
        '
        'ValueTextBox
        '
        Me.ValueTextBox.Location = New System.Drawing.Point(112, 340)
        Me.ValueTextBox.Name = "ValueTextBox"
        Me.ValueTextBox.Size = New System.Drawing.Size(100, 20)
        Me.ValueTextBox.TabIndex = 19
        '
        'EditButton
        '
        Me.EditButton.Location = New System.Drawing.Point(218, 340)
        Me.EditButton.Name = "EditButton"
        Me.EditButton.Size = New System.Drawing.Size(90, 23)
        Me.EditButton.TabIndex = 20
        Me.EditButton.UseVisualStyleBackColor = True
        '
        'DeleteButton
        '
        Me.DeleteButton.Location = New System.Drawing.Point(314, 340)
        Me.DeleteButton.Name = "DeleteButton"
        Me.DeleteButton.Size = New System.Drawing.Size(90, 23)
        Me.DeleteButton.TabIndex = 21
        Me.DeleteButton.UseVisualStyleBackColor = True
        '
        'CopyButton
        '
        Me.CopyButton.Location = New System.Drawing.Point(410, 340)
        Me.CopyButton.Name = "CopyButton"
        Me.CopyButton.Size = New System.Drawing.Size(90, 23)
        Me.CopyButton.TabIndex = 22
        Me.CopyButton.UseVisualStyleBackColor = True
        '
        'MainGroupBox
        '
        Me.MainGroupBox.Controls.Add(Me.MaintenanceListView2)
        Me.MainGroupBox.Controls.Add(Me.MaintenanceListView3)
        Me.MainGroupBox.Controls.Add(Me.MaintenanceButton2)
        Me.MainGroupBox.Controls.Add(Me.LimitTextBox)
        Me.MainGroupBox.Controls.Add(Me.UpdateListView)
        Me.MainGroupBox.Controls.Add(Me.UpdateButton)
        Me.MainGroupBox.Controls.Add(Me.OptionRadioButton1)
        Me.MainGroupBox.Controls.Add(Me.OptionControl1)
        Me.MainGroupBox.Controls.Add(Me.OptionControl2)
        Me.MainGroupBox.Controls.Add(Me.OverrideCheckBox)
        Me.MainGroupBox.Controls.Add(Me.OverrideTextBox)
        Me.MainGroupBox.Controls.Add(Me.OptionControl3)
        Me.MainGroupBox.Controls.Add(Me.OptionControl4)
        Me.MainGroupBox.Controls.Add(Me.OptionControl5)
        Me.MainGroupBox.Controls.Add(Me.OptionRadioButton2)
        Me.MainGroupBox.Controls.Add(Me.OptionRadioButton3)
        Me.MainGroupBox.Controls.Add(Me.SupportLinkLabel)
        Me.TabLastgangimport.Controls.Add(Me.ImportFileTextBox)
        Me.TabLastgangimport.Controls.Add(Me.ImportPathTextBox)
        Me.TabLastgangimport.Controls.Add(Me.ImportButton)
        Me.MainGroupBox.Controls.Add(Me.InfoLinkLabel)
        Me.MainGroupBox.Controls.Add(Me.SecondaryListView)
        Me.MainGroupBox.Controls.Add(Me.TemplatesCheckBox)
        Me.MainGroupBox.Location = New System.Drawing.Point(630, 226)
        Me.MainGroupBox.Name = "MainGroupBox"
        Me.MainGroupBox.Size = New System.Drawing.Size(546, 502)
        Me.MainGroupBox.TabIndex = 1
        '
        'MaintenanceListView2
        '
        Me.MaintenanceListView2.FullRowSelect = True
        Me.MaintenanceListView2.HideSelection = False
        Me.MaintenanceListView2.Location = New System.Drawing.Point(6, 19)
        Me.MaintenanceListView2.Name = "MaintenanceListView2"
        Me.MaintenanceListView2.Size = New System.Drawing.Size(260, 120)
        Me.MaintenanceListView2.TabIndex = 0
        Me.MaintenanceListView2.UseCompatibleStateImageBehavior = False
        Me.MaintenanceListView2.View = System.Windows.Forms.View.Details
        '
        'MaintenanceListView3
        '
        Me.MaintenanceListView3.FullRowSelect = True
        Me.MaintenanceListView3.HideSelection = False
        Me.MaintenanceListView3.Location = New System.Drawing.Point(272, 19)
        Me.MaintenanceListView3.Name = "MaintenanceListView3"
        Me.MaintenanceListView3.Size = New System.Drawing.Size(260, 120)
        Me.MaintenanceListView3.TabIndex = 1
        Me.MaintenanceListView3.UseCompatibleStateImageBehavior = False
        Me.MaintenanceListView3.View = System.Windows.Forms.View.Details
        '
        'MaintenanceButton2
        '
        Me.MaintenanceButton2.Location = New System.Drawing.Point(6, 145)
        Me.MaintenanceButton2.Name = "MaintenanceButton2"
        Me.MaintenanceButton2.Size = New System.Drawing.Size(90, 23)
        Me.MaintenanceButton2.TabIndex = 2
        Me.MaintenanceButton2.UseVisualStyleBackColor = True
        '
        'LimitTextBox
        '
        Me.LimitTextBox.Location = New System.Drawing.Point(102, 145)
        Me.LimitTextBox.Name = "LimitTextBox"
        Me.LimitTextBox.Size = New System.Drawing.Size(100, 20)
        Me.LimitTextBox.TabIndex = 3
        '
        'UpdateListView
        '
        Me.UpdateListView.FullRowSelect = True
        Me.UpdateListView.HideSelection = False
        Me.UpdateListView.Location = New System.Drawing.Point(208, 145)
        Me.UpdateListView.Name = "UpdateListView"
        Me.UpdateListView.Size = New System.Drawing.Size(260, 120)
        Me.UpdateListView.TabIndex = 4
        Me.UpdateListView.UseCompatibleStateImageBehavior = False
        Me.UpdateListView.View = System.Windows.Forms.View.Details
        '
        'UpdateButton
        '
        Me.UpdateButton.Location = New System.Drawing.Point(6, 271)
        Me.UpdateButton.Name = "UpdateButton"
        Me.UpdateButton.Size = New System.Drawing.Size(90, 23)
        Me.UpdateButton.TabIndex = 5
        Me.UpdateButton.UseVisualStyleBackColor = True
        '
        'OptionRadioButton1
        '
        Me.OptionRadioButton1.Location = New System.Drawing.Point(102, 271)
        Me.OptionRadioButton1.Name = "OptionRadioButton1"
        Me.OptionRadioButton1.Size = New System.Drawing.Size(110, 17)
        Me.OptionRadioButton1.TabIndex = 6
        Me.OptionRadioButton1.UseVisualStyleBackColor = True
        '
        'OptionControl1
        '
        Me.OptionControl1.Location = New System.Drawing.Point(218, 271)
        Me.OptionControl1.Name = "OptionControl1"
        Me.OptionControl1.Size = New System.Drawing.Size(100, 20)
        Me.OptionControl1.TabIndex = 7
        '
        'OptionControl2
        '
        Me.OptionControl2.Location = New System.Drawing.Point(324, 271)
        Me.OptionControl2.Name = "OptionControl2"
        Me.OptionControl2.Size = New System.Drawing.Size(100, 20)
        Me.OptionControl2.TabIndex = 8
        '
        'OverrideCheckBox
        '
        Me.OverrideCheckBox.Location = New System.Drawing.Point(430, 271)
        Me.OverrideCheckBox.Name = "OverrideCheckBox"
        Me.OverrideCheckBox.Size = New System.Drawing.Size(110, 17)
        Me.OverrideCheckBox.TabIndex = 9
        Me.OverrideCheckBox.UseVisualStyleBackColor = True
        '
        'OverrideTextBox
        '
        Me.OverrideTextBox.Location = New System.Drawing.Point(6, 300)
        Me.OverrideTextBox.Name = "OverrideTextBox"
        Me.OverrideTextBox.Size = New System.Drawing.Size(100, 20)
        Me.OverrideTextBox.TabIndex = 10
        '
        'OptionControl3
        '
        Me.OptionControl3.Location = New System.Drawing.Point(112, 300)
        Me.OptionControl3.Name = "OptionControl3"
        Me.OptionControl3.Size = New System.Drawing.Size(100, 20)
        Me.OptionControl3.TabIndex = 11
        '
        'OptionControl4
        '
        Me.OptionControl4.Location = New System.Drawing.Point(218, 300)
        Me.OptionControl4.Name = "OptionControl4"
        Me.OptionControl4.Size = New System.Drawing.Size(100, 20)
        Me.OptionControl4.TabIndex = 12
        '
        'OptionControl5
        '
        Me.OptionControl5.Location = New System.Drawing.Point(324, 300)
        Me.OptionControl5.Name = "OptionControl5"
        Me.OptionControl5.Size = New System.Drawing.Size(100, 20)
        Me.OptionControl5.TabIndex = 13
        '
        'OptionRadioButton2
        '
        Me.OptionRadioButton2.Location = New System.Drawing.Point(430, 300)
        Me.OptionRadioButton2.Name = "OptionRadioButton2"
        Me.OptionRadioButton2.Size = New System.Drawing.Size(110, 17)
        Me.OptionRadioButton2.TabIndex = 14
        Me.OptionRadioButton2.UseVisualStyleBackColor = True
        '
        'OptionRadioButton3
        '
        Me.OptionRadioButton3.Location = New System.Drawing.Point(6, 326)
        Me.OptionRadioButton3.Name = "OptionRadioButton3"
        Me.OptionRadioButton3.Size = New System.Drawing.Size(110, 17)
        Me.OptionRadioButton3.TabIndex = 15
        Me.OptionRadioButton3.UseVisualStyleBackColor = True
        '
        'SupportLinkLabel
        '
        Me.SupportLinkLabel.Location = New System.Drawing.Point(249, 326)
        Me.SupportLinkLabel.Name = "SupportLinkLabel"
        Me.SupportLinkLabel.Size = New System.Drawing.Size(110, 17)
        Me.SupportLinkLabel.TabIndex = 17
        '
        'ImportFileTextBox
        '
        Me.ImportFileTextBox.Location = New System.Drawing.Point(630, 341)
        Me.ImportFileTextBox.Name = "ImportFileTextBox"
        Me.ImportFileTextBox.Size = New System.Drawing.Size(100, 20)
        Me.ImportFileTextBox.TabIndex = 18
        '
        'ImportPathTextBox
        '
        Me.ImportPathTextBox.Location = New System.Drawing.Point(736, 341)
        Me.ImportPathTextBox.Name = "ImportPathTextBox"
        Me.ImportPathTextBox.Size = New System.Drawing.Size(100, 20)
        Me.ImportPathTextBox.TabIndex = 19
        '
        'ImportButton
        '
        Me.ImportButton.Location = New System.Drawing.Point(842, 340)
        Me.ImportButton.Name = "ImportButton"
        Me.ImportButton.Size = New System.Drawing.Size(90, 23)
        Me.ImportButton.TabIndex = 20
        Me.ImportButton.UseVisualStyleBackColor = True
        '
        'InfoLinkLabel
        '
        Me.InfoLinkLabel.Location = New System.Drawing.Point(112, 353)
        Me.InfoLinkLabel.Name = "InfoLinkLabel"
        Me.InfoLinkLabel.Size = New System.Drawing.Size(110, 17)
        Me.InfoLinkLabel.TabIndex = 20
        '
        'SecondaryListView
        '
        Me.SecondaryListView.FullRowSelect = True
        Me.SecondaryListView.HideSelection = False
        Me.SecondaryListView.Location = New System.Drawing.Point(228, 353)
        Me.SecondaryListView.Name = "SecondaryListView"
        Me.SecondaryListView.Size = New System.Drawing.Size(260, 120)
        Me.SecondaryListView.TabIndex = 21
        Me.SecondaryListView.UseCompatibleStateImageBehavior = False
        Me.SecondaryListView.View = System.Windows.Forms.View.Details
        '
        'TemplatesCheckBox
        '
        Me.TemplatesCheckBox.Location = New System.Drawing.Point(6, 479)
        Me.TemplatesCheckBox.Name = "TemplatesCheckBox"
        Me.TemplatesCheckBox.Size = New System.Drawing.Size(110, 17)
        Me.TemplatesCheckBox.TabIndex = 22
        Me.TemplatesCheckBox.UseVisualStyleBackColor = True
        '
        'TreeGroupBox
        '
        Me.TreeGroupBox.Controls.Add(Me.ProjectsCheckBox)
        Me.TreeGroupBox.Controls.Add(Me.CheckBox42)
        Me.TreeGroupBox.Controls.Add(Me.ShareTextBox)
        Me.TreeGroupBox.Controls.Add(Me.NoProfileCheckBox)
        Me.TreeGroupBox.Controls.Add(Me.ThirdListView)
        Me.TreeGroupBox.Controls.Add(Me.Suchgebaeude)
        Me.TreeGroupBox.Controls.Add(Me.Gebaeudeliste)
        Me.TreeGroupBox.Controls.Add(Me.Wgfaktor)
        Me.TreeGroupBox.Controls.Add(Me.Wgtemperatur)
        Me.TreeGroupBox.Controls.Add(Me.Wgbukoptimum)
        Me.TreeGroupBox.Controls.Add(Me.Wggradstundenheizung)
        Me.TreeGroupBox.Controls.Add(Me.ProjectLabel)
        Me.TreeGroupBox.Controls.Add(Me.OptionControl)
        Me.TreeGroupBox.Controls.Add(Me.__nac7f599b17ec18f2d8bde4f9)
        Me.TreeGroupBox.Controls.Add(Me.__n81c53efe04cf75ecc62d2cba)
        Me.TreeGroupBox.Controls.Add(Me.__n8d0c59d6c005263ea312d4c7)
        Me.TreeGroupBox.Controls.Add(Me.InfoLabel)
        Me.TreeGroupBox.Location = New System.Drawing.Point(6, 381)
        Me.TreeGroupBox.Name = "TreeGroupBox"
        Me.TreeGroupBox.Size = New System.Drawing.Size(556, 346)
        Me.TreeGroupBox.TabIndex = 2
        '
        'ProjectsCheckBox
        '
        Me.ProjectsCheckBox.Location = New System.Drawing.Point(6, 19)
        Me.ProjectsCheckBox.Name = "ProjectsCheckBox"
        Me.ProjectsCheckBox.Size = New System.Drawing.Size(110, 17)
        Me.ProjectsCheckBox.TabIndex = 0
        Me.ProjectsCheckBox.UseVisualStyleBackColor = True
        '
        'CheckBox42
        '
        Me.CheckBox42.Location = New System.Drawing.Point(122, 19)
        Me.CheckBox42.Name = "CheckBox42"
        Me.CheckBox42.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox42.TabIndex = 1
        Me.CheckBox42.UseVisualStyleBackColor = True
        '
        'ShareTextBox
        '
        Me.ShareTextBox.Location = New System.Drawing.Point(238, 19)
        Me.ShareTextBox.Name = "ShareTextBox"
        Me.ShareTextBox.Size = New System.Drawing.Size(100, 20)
        Me.ShareTextBox.TabIndex = 2
        '
        'NoProfileCheckBox
        '
        Me.NoProfileCheckBox.Location = New System.Drawing.Point(344, 19)
        Me.NoProfileCheckBox.Name = "NoProfileCheckBox"
        Me.NoProfileCheckBox.Size = New System.Drawing.Size(110, 17)
        Me.NoProfileCheckBox.TabIndex = 3
        Me.NoProfileCheckBox.UseVisualStyleBackColor = True
        '
        'ThirdListView
        '
        Me.ThirdListView.FullRowSelect = True
        Me.ThirdListView.HideSelection = False
        Me.ThirdListView.Location = New System.Drawing.Point(6, 45)
        Me.ThirdListView.Name = "ThirdListView"
        Me.ThirdListView.Size = New System.Drawing.Size(260, 120)
        Me.ThirdListView.TabIndex = 4
        Me.ThirdListView.UseCompatibleStateImageBehavior = False
        Me.ThirdListView.View = System.Windows.Forms.View.Details
        '
        'Suchgebaeude
        '
        Me.Suchgebaeude.Location = New System.Drawing.Point(399, 45)
        Me.Suchgebaeude.Name = "Suchgebaeude"
        Me.Suchgebaeude.Size = New System.Drawing.Size(100, 20)
        Me.Suchgebaeude.TabIndex = 6
        '
        'Gebaeudeliste
        '
        Me.Gebaeudeliste.FullRowSelect = True
        Me.Gebaeudeliste.HideSelection = False
        Me.Gebaeudeliste.Location = New System.Drawing.Point(6, 171)
        Me.Gebaeudeliste.Name = "Gebaeudeliste"
        Me.Gebaeudeliste.Size = New System.Drawing.Size(260, 120)
        Me.Gebaeudeliste.TabIndex = 7
        Me.Gebaeudeliste.UseCompatibleStateImageBehavior = False
        Me.Gebaeudeliste.View = System.Windows.Forms.View.Details
        '
        'Wgfaktor
        '
        Me.Wgfaktor.Location = New System.Drawing.Point(272, 171)
        Me.Wgfaktor.Name = "Wgfaktor"
        Me.Wgfaktor.Size = New System.Drawing.Size(100, 20)
        Me.Wgfaktor.TabIndex = 8
        '
        'Wgtemperatur
        '
        Me.Wgtemperatur.Location = New System.Drawing.Point(378, 171)
        Me.Wgtemperatur.Name = "Wgtemperatur"
        Me.Wgtemperatur.Size = New System.Drawing.Size(100, 20)
        Me.Wgtemperatur.TabIndex = 9
        '
        'Wgbukoptimum
        '
        Me.Wgbukoptimum.Location = New System.Drawing.Point(6, 297)
        Me.Wgbukoptimum.Name = "Wgbukoptimum"
        Me.Wgbukoptimum.Size = New System.Drawing.Size(100, 20)
        Me.Wgbukoptimum.TabIndex = 10
        '
        'Wggradstundenheizung
        '
        Me.Wggradstundenheizung.Location = New System.Drawing.Point(112, 297)
        Me.Wggradstundenheizung.Name = "Wggradstundenheizung"
        Me.Wggradstundenheizung.Size = New System.Drawing.Size(100, 20)
        Me.Wggradstundenheizung.TabIndex = 11
        '
        'ProjectLabel
        '
        Me.ProjectLabel.Location = New System.Drawing.Point(218, 297)
        Me.ProjectLabel.Name = "ProjectLabel"
        Me.ProjectLabel.Size = New System.Drawing.Size(110, 17)
        Me.ProjectLabel.TabIndex = 12
        '
        'OptionControl
        '
        Me.OptionControl.Location = New System.Drawing.Point(334, 297)
        Me.OptionControl.Name = "OptionControl"
        Me.OptionControl.Size = New System.Drawing.Size(100, 20)
        Me.OptionControl.TabIndex = 13
        '
        '__nac7f599b17ec18f2d8bde4f9
        '
        Me.__nac7f599b17ec18f2d8bde4f9.Location = New System.Drawing.Point(440, 297)
        Me.__nac7f599b17ec18f2d8bde4f9.Name = "__nac7f599b17ec18f2d8bde4f9"
        Me.__nac7f599b17ec18f2d8bde4f9.Size = New System.Drawing.Size(110, 17)
        Me.__nac7f599b17ec18f2d8bde4f9.TabIndex = 14
        Me.__nac7f599b17ec18f2d8bde4f9.UseVisualStyleBackColor = True
        '
        '__n81c53efe04cf75ecc62d2cba
        '
        Me.__n81c53efe04cf75ecc62d2cba.Location = New System.Drawing.Point(6, 323)
        Me.__n81c53efe04cf75ecc62d2cba.Name = "__n81c53efe04cf75ecc62d2cba"
        Me.__n81c53efe04cf75ecc62d2cba.Size = New System.Drawing.Size(110, 17)
        Me.__n81c53efe04cf75ecc62d2cba.TabIndex = 15
        Me.__n81c53efe04cf75ecc62d2cba.UseVisualStyleBackColor = True
        '
        '__n8d0c59d6c005263ea312d4c7
        '
        Me.__n8d0c59d6c005263ea312d4c7.Location = New System.Drawing.Point(122, 323)
        Me.__n8d0c59d6c005263ea312d4c7.Name = "__n8d0c59d6c005263ea312d4c7"
        Me.__n8d0c59d6c005263ea312d4c7.Size = New System.Drawing.Size(110, 17)
        Me.__n8d0c59d6c005263ea312d4c7.TabIndex = 16
        Me.__n8d0c59d6c005263ea312d4c7.UseVisualStyleBackColor = True
        '
        'InfoLabel
        '
        Me.InfoLabel.Location = New System.Drawing.Point(238, 323)
        Me.InfoLabel.Name = "InfoLabel"
        Me.InfoLabel.Size = New System.Drawing.Size(110, 17)
        Me.InfoLabel.TabIndex = 17
        '
        'DataGridViewCheckBoxColumn8
        '
        Me.DataGridViewCheckBoxColumn8.Name = "DataGridViewCheckBoxColumn8"
        '
        'DataGridViewCheckBoxColumn9
        '
        Me.DataGridViewCheckBoxColumn9.Name = "DataGridViewCheckBoxColumn9"
        '
        'DataGridViewCheckBoxColumn2
        '
        Me.DataGridViewCheckBoxColumn2.Name = "DataGridViewCheckBoxColumn2"
        '
        'Hauptform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1264, 761)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Hauptform"
        CType(Me.BannerPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dataGridView7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dataGridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dataGridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox102, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox101, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TreeGroupBox.ResumeLayout(False)
        Me.TreeGroupBox.PerformLayout()
        Me.MainGroupBox.ResumeLayout(False)
        Me.MainGroupBox.PerformLayout()
        Me.ConnectionGroupBox.ResumeLayout(False)
        Me.ConnectionGroupBox.PerformLayout()
        Me.pnlStageExtra.ResumeLayout(False)
        Me.pnlStageExtra.PerformLayout()
        Me.pnlOptionsC.ResumeLayout(False)
        Me.pnlOptionsC.PerformLayout()
        Me.pnlOptionsB.ResumeLayout(False)
        Me.pnlOptionsB.PerformLayout()
        Me.pnlOptionsA.ResumeLayout(False)
        Me.pnlOptionsA.PerformLayout()
        Me.panel14.ResumeLayout(False)
        Me.panel14.PerformLayout()
        Me.groupBox39.ResumeLayout(False)
        Me.groupBox39.PerformLayout()
        Me.groupBox37.ResumeLayout(False)
        Me.groupBox37.PerformLayout()
        Me.panel12.ResumeLayout(False)
        Me.panel12.PerformLayout()
        Me.groupBox33.ResumeLayout(False)
        Me.groupBox33.PerformLayout()
        Me.panel8.ResumeLayout(False)
        Me.panel8.PerformLayout()
        Me.groupBox10.ResumeLayout(False)
        Me.groupBox10.PerformLayout()
        Me.groupBox31.ResumeLayout(False)
        Me.groupBox31.PerformLayout()
        Me.groupBox29.ResumeLayout(False)
        Me.groupBox29.PerformLayout()
        Me.groupBox28.ResumeLayout(False)
        Me.groupBox28.PerformLayout()
        Me.groupBox26.ResumeLayout(False)
        Me.groupBox26.PerformLayout()
        Me.groupBox27.ResumeLayout(False)
        Me.groupBox27.PerformLayout()
        Me.groupBox32.ResumeLayout(False)
        Me.groupBox32.PerformLayout()
        Me.groupBox36.ResumeLayout(False)
        Me.groupBox36.PerformLayout()
        Me.panel11.ResumeLayout(False)
        Me.panel11.PerformLayout()
        Me.panel10.ResumeLayout(False)
        Me.panel10.PerformLayout()
        Me.panel5.ResumeLayout(False)
        Me.panel5.PerformLayout()
        Me.groupBox24.ResumeLayout(False)
        Me.groupBox24.PerformLayout()
        Me.panel9.ResumeLayout(False)
        Me.panel9.PerformLayout()
        Me.panel7.ResumeLayout(False)
        Me.panel7.PerformLayout()
        Me.panel6.ResumeLayout(False)
        Me.panel6.PerformLayout()
        Me.groupBox22.ResumeLayout(False)
        Me.groupBox22.PerformLayout()
        Me.groupBox25.ResumeLayout(False)
        Me.groupBox25.PerformLayout()
        Me.groupBox21.ResumeLayout(False)
        Me.groupBox21.PerformLayout()
        Me.groupBox20.ResumeLayout(False)
        Me.groupBox20.PerformLayout()
        Me.panel1.ResumeLayout(False)
        Me.panel1.PerformLayout()
        Me.groupBox11.ResumeLayout(False)
        Me.groupBox11.PerformLayout()
        Me.groupBox13.ResumeLayout(False)
        Me.groupBox13.PerformLayout()
        Me.groupBox12.ResumeLayout(False)
        Me.groupBox12.PerformLayout()
        Me.groupBox9.ResumeLayout(False)
        Me.groupBox9.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.GroupBox38.ResumeLayout(False)
        Me.GroupBox38.PerformLayout()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.tabBHKWDaten.ResumeLayout(False)
        Me.tabBHKWDaten.PerformLayout()
        Me.tabMeineBHKW.ResumeLayout(False)
        Me.tabMeineBHKW.PerformLayout()
        Me.TabBHKWAuswahl.ResumeLayout(False)
        Me.TabBHKWAuswahl.PerformLayout()
        Me.TabWirtschaftsdaten.ResumeLayout(False)
        Me.TabWirtschaftsdaten.PerformLayout()
        Me.TabLastgangimport.ResumeLayout(False)
        Me.TabLastgangimport.PerformLayout()
        Me.TabWillkommen.ResumeLayout(False)
        Me.TabWillkommen.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents pnlOptionsA As System.Windows.Forms.Panel
    Friend WithEvents pnlOptionsB As System.Windows.Forms.Panel
    Friend WithEvents pnlOptionsC As System.Windows.Forms.Panel
    Friend WithEvents pnlStageExtra As System.Windows.Forms.Panel
    Friend WithEvents ConnectionGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents MainGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents TreeGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents HostTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PortTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AddButton As System.Windows.Forms.Button
    Friend WithEvents BannerPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents ChkSimpleView As System.Windows.Forms.CheckBox
    Friend WithEvents cboParentCategories As System.Windows.Forms.ComboBox
    Friend WithEvents lblStageValue As System.Windows.Forms.Label
    Friend WithEvents MenuItem03 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem02 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem01 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CashflowRecordsListView As System.Windows.Forms.ListView
    Friend WithEvents ModeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents PrefixLabel As System.Windows.Forms.Label
    Friend WithEvents UserTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CountryComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents SearchTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents CountryLabel As System.Windows.Forms.Label
    Friend WithEvents CityComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ZipTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CityLabel As System.Windows.Forms.Label
    Friend WithEvents CheckBox32 As System.Windows.Forms.CheckBox
    Friend WithEvents DescriptionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ScheduleMode1CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents FirstRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents SecondCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ScheduleFromRecordsCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents DefaultScheduleCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents NoScheduleCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents BufferCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents StorageCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents StorageLossRateTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GridChargeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents TariffACheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents StorageChargeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents MonitoringCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ShowHiddenCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents MaxFlowTemperatureUnitLabel As System.Windows.Forms.Label
    Friend WithEvents TariffBCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CaptionControl01 As System.Windows.Forms.Label
    Friend WithEvents Button112 As System.Windows.Forms.Button
    Friend WithEvents CaptionControl02 As System.Windows.Forms.Label
    Friend WithEvents CaptionControl03 As System.Windows.Forms.Label
    Friend WithEvents CaptionControl04 As System.Windows.Forms.Label
    Friend WithEvents CaptionControl05 As System.Windows.Forms.Label
    Friend WithEvents CaptionControl06 As System.Windows.Forms.Label
    Friend WithEvents CaptionControl07 As System.Windows.Forms.Label
    Friend WithEvents CaptionControl08 As System.Windows.Forms.Label
    Friend WithEvents CaptionControl09 As System.Windows.Forms.Label
    Friend WithEvents CaptionControl10 As System.Windows.Forms.Label
    Friend WithEvents CaptionControl11 As System.Windows.Forms.Label
    Friend WithEvents CaptionControl12 As System.Windows.Forms.Label
    Friend WithEvents CaptionControl13 As System.Windows.Forms.Label
    Friend WithEvents CaptionControl14 As System.Windows.Forms.Label
    Friend WithEvents CaptionControl15 As System.Windows.Forms.Label
    Friend WithEvents CaptionControl16 As System.Windows.Forms.Label
    Friend WithEvents CaptionControl17 As System.Windows.Forms.Label
    Friend WithEvents CaptionControl18 As System.Windows.Forms.Label
    Friend WithEvents NameLabel2 As System.Windows.Forms.Label
    Friend WithEvents CaptionControl19 As System.Windows.Forms.Label
    Friend WithEvents CaptionControl20 As System.Windows.Forms.Label
    Friend WithEvents ValueLabel As System.Windows.Forms.Label
    Friend WithEvents OptionCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents FirstCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CaptionControl21 As System.Windows.Forms.Label
    Friend WithEvents CaptionControl22 As System.Windows.Forms.Label
    Friend WithEvents CaptionControl23 As System.Windows.Forms.Label
    Friend WithEvents UserLabel As System.Windows.Forms.Label
    Friend WithEvents SecondLabel2 As System.Windows.Forms.Label
    Friend WithEvents CaptionControl24 As System.Windows.Forms.Label
    Friend WithEvents CaptionControl25 As System.Windows.Forms.Label
    Friend WithEvents ThirdLabel2 As System.Windows.Forms.Label
    Friend WithEvents CaptionControl26 As System.Windows.Forms.Label
    Friend WithEvents CaptionControl27 As System.Windows.Forms.Label
    Friend WithEvents CaptionControl28 As System.Windows.Forms.Label
    Friend WithEvents BrowseButton2 As System.Windows.Forms.Button
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents CaptionControl29 As System.Windows.Forms.Label
    Friend WithEvents UnitLabel As System.Windows.Forms.Label
    Friend WithEvents CaptionControl30 As System.Windows.Forms.Label
    Friend WithEvents CaptionControl31 As System.Windows.Forms.Label
    Friend WithEvents CaptionControl32 As System.Windows.Forms.Label
    Friend WithEvents MessageLabel As System.Windows.Forms.Label
    Friend WithEvents ConfirmButton As System.Windows.Forms.Button
    Friend WithEvents CaptionControl33 As System.Windows.Forms.Label
    Friend WithEvents CaptionControl34 As System.Windows.Forms.Label
    Friend WithEvents CaptionControl35 As System.Windows.Forms.Label
    Friend WithEvents CaptionControl36 As System.Windows.Forms.Label
    Friend WithEvents CaptionControl37 As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem03 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CaptionControl38 As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem07 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem04 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem05 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem06 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CaptionControl39 As System.Windows.Forms.Label
    Friend WithEvents CaptionControl40 As System.Windows.Forms.Label
    Friend WithEvents CaptionControl41 As System.Windows.Forms.Label
    Friend WithEvents CaptionControl42 As System.Windows.Forms.Label
    Friend WithEvents CaptionControl43 As System.Windows.Forms.Label
    Friend WithEvents CaptionControl44 As System.Windows.Forms.Label
    Friend WithEvents CaptionControl45 As System.Windows.Forms.Label
    Friend WithEvents CaptionControl46 As System.Windows.Forms.Label
    Friend WithEvents MenuItem07 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutoSaveCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SearchLabel As System.Windows.Forms.Label
    Friend WithEvents ZipLabel As System.Windows.Forms.Label
    Friend WithEvents CaptionControl48 As System.Windows.Forms.Label
    Friend WithEvents CaptionControl49 As System.Windows.Forms.Label
    Friend WithEvents CaptionControl50 As System.Windows.Forms.Label
    Friend WithEvents CaptionControl51 As System.Windows.Forms.Label
    Friend WithEvents OptionalValueCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents OptionalValueTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DetailListView As System.Windows.Forms.ListView
    Friend WithEvents CalculationControl As System.Windows.Forms.Button
    Friend WithEvents SelectionListView As System.Windows.Forms.ListView
    Friend WithEvents NameTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents EntryComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents NumberTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ValueTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EditButton As System.Windows.Forms.Button
    Friend WithEvents DeleteButton As System.Windows.Forms.Button
    Friend WithEvents CopyButton As System.Windows.Forms.Button
    Friend WithEvents MaintenanceListView2 As System.Windows.Forms.ListView
    Friend WithEvents MaintenanceListView3 As System.Windows.Forms.ListView
    Friend WithEvents MaintenanceButton2 As System.Windows.Forms.Button
    Friend WithEvents LimitTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UpdateListView As System.Windows.Forms.ListView
    Friend WithEvents UpdateButton As System.Windows.Forms.Button
    Friend WithEvents OptionRadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents OptionControl1 As System.Windows.Forms.TextBox
    Friend WithEvents OptionControl2 As System.Windows.Forms.TextBox
    Friend WithEvents OverrideCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents OverrideTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OptionControl3 As System.Windows.Forms.TextBox
    Friend WithEvents OptionControl4 As System.Windows.Forms.TextBox
    Friend WithEvents OptionControl5 As System.Windows.Forms.TextBox
    Friend WithEvents OptionRadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents OptionRadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents SupportLinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents ImportFileTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ImportPathTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ImportButton As System.Windows.Forms.Button
    Friend WithEvents PlantKindComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents NewPlantButton As System.Windows.Forms.Button
    Friend WithEvents InfoLinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents SecondaryListView As System.Windows.Forms.ListView
    Friend WithEvents TemplatesCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ProjectsCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox42 As System.Windows.Forms.CheckBox
    Friend WithEvents ShareTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NoProfileCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ThirdListView As System.Windows.Forms.ListView
    Friend WithEvents Suchgebaeude As System.Windows.Forms.TextBox
    Friend WithEvents Gebaeudeliste As System.Windows.Forms.ListView
    Friend WithEvents Wgfaktor As System.Windows.Forms.TextBox
    Friend WithEvents Wgtemperatur As System.Windows.Forms.TextBox
    Friend WithEvents Wgbukoptimum As System.Windows.Forms.TextBox
    Friend WithEvents Wggradstundenheizung As System.Windows.Forms.TextBox
    Friend WithEvents ProjectLabel As System.Windows.Forms.Label
    Friend WithEvents OptionControl As System.Windows.Forms.TextBox
    Friend WithEvents __nac7f599b17ec18f2d8bde4f9 As System.Windows.Forms.CheckBox
    Friend WithEvents __n81c53efe04cf75ecc62d2cba As System.Windows.Forms.CheckBox
    Friend WithEvents __n8d0c59d6c005263ea312d4c7 As System.Windows.Forms.CheckBox
    Friend WithEvents InfoLabel As System.Windows.Forms.Label
    Friend WithEvents plantCommissioningColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents plantPowerColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ListViewHersteller As System.Windows.Forms.ListView

End Class
