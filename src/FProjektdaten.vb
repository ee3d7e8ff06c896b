Public Class FProjektdaten

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        ProjectForm.SaveFormData()
        Me.Hide()
    End Sub

    Private Sub TransferButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TransferButton.Click
        ProjectForm.SaveFormData()
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        ImageFileManager.BrowseMainImage()
    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Hide()
    End Sub

    Friend Function GetButton1() As System.Windows.Forms.Button
        Return Button1
    End Function

    Friend Function GetButton2() As System.Windows.Forms.Button
        Return Button2
    End Function

    Friend Function GetCheckBox1() As System.Windows.Forms.CheckBox
        Return CheckBox1
    End Function

    Friend Function GetCheckBox2() As System.Windows.Forms.CheckBox
        Return CheckBox2
    End Function

    Friend Function GetCheckBox3() As System.Windows.Forms.CheckBox
        Return CheckBox3
    End Function

    Friend Function GetCheckBox4() As System.Windows.Forms.CheckBox
        Return CheckBox4
    End Function

    Friend Function GetGroupBox1() As System.Windows.Forms.GroupBox
        Return GroupBox1
    End Function

    Friend Function GetGroupBox2() As System.Windows.Forms.GroupBox
        Return GroupBox2
    End Function

    Friend Function GetGroupBox3() As System.Windows.Forms.GroupBox
        Return GroupBox3
    End Function

    Friend Function GetGroupBox4() As System.Windows.Forms.GroupBox
        Return GroupBox4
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

    Friend Function GetLabel4() As System.Windows.Forms.Label
        Return Label4
    End Function

    Friend Function GetLabel5() As System.Windows.Forms.Label
        Return Label5
    End Function

    Friend Function GetLabel6() As System.Windows.Forms.Label
        Return Label6
    End Function

    Friend Function GetLabel7() As System.Windows.Forms.Label
        Return Label7
    End Function

    Friend Function GetLabel9() As System.Windows.Forms.Label
        Return Label9
    End Function

    Friend Function GetLabel10() As System.Windows.Forms.Label
        Return Label10
    End Function

    Friend Function GetLabel11() As System.Windows.Forms.Label
        Return Label11
    End Function

    Friend Function GetLabel12() As System.Windows.Forms.Label
        Return Label12
    End Function

    Friend Function GetNameTextBox() As System.Windows.Forms.TextBox
        Return NameTextBox
    End Function

    Friend Function GetPictureBox1() As System.Windows.Forms.PictureBox
        Return PictureBox1
    End Function

    Friend Function GetRemarksTextBox() As System.Windows.Forms.TextBox
        Return RemarksTextBox
    End Function

    Friend Function GetTextBox2() As System.Windows.Forms.TextBox
        Return TextBox2
    End Function

    Friend Function GetTextBox3() As System.Windows.Forms.TextBox
        Return TextBox3
    End Function

    Friend Function GetTextBox4() As System.Windows.Forms.TextBox
        Return TextBox4
    End Function

    Friend Function GetTextBox5() As System.Windows.Forms.TextBox
        Return TextBox5
    End Function

    Friend Function GetTextBox6() As System.Windows.Forms.TextBox
        Return TextBox6
    End Function

    Friend Function GetTextBox7() As System.Windows.Forms.TextBox
        Return TextBox7
    End Function

    Friend Function GetTextBox8() As System.Windows.Forms.TextBox
        Return TextBox8
    End Function

    Friend Function GetTextBox9() As System.Windows.Forms.TextBox
        Return TextBox9
    End Function

    Friend Function GetTextBox11() As System.Windows.Forms.TextBox
        Return TextBox11
    End Function

    Friend Function GetTextBox12() As System.Windows.Forms.TextBox
        Return TextBox12
    End Function

    Friend Function GetTextBox13() As System.Windows.Forms.TextBox
        Return TextBox13
    End Function

    Friend Function GetTextBox14() As System.Windows.Forms.TextBox
        Return TextBox14
    End Function

    Friend Function GetTransferButton() As System.Windows.Forms.Button
        Return TransferButton
    End Function
End Class
