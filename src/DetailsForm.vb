' Declares the controls of DetailsForm as Friend WithEvents fields, so code in the same assembly
' can reach them and bind handlers with Handles clauses.
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class DetailsForm
    Inherits System.Windows.Forms.Form
#Region "Controls"

    ''' <summary>
    ''' Chart resolves through the DataVisualization.Charting import above; without that import this
    ''' field and Chart6 would not compile.
    ''' </summary>
    Friend WithEvents Chart4 As Chart
    ''' <summary>
    ''' Because these fields are WithEvents, assigning a different control to one detaches any
    ''' Handles-bound handlers from the old instance and attaches them to the new one.
    ''' </summary>
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents Label2 As Label
    Friend WithEvents ComboBox2 As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents ComboBox3 As ComboBox
    Friend WithEvents Button2 As Button
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents Button3 As Button
    ''' <summary>
    ''' A TabPage is only displayed once it is placed inside a TabControl.
    ''' </summary>
    Friend WithEvents TabContracting As TabPage
    Friend WithEvents ListView6 As ListView
    Friend WithEvents ColumnHeader5 As ColumnHeader
    Friend WithEvents TextBox9 As TextBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents Chart6 As Chart
    Friend WithEvents Button4 As Button
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Label48 As Label
    Friend WithEvents TextBox19 As TextBox
    Friend WithEvents Label49 As Label
    Friend WithEvents Label46 As Label
    Friend WithEvents TextBox18 As TextBox
    Friend WithEvents Label47 As Label
    Friend WithEvents Label44 As Label

#End Region
End Class
