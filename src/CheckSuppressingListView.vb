''' <summary>
''' A list view that blocks check-state changes caused by left double-clicks. A left-button
''' mouse-down with two or more clicks arms a flag. The next ItemCheck then resets NewValue to
''' CurrentValue, skips the base handler so no ItemCheck event is raised, and disarms the flag. Any
''' other mouse-down or key press disarms it, so single clicks and keyboard toggles pass through.
''' </summary>
Public Class CheckSuppressingListView : Inherits ListView

    Private m_checkChanging As Boolean

    Public Sub New()
        Me.m_checkChanging = False
    End Sub

    Protected Overrides Sub OnItemCheck(ByVal e As ItemCheckEventArgs)
        If Not Me.m_checkChanging Then
            MyBase.OnItemCheck(e)
            Return
        End If
        e.NewValue = e.CurrentValue
        Me.m_checkChanging = False
    End Sub

    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left AndAlso e.Clicks > 1 Then
            Me.m_checkChanging = True
        Else
            Me.m_checkChanging = False
        End If
        MyBase.OnMouseDown(e)
    End Sub

    Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
        Me.m_checkChanging = False
        MyBase.OnKeyDown(e)
    End Sub

End Class
