<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FInvestDetail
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
        Me.lblTimespan = New System.Windows.Forms.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.lblModule = New System.Windows.Forms.Label()
        Me.cboModule = New System.Windows.Forms.ComboBox()
        Me.txtCost = New System.Windows.Forms.TextBox()
        Me.txtIndex = New System.Windows.Forms.TextBox()
        Me.txtMode = New System.Windows.Forms.TextBox()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblTimespan
        '
        Me.lblTimespan.Location = New System.Drawing.Point(12, 12)
        Me.lblTimespan.Name = "lblTimespan"
        Me.lblTimespan.Size = New System.Drawing.Size(180, 20)
        Me.lblTimespan.TabIndex = 0
        Me.lblTimespan.Text = "Bezeichnung:"
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(12, 38)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(300, 20)
        Me.txtDescription.TabIndex = 1
        '
        'lblModule
        '
        Me.lblModule.Location = New System.Drawing.Point(12, 64)
        Me.lblModule.Name = "lblModule"
        Me.lblModule.Size = New System.Drawing.Size(180, 20)
        Me.lblModule.TabIndex = 2
        Me.lblModule.Text = "Modul:"
        '
        'cboModule
        '
        Me.cboModule.Location = New System.Drawing.Point(200, 64)
        Me.cboModule.Name = "cboModule"
        Me.cboModule.Size = New System.Drawing.Size(160, 21)
        Me.cboModule.TabIndex = 3
        Me.cboModule.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'txtCost
        '
        Me.txtCost.Location = New System.Drawing.Point(12, 91)
        Me.txtCost.Name = "txtCost"
        Me.txtCost.Size = New System.Drawing.Size(120, 20)
        Me.txtCost.TabIndex = 4
        '
        'txtIndex
        '
        Me.txtIndex.Location = New System.Drawing.Point(140, 91)
        Me.txtIndex.Name = "txtIndex"
        Me.txtIndex.Size = New System.Drawing.Size(120, 20)
        Me.txtIndex.TabIndex = 5
        Me.txtIndex.Visible = False
        '
        'txtMode
        '
        Me.txtMode.Location = New System.Drawing.Point(268, 91)
        Me.txtMode.Name = "txtMode"
        Me.txtMode.Size = New System.Drawing.Size(120, 20)
        Me.txtMode.TabIndex = 6
        Me.txtMode.Visible = False
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(12, 117)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(90, 25)
        Me.OkButton.TabIndex = 7
        Me.OkButton.Text = "OK"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'FInvestDetail
        '
        Me.AcceptButton = Me.OkButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(480, 152)
        Me.Controls.Add(Me.lblTimespan)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.lblModule)
        Me.Controls.Add(Me.cboModule)
        Me.Controls.Add(Me.txtCost)
        Me.Controls.Add(Me.txtIndex)
        Me.Controls.Add(Me.txtMode)
        Me.Controls.Add(Me.OkButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FInvestDetail"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Investition"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTimespan As System.Windows.Forms.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents lblModule As System.Windows.Forms.Label
    Friend WithEvents cboModule As System.Windows.Forms.ComboBox
    Friend WithEvents txtCost As System.Windows.Forms.TextBox
    Friend WithEvents txtIndex As System.Windows.Forms.TextBox
    Friend WithEvents txtMode As System.Windows.Forms.TextBox
    Friend WithEvents OkButton As System.Windows.Forms.Button

End Class
