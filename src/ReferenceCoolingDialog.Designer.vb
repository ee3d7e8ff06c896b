<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReferenceCoolingDialog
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
        Me.__n078b1469c11c4d0cbe08f553 = New System.Windows.Forms.Label()
        Me.__n7da1456c0f56bc840c5c5ecf = New System.Windows.Forms.Label()
        Me.__n08a583fcbf19eb18a1b8ebb7 = New System.Windows.Forms.RadioButton()
        Me.__n2a90e4667a101fb77a42f45f = New System.Windows.Forms.RadioButton()
        Me.__n76bbc9c68b1ace0c7f5ecbec = New System.Windows.Forms.TextBox()
        Me.__n2b8c56784d01ac9de07daa5c = New System.Windows.Forms.TextBox()
        Me.__nf42b594d02de6dbfc4a861ff = New System.Windows.Forms.TextBox()
        Me.__na34f7ef2937a82db95cbff96 = New System.Windows.Forms.TextBox()
        Me.__n33732c277a5fd3a2eee09188 = New System.Windows.Forms.TextBox()
        Me.__nc5eae36cadb7bac4b3f266ab = New System.Windows.Forms.ComboBox()
        Me.__n8917f82a49bcea46049bd24f = New System.Windows.Forms.DateTimePicker()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.CancelBtn = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        '__n078b1469c11c4d0cbe08f553
        '
        Me.__n078b1469c11c4d0cbe08f553.Location = New System.Drawing.Point(377, 12)
        Me.__n078b1469c11c4d0cbe08f553.Name = "__n078b1469c11c4d0cbe08f553"
        Me.__n078b1469c11c4d0cbe08f553.Size = New System.Drawing.Size(13, 13)
        Me.__n078b1469c11c4d0cbe08f553.TabIndex = 0
        Me.__n078b1469c11c4d0cbe08f553.AutoSize = True
        Me.__n078b1469c11c4d0cbe08f553.Visible = False
        '
        '__n7da1456c0f56bc840c5c5ecf
        '
        Me.__n7da1456c0f56bc840c5c5ecf.Location = New System.Drawing.Point(396, 12)
        Me.__n7da1456c0f56bc840c5c5ecf.Name = "__n7da1456c0f56bc840c5c5ecf"
        Me.__n7da1456c0f56bc840c5c5ecf.Size = New System.Drawing.Size(13, 13)
        Me.__n7da1456c0f56bc840c5c5ecf.TabIndex = 1
        Me.__n7da1456c0f56bc840c5c5ecf.AutoSize = True
        Me.__n7da1456c0f56bc840c5c5ecf.Visible = False
        '
        '__n08a583fcbf19eb18a1b8ebb7
        '
        Me.__n08a583fcbf19eb18a1b8ebb7.Location = New System.Drawing.Point(12, 12)
        Me.__n08a583fcbf19eb18a1b8ebb7.Name = "__n08a583fcbf19eb18a1b8ebb7"
        Me.__n08a583fcbf19eb18a1b8ebb7.Size = New System.Drawing.Size(200, 17)
        Me.__n08a583fcbf19eb18a1b8ebb7.TabIndex = 2
        Me.__n08a583fcbf19eb18a1b8ebb7.TabStop = True
        Me.__n08a583fcbf19eb18a1b8ebb7.UseVisualStyleBackColor = True
        '
        '__n2a90e4667a101fb77a42f45f
        '
        Me.__n2a90e4667a101fb77a42f45f.Location = New System.Drawing.Point(12, 38)
        Me.__n2a90e4667a101fb77a42f45f.Name = "__n2a90e4667a101fb77a42f45f"
        Me.__n2a90e4667a101fb77a42f45f.Size = New System.Drawing.Size(200, 17)
        Me.__n2a90e4667a101fb77a42f45f.TabIndex = 3
        Me.__n2a90e4667a101fb77a42f45f.TabStop = True
        Me.__n2a90e4667a101fb77a42f45f.UseVisualStyleBackColor = True
        '
        '__n76bbc9c68b1ace0c7f5ecbec
        '
        Me.__n76bbc9c68b1ace0c7f5ecbec.Location = New System.Drawing.Point(164, 66)
        Me.__n76bbc9c68b1ace0c7f5ecbec.Name = "__n76bbc9c68b1ace0c7f5ecbec"
        Me.__n76bbc9c68b1ace0c7f5ecbec.Size = New System.Drawing.Size(207, 20)
        Me.__n76bbc9c68b1ace0c7f5ecbec.TabIndex = 4
        Me.__n76bbc9c68b1ace0c7f5ecbec.BackColor = System.Drawing.Color.White
        Me.__n76bbc9c68b1ace0c7f5ecbec.MaxLength = 50
        '
        '__n2b8c56784d01ac9de07daa5c
        '
        Me.__n2b8c56784d01ac9de07daa5c.Location = New System.Drawing.Point(164, 92)
        Me.__n2b8c56784d01ac9de07daa5c.Name = "__n2b8c56784d01ac9de07daa5c"
        Me.__n2b8c56784d01ac9de07daa5c.Size = New System.Drawing.Size(90, 20)
        Me.__n2b8c56784d01ac9de07daa5c.TabIndex = 5
        Me.__n2b8c56784d01ac9de07daa5c.BackColor = System.Drawing.Color.White
        Me.__n2b8c56784d01ac9de07daa5c.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '__nf42b594d02de6dbfc4a861ff
        '
        Me.__nf42b594d02de6dbfc4a861ff.Location = New System.Drawing.Point(164, 118)
        Me.__nf42b594d02de6dbfc4a861ff.Name = "__nf42b594d02de6dbfc4a861ff"
        Me.__nf42b594d02de6dbfc4a861ff.Size = New System.Drawing.Size(90, 20)
        Me.__nf42b594d02de6dbfc4a861ff.TabIndex = 6
        Me.__nf42b594d02de6dbfc4a861ff.BackColor = System.Drawing.Color.White
        Me.__nf42b594d02de6dbfc4a861ff.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '__na34f7ef2937a82db95cbff96
        '
        Me.__na34f7ef2937a82db95cbff96.Location = New System.Drawing.Point(164, 144)
        Me.__na34f7ef2937a82db95cbff96.Name = "__na34f7ef2937a82db95cbff96"
        Me.__na34f7ef2937a82db95cbff96.Size = New System.Drawing.Size(90, 20)
        Me.__na34f7ef2937a82db95cbff96.TabIndex = 7
        Me.__na34f7ef2937a82db95cbff96.BackColor = System.Drawing.Color.White
        Me.__na34f7ef2937a82db95cbff96.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '__n33732c277a5fd3a2eee09188
        '
        Me.__n33732c277a5fd3a2eee09188.Location = New System.Drawing.Point(164, 170)
        Me.__n33732c277a5fd3a2eee09188.Name = "__n33732c277a5fd3a2eee09188"
        Me.__n33732c277a5fd3a2eee09188.Size = New System.Drawing.Size(90, 20)
        Me.__n33732c277a5fd3a2eee09188.TabIndex = 8
        Me.__n33732c277a5fd3a2eee09188.BackColor = System.Drawing.Color.White
        Me.__n33732c277a5fd3a2eee09188.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '__nc5eae36cadb7bac4b3f266ab
        '
        Me.__nc5eae36cadb7bac4b3f266ab.Location = New System.Drawing.Point(12, 200)
        Me.__nc5eae36cadb7bac4b3f266ab.Name = "__nc5eae36cadb7bac4b3f266ab"
        Me.__nc5eae36cadb7bac4b3f266ab.Size = New System.Drawing.Size(405, 21)
        Me.__nc5eae36cadb7bac4b3f266ab.TabIndex = 9
        Me.__nc5eae36cadb7bac4b3f266ab.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.__nc5eae36cadb7bac4b3f266ab.FormattingEnabled = True
        '
        '__n8917f82a49bcea46049bd24f
        '
        Me.__n8917f82a49bcea46049bd24f.Location = New System.Drawing.Point(164, 230)
        Me.__n8917f82a49bcea46049bd24f.Name = "__n8917f82a49bcea46049bd24f"
        Me.__n8917f82a49bcea46049bd24f.Size = New System.Drawing.Size(207, 20)
        Me.__n8917f82a49bcea46049bd24f.TabIndex = 10
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OkButton, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CancelBtn, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(119, 266)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(204, 30)
        Me.TableLayoutPanel1.TabIndex = 11
        Me.TableLayoutPanel1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(3, 3)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(96, 23)
        Me.OkButton.TabIndex = 12
        Me.OkButton.Text = "OK"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'CancelBtn
        '
        Me.CancelBtn.Location = New System.Drawing.Point(105, 3)
        Me.CancelBtn.Name = "CancelBtn"
        Me.CancelBtn.Size = New System.Drawing.Size(96, 23)
        Me.CancelBtn.TabIndex = 13
        Me.CancelBtn.Text = "Abbrechen"
        Me.CancelBtn.UseVisualStyleBackColor = True
        '
        'ReferenceCoolingDialog
        '
        Me.AcceptButton = Me.OkButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.CancelBtn
        Me.ClientSize = New System.Drawing.Size(443, 306)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.__n8917f82a49bcea46049bd24f)
        Me.Controls.Add(Me.__nc5eae36cadb7bac4b3f266ab)
        Me.Controls.Add(Me.__n33732c277a5fd3a2eee09188)
        Me.Controls.Add(Me.__na34f7ef2937a82db95cbff96)
        Me.Controls.Add(Me.__nf42b594d02de6dbfc4a861ff)
        Me.Controls.Add(Me.__n2b8c56784d01ac9de07daa5c)
        Me.Controls.Add(Me.__n76bbc9c68b1ace0c7f5ecbec)
        Me.Controls.Add(Me.__n2a90e4667a101fb77a42f45f)
        Me.Controls.Add(Me.__n08a583fcbf19eb18a1b8ebb7)
        Me.Controls.Add(Me.__n7da1456c0f56bc840c5c5ecf)
        Me.Controls.Add(Me.__n078b1469c11c4d0cbe08f553)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ReferenceCoolingDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Referenzkälte"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents __n078b1469c11c4d0cbe08f553 As System.Windows.Forms.Label
    Friend WithEvents __n7da1456c0f56bc840c5c5ecf As System.Windows.Forms.Label
    Friend WithEvents __n08a583fcbf19eb18a1b8ebb7 As System.Windows.Forms.RadioButton
    Friend WithEvents __n2a90e4667a101fb77a42f45f As System.Windows.Forms.RadioButton
    Friend WithEvents __n76bbc9c68b1ace0c7f5ecbec As System.Windows.Forms.TextBox
    Friend WithEvents __n2b8c56784d01ac9de07daa5c As System.Windows.Forms.TextBox
    Friend WithEvents __nf42b594d02de6dbfc4a861ff As System.Windows.Forms.TextBox
    Friend WithEvents __na34f7ef2937a82db95cbff96 As System.Windows.Forms.TextBox
    Friend WithEvents __n33732c277a5fd3a2eee09188 As System.Windows.Forms.TextBox
    Friend WithEvents __nc5eae36cadb7bac4b3f266ab As System.Windows.Forms.ComboBox
    Friend WithEvents __n8917f82a49bcea46049bd24f As System.Windows.Forms.DateTimePicker
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents CancelBtn As System.Windows.Forms.Button
End Class
