<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FWartungGeneralDetail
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
        Me.cboKind = New System.Windows.Forms.ComboBox()
        Me.chkInAdvance = New System.Windows.Forms.CheckBox()
        Me.txtDuration = New System.Windows.Forms.TextBox()
        Me.txtCostAfter = New System.Windows.Forms.TextBox()
        Me.lblDowntime = New System.Windows.Forms.Label()
        Me.txtDowntime = New System.Windows.Forms.TextBox()
        Me.lblCost = New System.Windows.Forms.Label()
        Me.txtCost = New System.Windows.Forms.TextBox()
        Me.lblModule = New System.Windows.Forms.Label()
        Me.cboModule = New System.Windows.Forms.ComboBox()
        Me.chkEndHours = New System.Windows.Forms.CheckBox()
        Me.pnlEndHours = New System.Windows.Forms.Panel()
        Me.txtEndHours = New System.Windows.Forms.TextBox()
        Me.chkEndValue = New System.Windows.Forms.CheckBox()
        Me.pnlEndValue = New System.Windows.Forms.Panel()
        Me.txtEndValue = New System.Windows.Forms.TextBox()
        Me.txtIndex = New System.Windows.Forms.TextBox()
        Me.txtMode = New System.Windows.Forms.TextBox()
        Me.NextButton = New System.Windows.Forms.Button()
        Me.PhoneButton = New System.Windows.Forms.Button()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.CustomerStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ObjectStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TechnicianStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PageStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.pnlEndHours.SuspendLayout()
        Me.pnlEndValue.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTimespan
        '
        Me.lblTimespan.Location = New System.Drawing.Point(12, 12)
        Me.lblTimespan.Name = "lblTimespan"
        Me.lblTimespan.Size = New System.Drawing.Size(180, 20)
        Me.lblTimespan.TabIndex = 0
        Me.lblTimespan.Text = "Zeitspanne:"
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(12, 38)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(360, 20)
        Me.txtDescription.TabIndex = 1
        '
        'cboKind
        '
        Me.cboKind.Location = New System.Drawing.Point(12, 64)
        Me.cboKind.Name = "cboKind"
        Me.cboKind.Size = New System.Drawing.Size(240, 21)
        Me.cboKind.TabIndex = 2
        Me.cboKind.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'chkInAdvance
        '
        Me.chkInAdvance.Location = New System.Drawing.Point(260, 64)
        Me.chkInAdvance.Name = "chkInAdvance"
        Me.chkInAdvance.Size = New System.Drawing.Size(200, 20)
        Me.chkInAdvance.TabIndex = 3
        Me.chkInAdvance.Text = "im Voraus"
        Me.chkInAdvance.UseVisualStyleBackColor = True
        '
        'txtDuration
        '
        Me.txtDuration.Location = New System.Drawing.Point(12, 91)
        Me.txtDuration.Name = "txtDuration"
        Me.txtDuration.Size = New System.Drawing.Size(120, 20)
        Me.txtDuration.TabIndex = 4
        '
        'txtCostAfter
        '
        Me.txtCostAfter.Location = New System.Drawing.Point(140, 91)
        Me.txtCostAfter.Name = "txtCostAfter"
        Me.txtCostAfter.Size = New System.Drawing.Size(120, 20)
        Me.txtCostAfter.TabIndex = 5
        '
        'lblDowntime
        '
        Me.lblDowntime.Location = New System.Drawing.Point(268, 91)
        Me.lblDowntime.Name = "lblDowntime"
        Me.lblDowntime.Size = New System.Drawing.Size(180, 20)
        Me.lblDowntime.TabIndex = 6
        Me.lblDowntime.Text = "Ausfalldauer:"
        '
        'txtDowntime
        '
        Me.txtDowntime.Location = New System.Drawing.Point(12, 117)
        Me.txtDowntime.Name = "txtDowntime"
        Me.txtDowntime.Size = New System.Drawing.Size(120, 20)
        Me.txtDowntime.TabIndex = 7
        '
        'lblCost
        '
        Me.lblCost.Location = New System.Drawing.Point(140, 117)
        Me.lblCost.Name = "lblCost"
        Me.lblCost.Size = New System.Drawing.Size(180, 20)
        Me.lblCost.TabIndex = 8
        Me.lblCost.Text = "Kosten:"
        '
        'txtCost
        '
        Me.txtCost.Location = New System.Drawing.Point(328, 117)
        Me.txtCost.Name = "txtCost"
        Me.txtCost.Size = New System.Drawing.Size(120, 20)
        Me.txtCost.TabIndex = 9
        '
        'lblModule
        '
        Me.lblModule.Location = New System.Drawing.Point(12, 143)
        Me.lblModule.Name = "lblModule"
        Me.lblModule.Size = New System.Drawing.Size(180, 20)
        Me.lblModule.TabIndex = 10
        Me.lblModule.Text = "Modul:"
        '
        'cboModule
        '
        Me.cboModule.Location = New System.Drawing.Point(200, 143)
        Me.cboModule.Name = "cboModule"
        Me.cboModule.Size = New System.Drawing.Size(160, 21)
        Me.cboModule.TabIndex = 11
        Me.cboModule.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'chkEndHours
        '
        Me.chkEndHours.Location = New System.Drawing.Point(12, 170)
        Me.chkEndHours.Name = "chkEndHours"
        Me.chkEndHours.Size = New System.Drawing.Size(200, 20)
        Me.chkEndHours.TabIndex = 12
        Me.chkEndHours.Text = "endet nach Betriebsstunden"
        Me.chkEndHours.UseVisualStyleBackColor = True
        '
        'pnlEndHours
        '
        Me.pnlEndHours.Controls.Add(Me.txtEndHours)
        Me.pnlEndHours.Location = New System.Drawing.Point(220, 170)
        Me.pnlEndHours.Name = "pnlEndHours"
        Me.pnlEndHours.Size = New System.Drawing.Size(150, 40)
        Me.pnlEndHours.TabIndex = 13
        '
        'txtEndHours
        '
        Me.txtEndHours.Location = New System.Drawing.Point(8, 6)
        Me.txtEndHours.Name = "txtEndHours"
        Me.txtEndHours.Size = New System.Drawing.Size(120, 20)
        Me.txtEndHours.TabIndex = 14
        '
        'chkEndValue
        '
        Me.chkEndValue.Location = New System.Drawing.Point(12, 216)
        Me.chkEndValue.Name = "chkEndValue"
        Me.chkEndValue.Size = New System.Drawing.Size(200, 20)
        Me.chkEndValue.TabIndex = 15
        Me.chkEndValue.Text = "endet nach Wert"
        Me.chkEndValue.UseVisualStyleBackColor = True
        '
        'pnlEndValue
        '
        Me.pnlEndValue.Controls.Add(Me.txtEndValue)
        Me.pnlEndValue.Location = New System.Drawing.Point(220, 216)
        Me.pnlEndValue.Name = "pnlEndValue"
        Me.pnlEndValue.Size = New System.Drawing.Size(150, 40)
        Me.pnlEndValue.TabIndex = 16
        '
        'txtEndValue
        '
        Me.txtEndValue.Location = New System.Drawing.Point(8, 6)
        Me.txtEndValue.Name = "txtEndValue"
        Me.txtEndValue.Size = New System.Drawing.Size(120, 20)
        Me.txtEndValue.TabIndex = 17
        '
        'txtIndex
        '
        Me.txtIndex.Location = New System.Drawing.Point(378, 216)
        Me.txtIndex.Name = "txtIndex"
        Me.txtIndex.Size = New System.Drawing.Size(120, 20)
        Me.txtIndex.TabIndex = 18
        Me.txtIndex.Visible = False
        '
        'txtMode
        '
        Me.txtMode.Location = New System.Drawing.Point(12, 262)
        Me.txtMode.Name = "txtMode"
        Me.txtMode.Size = New System.Drawing.Size(120, 20)
        Me.txtMode.TabIndex = 19
        Me.txtMode.Visible = False
        '
        'NextButton
        '
        Me.NextButton.Location = New System.Drawing.Point(140, 262)
        Me.NextButton.Name = "NextButton"
        Me.NextButton.Size = New System.Drawing.Size(90, 25)
        Me.NextButton.TabIndex = 20
        Me.NextButton.Text = "NextButton"
        Me.NextButton.UseVisualStyleBackColor = True
        '
        'PhoneButton
        '
        Me.PhoneButton.Location = New System.Drawing.Point(238, 262)
        Me.PhoneButton.Name = "PhoneButton"
        Me.PhoneButton.Size = New System.Drawing.Size(90, 25)
        Me.PhoneButton.TabIndex = 21
        Me.PhoneButton.Text = "OK"
        Me.PhoneButton.UseVisualStyleBackColor = True
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CustomerStatusLabel, Me.ObjectStatusLabel, Me.TechnicianStatusLabel, Me.PageStatusLabel})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 0)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(520, 22)
        Me.StatusStrip.TabIndex = 22
        '
        'CustomerStatusLabel
        '
        Me.CustomerStatusLabel.Name = "CustomerStatusLabel"
        Me.CustomerStatusLabel.Size = New System.Drawing.Size(90, 20)
        Me.CustomerStatusLabel.Text = "CustomerStatusLabel"
        '
        'ObjectStatusLabel
        '
        Me.ObjectStatusLabel.Name = "ObjectStatusLabel"
        Me.ObjectStatusLabel.Size = New System.Drawing.Size(90, 20)
        Me.ObjectStatusLabel.Text = "ObjectStatusLabel"
        '
        'TechnicianStatusLabel
        '
        Me.TechnicianStatusLabel.Name = "TechnicianStatusLabel"
        Me.TechnicianStatusLabel.Size = New System.Drawing.Size(90, 20)
        Me.TechnicianStatusLabel.Text = "TechnicianStatusLabel"
        '
        'PageStatusLabel
        '
        Me.PageStatusLabel.Name = "PageStatusLabel"
        Me.PageStatusLabel.Size = New System.Drawing.Size(90, 20)
        Me.PageStatusLabel.Text = "PageStatusLabel"
        '
        'FWartungGeneralDetail
        '
        Me.AcceptButton = Me.PhoneButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 323)
        Me.Controls.Add(Me.lblTimespan)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.cboKind)
        Me.Controls.Add(Me.chkInAdvance)
        Me.Controls.Add(Me.txtDuration)
        Me.Controls.Add(Me.txtCostAfter)
        Me.Controls.Add(Me.lblDowntime)
        Me.Controls.Add(Me.txtDowntime)
        Me.Controls.Add(Me.lblCost)
        Me.Controls.Add(Me.txtCost)
        Me.Controls.Add(Me.lblModule)
        Me.Controls.Add(Me.cboModule)
        Me.Controls.Add(Me.chkEndHours)
        Me.Controls.Add(Me.pnlEndHours)
        Me.Controls.Add(Me.chkEndValue)
        Me.Controls.Add(Me.pnlEndValue)
        Me.Controls.Add(Me.txtIndex)
        Me.Controls.Add(Me.txtMode)
        Me.Controls.Add(Me.NextButton)
        Me.Controls.Add(Me.PhoneButton)
        Me.Controls.Add(Me.StatusStrip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FWartungGeneralDetail"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Wartung"
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.pnlEndValue.ResumeLayout(False)
        Me.pnlEndValue.PerformLayout()
        Me.pnlEndHours.ResumeLayout(False)
        Me.pnlEndHours.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTimespan As System.Windows.Forms.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents cboKind As System.Windows.Forms.ComboBox
    Friend WithEvents chkInAdvance As System.Windows.Forms.CheckBox
    Friend WithEvents txtDuration As System.Windows.Forms.TextBox
    Friend WithEvents txtCostAfter As System.Windows.Forms.TextBox
    Friend WithEvents lblDowntime As System.Windows.Forms.Label
    Friend WithEvents txtDowntime As System.Windows.Forms.TextBox
    Friend WithEvents lblCost As System.Windows.Forms.Label
    Friend WithEvents txtCost As System.Windows.Forms.TextBox
    Friend WithEvents lblModule As System.Windows.Forms.Label
    Friend WithEvents cboModule As System.Windows.Forms.ComboBox
    Friend WithEvents chkEndHours As System.Windows.Forms.CheckBox
    Friend WithEvents pnlEndHours As System.Windows.Forms.Panel
    Friend WithEvents txtEndHours As System.Windows.Forms.TextBox
    Friend WithEvents chkEndValue As System.Windows.Forms.CheckBox
    Friend WithEvents pnlEndValue As System.Windows.Forms.Panel
    Friend WithEvents txtEndValue As System.Windows.Forms.TextBox
    Friend WithEvents txtIndex As System.Windows.Forms.TextBox
    Friend WithEvents txtMode As System.Windows.Forms.TextBox
    Friend WithEvents NextButton As System.Windows.Forms.Button
    Friend WithEvents PhoneButton As System.Windows.Forms.Button
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents CustomerStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ObjectStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TechnicianStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents PageStatusLabel As System.Windows.Forms.ToolStripStatusLabel

End Class
