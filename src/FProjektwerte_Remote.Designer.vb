<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FProjektwerte_Remote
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
        Me.__ne4ab3a57a31e8dc98528508f = New System.Windows.Forms.Label()
        Me.__n4f19aca9c3f1ab4f58bfb919 = New System.Windows.Forms.Label()
        Me.GB_1 = New System.Windows.Forms.GroupBox()
        Me.__nc2e812ac7d6492f8ae0ceadd = New System.Windows.Forms.TextBox()
        Me.__n05b1ec368be786dbf5383ef3 = New System.Windows.Forms.Label()
        Me.__n13d86d8f7fdb29974f13d66c = New System.Windows.Forms.TextBox()
        Me.__n939a50fc54abf70233627006 = New System.Windows.Forms.Label()
        Me.__nb712d8d0eef270f374a4c6c8 = New System.Windows.Forms.Button()
        Me.GB_2 = New System.Windows.Forms.GroupBox()
        Me.__n659e277d4aff614a8b3cb85b = New System.Windows.Forms.TextBox()
        Me.__n82c72b8b4defeb3f1f9aa3ec = New System.Windows.Forms.Label()
        Me.__n435cbce7189940693e288a72 = New System.Windows.Forms.TextBox()
        Me.__n9f4d719caa6bdf028fb02ba0 = New System.Windows.Forms.Label()
        Me.__nc0e6ec16658453403b4a0021 = New System.Windows.Forms.Button()
        Me.GB_3 = New System.Windows.Forms.GroupBox()
        Me.GB_4 = New System.Windows.Forms.GroupBox()
        Me.GB_5 = New System.Windows.Forms.GroupBox()
        Me.GB_6 = New System.Windows.Forms.GroupBox()
        Me.GB_7 = New System.Windows.Forms.GroupBox()
        Me.GB_8 = New System.Windows.Forms.GroupBox()
        Me.GB_9 = New System.Windows.Forms.GroupBox()
        Me.GB_10 = New System.Windows.Forms.GroupBox()
        Me.GB_11 = New System.Windows.Forms.GroupBox()
        Me.__n4159c77b67080f344485ff03 = New System.Windows.Forms.CheckBox()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.GB_1.SuspendLayout()
        Me.GB_2.SuspendLayout()
        Me.GB_3.SuspendLayout()
        Me.GB_4.SuspendLayout()
        Me.GB_5.SuspendLayout()
        Me.GB_6.SuspendLayout()
        Me.GB_7.SuspendLayout()
        Me.GB_8.SuspendLayout()
        Me.GB_9.SuspendLayout()
        Me.GB_10.SuspendLayout()
        Me.GB_11.SuspendLayout()
        Me.SuspendLayout()
        '
        '__ne4ab3a57a31e8dc98528508f
        '
        Me.__ne4ab3a57a31e8dc98528508f.Location = New System.Drawing.Point(12, 12)
        Me.__ne4ab3a57a31e8dc98528508f.Name = "__ne4ab3a57a31e8dc98528508f"
        Me.__ne4ab3a57a31e8dc98528508f.Size = New System.Drawing.Size(480, 20)
        Me.__ne4ab3a57a31e8dc98528508f.TabIndex = 0
        Me.__ne4ab3a57a31e8dc98528508f.Text = "__ne4ab3a57a31e8dc98528508f"
        '
        '__n4f19aca9c3f1ab4f58bfb919
        '
        Me.__n4f19aca9c3f1ab4f58bfb919.Location = New System.Drawing.Point(12, 38)
        Me.__n4f19aca9c3f1ab4f58bfb919.Name = "__n4f19aca9c3f1ab4f58bfb919"
        Me.__n4f19aca9c3f1ab4f58bfb919.Size = New System.Drawing.Size(480, 20)
        Me.__n4f19aca9c3f1ab4f58bfb919.TabIndex = 1
        Me.__n4f19aca9c3f1ab4f58bfb919.Text = "__n4f19aca9c3f1ab4f58bfb919"
        '
        'GB_1
        '
        Me.GB_1.Controls.Add(Me.__nc2e812ac7d6492f8ae0ceadd)
        Me.GB_1.Controls.Add(Me.__n05b1ec368be786dbf5383ef3)
        Me.GB_1.Controls.Add(Me.__n13d86d8f7fdb29974f13d66c)
        Me.GB_1.Controls.Add(Me.__n939a50fc54abf70233627006)
        Me.GB_1.Controls.Add(Me.__nb712d8d0eef270f374a4c6c8)
        Me.GB_1.Location = New System.Drawing.Point(12, 64)
        Me.GB_1.Name = "GB_1"
        Me.GB_1.Size = New System.Drawing.Size(444, 81)
        Me.GB_1.TabIndex = 2
        Me.GB_1.Text = "GB_1"
        '
        '__nc2e812ac7d6492f8ae0ceadd
        '
        Me.__nc2e812ac7d6492f8ae0ceadd.Location = New System.Drawing.Point(8, 20)
        Me.__nc2e812ac7d6492f8ae0ceadd.Name = "__nc2e812ac7d6492f8ae0ceadd"
        Me.__nc2e812ac7d6492f8ae0ceadd.Size = New System.Drawing.Size(120, 20)
        Me.__nc2e812ac7d6492f8ae0ceadd.TabIndex = 3
        '
        '__n05b1ec368be786dbf5383ef3
        '
        Me.__n05b1ec368be786dbf5383ef3.Location = New System.Drawing.Point(136, 20)
        Me.__n05b1ec368be786dbf5383ef3.Name = "__n05b1ec368be786dbf5383ef3"
        Me.__n05b1ec368be786dbf5383ef3.Size = New System.Drawing.Size(80, 20)
        Me.__n05b1ec368be786dbf5383ef3.TabIndex = 4
        Me.__n05b1ec368be786dbf5383ef3.Text = "__n05b1ec368be786dbf5383ef3"
        '
        '__n13d86d8f7fdb29974f13d66c
        '
        Me.__n13d86d8f7fdb29974f13d66c.Location = New System.Drawing.Point(224, 20)
        Me.__n13d86d8f7fdb29974f13d66c.Name = "__n13d86d8f7fdb29974f13d66c"
        Me.__n13d86d8f7fdb29974f13d66c.Size = New System.Drawing.Size(120, 20)
        Me.__n13d86d8f7fdb29974f13d66c.TabIndex = 5
        Me.__n13d86d8f7fdb29974f13d66c.ReadOnly = True
        '
        '__n939a50fc54abf70233627006
        '
        Me.__n939a50fc54abf70233627006.Location = New System.Drawing.Point(352, 20)
        Me.__n939a50fc54abf70233627006.Name = "__n939a50fc54abf70233627006"
        Me.__n939a50fc54abf70233627006.Size = New System.Drawing.Size(80, 20)
        Me.__n939a50fc54abf70233627006.TabIndex = 6
        Me.__n939a50fc54abf70233627006.Text = "__n939a50fc54abf70233627006"
        '
        '__nb712d8d0eef270f374a4c6c8
        '
        Me.__nb712d8d0eef270f374a4c6c8.Location = New System.Drawing.Point(8, 46)
        Me.__nb712d8d0eef270f374a4c6c8.Name = "__nb712d8d0eef270f374a4c6c8"
        Me.__nb712d8d0eef270f374a4c6c8.Size = New System.Drawing.Size(90, 25)
        Me.__nb712d8d0eef270f374a4c6c8.TabIndex = 7
        Me.__nb712d8d0eef270f374a4c6c8.Text = "Übernehmen"
        Me.__nb712d8d0eef270f374a4c6c8.UseVisualStyleBackColor = True
        '
        'GB_2
        '
        Me.GB_2.Controls.Add(Me.__n659e277d4aff614a8b3cb85b)
        Me.GB_2.Controls.Add(Me.__n82c72b8b4defeb3f1f9aa3ec)
        Me.GB_2.Controls.Add(Me.__n435cbce7189940693e288a72)
        Me.GB_2.Controls.Add(Me.__n9f4d719caa6bdf028fb02ba0)
        Me.GB_2.Controls.Add(Me.__nc0e6ec16658453403b4a0021)
        Me.GB_2.Location = New System.Drawing.Point(12, 151)
        Me.GB_2.Name = "GB_2"
        Me.GB_2.Size = New System.Drawing.Size(444, 81)
        Me.GB_2.TabIndex = 8
        Me.GB_2.Text = "GB_2"
        '
        '__n659e277d4aff614a8b3cb85b
        '
        Me.__n659e277d4aff614a8b3cb85b.Location = New System.Drawing.Point(8, 20)
        Me.__n659e277d4aff614a8b3cb85b.Name = "__n659e277d4aff614a8b3cb85b"
        Me.__n659e277d4aff614a8b3cb85b.Size = New System.Drawing.Size(120, 20)
        Me.__n659e277d4aff614a8b3cb85b.TabIndex = 9
        '
        '__n82c72b8b4defeb3f1f9aa3ec
        '
        Me.__n82c72b8b4defeb3f1f9aa3ec.Location = New System.Drawing.Point(136, 20)
        Me.__n82c72b8b4defeb3f1f9aa3ec.Name = "__n82c72b8b4defeb3f1f9aa3ec"
        Me.__n82c72b8b4defeb3f1f9aa3ec.Size = New System.Drawing.Size(80, 20)
        Me.__n82c72b8b4defeb3f1f9aa3ec.TabIndex = 10
        Me.__n82c72b8b4defeb3f1f9aa3ec.Text = "__n82c72b8b4defeb3f1f9aa3ec"
        '
        '__n435cbce7189940693e288a72
        '
        Me.__n435cbce7189940693e288a72.Location = New System.Drawing.Point(224, 20)
        Me.__n435cbce7189940693e288a72.Name = "__n435cbce7189940693e288a72"
        Me.__n435cbce7189940693e288a72.Size = New System.Drawing.Size(120, 20)
        Me.__n435cbce7189940693e288a72.TabIndex = 11
        Me.__n435cbce7189940693e288a72.ReadOnly = True
        '
        '__n9f4d719caa6bdf028fb02ba0
        '
        Me.__n9f4d719caa6bdf028fb02ba0.Location = New System.Drawing.Point(352, 20)
        Me.__n9f4d719caa6bdf028fb02ba0.Name = "__n9f4d719caa6bdf028fb02ba0"
        Me.__n9f4d719caa6bdf028fb02ba0.Size = New System.Drawing.Size(80, 20)
        Me.__n9f4d719caa6bdf028fb02ba0.TabIndex = 12
        Me.__n9f4d719caa6bdf028fb02ba0.Text = "__n9f4d719caa6bdf028fb02ba0"
        '
        '__nc0e6ec16658453403b4a0021
        '
        Me.__nc0e6ec16658453403b4a0021.Location = New System.Drawing.Point(8, 46)
        Me.__nc0e6ec16658453403b4a0021.Name = "__nc0e6ec16658453403b4a0021"
        Me.__nc0e6ec16658453403b4a0021.Size = New System.Drawing.Size(90, 25)
        Me.__nc0e6ec16658453403b4a0021.TabIndex = 13
        Me.__nc0e6ec16658453403b4a0021.Text = "Übernehmen"
        Me.__nc0e6ec16658453403b4a0021.UseVisualStyleBackColor = True
        '
        'GB_3
        '
        Me.GB_3.Location = New System.Drawing.Point(12, 238)
        Me.GB_3.Name = "GB_3"
        Me.GB_3.Size = New System.Drawing.Size(150, 60)
        Me.GB_3.TabIndex = 14
        Me.GB_3.Text = "GB_3"
        '
        'GB_4
        '
        Me.GB_4.Location = New System.Drawing.Point(170, 238)
        Me.GB_4.Name = "GB_4"
        Me.GB_4.Size = New System.Drawing.Size(150, 60)
        Me.GB_4.TabIndex = 15
        Me.GB_4.Text = "GB_4"
        '
        'GB_5
        '
        Me.GB_5.Location = New System.Drawing.Point(328, 238)
        Me.GB_5.Name = "GB_5"
        Me.GB_5.Size = New System.Drawing.Size(150, 60)
        Me.GB_5.TabIndex = 16
        Me.GB_5.Text = "GB_5"
        '
        'GB_6
        '
        Me.GB_6.Location = New System.Drawing.Point(12, 304)
        Me.GB_6.Name = "GB_6"
        Me.GB_6.Size = New System.Drawing.Size(150, 60)
        Me.GB_6.TabIndex = 17
        Me.GB_6.Text = "GB_6"
        '
        'GB_7
        '
        Me.GB_7.Location = New System.Drawing.Point(170, 304)
        Me.GB_7.Name = "GB_7"
        Me.GB_7.Size = New System.Drawing.Size(150, 60)
        Me.GB_7.TabIndex = 18
        Me.GB_7.Text = "GB_7"
        '
        'GB_8
        '
        Me.GB_8.Location = New System.Drawing.Point(328, 304)
        Me.GB_8.Name = "GB_8"
        Me.GB_8.Size = New System.Drawing.Size(150, 60)
        Me.GB_8.TabIndex = 19
        Me.GB_8.Text = "GB_8"
        '
        'GB_9
        '
        Me.GB_9.Location = New System.Drawing.Point(12, 370)
        Me.GB_9.Name = "GB_9"
        Me.GB_9.Size = New System.Drawing.Size(150, 60)
        Me.GB_9.TabIndex = 20
        Me.GB_9.Text = "GB_9"
        '
        'GB_10
        '
        Me.GB_10.Location = New System.Drawing.Point(170, 370)
        Me.GB_10.Name = "GB_10"
        Me.GB_10.Size = New System.Drawing.Size(150, 60)
        Me.GB_10.TabIndex = 21
        Me.GB_10.Text = "GB_10"
        '
        'GB_11
        '
        Me.GB_11.Location = New System.Drawing.Point(328, 370)
        Me.GB_11.Name = "GB_11"
        Me.GB_11.Size = New System.Drawing.Size(150, 60)
        Me.GB_11.TabIndex = 22
        Me.GB_11.Text = "GB_11"
        '
        '__n4159c77b67080f344485ff03
        '
        Me.__n4159c77b67080f344485ff03.Location = New System.Drawing.Point(12, 436)
        Me.__n4159c77b67080f344485ff03.Name = "__n4159c77b67080f344485ff03"
        Me.__n4159c77b67080f344485ff03.Size = New System.Drawing.Size(200, 20)
        Me.__n4159c77b67080f344485ff03.TabIndex = 23
        Me.__n4159c77b67080f344485ff03.Text = "__n4159c77b67080f344485ff03"
        Me.__n4159c77b67080f344485ff03.UseVisualStyleBackColor = True
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(220, 436)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(90, 25)
        Me.OkButton.TabIndex = 24
        Me.OkButton.Text = "OK"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'CancelButton
        '
        Me.CancelButton.Location = New System.Drawing.Point(318, 436)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(90, 25)
        Me.CancelButton.TabIndex = 25
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Text = "Abbrechen"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'FProjektwerte_Remote
        '
        Me.AcceptButton = Me.OkButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        MyBase.CancelButton = Me.CancelButton
        Me.ClientSize = New System.Drawing.Size(520, 471)
        Me.Controls.Add(Me.__ne4ab3a57a31e8dc98528508f)
        Me.Controls.Add(Me.__n4f19aca9c3f1ab4f58bfb919)
        Me.Controls.Add(Me.GB_1)
        Me.Controls.Add(Me.GB_2)
        Me.Controls.Add(Me.GB_3)
        Me.Controls.Add(Me.GB_4)
        Me.Controls.Add(Me.GB_5)
        Me.Controls.Add(Me.GB_6)
        Me.Controls.Add(Me.GB_7)
        Me.Controls.Add(Me.GB_8)
        Me.Controls.Add(Me.GB_9)
        Me.Controls.Add(Me.GB_10)
        Me.Controls.Add(Me.GB_11)
        Me.Controls.Add(Me.__n4159c77b67080f344485ff03)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.CancelButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FProjektwerte_Remote"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Projektwerte"
        Me.GB_11.ResumeLayout(False)
        Me.GB_11.PerformLayout()
        Me.GB_10.ResumeLayout(False)
        Me.GB_10.PerformLayout()
        Me.GB_9.ResumeLayout(False)
        Me.GB_9.PerformLayout()
        Me.GB_8.ResumeLayout(False)
        Me.GB_8.PerformLayout()
        Me.GB_7.ResumeLayout(False)
        Me.GB_7.PerformLayout()
        Me.GB_6.ResumeLayout(False)
        Me.GB_6.PerformLayout()
        Me.GB_5.ResumeLayout(False)
        Me.GB_5.PerformLayout()
        Me.GB_4.ResumeLayout(False)
        Me.GB_4.PerformLayout()
        Me.GB_3.ResumeLayout(False)
        Me.GB_3.PerformLayout()
        Me.GB_2.ResumeLayout(False)
        Me.GB_2.PerformLayout()
        Me.GB_1.ResumeLayout(False)
        Me.GB_1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents __ne4ab3a57a31e8dc98528508f As System.Windows.Forms.Label
    Friend WithEvents __n4f19aca9c3f1ab4f58bfb919 As System.Windows.Forms.Label
    Friend WithEvents GB_1 As System.Windows.Forms.GroupBox
    Friend WithEvents __nc2e812ac7d6492f8ae0ceadd As System.Windows.Forms.TextBox
    Friend WithEvents __n05b1ec368be786dbf5383ef3 As System.Windows.Forms.Label
    Friend WithEvents __n13d86d8f7fdb29974f13d66c As System.Windows.Forms.TextBox
    Friend WithEvents __n939a50fc54abf70233627006 As System.Windows.Forms.Label
    Friend WithEvents __nb712d8d0eef270f374a4c6c8 As System.Windows.Forms.Button
    Friend WithEvents GB_2 As System.Windows.Forms.GroupBox
    Friend WithEvents __n659e277d4aff614a8b3cb85b As System.Windows.Forms.TextBox
    Friend WithEvents __n82c72b8b4defeb3f1f9aa3ec As System.Windows.Forms.Label
    Friend WithEvents __n435cbce7189940693e288a72 As System.Windows.Forms.TextBox
    Friend WithEvents __n9f4d719caa6bdf028fb02ba0 As System.Windows.Forms.Label
    Friend WithEvents __nc0e6ec16658453403b4a0021 As System.Windows.Forms.Button
    Friend WithEvents GB_3 As System.Windows.Forms.GroupBox
    Friend WithEvents GB_4 As System.Windows.Forms.GroupBox
    Friend WithEvents GB_5 As System.Windows.Forms.GroupBox
    Friend WithEvents GB_6 As System.Windows.Forms.GroupBox
    Friend WithEvents GB_7 As System.Windows.Forms.GroupBox
    Friend WithEvents GB_8 As System.Windows.Forms.GroupBox
    Friend WithEvents GB_9 As System.Windows.Forms.GroupBox
    Friend WithEvents GB_10 As System.Windows.Forms.GroupBox
    Friend WithEvents GB_11 As System.Windows.Forms.GroupBox
    Friend WithEvents __n4159c77b67080f344485ff03 As System.Windows.Forms.CheckBox
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button

End Class
