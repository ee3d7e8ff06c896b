Partial Class BRIRARIX_Waermepumpe_Details
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets methods in this class attach to these controls' events through a Handles
    ''' clause. Removing it breaks any such binding.
    ''' </summary>
    Friend WithEvents FilteredTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents DescriptionLabel1 As System.Windows.Forms.Label
    Friend WithEvents DescriptionLabel2 As System.Windows.Forms.Label
    Friend WithEvents SectionGroup1 As System.Windows.Forms.GroupBox
    Friend WithEvents FilteredTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents DescriptionLabel3 As System.Windows.Forms.Label
    Friend WithEvents FilteredTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents DescriptionLabel4 As System.Windows.Forms.Label
    Friend WithEvents DescriptionLabel5 As System.Windows.Forms.Label
    Friend WithEvents SectionGroup2 As System.Windows.Forms.GroupBox
    Friend WithEvents FilteredTextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents DescriptionLabel6 As System.Windows.Forms.Label
    Friend WithEvents FilteredTextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents DescriptionLabel7 As System.Windows.Forms.Label
    Friend WithEvents DescriptionLabel8 As System.Windows.Forms.Label
    Friend WithEvents SectionGroup3 As System.Windows.Forms.GroupBox
    Friend WithEvents FilteredTextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents DescriptionLabel9 As System.Windows.Forms.Label
    Friend WithEvents FilteredTextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents DescriptionLabel10 As System.Windows.Forms.Label
    Friend WithEvents DescriptionLabel11 As System.Windows.Forms.Label

    ''' <summary>
    ''' Keystroke filter for PumpTextBox06. KeyPress fires before the character reaches the box, so
    ''' the text passed on is the content without the new key. The sender argument is ignored and
    ''' the box is fixed by name. This handler must stay wired to that same box, or one field gets
    ''' judged by another field's text.
    ''' </summary>
    Private Sub RestrictKeyInput1(sender As Object, e As KeyPressEventArgs)
        ' Asc converts the key using the current ANSI code page, so characters outside ASCII can
        ' yield different codes on other system locales. The validator gets only the key code and
        ' the full current text. It does not get the caret position or the selected range.
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), PumpTextBox06.Text) Then
            ' Replacing the key with the NUL character makes the text box drop the keystroke, so
            ' the text stays as it was. Keys the validator accepts pass through unchanged.
            e.KeyChar = Chr(0)
        End If
    End Sub

    ''' <summary>
    ''' This and every later RestrictKeyInput handler repeat the same pattern for their own named
    ''' box. A change to the accepted format belongs in IsValidCommaInput so that all fields keep
    ''' the same rule.
    ''' </summary>
    Private Sub RestrictKeyInput2(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox14.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput3(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), InputTextBox17.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput4(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), DetailInput05.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput5(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), InputTextBox11.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput6(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), DetailInput03.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput7(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), ValueBox23.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput8(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), ValueBox21.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput9(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), ValueBox19.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput10(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), RestrictedTextBox10.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput11(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), InputTextBox05.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput12(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), PumpTextBox04.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput13(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), RestrictedTextBox13.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput14(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), InputTextBox15.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput15(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), ValueBox15.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput16(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), InputTextBox09.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput17(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), ValueBox13.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput18(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), ValueBox09.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput19(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), ValueBox05.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput20(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), ValueBox01.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput21(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), DetailInput13.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput22(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), InputTextBox03.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput23(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), PumpTextBox02.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput24(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox142.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput25(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), InputTextBox13.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput26(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox122.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput27(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), InputTextBox07.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput28(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox103.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput29(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox83.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput30(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox63.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput31(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox43.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput32(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), DetailInput11.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput33(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), InputTextBox01.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput34(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox42.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput35(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox73.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput36(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), RestrictedTextBox36.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput37(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox5.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput38(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), GetTextBox24.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput39(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox32.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput40(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput41(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), RestrictedTextBox41.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

End Class
