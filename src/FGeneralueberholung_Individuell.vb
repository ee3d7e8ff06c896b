Public Class FGeneralueberholung_Individuell

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        DefaultTexts.SaveDialogText()
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        DefaultTexts.ResetDialogText()
    End Sub

    Friend Function GetButton1() As System.Windows.Forms.Button
        Return Button1
    End Function

    Friend Function GetButton2() As System.Windows.Forms.Button
        Return Button2
    End Function

    Friend Function GetLabel1() As System.Windows.Forms.Label
        Return Label1
    End Function

    Friend Function GetLabel3() As System.Windows.Forms.Label
        Return Label3
    End Function

    Friend Function GetTextBox1() As System.Windows.Forms.TextBox
        Return TextBox1
    End Function
End Class
