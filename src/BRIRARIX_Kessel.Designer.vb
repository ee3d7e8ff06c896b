<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRIRARIX_Kessel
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
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(247, 128)
        Me.Label30.Name = StringTable2.GetString(643550285)
        Me.Label30.Size = New System.Drawing.Size(24, 13)
        Me.Label30.TabIndex = 108
        Me.Label30.Text = StringTable2.GetString(643547861)
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(12, 128)
        Me.Label42.Name = StringTable2.GetString(643549764)
        Me.Label42.Size = New System.Drawing.Size(146, 13)
        Me.Label42.TabIndex = 107
        Me.Label42.Text = StringTable2.GetString(643562796)
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.White
        Me.TextBox2.Location = New System.Drawing.Point(164, 125)
        Me.TextBox2.MaxLength = 7
        Me.TextBox2.Name = StringTable2.GetString(643547510)
        Me.TextBox2.Size = New System.Drawing.Size(78, 20)
        Me.TextBox2.TabIndex = 22
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(248, 178)
        Me.Label57.Name = StringTable2.GetString(643561477)
        Me.Label57.Size = New System.Drawing.Size(13, 13)
        Me.Label57.TabIndex = 106
        Me.Label57.Text = StringTable2.GetString(643549881)
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(9, 178)
        Me.Label59.Name = StringTable2.GetString(643561723)
        Me.Label59.Size = New System.Drawing.Size(150, 13)
        Me.Label59.TabIndex = 104
        Me.Label59.Text = StringTable2.GetString(643562781)
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.White
        Me.TextBox4.Location = New System.Drawing.Point(164, 175)
        Me.TextBox4.MaxLength = 8
        Me.TextBox4.Name = StringTable2.GetString(643550894)
        Me.TextBox4.Size = New System.Drawing.Size(78, 20)
        Me.TextBox4.TabIndex = 24
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(247, 153)
        Me.Label55.Name = StringTable2.GetString(643552389)
        Me.Label55.Size = New System.Drawing.Size(15, 13)
        Me.Label55.TabIndex = 101
        Me.Label55.Text = StringTable2.GetString(643549720)
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(6, 153)
        Me.Label58.Name = StringTable2.GetString(643561674)
        Me.Label58.Size = New System.Drawing.Size(153, 13)
        Me.Label58.TabIndex = 100
        Me.Label58.Text = StringTable2.GetString(643562756)
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.White
        Me.TextBox3.Location = New System.Drawing.Point(164, 150)
        Me.TextBox3.MaxLength = 7
        Me.TextBox3.Name = StringTable2.GetString(643551115)
        Me.TextBox3.Size = New System.Drawing.Size(78, 20)
        Me.TextBox3.TabIndex = 23
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button3
        '
        Me.Button3.AutoSize = True
        Me.Button3.Location = New System.Drawing.Point(164, 51)
        Me.Button3.Name = StringTable2.GetString(643554832)
        Me.Button3.Size = New System.Drawing.Size(115, 23)
        Me.Button3.TabIndex = 12
        Me.Button3.Text = StringTable2.GetString(643561639)
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(6, 16)
        Me.Label15.Name = StringTable2.GetString(643550922)
        Me.Label15.Size = New System.Drawing.Size(408, 32)
        Me.Label15.TabIndex = 111
        Me.Label15.Text = StringTable2.GetString(643562981)
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Button1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Button2, 1, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(85, 459)
        Me.TableLayoutPanel2.Name = StringTable2.GetString(643547366)
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(271, 30)
        Me.TableLayoutPanel2.TabIndex = 112
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(3, 3)
        Me.Button1.Name = StringTable2.GetString(643554373)
        Me.Button1.Size = New System.Drawing.Size(129, 23)
        Me.Button1.TabIndex = 101
        Me.Button1.Text = StringTable2.GetString(643547157)
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(138, 3)
        Me.Button2.Name = StringTable2.GetString(643554942)
        Me.Button2.Size = New System.Drawing.Size(130, 23)
        Me.Button2.TabIndex = 102
        Me.Button2.Text = StringTable2.GetString(643547391)
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 102)
        Me.Label2.Name = StringTable2.GetString(643551354)
        Me.Label2.Size = New System.Drawing.Size(146, 13)
        Me.Label2.TabIndex = 114
        Me.Label2.Text = StringTable2.GetString(643562317)
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.Location = New System.Drawing.Point(164, 99)
        Me.TextBox1.MaxLength = 50
        Me.TextBox1.Name = StringTable2.GetString(643551721)
        Me.TextBox1.Size = New System.Drawing.Size(207, 20)
        Me.TextBox1.TabIndex = 20
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Enabled = False
        Me.RadioButton1.Location = New System.Drawing.Point(12, 12)
        Me.RadioButton1.Name = StringTable2.GetString(643551911)
        Me.RadioButton1.Size = New System.Drawing.Size(135, 17)
        Me.RadioButton1.TabIndex = 115
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = StringTable2.GetString(643562303)
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(12, 100)
        Me.RadioButton2.Name = StringTable2.GetString(643552599)
        Me.RadioButton2.Size = New System.Drawing.Size(124, 17)
        Me.RadioButton2.TabIndex = 118
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = StringTable2.GetString(643562275)
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(6, 16)
        Me.Label4.Name = StringTable2.GetString(643553212)
        Me.Label4.Size = New System.Drawing.Size(408, 32)
        Me.Label4.TabIndex = 116
        Me.Label4.Text = StringTable2.GetString(643562608)
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 35)
        Me.GroupBox1.Name = StringTable2.GetString(643554336)
        Me.GroupBox1.Size = New System.Drawing.Size(420, 59)
        Me.GroupBox1.TabIndex = 120
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button4)
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Controls.Add(Me.PictureBox11)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.TextBox1)
        Me.GroupBox2.Controls.Add(Me.Label55)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label42)
        Me.GroupBox2.Controls.Add(Me.TextBox2)
        Me.GroupBox2.Controls.Add(Me.Label58)
        Me.GroupBox2.Controls.Add(Me.Label59)
        Me.GroupBox2.Controls.Add(Me.TextBox4)
        Me.GroupBox2.Controls.Add(Me.TextBox3)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.Label57)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 123)
        Me.GroupBox2.Name = StringTable2.GetString(643554551)
        Me.GroupBox2.Size = New System.Drawing.Size(420, 233)
        Me.GroupBox2.TabIndex = 121
        Me.GroupBox2.TabStop = False
        '
        'Button4
        '
        Me.Button4.AutoSize = True
        Me.Button4.Location = New System.Drawing.Point(164, 201)
        Me.Button4.Name = StringTable2.GetString(643555292)
        Me.Button4.Size = New System.Drawing.Size(78, 23)
        Me.Button4.TabIndex = 124
        Me.Button4.Text = StringTable2.GetString(643562060)
        Me.Button4.UseVisualStyleBackColor = True
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = AppResources.GetBitmap46()
        Me.PictureBox11.Location = New System.Drawing.Point(278, 153)
        Me.PictureBox11.Name = StringTable2.GetString(643548905)
        Me.PictureBox11.Size = New System.Drawing.Size(18, 16)
        Me.PictureBox11.TabIndex = 123
        Me.PictureBox11.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel1)
        Me.GroupBox3.Controls.Add(Me.ComboBox1)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 362)
        Me.GroupBox3.Name = StringTable2.GetString(643554506)
        Me.GroupBox3.Size = New System.Drawing.Size(420, 85)
        Me.GroupBox3.TabIndex = 125
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = StringTable2.GetString(643562050)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.DateTimePicker1)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Location = New System.Drawing.Point(9, 46)
        Me.Panel1.Name = StringTable2.GetString(643550110)
        Me.Panel1.Size = New System.Drawing.Size(405, 33)
        Me.Panel1.TabIndex = 122
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CalendarMonthBackground = System.Drawing.SystemColors.Info
        Me.DateTimePicker1.Location = New System.Drawing.Point(155, 9)
        Me.DateTimePicker1.Name = StringTable2.GetString(643551491)
        Me.DateTimePicker1.Size = New System.Drawing.Size(207, 20)
        Me.DateTimePicker1.TabIndex = 93
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(0, 12)
        Me.Label6.Name = StringTable2.GetString(643552807)
        Me.Label6.Size = New System.Drawing.Size(153, 13)
        Me.Label6.TabIndex = 92
        Me.Label6.Text = StringTable2.GetString(643562050)
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(9, 19)
        Me.ComboBox1.Name = StringTable2.GetString(643552526)
        Me.ComboBox1.Size = New System.Drawing.Size(405, 21)
        Me.ComboBox1.TabIndex = 121
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(377, 12)
        Me.Label1.Name = StringTable2.GetString(643553671)
        Me.Label1.Size = New System.Drawing.Size(13, 13)
        Me.Label1.TabIndex = 126
        Me.Label1.Text = StringTable2.GetString(643562025)
        Me.Label1.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(396, 12)
        Me.Label3.Name = StringTable2.GetString(643553244)
        Me.Label3.Size = New System.Drawing.Size(13, 13)
        Me.Label3.TabIndex = 127
        Me.Label3.Text = StringTable2.GetString(643562025)
        Me.Label3.Visible = False
        '
        'BRIRARIX_Kessel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(443, 501)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = StringTable2.GetString(643562716)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = StringTable2.GetString(643562703)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
