<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EnergyReportOptionsForm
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
        Me.__ne0b231f78de5b1180dbb7469 = New System.Windows.Forms.CheckBox()
        Me.__ndf02865c6dc562e59c907d4d = New System.Windows.Forms.CheckBox()
        Me.__n46fa04ae9d230d2b3f220d7d = New System.Windows.Forms.CheckBox()
        Me.__nea05a6bebd4f30836e5fedad = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        '__ne0b231f78de5b1180dbb7469
        '
        Me.__ne0b231f78de5b1180dbb7469.AutoSize = True
        Me.__ne0b231f78de5b1180dbb7469.Location = New System.Drawing.Point(12, 12)
        Me.__ne0b231f78de5b1180dbb7469.Name = "__ne0b231f78de5b1180dbb7469"
        Me.__ne0b231f78de5b1180dbb7469.Size = New System.Drawing.Size(230, 17)
        Me.__ne0b231f78de5b1180dbb7469.TabIndex = 0
        Me.__ne0b231f78de5b1180dbb7469.UseVisualStyleBackColor = True
        '
        '__ndf02865c6dc562e59c907d4d
        '
        Me.__ndf02865c6dc562e59c907d4d.AutoSize = True
        Me.__ndf02865c6dc562e59c907d4d.Location = New System.Drawing.Point(12, 38)
        Me.__ndf02865c6dc562e59c907d4d.Name = "__ndf02865c6dc562e59c907d4d"
        Me.__ndf02865c6dc562e59c907d4d.Size = New System.Drawing.Size(230, 17)
        Me.__ndf02865c6dc562e59c907d4d.TabIndex = 1
        Me.__ndf02865c6dc562e59c907d4d.UseVisualStyleBackColor = True
        '
        '__n46fa04ae9d230d2b3f220d7d
        '
        Me.__n46fa04ae9d230d2b3f220d7d.AutoSize = True
        Me.__n46fa04ae9d230d2b3f220d7d.Location = New System.Drawing.Point(12, 64)
        Me.__n46fa04ae9d230d2b3f220d7d.Name = "__n46fa04ae9d230d2b3f220d7d"
        Me.__n46fa04ae9d230d2b3f220d7d.Size = New System.Drawing.Size(230, 17)
        Me.__n46fa04ae9d230d2b3f220d7d.TabIndex = 2
        Me.__n46fa04ae9d230d2b3f220d7d.UseVisualStyleBackColor = True
        '
        '__nea05a6bebd4f30836e5fedad
        '
        Me.__nea05a6bebd4f30836e5fedad.AutoSize = True
        Me.__nea05a6bebd4f30836e5fedad.Location = New System.Drawing.Point(12, 90)
        Me.__nea05a6bebd4f30836e5fedad.Name = "__nea05a6bebd4f30836e5fedad"
        Me.__nea05a6bebd4f30836e5fedad.Size = New System.Drawing.Size(230, 17)
        Me.__nea05a6bebd4f30836e5fedad.TabIndex = 3
        Me.__nea05a6bebd4f30836e5fedad.UseVisualStyleBackColor = True
        '
        'EnergyReportOptionsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(260, 130)
        Me.Controls.Add(Me.__ne0b231f78de5b1180dbb7469)
        Me.Controls.Add(Me.__ndf02865c6dc562e59c907d4d)
        Me.Controls.Add(Me.__n46fa04ae9d230d2b3f220d7d)
        Me.Controls.Add(Me.__nea05a6bebd4f30836e5fedad)
        Me.Name = "EnergyReportOptionsForm"
        Me.Text = "kyw"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents __ne0b231f78de5b1180dbb7469 As System.Windows.Forms.CheckBox
    Friend WithEvents __ndf02865c6dc562e59c907d4d As System.Windows.Forms.CheckBox
    Friend WithEvents __n46fa04ae9d230d2b3f220d7d As System.Windows.Forms.CheckBox
    Friend WithEvents __nea05a6bebd4f30836e5fedad As System.Windows.Forms.CheckBox
End Class
