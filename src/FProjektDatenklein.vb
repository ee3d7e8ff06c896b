Public Class FProjektDatenklein

    Private Sub DatumTB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DatumTB.Click
        DetailDialogs.HandleDetailChoice(CInt(ArtTextBox.Text))
    End Sub

    Friend Function GetArtTextBox() As System.Windows.Forms.TextBox
        Return ArtTextBox
    End Function

    Friend Function GetLabel1() As System.Windows.Forms.Label
        Return Label1
    End Function

    Friend Function GetLabel2() As System.Windows.Forms.Label
        Return Label2
    End Function

    Friend Function GetLabel3() As System.Windows.Forms.Label
        Return Label3
    End Function

    Friend Function GetTextBox1() As System.Windows.Forms.TextBox
        Return TextBox1
    End Function

    Friend Function GetTextBox2() As System.Windows.Forms.TextBox
        Return TextBox2
    End Function
End Class
