''' <summary>
''' Form that saves settings and closes through a helper when Button1 is clicked, and filters
''' keystrokes in three text boxes. Each text box passes the typed character to the same shared
''' check and blanks any character that the check rejects.
''' </summary>
Public Class FLastgangGeneratorProjekt

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        SettingsDialogHelper.SaveSettingsAndClose()
    End Sub

    Private Sub TextBox1_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Asc gives the character's code in the system's ANSI code page, not its Unicode value.
        If Not FormValidation.IsAllowedChar(Asc(e.KeyChar)) Then
            ' Swapping the key for the null character stops the text box from inserting the
            ' rejected key.
            e.KeyChar = ChrW(0)
        End If
    End Sub

    Private Sub TextBox2_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
        If Not FormValidation.IsAllowedChar(Asc(e.KeyChar)) Then
            e.KeyChar = ChrW(0)
        End If
    End Sub

    Private Sub TextBox3_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox3.KeyPress
        If Not FormValidation.IsAllowedChar(Asc(e.KeyChar)) Then
            e.KeyChar = ChrW(0)
        End If
    End Sub
End Class
