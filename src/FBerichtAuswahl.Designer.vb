<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FBerichtAuswahl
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
        Me.HeaderLabel = New System.Windows.Forms.Label()
        Me.ReportOption1 = New System.Windows.Forms.CheckBox()
        Me.ReportOption2 = New System.Windows.Forms.CheckBox()
        Me.ReportOption3 = New System.Windows.Forms.CheckBox()
        Me.ReportOption4 = New System.Windows.Forms.CheckBox()
        Me.ReportOption5 = New System.Windows.Forms.CheckBox()
        Me.ReportOption6 = New System.Windows.Forms.CheckBox()
        Me.ReportOption7 = New System.Windows.Forms.CheckBox()
        Me.ReportOption8 = New System.Windows.Forms.CheckBox()
        Me.ReportOption9 = New System.Windows.Forms.CheckBox()
        Me.ReportOption10 = New System.Windows.Forms.CheckBox()
        Me.ReportOption11 = New System.Windows.Forms.CheckBox()
        Me.ReportOption12 = New System.Windows.Forms.CheckBox()
        Me.ReportOption13 = New System.Windows.Forms.CheckBox()
        Me.ReportOption14 = New System.Windows.Forms.CheckBox()
        Me.ReportOption15 = New System.Windows.Forms.CheckBox()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.OptionGroup1 = New System.Windows.Forms.GroupBox()
        Me.OptionGroup2 = New System.Windows.Forms.GroupBox()
        Me.OptionGroup3 = New System.Windows.Forms.GroupBox()
        Me.OptionGroup4 = New System.Windows.Forms.GroupBox()
        Me.OptionGroup5 = New System.Windows.Forms.GroupBox()
        Me.OptionGroup6 = New System.Windows.Forms.GroupBox()
        Me.ReportOption17 = New System.Windows.Forms.CheckBox()
        Me.ReportOption16 = New System.Windows.Forms.CheckBox()
        Me.ActionButton4 = New System.Windows.Forms.Button()
        Me.OptionGroup7 = New System.Windows.Forms.GroupBox()
        Me.Thumbnail1 = New System.Windows.Forms.PictureBox()
        Me.ActionButton2 = New System.Windows.Forms.Button()
        Me.OptionGroup8 = New System.Windows.Forms.GroupBox()
        Me.ActionButton5 = New System.Windows.Forms.Button()
        Me.Thumbnail2 = New System.Windows.Forms.PictureBox()
        Me.ActionButton3 = New System.Windows.Forms.Button()
        Me.OptionGroup9 = New System.Windows.Forms.GroupBox()
        Me.ActionButton6 = New System.Windows.Forms.Button()
        Me.Thumbnail3 = New System.Windows.Forms.PictureBox()
        Me.ActionButton7 = New System.Windows.Forms.Button()
        Me.OptionGroup10 = New System.Windows.Forms.GroupBox()
        Me.ActionButton8 = New System.Windows.Forms.Button()
        Me.Thumbnail4 = New System.Windows.Forms.PictureBox()
        Me.ActionButton9 = New System.Windows.Forms.Button()
        Me.OptionGroup1.SuspendLayout()
        Me.OptionGroup2.SuspendLayout()
        Me.OptionGroup3.SuspendLayout()
        Me.OptionGroup4.SuspendLayout()
        Me.OptionGroup5.SuspendLayout()
        Me.OptionGroup6.SuspendLayout()
        Me.OptionGroup7.SuspendLayout()
        CType(Me.Thumbnail1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionGroup8.SuspendLayout()
        CType(Me.Thumbnail2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionGroup9.SuspendLayout()
        CType(Me.Thumbnail3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionGroup10.SuspendLayout()
        CType(Me.Thumbnail4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'HeaderLabel
        '
        Me.HeaderLabel.Location = New System.Drawing.Point(9, 9)
        Me.HeaderLabel.Name = "HeaderLabel"
        Me.HeaderLabel.Size = New System.Drawing.Size(706, 29)
        Me.HeaderLabel.TabIndex = 0
        Me.HeaderLabel.Text = "Welche Förderungen sollen angezeigt werden?"
        Me.HeaderLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ReportOption1
        '
        Me.ReportOption1.AutoSize = True
        Me.ReportOption1.Checked = True
        Me.ReportOption1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ReportOption1.Location = New System.Drawing.Point(15, 65)
        Me.ReportOption1.Name = "ReportOption1"
        Me.ReportOption1.Size = New System.Drawing.Size(229, 17)
        Me.ReportOption1.TabIndex = 1
        Me.ReportOption1.Text = "Fenster, Türen und/oder Mauerdurchbrüche"
        Me.ReportOption1.UseVisualStyleBackColor = True
        '
        'ReportOption2
        '
        Me.ReportOption2.AutoSize = True
        Me.ReportOption2.Checked = True
        Me.ReportOption2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ReportOption2.Location = New System.Drawing.Point(15, 88)
        Me.ReportOption2.Name = "ReportOption2"
        Me.ReportOption2.Size = New System.Drawing.Size(149, 17)
        Me.ReportOption2.TabIndex = 2
        Me.ReportOption2.Text = "Haupt-/Nebenverteilung"
        Me.ReportOption2.UseVisualStyleBackColor = True
        '
        'ReportOption3
        '
        Me.ReportOption3.AutoSize = True
        Me.ReportOption3.Checked = True
        Me.ReportOption3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ReportOption3.Location = New System.Drawing.Point(15, 23)
        Me.ReportOption3.Name = "ReportOption3"
        Me.ReportOption3.Size = New System.Drawing.Size(164, 17)
        Me.ReportOption3.TabIndex = 3
        Me.ReportOption3.Text = "Heizkesselaustausch, HP"
        Me.ReportOption3.UseVisualStyleBackColor = True
        '
        'ReportOption4
        '
        Me.ReportOption4.AutoSize = True
        Me.ReportOption4.Checked = True
        Me.ReportOption4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ReportOption4.Location = New System.Drawing.Point(15, 23)
        Me.ReportOption4.Name = "ReportOption4"
        Me.ReportOption4.Size = New System.Drawing.Size(116, 17)
        Me.ReportOption4.TabIndex = 4
        Me.ReportOption4.Text = "Solaranschaffung"
        Me.ReportOption4.UseVisualStyleBackColor = True
        '
        'ReportOption5
        '
        Me.ReportOption5.AutoSize = True
        Me.ReportOption5.Checked = True
        Me.ReportOption5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ReportOption5.Location = New System.Drawing.Point(15, 111)
        Me.ReportOption5.Name = "ReportOption5"
        Me.ReportOption5.Size = New System.Drawing.Size(183, 17)
        Me.ReportOption5.TabIndex = 5
        Me.ReportOption5.Text = "Gesamtsanierung, Baumaßnahmen"
        Me.ReportOption5.UseVisualStyleBackColor = True
        '
        'ReportOption6
        '
        Me.ReportOption6.AutoSize = True
        Me.ReportOption6.Checked = True
        Me.ReportOption6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ReportOption6.Location = New System.Drawing.Point(15, 28)
        Me.ReportOption6.Name = "ReportOption6"
        Me.ReportOption6.Size = New System.Drawing.Size(160, 17)
        Me.ReportOption6.TabIndex = 6
        Me.ReportOption6.Text = "Austausch Elektroheizung"
        Me.ReportOption6.UseVisualStyleBackColor = True
        '
        'ReportOption7
        '
        Me.ReportOption7.AutoSize = True
        Me.ReportOption7.Location = New System.Drawing.Point(15, 51)
        Me.ReportOption7.Name = "ReportOption7"
        Me.ReportOption7.Size = New System.Drawing.Size(173, 17)
        Me.ReportOption7.TabIndex = 7
        Me.ReportOption7.Text = "Einbau/Einsatz Bioreaktor"
        Me.ReportOption7.UseVisualStyleBackColor = True
        '
        'ReportOption8
        '
        Me.ReportOption8.AutoSize = True
        Me.ReportOption8.Location = New System.Drawing.Point(15, 23)
        Me.ReportOption8.Name = "ReportOption8"
        Me.ReportOption8.Size = New System.Drawing.Size(245, 17)
        Me.ReportOption8.TabIndex = 8
        Me.ReportOption8.Text = "Wasserwiederverwendungsanalage (Grauwasser)"
        Me.ReportOption8.UseVisualStyleBackColor = True
        '
        'ReportOption9
        '
        Me.ReportOption9.AutoSize = True
        Me.ReportOption9.Checked = True
        Me.ReportOption9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ReportOption9.Location = New System.Drawing.Point(15, 46)
        Me.ReportOption9.Name = "ReportOption9"
        Me.ReportOption9.Size = New System.Drawing.Size(276, 17)
        Me.ReportOption9.TabIndex = 9
        Me.ReportOption9.Text = "Wasserwiederverwendungsanlage (ohne Grauwasser)"
        Me.ReportOption9.UseVisualStyleBackColor = True
        '
        'ReportOption10
        '
        Me.ReportOption10.AutoSize = True
        Me.ReportOption10.Location = New System.Drawing.Point(15, 69)
        Me.ReportOption10.Name = "ReportOption10"
        Me.ReportOption10.Size = New System.Drawing.Size(262, 17)
        Me.ReportOption10.TabIndex = 10
        Me.ReportOption10.Text = "Regenwassernutzungsanlage (ohne Grauwasser)?"
        Me.ReportOption10.UseVisualStyleBackColor = True
        '
        'ReportOption11
        '
        Me.ReportOption11.AutoSize = True
        Me.ReportOption11.Location = New System.Drawing.Point(15, 23)
        Me.ReportOption11.Name = "ReportOption11"
        Me.ReportOption11.Size = New System.Drawing.Size(238, 17)
        Me.ReportOption11.TabIndex = 13
        Me.ReportOption11.Text = "Errichtung Pumpspeicherkraftwerk/Photovoltaik"
        Me.ReportOption11.UseVisualStyleBackColor = True
        '
        'ReportOption12
        '
        Me.ReportOption12.AutoSize = True
        Me.ReportOption12.Checked = True
        Me.ReportOption12.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ReportOption12.Location = New System.Drawing.Point(15, 46)
        Me.ReportOption12.Name = "ReportOption12"
        Me.ReportOption12.Size = New System.Drawing.Size(269, 17)
        Me.ReportOption12.TabIndex = 12
        Me.ReportOption12.Text = "Kombiniertes PV/Solar/Photothermieanlage (primär PV)"
        Me.ReportOption12.UseVisualStyleBackColor = True
        '
        'ReportOption13
        '
        Me.ReportOption13.AutoSize = True
        Me.ReportOption13.Location = New System.Drawing.Point(15, 69)
        Me.ReportOption13.Name = "ReportOption13"
        Me.ReportOption13.Size = New System.Drawing.Size(252, 17)
        Me.ReportOption13.TabIndex = 11
        Me.ReportOption13.Text = "Kombiniertes PV/Solar/Photothermieanlage (primär ST)"
        Me.ReportOption13.UseVisualStyleBackColor = True
        '
        'ReportOption14
        '
        Me.ReportOption14.AutoSize = True
        Me.ReportOption14.Location = New System.Drawing.Point(15, 46)
        Me.ReportOption14.Name = "ReportOption14"
        Me.ReportOption14.Size = New System.Drawing.Size(173, 17)
        Me.ReportOption14.TabIndex = 14
        Me.ReportOption14.Text = "Regenwasserversickerungsanlage"
        Me.ReportOption14.UseVisualStyleBackColor = True
        '
        'ReportOption15
        '
        Me.ReportOption15.AutoSize = True
        Me.ReportOption15.Location = New System.Drawing.Point(15, 46)
        Me.ReportOption15.Name = "ReportOption15"
        Me.ReportOption15.Size = New System.Drawing.Size(221, 17)
        Me.ReportOption15.TabIndex = 15
        Me.ReportOption15.Text = "Grauwasserfilteranlagenerrichtung (neu)"
        Me.ReportOption15.UseVisualStyleBackColor = True
        '
        'OkButton
        '
        Me.OkButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.OkButton.BackColor = System.Drawing.SystemColors.Control
        Me.OkButton.Location = New System.Drawing.Point(291, 535)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(135, 23)
        Me.OkButton.TabIndex = 16
        Me.OkButton.Text = "Fertig"
        Me.OkButton.UseVisualStyleBackColor = False
        '
        'OptionGroup1
        '
        Me.OptionGroup1.Controls.Add(Me.ReportOption9)
        Me.OptionGroup1.Controls.Add(Me.ReportOption8)
        Me.OptionGroup1.Controls.Add(Me.ReportOption10)
        Me.OptionGroup1.Location = New System.Drawing.Point(365, 148)
        Me.OptionGroup1.Name = "OptionGroup1"
        Me.OptionGroup1.Size = New System.Drawing.Size(350, 100)
        Me.OptionGroup1.TabIndex = 17
        Me.OptionGroup1.TabStop = False
        Me.OptionGroup1.Text = "HS"
        '
        'OptionGroup2
        '
        Me.OptionGroup2.Controls.Add(Me.ReportOption11)
        Me.OptionGroup2.Controls.Add(Me.ReportOption13)
        Me.OptionGroup2.Controls.Add(Me.ReportOption12)
        Me.OptionGroup2.Location = New System.Drawing.Point(365, 254)
        Me.OptionGroup2.Name = "OptionGroup2"
        Me.OptionGroup2.Size = New System.Drawing.Size(350, 100)
        Me.OptionGroup2.TabIndex = 18
        Me.OptionGroup2.TabStop = False
        Me.OptionGroup2.Text = "Sonstiges"
        '
        'OptionGroup3
        '
        Me.OptionGroup3.Controls.Add(Me.ReportOption3)
        Me.OptionGroup3.Controls.Add(Me.ReportOption15)
        Me.OptionGroup3.Location = New System.Drawing.Point(9, 279)
        Me.OptionGroup3.Name = "OptionGroup3"
        Me.OptionGroup3.Size = New System.Drawing.Size(350, 75)
        Me.OptionGroup3.TabIndex = 19
        Me.OptionGroup3.TabStop = False
        Me.OptionGroup3.Text = "Raum/Gebäude"
        '
        'OptionGroup4
        '
        Me.OptionGroup4.Controls.Add(Me.ReportOption4)
        Me.OptionGroup4.Controls.Add(Me.ReportOption14)
        Me.OptionGroup4.Location = New System.Drawing.Point(9, 198)
        Me.OptionGroup4.Name = "OptionGroup4"
        Me.OptionGroup4.Size = New System.Drawing.Size(350, 75)
        Me.OptionGroup4.TabIndex = 20
        Me.OptionGroup4.TabStop = False
        Me.OptionGroup4.Text = "Solar und Erdwärme"
        '
        'OptionGroup5
        '
        Me.OptionGroup5.Controls.Add(Me.ReportOption6)
        Me.OptionGroup5.Controls.Add(Me.ReportOption7)
        Me.OptionGroup5.Location = New System.Drawing.Point(365, 41)
        Me.OptionGroup5.Name = "OptionGroup5"
        Me.OptionGroup5.Size = New System.Drawing.Size(350, 100)
        Me.OptionGroup5.TabIndex = 21
        Me.OptionGroup5.TabStop = False
        Me.OptionGroup5.Text = "Elektro"
        '
        'OptionGroup6
        '
        Me.OptionGroup6.Controls.Add(Me.ReportOption17)
        Me.OptionGroup6.Controls.Add(Me.ReportOption16)
        Me.OptionGroup6.Controls.Add(Me.ReportOption1)
        Me.OptionGroup6.Controls.Add(Me.ReportOption2)
        Me.OptionGroup6.Controls.Add(Me.ActionButton4)
        Me.OptionGroup6.Controls.Add(Me.ReportOption5)
        Me.OptionGroup6.Location = New System.Drawing.Point(9, 41)
        Me.OptionGroup6.Name = "OptionGroup6"
        Me.OptionGroup6.Size = New System.Drawing.Size(350, 151)
        Me.OptionGroup6.TabIndex = 22
        Me.OptionGroup6.TabStop = False
        Me.OptionGroup6.Text = "Gebäude"
        '
        'ReportOption17
        '
        Me.ReportOption17.AutoSize = True
        Me.ReportOption17.Checked = True
        Me.ReportOption17.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ReportOption17.Location = New System.Drawing.Point(15, 42)
        Me.ReportOption17.Name = "ReportOption17"
        Me.ReportOption17.Size = New System.Drawing.Size(160, 17)
        Me.ReportOption17.TabIndex = 27
        Me.ReportOption17.Text = "Austausch Ölheizung (HS)"
        Me.ReportOption17.UseVisualStyleBackColor = True
        '
        'ReportOption16
        '
        Me.ReportOption16.AutoSize = True
        Me.ReportOption16.Location = New System.Drawing.Point(15, 19)
        Me.ReportOption16.Name = "ReportOption16"
        Me.ReportOption16.Size = New System.Drawing.Size(79, 17)
        Me.ReportOption16.TabIndex = 26
        Me.ReportOption16.Text = "Dachbrand"
        Me.ReportOption16.UseVisualStyleBackColor = True
        '
        'ActionButton4
        '
        Me.ActionButton4.BackColor = System.Drawing.SystemColors.Control
        Me.ActionButton4.Location = New System.Drawing.Point(216, 16)
        Me.ActionButton4.Name = "ActionButton4"
        Me.ActionButton4.Size = New System.Drawing.Size(128, 38)
        Me.ActionButton4.TabIndex = 25
        Me.ActionButton4.Text = "Browse"
        Me.ActionButton4.UseVisualStyleBackColor = False
        '
        'OptionGroup7
        '
        Me.OptionGroup7.Controls.Add(Me.Thumbnail1)
        Me.OptionGroup7.Controls.Add(Me.ActionButton2)
        Me.OptionGroup7.Location = New System.Drawing.Point(9, 360)
        Me.OptionGroup7.Name = "OptionGroup7"
        Me.OptionGroup7.Size = New System.Drawing.Size(170, 159)
        Me.OptionGroup7.TabIndex = 23
        Me.OptionGroup7.TabStop = False
        Me.OptionGroup7.Text = "Solarfoto"
        '
        'Thumbnail1
        '
        Me.Thumbnail1.Location = New System.Drawing.Point(6, 20)
        Me.Thumbnail1.Name = "Thumbnail1"
        Me.Thumbnail1.Size = New System.Drawing.Size(158, 103)
        Me.Thumbnail1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Thumbnail1.TabIndex = 20
        Me.Thumbnail1.TabStop = False
        Me.Thumbnail1.WaitOnLoad = True
        '
        'ActionButton2
        '
        Me.ActionButton2.BackColor = System.Drawing.SystemColors.Control
        Me.ActionButton2.Location = New System.Drawing.Point(57, 129)
        Me.ActionButton2.Name = "ActionButton2"
        Me.ActionButton2.Size = New System.Drawing.Size(64, 23)
        Me.ActionButton2.TabIndex = 19
        Me.ActionButton2.Text = "Browse"
        Me.ActionButton2.UseVisualStyleBackColor = False
        '
        'OptionGroup8
        '
        Me.OptionGroup8.Controls.Add(Me.ActionButton5)
        Me.OptionGroup8.Controls.Add(Me.Thumbnail2)
        Me.OptionGroup8.Controls.Add(Me.ActionButton3)
        Me.OptionGroup8.Location = New System.Drawing.Point(189, 360)
        Me.OptionGroup8.Name = "OptionGroup8"
        Me.OptionGroup8.Size = New System.Drawing.Size(170, 159)
        Me.OptionGroup8.TabIndex = 24
        Me.OptionGroup8.TabStop = False
        Me.OptionGroup8.Text = "Anlagenfoto"
        '
        'ActionButton5
        '
        Me.ActionButton5.BackColor = System.Drawing.SystemColors.Control
        Me.ActionButton5.Location = New System.Drawing.Point(88, 129)
        Me.ActionButton5.Name = "ActionButton5"
        Me.ActionButton5.Size = New System.Drawing.Size(76, 23)
        Me.ActionButton5.TabIndex = 23
        Me.ActionButton5.Text = "Browse"
        Me.ActionButton5.UseVisualStyleBackColor = False
        '
        'Thumbnail2
        '
        Me.Thumbnail2.Location = New System.Drawing.Point(6, 20)
        Me.Thumbnail2.Name = "Thumbnail2"
        Me.Thumbnail2.Size = New System.Drawing.Size(158, 103)
        Me.Thumbnail2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Thumbnail2.TabIndex = 22
        Me.Thumbnail2.TabStop = False
        Me.Thumbnail2.WaitOnLoad = True
        '
        'ActionButton3
        '
        Me.ActionButton3.BackColor = System.Drawing.SystemColors.Control
        Me.ActionButton3.Location = New System.Drawing.Point(6, 129)
        Me.ActionButton3.Name = "ActionButton3"
        Me.ActionButton3.Size = New System.Drawing.Size(76, 23)
        Me.ActionButton3.TabIndex = 21
        Me.ActionButton3.Text = "Browse"
        Me.ActionButton3.UseVisualStyleBackColor = False
        '
        'OptionGroup9
        '
        Me.OptionGroup9.Controls.Add(Me.ActionButton6)
        Me.OptionGroup9.Controls.Add(Me.Thumbnail3)
        Me.OptionGroup9.Controls.Add(Me.ActionButton7)
        Me.OptionGroup9.Location = New System.Drawing.Point(545, 360)
        Me.OptionGroup9.Name = "OptionGroup9"
        Me.OptionGroup9.Size = New System.Drawing.Size(170, 159)
        Me.OptionGroup9.TabIndex = 26
        Me.OptionGroup9.TabStop = False
        Me.OptionGroup9.Text = "Sonstiges"
        '
        'ActionButton6
        '
        Me.ActionButton6.BackColor = System.Drawing.SystemColors.Control
        Me.ActionButton6.Location = New System.Drawing.Point(88, 129)
        Me.ActionButton6.Name = "ActionButton6"
        Me.ActionButton6.Size = New System.Drawing.Size(76, 23)
        Me.ActionButton6.TabIndex = 23
        Me.ActionButton6.Text = "Browse"
        Me.ActionButton6.UseVisualStyleBackColor = False
        '
        'Thumbnail3
        '
        Me.Thumbnail3.Location = New System.Drawing.Point(6, 20)
        Me.Thumbnail3.Name = "Thumbnail3"
        Me.Thumbnail3.Size = New System.Drawing.Size(158, 103)
        Me.Thumbnail3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Thumbnail3.TabIndex = 22
        Me.Thumbnail3.TabStop = False
        Me.Thumbnail3.WaitOnLoad = True
        '
        'ActionButton7
        '
        Me.ActionButton7.BackColor = System.Drawing.SystemColors.Control
        Me.ActionButton7.Location = New System.Drawing.Point(6, 129)
        Me.ActionButton7.Name = "ActionButton7"
        Me.ActionButton7.Size = New System.Drawing.Size(76, 23)
        Me.ActionButton7.TabIndex = 21
        Me.ActionButton7.Text = "Browse"
        Me.ActionButton7.UseVisualStyleBackColor = False
        '
        'OptionGroup10
        '
        Me.OptionGroup10.Controls.Add(Me.ActionButton8)
        Me.OptionGroup10.Controls.Add(Me.Thumbnail4)
        Me.OptionGroup10.Controls.Add(Me.ActionButton9)
        Me.OptionGroup10.Location = New System.Drawing.Point(365, 360)
        Me.OptionGroup10.Name = "OptionGroup10"
        Me.OptionGroup10.Size = New System.Drawing.Size(170, 159)
        Me.OptionGroup10.TabIndex = 27
        Me.OptionGroup10.TabStop = False
        Me.OptionGroup10.Text = "Sponsoring"
        '
        'ActionButton8
        '
        Me.ActionButton8.BackColor = System.Drawing.SystemColors.Control
        Me.ActionButton8.Location = New System.Drawing.Point(88, 129)
        Me.ActionButton8.Name = "ActionButton8"
        Me.ActionButton8.Size = New System.Drawing.Size(76, 23)
        Me.ActionButton8.TabIndex = 23
        Me.ActionButton8.Text = "Browse"
        Me.ActionButton8.UseVisualStyleBackColor = False
        '
        'Thumbnail4
        '
        Me.Thumbnail4.Location = New System.Drawing.Point(6, 20)
        Me.Thumbnail4.Name = "Thumbnail4"
        Me.Thumbnail4.Size = New System.Drawing.Size(158, 103)
        Me.Thumbnail4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Thumbnail4.TabIndex = 22
        Me.Thumbnail4.TabStop = False
        Me.Thumbnail4.WaitOnLoad = True
        '
        'ActionButton9
        '
        Me.ActionButton9.BackColor = System.Drawing.SystemColors.Control
        Me.ActionButton9.Location = New System.Drawing.Point(6, 129)
        Me.ActionButton9.Name = "ActionButton9"
        Me.ActionButton9.Size = New System.Drawing.Size(76, 23)
        Me.ActionButton9.TabIndex = 21
        Me.ActionButton9.Text = "Browse"
        Me.ActionButton9.UseVisualStyleBackColor = False
        '
        'FBerichtAuswahl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(723, 570)
        Me.Controls.Add(Me.OptionGroup10)
        Me.Controls.Add(Me.OptionGroup9)
        Me.Controls.Add(Me.OptionGroup8)
        Me.Controls.Add(Me.OptionGroup7)
        Me.Controls.Add(Me.OptionGroup6)
        Me.Controls.Add(Me.OptionGroup5)
        Me.Controls.Add(Me.OptionGroup4)
        Me.Controls.Add(Me.OptionGroup3)
        Me.Controls.Add(Me.OptionGroup2)
        Me.Controls.Add(Me.OptionGroup1)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.HeaderLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FBerichtAuswahl"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Förderprojekt Auswahl"
        Me.OptionGroup1.ResumeLayout(False)
        Me.OptionGroup1.PerformLayout()
        Me.OptionGroup2.ResumeLayout(False)
        Me.OptionGroup2.PerformLayout()
        Me.OptionGroup3.ResumeLayout(False)
        Me.OptionGroup3.PerformLayout()
        Me.OptionGroup4.ResumeLayout(False)
        Me.OptionGroup4.PerformLayout()
        Me.OptionGroup5.ResumeLayout(False)
        Me.OptionGroup5.PerformLayout()
        Me.OptionGroup6.ResumeLayout(False)
        Me.OptionGroup6.PerformLayout()
        Me.OptionGroup7.ResumeLayout(False)
        CType(Me.Thumbnail1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionGroup8.ResumeLayout(False)
        CType(Me.Thumbnail2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionGroup9.ResumeLayout(False)
        CType(Me.Thumbnail3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionGroup10.ResumeLayout(False)
        CType(Me.Thumbnail4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents ReportOption1 As System.Windows.Forms.CheckBox
    Friend WithEvents ReportOption2 As System.Windows.Forms.CheckBox
    Friend WithEvents ReportOption3 As System.Windows.Forms.CheckBox
    Friend WithEvents ReportOption4 As System.Windows.Forms.CheckBox
    Friend WithEvents ReportOption5 As System.Windows.Forms.CheckBox
    Friend WithEvents ReportOption6 As System.Windows.Forms.CheckBox
    Friend WithEvents ReportOption7 As System.Windows.Forms.CheckBox
    Friend WithEvents ReportOption8 As System.Windows.Forms.CheckBox
    Friend WithEvents ReportOption9 As System.Windows.Forms.CheckBox
    Friend WithEvents ReportOption10 As System.Windows.Forms.CheckBox
    Friend WithEvents ReportOption11 As System.Windows.Forms.CheckBox
    Friend WithEvents ReportOption12 As System.Windows.Forms.CheckBox
    Friend WithEvents ReportOption13 As System.Windows.Forms.CheckBox
    Friend WithEvents ReportOption14 As System.Windows.Forms.CheckBox
    Friend WithEvents ReportOption15 As System.Windows.Forms.CheckBox
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents OptionGroup1 As System.Windows.Forms.GroupBox
    Friend WithEvents OptionGroup2 As System.Windows.Forms.GroupBox
    Friend WithEvents OptionGroup3 As System.Windows.Forms.GroupBox
    Friend WithEvents OptionGroup4 As System.Windows.Forms.GroupBox
    Friend WithEvents OptionGroup5 As System.Windows.Forms.GroupBox
    Friend WithEvents OptionGroup6 As System.Windows.Forms.GroupBox
    Friend WithEvents OptionGroup7 As System.Windows.Forms.GroupBox
    Friend WithEvents OptionGroup8 As System.Windows.Forms.GroupBox
    Friend WithEvents Thumbnail1 As System.Windows.Forms.PictureBox
    Friend WithEvents ActionButton2 As System.Windows.Forms.Button
    Friend WithEvents Thumbnail2 As System.Windows.Forms.PictureBox
    Friend WithEvents ActionButton3 As System.Windows.Forms.Button
    Friend WithEvents ActionButton4 As System.Windows.Forms.Button
    Friend WithEvents ActionButton5 As System.Windows.Forms.Button
    Friend WithEvents OptionGroup9 As System.Windows.Forms.GroupBox
    Friend WithEvents ActionButton6 As System.Windows.Forms.Button
    Friend WithEvents Thumbnail3 As System.Windows.Forms.PictureBox
    Friend WithEvents ActionButton7 As System.Windows.Forms.Button
    Friend WithEvents OptionGroup10 As System.Windows.Forms.GroupBox
    Friend WithEvents ActionButton8 As System.Windows.Forms.Button
    Friend WithEvents Thumbnail4 As System.Windows.Forms.PictureBox
    Friend WithEvents ActionButton9 As System.Windows.Forms.Button
    Friend WithEvents ReportOption17 As System.Windows.Forms.CheckBox
    Friend WithEvents ReportOption16 As System.Windows.Forms.CheckBox
End Class
