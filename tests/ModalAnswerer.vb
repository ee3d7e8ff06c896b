' Answers the modal windows the program opens while a job runs inside a test, as a user would: they
' would otherwise wait for a click. Mono shows message boxes as forms. Message boxes are closed and
' counted (MessageBoxes); with FileName set, a file dialog gets that name typed into its name box and
' is confirmed; with AllWindows set, every other modal window is closed and counted too (Run).
' WhileShown acts on one dialog of the program as the user would.
Friend Class ModalAnswerer
    Implements IDisposable

    Private WithEvents _timer As New Timer With {.Interval = 20}
    Private _dialog As Form
    Private _step As Action
    Private _failure As Exception
    Public Property Count As Integer
    Public Property MessageBoxes As Boolean = True
    Public Property FileName As String
    Public Property AllWindows As Boolean

    Public Sub New()
        _timer.Start()
    End Sub

    ' Runs job and closes every modal window it opens; returns how many were closed.
    Public Shared Function Run(job As Action) As Integer
        Using answerer As New ModalAnswerer With {.AllWindows = True}
            job()
            Return answerer.Count
        End Using
    End Function

    ' Runs open, during which the program shows dialog modally; the first time it shows, step acts on
    ' it as a user would (fills its boxes, clicks a button). A dialog still open afterwards is closed,
    ' and an exception of step is thrown again once open returns.
    Public Shared Sub WhileShown(dialog As Form, open As Action, [step] As Action)
        Dim failure As Exception
        Using driver As New ModalAnswerer With {.MessageBoxes = False}
            driver._dialog = dialog
            driver._step = [step]
            open()
            failure = driver._failure
        End Using
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Private Sub Answer(sender As Object, e As EventArgs) Handles _timer.Tick
        If _step IsNot Nothing AndAlso _dialog.Visible Then
            Dim [step] = _step
            _step = Nothing
            Try
                [step]()
            Catch ex As Exception
                _failure = ex
            End Try
            If _dialog.Visible Then _dialog.Close()
        End If
        For Each window As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso f IsNot _dialog).ToArray()
            If window.GetType().Name = "MessageBoxForm" Then
                If MessageBoxes Then
                    Count += 1
                    window.Close()
                End If
            ElseIf FileName IsNot Nothing AndAlso TypeOf window.AcceptButton Is Button Then
                window.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = FileName
                DirectCast(window.AcceptButton, Button).PerformClick()
            ElseIf AllWindows Then
                Count += 1
                window.Close()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Stop()
        _timer.Dispose()
    End Sub
End Class
