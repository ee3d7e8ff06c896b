' Constructing the dialog runs InitializeComponent, the standard Windows Forms setup call, first.
Partial Class OptionsDialog

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
