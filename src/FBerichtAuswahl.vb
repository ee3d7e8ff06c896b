''' <summary>
''' Acts as a dialog whose buttons each hand off to one call. OK sets the dialog result to OK and
''' hides the form without disposing it, so the caller can read the result. The other buttons browse
''' for a main image, import or delete images in three numbered slots through ImageFileManager, or
''' open ProjectForm.
''' </summary>
Public Class FBerichtAuswahl
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles OkButton.Click
        ' If the form was shown with ShowDialog, setting DialogResult already ends the modal loop
        ' and hides it. The explicit Hide also covers a form shown modelessly.
        DialogResult = Windows.Forms.DialogResult.OK
        Hide()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles ActionButton2.Click
        ImageFileManager.BrowseMainImage()
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles ActionButton3.Click
        ImageFileManager.ImportSlotOneImage()
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles ActionButton4.Click
        ProjectForm.ShowProjectForm(True, True)
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles ActionButton5.Click
        ImageFileManager.DeleteSlotOneImage()
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles ActionButton6.Click
        ImageFileManager.DeleteSlotTwoImage()
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles ActionButton7.Click
        ImageFileManager.ImportSlotTwoImage()
    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles ActionButton8.Click
        ImageFileManager.DeleteSlotThreeImage()
    End Sub

    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles ActionButton9.Click
        ImageFileManager.ImportSlotThreeImage()
    End Sub
End Class
