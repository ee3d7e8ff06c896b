<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PriceChartForm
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
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Me.PriceChart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        CType(Me.PriceChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PriceChart
        '
        ChartArea1.Name = "ChartArea1"
        Me.PriceChart.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.PriceChart.Legends.Add(Legend1)
        Me.PriceChart.Location = New System.Drawing.Point(12, 12)
        Me.PriceChart.Name = "PriceChart"
        Me.PriceChart.Size = New System.Drawing.Size(776, 296)
        Me.PriceChart.TabIndex = 0
        '
        'PriceChartForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 320)
        Me.Controls.Add(Me.PriceChart)
        Me.Name = "PriceChartForm"
        Me.Text = "kzg"
        CType(Me.PriceChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PriceChart As System.Windows.Forms.DataVisualization.Charting.Chart
End Class
