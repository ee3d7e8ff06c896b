<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChartForm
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
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Me.CostChart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.GetChart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        CType(Me.CostChart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CostChart
        '
        ChartArea1.Name = "ChartArea1"
        Me.CostChart.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.CostChart.Legends.Add(Legend1)
        Me.CostChart.Location = New System.Drawing.Point(12, 12)
        Me.CostChart.Name = "CostChart"
        Me.CostChart.Size = New System.Drawing.Size(776, 290)
        Me.CostChart.TabIndex = 0
        '
        'GetChart
        '
        ChartArea2.Name = "ChartArea1"
        Me.GetChart.ChartAreas.Add(ChartArea2)
        Legend2.Name = "Legend1"
        Me.GetChart.Legends.Add(Legend2)
        Me.GetChart.Location = New System.Drawing.Point(12, 316)
        Me.GetChart.Name = "GetChart"
        Me.GetChart.Size = New System.Drawing.Size(776, 290)
        Me.GetChart.TabIndex = 1
        '
        'ChartForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 620)
        Me.Controls.Add(Me.CostChart)
        Me.Controls.Add(Me.GetChart)
        Me.Name = "ChartForm"
        Me.Text = "ChartForm"
        CType(Me.GetChart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CostChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CostChart As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents GetChart As System.Windows.Forms.DataVisualization.Charting.Chart
End Class
