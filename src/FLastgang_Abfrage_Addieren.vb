' Dialog that stores a choice of 1, 2 or 3 in _counter and then hides itself instead of closing,
' so the form and the stored value stay available.
Imports System
Imports System.Drawing.Imaging
Imports System.Windows
Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.DataVisualization.Charting

Public Class FLastgang_Abfrage_Addieren

    ''' <summary>
    ''' Radio buttons are checked in order, so the last checked one wins; if none is checked,
    ''' _counter keeps its previous value.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        If RadioButton1.Checked = True Then
            _counter = 1
        End If

        If RadioButton2.Checked = True Then
            _counter = 2
        End If

        If RadioButton3.Checked = True Then
            _counter = 3
        End If

        Me.Hide()
    End Sub

    ''' <summary>
    ''' Buttons 33, 35 and 2 set 3, 2 and 1 directly, matching RadioButton3, 2 and 1 without reading
    ''' them.
    ''' </summary>
    Private Sub Button33_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button33.Click
        _counter = 3
        Me.Hide()
    End Sub

    Private Sub Button35_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button35.Click
        _counter = 2
        Me.Hide()
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        _counter = 1
        Me.Hide()
    End Sub
End Class
