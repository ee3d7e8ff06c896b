<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FLastgangGeneratorWochen
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FLastgangGeneratorWochen))
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.CheckBox212 = New System.Windows.Forms.CheckBox()
        Me.CheckBox211 = New System.Windows.Forms.CheckBox()
        Me.CheckBox210 = New System.Windows.Forms.CheckBox()
        Me.CheckBox209 = New System.Windows.Forms.CheckBox()
        Me.CheckBox208 = New System.Windows.Forms.CheckBox()
        Me.CheckBox207 = New System.Windows.Forms.CheckBox()
        Me.CheckBox206 = New System.Windows.Forms.CheckBox()
        Me.CheckBox205 = New System.Windows.Forms.CheckBox()
        Me.CheckBox204 = New System.Windows.Forms.CheckBox()
        Me.CheckBox203 = New System.Windows.Forms.CheckBox()
        Me.CheckBox202 = New System.Windows.Forms.CheckBox()
        Me.CheckBox201 = New System.Windows.Forms.CheckBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.CheckBox25 = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.TrackBar9 = New System.Windows.Forms.TrackBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.TrackBar8 = New System.Windows.Forms.TrackBar()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TrackBar7 = New System.Windows.Forms.TrackBar()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TrackBar6 = New System.Windows.Forms.TrackBar()
        Me.Label307 = New System.Windows.Forms.Label()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.Label207 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TrackBar5 = New System.Windows.Forms.TrackBar()
        Me.Label306 = New System.Windows.Forms.Label()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.Label206 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TrackBar4 = New System.Windows.Forms.TrackBar()
        Me.Label305 = New System.Windows.Forms.Label()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Label205 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TrackBar3 = New System.Windows.Forms.TrackBar()
        Me.Label304 = New System.Windows.Forms.Label()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Label204 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TrackBar2 = New System.Windows.Forms.TrackBar()
        Me.Label303 = New System.Windows.Forms.Label()
        Me.Label201 = New System.Windows.Forms.Label()
        Me.Label203 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label301 = New System.Windows.Forms.Label()
        Me.Label302 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label202 = New System.Windows.Forms.Label()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button7 = New System.Windows.Forms.Button()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.TrackBar9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.TrackBar8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.GroupBox8)
        Me.GroupBox5.Controls.Add(Me.CheckBox212)
        Me.GroupBox5.Controls.Add(Me.CheckBox211)
        Me.GroupBox5.Controls.Add(Me.CheckBox210)
        Me.GroupBox5.Controls.Add(Me.CheckBox209)
        Me.GroupBox5.Controls.Add(Me.CheckBox208)
        Me.GroupBox5.Controls.Add(Me.CheckBox207)
        Me.GroupBox5.Controls.Add(Me.CheckBox206)
        Me.GroupBox5.Controls.Add(Me.CheckBox205)
        Me.GroupBox5.Controls.Add(Me.CheckBox204)
        Me.GroupBox5.Controls.Add(Me.CheckBox203)
        Me.GroupBox5.Controls.Add(Me.CheckBox202)
        Me.GroupBox5.Controls.Add(Me.CheckBox201)
        Me.GroupBox5.Location = New System.Drawing.Point(502, 15)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(176, 263)
        Me.GroupBox5.TabIndex = 150
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Reales Lastprofil (DRS)"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Button6)
        Me.GroupBox8.Controls.Add(Me.Button5)
        Me.GroupBox8.Controls.Add(Me.Button4)
        Me.GroupBox8.Controls.Add(Me.Button3)
        Me.GroupBox8.Location = New System.Drawing.Point(8, 166)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(157, 78)
        Me.GroupBox8.TabIndex = 21
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Vorlagen"
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.SystemColors.Control
        Me.Button6.Location = New System.Drawing.Point(82, 45)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(70, 23)
        Me.Button6.TabIndex = 166
        Me.Button6.Text = "Mischung"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.SystemColors.Control
        Me.Button5.Location = New System.Drawing.Point(82, 19)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(70, 23)
        Me.Button5.TabIndex = 165
        Me.Button5.Text = "Im Dienst"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.SystemColors.Control
        Me.Button4.Location = New System.Drawing.Point(8, 45)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(70, 23)
        Me.Button4.TabIndex = 164
        Me.Button4.Text = "Extern"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.Control
        Me.Button3.Location = New System.Drawing.Point(8, 20)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(70, 23)
        Me.Button3.TabIndex = 163
        Me.Button3.Text = "Intern"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'CheckBox212
        '
        Me.CheckBox212.AutoSize = True
        Me.CheckBox212.Location = New System.Drawing.Point(80, 143)
        Me.CheckBox212.Name = "CheckBox212"
        Me.CheckBox212.Size = New System.Drawing.Size(74, 17)
        Me.CheckBox212.TabIndex = 162
        Me.CheckBox212.Text = "Donnerstag"
        Me.CheckBox212.UseVisualStyleBackColor = True
        '
        'CheckBox211
        '
        Me.CheckBox211.AutoSize = True
        Me.CheckBox211.Location = New System.Drawing.Point(80, 120)
        Me.CheckBox211.Name = "CheckBox211"
        Me.CheckBox211.Size = New System.Drawing.Size(75, 17)
        Me.CheckBox211.TabIndex = 161
        Me.CheckBox211.Text = "Wochentag"
        Me.CheckBox211.UseVisualStyleBackColor = True
        '
        'CheckBox210
        '
        Me.CheckBox210.AutoSize = True
        Me.CheckBox210.Location = New System.Drawing.Point(80, 97)
        Me.CheckBox210.Name = "CheckBox210"
        Me.CheckBox210.Size = New System.Drawing.Size(64, 17)
        Me.CheckBox210.TabIndex = 160
        Me.CheckBox210.Text = "Samstag"
        Me.CheckBox210.UseVisualStyleBackColor = True
        '
        'CheckBox209
        '
        Me.CheckBox209.AutoSize = True
        Me.CheckBox209.Location = New System.Drawing.Point(80, 74)
        Me.CheckBox209.Name = "CheckBox209"
        Me.CheckBox209.Size = New System.Drawing.Size(77, 17)
        Me.CheckBox209.TabIndex = 159
        Me.CheckBox209.Text = "Wochenende"
        Me.CheckBox209.UseVisualStyleBackColor = True
        '
        'CheckBox208
        '
        Me.CheckBox208.AutoSize = True
        Me.CheckBox208.Location = New System.Drawing.Point(80, 51)
        Me.CheckBox208.Name = "CheckBox208"
        Me.CheckBox208.Size = New System.Drawing.Size(59, 17)
        Me.CheckBox208.TabIndex = 158
        Me.CheckBox208.Text = "Sonntag"
        Me.CheckBox208.UseVisualStyleBackColor = True
        '
        'CheckBox207
        '
        Me.CheckBox207.AutoSize = True
        Me.CheckBox207.Location = New System.Drawing.Point(80, 28)
        Me.CheckBox207.Name = "CheckBox207"
        Me.CheckBox207.Size = New System.Drawing.Size(41, 17)
        Me.CheckBox207.TabIndex = 157
        Me.CheckBox207.Text = "Alle"
        Me.CheckBox207.UseVisualStyleBackColor = True
        '
        'CheckBox206
        '
        Me.CheckBox206.AutoSize = True
        Me.CheckBox206.Location = New System.Drawing.Point(16, 143)
        Me.CheckBox206.Name = "CheckBox206"
        Me.CheckBox206.Size = New System.Drawing.Size(45, 17)
        Me.CheckBox206.TabIndex = 156
        Me.CheckBox206.Text = "Mon"
        Me.CheckBox206.UseVisualStyleBackColor = True
        '
        'CheckBox205
        '
        Me.CheckBox205.AutoSize = True
        Me.CheckBox205.Location = New System.Drawing.Point(16, 120)
        Me.CheckBox205.Name = "CheckBox205"
        Me.CheckBox205.Size = New System.Drawing.Size(43, 17)
        Me.CheckBox205.TabIndex = 155
        Me.CheckBox205.Text = "Dogn"
        Me.CheckBox205.UseVisualStyleBackColor = True
        '
        'CheckBox204
        '
        Me.CheckBox204.AutoSize = True
        Me.CheckBox204.Location = New System.Drawing.Point(16, 97)
        Me.CheckBox204.Name = "CheckBox204"
        Me.CheckBox204.Size = New System.Drawing.Size(46, 17)
        Me.CheckBox204.TabIndex = 154
        Me.CheckBox204.Text = "Mitt"
        Me.CheckBox204.UseVisualStyleBackColor = True
        '
        'CheckBox203
        '
        Me.CheckBox203.AutoSize = True
        Me.CheckBox203.Location = New System.Drawing.Point(16, 74)
        Me.CheckBox203.Name = "CheckBox203"
        Me.CheckBox203.Size = New System.Drawing.Size(49, 17)
        Me.CheckBox203.TabIndex = 153
        Me.CheckBox203.Text = "Dienst"
        Me.CheckBox203.UseVisualStyleBackColor = True
        '
        'CheckBox202
        '
        Me.CheckBox202.AutoSize = True
        Me.CheckBox202.Location = New System.Drawing.Point(16, 51)
        Me.CheckBox202.Name = "CheckBox202"
        Me.CheckBox202.Size = New System.Drawing.Size(62, 17)
        Me.CheckBox202.TabIndex = 152
        Me.CheckBox202.Text = "Dienstag"
        Me.CheckBox202.UseVisualStyleBackColor = True
        '
        'CheckBox201
        '
        Me.CheckBox201.AutoSize = True
        Me.CheckBox201.Location = New System.Drawing.Point(16, 28)
        Me.CheckBox201.Name = "CheckBox201"
        Me.CheckBox201.Size = New System.Drawing.Size(58, 17)
        Me.CheckBox201.TabIndex = 151
        Me.CheckBox201.Text = "Montag"
        Me.CheckBox201.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TextBox1)
        Me.GroupBox6.Controls.Add(Me.Label14)
        Me.GroupBox6.Location = New System.Drawing.Point(320, 19)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(158, 62)
        Me.GroupBox6.TabIndex = 120
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Datum"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.Location = New System.Drawing.Point(22, 27)
        Me.TextBox1.MaxLength = 9
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(80, 20)
        Me.TextBox1.TabIndex = 121
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(108, 30)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(30, 13)
        Me.Label14.TabIndex = 10
        Me.Label14.Text = "Kalw."
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Location = New System.Drawing.Point(338, 428)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(150, 23)
        Me.Button1.TabIndex = 201
        Me.Button1.Text = "Änderungen"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        Me.Button2.Location = New System.Drawing.Point(512, 428)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(150, 23)
        Me.Button2.TabIndex = 202
        Me.Button2.Text = "Zurücksetzen"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.White
        Me.TextBox2.Location = New System.Drawing.Point(6, 25)
        Me.TextBox2.MaxLength = 100
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(164, 68)
        Me.TextBox2.TabIndex = 161
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.CheckBox25)
        Me.GroupBox7.Controls.Add(Me.TextBox2)
        Me.GroupBox7.Location = New System.Drawing.Point(502, 284)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(176, 122)
        Me.GroupBox7.TabIndex = 160
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = StringTable2.chy(643539677)
        '
        'CheckBox25
        '
        Me.CheckBox25.AutoSize = True
        Me.CheckBox25.Location = New System.Drawing.Point(43, 99)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Size = New System.Drawing.Size(83, 17)
        Me.CheckBox25.TabIndex = 162
        Me.CheckBox25.Text = StringTable2.chy(643539136)
        Me.CheckBox25.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(15, 428)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(45, 13)
        Me.Label15.TabIndex = 12
        Me.Label15.Text = "Label15"
        Me.Label15.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.CheckBox7)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.TrackBar7)
        Me.GroupBox1.Controls.Add(Me.GroupBox6)
        Me.GroupBox1.Controls.Add(Me.CheckBox6)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.TrackBar6)
        Me.GroupBox1.Controls.Add(Me.Label307)
        Me.GroupBox1.Controls.Add(Me.CheckBox5)
        Me.GroupBox1.Controls.Add(Me.Label207)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.TrackBar5)
        Me.GroupBox1.Controls.Add(Me.Label306)
        Me.GroupBox1.Controls.Add(Me.CheckBox4)
        Me.GroupBox1.Controls.Add(Me.Label206)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.TrackBar4)
        Me.GroupBox1.Controls.Add(Me.Label305)
        Me.GroupBox1.Controls.Add(Me.CheckBox3)
        Me.GroupBox1.Controls.Add(Me.Label205)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.TrackBar3)
        Me.GroupBox1.Controls.Add(Me.Label304)
        Me.GroupBox1.Controls.Add(Me.CheckBox2)
        Me.GroupBox1.Controls.Add(Me.Label204)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.TrackBar2)
        Me.GroupBox1.Controls.Add(Me.Label303)
        Me.GroupBox1.Controls.Add(Me.Label201)
        Me.GroupBox1.Controls.Add(Me.Label203)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label301)
        Me.GroupBox1.Controls.Add(Me.Label302)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label202)
        Me.GroupBox1.Controls.Add(Me.TrackBar1)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 15)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(484, 391)
        Me.GroupBox1.TabIndex = 100
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = StringTable2.chy(643539648)
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ComboBox1)
        Me.GroupBox3.Controls.Add(Me.TrackBar9)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Location = New System.Drawing.Point(320, 241)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(158, 137)
        Me.GroupBox3.TabIndex = 140
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Saisonale Auswirkungen/Heizanteil"
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.Color.White
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(37, 101)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(83, 21)
        Me.ComboBox1.TabIndex = 142
        '
        'TrackBar9
        '
        Me.TrackBar9.AutoSize = False
        Me.TrackBar9.BackColor = System.Drawing.Color.White
        Me.TrackBar9.LargeChange = 10
        Me.TrackBar9.Location = New System.Drawing.Point(6, 19)
        Me.TrackBar9.Maximum = 200
        Me.TrackBar9.Name = "TrackBar9"
        Me.TrackBar9.Size = New System.Drawing.Size(146, 36)
        Me.TrackBar9.TabIndex = 141
        Me.TrackBar9.TickFrequency = 10
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(20, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(28, 12)
        Me.Label1.TabIndex = 41
        Me.Label1.Text = StringTable2.chy(643544340)
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(29, 79)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(102, 13)
        Me.Label6.TabIndex = 44
        Me.Label6.Text = StringTable2.chy(643539598)
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(72, 58)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(39, 12)
        Me.Label25.TabIndex = 42
        Me.Label25.Text = StringTable2.chy(643544539)
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(47, 58)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(15, 13)
        Me.Label29.TabIndex = 40
        Me.Label29.Text = StringTable2.chy(643549720)
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(108, 58)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(39, 12)
        Me.Label30.TabIndex = 43
        Me.Label30.Text = "Kalw."
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ComboBox3)
        Me.GroupBox2.Controls.Add(Me.TrackBar8)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Location = New System.Drawing.Point(320, 87)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(158, 137)
        Me.GroupBox2.TabIndex = 130
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = StringTable2.chy(643540339)
        '
        'ComboBox3
        '
        Me.ComboBox3.BackColor = System.Drawing.Color.White
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(37, 101)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(83, 21)
        Me.ComboBox3.TabIndex = 132
        '
        'TrackBar8
        '
        Me.TrackBar8.AutoSize = False
        Me.TrackBar8.BackColor = System.Drawing.Color.White
        Me.TrackBar8.LargeChange = 10
        Me.TrackBar8.Location = New System.Drawing.Point(6, 19)
        Me.TrackBar8.Maximum = 200
        Me.TrackBar8.Name = "TrackBar8"
        Me.TrackBar8.Size = New System.Drawing.Size(146, 36)
        Me.TrackBar8.TabIndex = 131
        Me.TrackBar8.TickFrequency = 10
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(20, 58)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(28, 12)
        Me.Label20.TabIndex = 41
        Me.Label20.Text = StringTable2.chy(643544340)
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(29, 79)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(102, 13)
        Me.Label24.TabIndex = 44
        Me.Label24.Text = StringTable2.chy(643539598)
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(72, 58)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(39, 12)
        Me.Label19.TabIndex = 42
        Me.Label19.Text = StringTable2.chy(643544539)
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(47, 58)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(15, 13)
        Me.Label12.TabIndex = 40
        Me.Label12.Text = StringTable2.chy(643549720)
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(108, 58)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 12)
        Me.Label7.TabIndex = 43
        Me.Label7.Text = "Kalw."
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(259, 26)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(26, 13)
        Me.Label31.TabIndex = 1
        Me.Label31.Text = StringTable2.chy(643540320)
        '
        'CheckBox7
        '
        Me.CheckBox7.Image = CType(resources.GetObject("CheckBox7.Image"), System.Drawing.Image)
        Me.CheckBox7.Location = New System.Drawing.Point(255, 361)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(34, 26)
        Me.CheckBox7.TabIndex = 114
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(216, 26)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(28, 13)
        Me.Label26.TabIndex = 1
        Me.Label26.Text = StringTable2.chy(643540314)
        '
        'TrackBar7
        '
        Me.TrackBar7.AutoSize = False
        Me.TrackBar7.BackColor = System.Drawing.Color.White
        Me.TrackBar7.LargeChange = 50
        Me.TrackBar7.Location = New System.Drawing.Point(259, 51)
        Me.TrackBar7.Maximum = 400
        Me.TrackBar7.Name = "TrackBar7"
        Me.TrackBar7.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar7.Size = New System.Drawing.Size(36, 263)
        Me.TrackBar7.TabIndex = 107
        Me.TrackBar7.TickFrequency = 50
        '
        'CheckBox6
        '
        Me.CheckBox6.Image = CType(resources.GetObject("CheckBox6.Image"), System.Drawing.Image)
        Me.CheckBox6.Location = New System.Drawing.Point(212, 361)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(34, 26)
        Me.CheckBox6.TabIndex = 113
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(252, 345)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(39, 13)
        Me.Label32.TabIndex = 15
        Me.Label32.Text = "Kalw."
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(176, 26)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(22, 13)
        Me.Label21.TabIndex = 1
        Me.Label21.Text = StringTable2.chy(643540300)
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(279, 317)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(15, 13)
        Me.Label33.TabIndex = 12
        Me.Label33.Text = StringTable2.chy(643549720)
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TrackBar6
        '
        Me.TrackBar6.AutoSize = False
        Me.TrackBar6.BackColor = System.Drawing.Color.White
        Me.TrackBar6.LargeChange = 50
        Me.TrackBar6.Location = New System.Drawing.Point(216, 51)
        Me.TrackBar6.Maximum = 400
        Me.TrackBar6.Name = "TrackBar6"
        Me.TrackBar6.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar6.Size = New System.Drawing.Size(36, 263)
        Me.TrackBar6.TabIndex = 106
        Me.TrackBar6.TickFrequency = 50
        '
        'Label307
        '
        Me.Label307.Location = New System.Drawing.Point(252, 332)
        Me.Label307.Name = "Label307"
        Me.Label307.Size = New System.Drawing.Size(39, 13)
        Me.Label307.TabIndex = 14
        Me.Label307.Text = StringTable2.chy(643544539)
        Me.Label307.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox5
        '
        Me.CheckBox5.Image = CType(resources.GetObject("CheckBox5.Image"), System.Drawing.Image)
        Me.CheckBox5.Location = New System.Drawing.Point(172, 361)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(34, 26)
        Me.CheckBox5.TabIndex = 112
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'Label207
        '
        Me.Label207.Location = New System.Drawing.Point(255, 317)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(28, 13)
        Me.Label207.TabIndex = 13
        Me.Label207.Text = StringTable2.chy(643544340)
        Me.Label207.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(209, 345)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(39, 13)
        Me.Label27.TabIndex = 15
        Me.Label27.Text = "Kalw."
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(133, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(27, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = StringTable2.chy(643540294)
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(236, 317)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(15, 13)
        Me.Label28.TabIndex = 12
        Me.Label28.Text = StringTable2.chy(643549720)
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TrackBar5
        '
        Me.TrackBar5.AutoSize = False
        Me.TrackBar5.BackColor = System.Drawing.Color.White
        Me.TrackBar5.LargeChange = 50
        Me.TrackBar5.Location = New System.Drawing.Point(176, 51)
        Me.TrackBar5.Maximum = 400
        Me.TrackBar5.Name = "TrackBar5"
        Me.TrackBar5.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar5.Size = New System.Drawing.Size(36, 263)
        Me.TrackBar5.TabIndex = 105
        Me.TrackBar5.TickFrequency = 50
        '
        'Label306
        '
        Me.Label306.Location = New System.Drawing.Point(209, 332)
        Me.Label306.Name = "Label306"
        Me.Label306.Size = New System.Drawing.Size(39, 13)
        Me.Label306.TabIndex = 14
        Me.Label306.Text = StringTable2.chy(643544539)
        Me.Label306.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox4
        '
        Me.CheckBox4.Image = CType(resources.GetObject("CheckBox4.Image"), System.Drawing.Image)
        Me.CheckBox4.Location = New System.Drawing.Point(132, 361)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(34, 26)
        Me.CheckBox4.TabIndex = 111
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'Label206
        '
        Me.Label206.Location = New System.Drawing.Point(212, 317)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(28, 13)
        Me.Label206.TabIndex = 13
        Me.Label206.Text = StringTable2.chy(643544340)
        Me.Label206.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(169, 345)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(39, 13)
        Me.Label22.TabIndex = 15
        Me.Label22.Text = "Kalw."
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(95, 26)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(21, 13)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = StringTable2.chy(643540280)
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(196, 317)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(15, 13)
        Me.Label23.TabIndex = 12
        Me.Label23.Text = StringTable2.chy(643549720)
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TrackBar4
        '
        Me.TrackBar4.AutoSize = False
        Me.TrackBar4.BackColor = System.Drawing.Color.White
        Me.TrackBar4.LargeChange = 50
        Me.TrackBar4.Location = New System.Drawing.Point(136, 51)
        Me.TrackBar4.Maximum = 400
        Me.TrackBar4.Name = "TrackBar4"
        Me.TrackBar4.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar4.Size = New System.Drawing.Size(36, 263)
        Me.TrackBar4.TabIndex = 104
        Me.TrackBar4.TickFrequency = 50
        '
        'Label305
        '
        Me.Label305.Location = New System.Drawing.Point(169, 332)
        Me.Label305.Name = "Label305"
        Me.Label305.Size = New System.Drawing.Size(39, 13)
        Me.Label305.TabIndex = 14
        Me.Label305.Text = StringTable2.chy(643544539)
        Me.Label305.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox3
        '
        Me.CheckBox3.Image = CType(resources.GetObject("CheckBox3.Image"), System.Drawing.Image)
        Me.CheckBox3.Location = New System.Drawing.Point(91, 361)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(34, 26)
        Me.CheckBox3.TabIndex = 110
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Label205
        '
        Me.Label205.Location = New System.Drawing.Point(172, 317)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(28, 13)
        Me.Label205.TabIndex = 13
        Me.Label205.Text = StringTable2.chy(643544340)
        Me.Label205.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(129, 345)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(39, 13)
        Me.Label17.TabIndex = 15
        Me.Label17.Text = "Kalw."
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(53, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(23, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = StringTable2.chy(643540274)
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(156, 317)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(15, 13)
        Me.Label18.TabIndex = 12
        Me.Label18.Text = StringTable2.chy(643549720)
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TrackBar3
        '
        Me.TrackBar3.AutoSize = False
        Me.TrackBar3.BackColor = System.Drawing.Color.White
        Me.TrackBar3.LargeChange = 50
        Me.TrackBar3.Location = New System.Drawing.Point(95, 51)
        Me.TrackBar3.Maximum = 400
        Me.TrackBar3.Name = "TrackBar3"
        Me.TrackBar3.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar3.Size = New System.Drawing.Size(36, 263)
        Me.TrackBar3.TabIndex = 103
        Me.TrackBar3.TickFrequency = 50
        '
        'Label304
        '
        Me.Label304.Location = New System.Drawing.Point(129, 332)
        Me.Label304.Name = "Label304"
        Me.Label304.Size = New System.Drawing.Size(39, 13)
        Me.Label304.TabIndex = 14
        Me.Label304.Text = StringTable2.chy(643544539)
        Me.Label304.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox2
        '
        Me.CheckBox2.Image = CType(resources.GetObject("CheckBox2.Image"), System.Drawing.Image)
        Me.CheckBox2.Location = New System.Drawing.Point(49, 361)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(34, 26)
        Me.CheckBox2.TabIndex = 109
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Label204
        '
        Me.Label204.Location = New System.Drawing.Point(132, 317)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(28, 13)
        Me.Label204.TabIndex = 13
        Me.Label204.Text = StringTable2.chy(643544340)
        Me.Label204.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(88, 345)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(39, 13)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "Kalw."
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(9, 26)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(28, 13)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = StringTable2.chy(643540260)
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(115, 317)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(15, 13)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = StringTable2.chy(643549720)
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TrackBar2
        '
        Me.TrackBar2.AutoSize = False
        Me.TrackBar2.BackColor = System.Drawing.Color.White
        Me.TrackBar2.LargeChange = 50
        Me.TrackBar2.Location = New System.Drawing.Point(53, 51)
        Me.TrackBar2.Maximum = 400
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar2.Size = New System.Drawing.Size(36, 263)
        Me.TrackBar2.TabIndex = 102
        Me.TrackBar2.TickFrequency = 50
        '
        'Label303
        '
        Me.Label303.Location = New System.Drawing.Point(88, 332)
        Me.Label303.Name = "Label303"
        Me.Label303.Size = New System.Drawing.Size(39, 13)
        Me.Label303.TabIndex = 14
        Me.Label303.Text = StringTable2.chy(643544539)
        Me.Label303.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label201
        '
        Me.Label201.Location = New System.Drawing.Point(5, 317)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(28, 13)
        Me.Label201.TabIndex = 13
        Me.Label201.Text = StringTable2.chy(643544340)
        Me.Label201.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label203
        '
        Me.Label203.Location = New System.Drawing.Point(91, 317)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(28, 13)
        Me.Label203.TabIndex = 13
        Me.Label203.Text = StringTable2.chy(643544340)
        Me.Label203.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(46, 345)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 13)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Kalw."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'CheckBox1
        '
        Me.CheckBox1.Image = CType(resources.GetObject("CheckBox1.Image"), System.Drawing.Image)
        Me.CheckBox1.Location = New System.Drawing.Point(5, 361)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(34, 26)
        Me.CheckBox1.TabIndex = 108
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(73, 317)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(15, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = StringTable2.chy(643549720)
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label301
        '
        Me.Label301.Location = New System.Drawing.Point(2, 332)
        Me.Label301.Name = "Label301"
        Me.Label301.Size = New System.Drawing.Size(39, 13)
        Me.Label301.TabIndex = 14
        Me.Label301.Text = StringTable2.chy(643544539)
        Me.Label301.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label302
        '
        Me.Label302.Location = New System.Drawing.Point(46, 332)
        Me.Label302.Name = "Label302"
        Me.Label302.Size = New System.Drawing.Size(39, 13)
        Me.Label302.TabIndex = 14
        Me.Label302.Text = StringTable2.chy(643544539)
        Me.Label302.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(29, 317)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(15, 13)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = StringTable2.chy(643549720)
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label202
        '
        Me.Label202.Location = New System.Drawing.Point(49, 317)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(28, 13)
        Me.Label202.TabIndex = 13
        Me.Label202.Text = StringTable2.chy(643544340)
        Me.Label202.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TrackBar1
        '
        Me.TrackBar1.AutoSize = False
        Me.TrackBar1.BackColor = System.Drawing.Color.White
        Me.TrackBar1.LargeChange = 50
        Me.TrackBar1.Location = New System.Drawing.Point(9, 51)
        Me.TrackBar1.Maximum = 400
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar1.Size = New System.Drawing.Size(36, 263)
        Me.TrackBar1.TabIndex = 101
        Me.TrackBar1.TickFrequency = 50
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(2, 345)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(39, 13)
        Me.Label16.TabIndex = 15
        Me.Label16.Text = "Kalw."
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(83, 412)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(140, 23)
        Me.Button7.TabIndex = 203
        Me.Button7.Text = "Lastgang erzeugen"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'FLastgangGeneratorWochen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(688, 463)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FLastgangGeneratorWochen"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Verteilungsfaktoren Wochentage in Monate aufschlüsseln"
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.TrackBar9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.TrackBar8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox25 As System.Windows.Forms.CheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox212 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox211 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox210 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox209 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox208 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox207 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox206 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox205 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox204 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox203 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox202 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox201 As System.Windows.Forms.CheckBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents TrackBar8 As System.Windows.Forms.TrackBar
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TrackBar7 As System.Windows.Forms.TrackBar
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents TrackBar6 As System.Windows.Forms.TrackBar
    Friend WithEvents Label307 As System.Windows.Forms.Label
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents Label207 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TrackBar5 As System.Windows.Forms.TrackBar
    Friend WithEvents Label306 As System.Windows.Forms.Label
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label206 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TrackBar4 As System.Windows.Forms.TrackBar
    Friend WithEvents Label305 As System.Windows.Forms.Label
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label205 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TrackBar3 As System.Windows.Forms.TrackBar
    Friend WithEvents Label304 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label204 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents Label303 As System.Windows.Forms.Label
    Friend WithEvents Label201 As System.Windows.Forms.Label
    Friend WithEvents Label203 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label301 As System.Windows.Forms.Label
    Friend WithEvents Label302 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label202 As System.Windows.Forms.Label
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents TrackBar9 As System.Windows.Forms.TrackBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button7 As System.Windows.Forms.Button
End Class
