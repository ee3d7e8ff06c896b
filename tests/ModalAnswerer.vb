' Answers the program's message boxes as a user would (closes them) while a job runs inside a test,
' and counts them: the boxes are modal and would otherwise wait for a click. Mono shows them as forms.
' With FileName set, a file dialog gets that name typed into its name box and is confirmed.
Friend Class ModalAnswerer
    Implements IDisposable

    Private WithEvents _timer As New System.Windows.Forms.Timer With {.Interval = 20}
    Public Property Count As Integer
    Public Property FileName As String

    Public Sub New()
        _timer.Start()
    End Sub

    Private Sub Answer(sender As Object, e As EventArgs) Handles _timer.Tick
        For Each box As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If box.Modal AndAlso box.GetType().Name = "MessageBoxForm" Then
                Count += 1
                box.Close()
            ElseIf box.Modal AndAlso FileName IsNot Nothing AndAlso TypeOf box.AcceptButton Is Button Then
                box.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = FileName
                DirectCast(box.AcceptButton, Button).PerformClick()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Stop()
        _timer.Dispose()
    End Sub
End Class
