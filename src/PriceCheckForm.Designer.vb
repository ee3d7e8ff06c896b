<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PriceCheckForm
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
        Me.Zusätze = New System.Windows.Forms.ListView()
        Me.Zusätze_nicht_vorhanden = New System.Windows.Forms.Label()
        Me.Abzüge = New System.Windows.Forms.ListView()
        Me.Preischeck_Hinweis_Abzüge = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Zusätze
        '
        Me.Zusätze.Location = New System.Drawing.Point(12, 12)
        Me.Zusätze.Name = "Zusätze"
        Me.Zusätze.UseCompatibleStateImageBehavior = False
        Me.Zusätze.Size = New System.Drawing.Size(440, 200)
        Me.Zusätze.TabIndex = 0
        '
        'Zusätze_nicht_vorhanden
        '
        Me.Zusätze_nicht_vorhanden.Location = New System.Drawing.Point(12, 218)
        Me.Zusätze_nicht_vorhanden.Name = "Zusätze_nicht_vorhanden"
        Me.Zusätze_nicht_vorhanden.Size = New System.Drawing.Size(440, 20)
        Me.Zusätze_nicht_vorhanden.TabIndex = 1
        Me.Zusätze_nicht_vorhanden.Text = "Zusätze_nicht_vorhanden"
        '
        'Abzüge
        '
        Me.Abzüge.Location = New System.Drawing.Point(12, 244)
        Me.Abzüge.Name = "Abzüge"
        Me.Abzüge.UseCompatibleStateImageBehavior = False
        Me.Abzüge.Size = New System.Drawing.Size(440, 200)
        Me.Abzüge.TabIndex = 2
        '
        'Preischeck_Hinweis_Abzüge
        '
        Me.Preischeck_Hinweis_Abzüge.Location = New System.Drawing.Point(12, 450)
        Me.Preischeck_Hinweis_Abzüge.Name = "Preischeck_Hinweis_Abzüge"
        Me.Preischeck_Hinweis_Abzüge.Size = New System.Drawing.Size(440, 40)
        Me.Preischeck_Hinweis_Abzüge.TabIndex = 3
        Me.Preischeck_Hinweis_Abzüge.Text = "Preischeck_Hinweis_Abzüge"
        '
        'PriceCheckForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(480, 500)
        Me.Controls.Add(Me.Zusätze)
        Me.Controls.Add(Me.Zusätze_nicht_vorhanden)
        Me.Controls.Add(Me.Abzüge)
        Me.Controls.Add(Me.Preischeck_Hinweis_Abzüge)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PriceCheckForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Preischeck"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Zusätze As System.Windows.Forms.ListView
    Friend WithEvents Zusätze_nicht_vorhanden As System.Windows.Forms.Label
    Friend WithEvents Abzüge As System.Windows.Forms.ListView
    Friend WithEvents Preischeck_Hinweis_Abzüge As System.Windows.Forms.Label

End Class
