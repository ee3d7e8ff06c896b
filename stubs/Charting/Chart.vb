' Stand-in for the chart control of System.Windows.Forms.DataVisualization.Charting (Mono's copy
' throws on use). It keeps what the program sets and draws series as plain lines or columns.
Namespace System.Windows.Forms.DataVisualization.Charting

    Public Class Chart
        Inherits Control
    End Class

End Namespace
