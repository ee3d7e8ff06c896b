Public Class FHinweise

    Private Sub OnOptionClick(sender As Object, e As EventArgs) Handles GetOption1Button.Click, GetOption2Button.Click, GetOption3Button.Click
        HintStore.SetCurrentHintChecked(True)
    End Sub

End Class
