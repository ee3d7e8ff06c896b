Partial Class BRIRARIX_Waermepumpe_Details
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keystroke filter for TextBox1022. KeyPress fires before the character reaches the box, so
    ''' the text passed on is the content without the new key. The sender argument is ignored and
    ''' the box is fixed by name. This handler must stay wired to that same box, or one field gets
    ''' judged by another field's text.
    ''' </summary>
    Private Sub RestrictKeyInput1(sender As Object, e As KeyPressEventArgs) Handles TextBox1022.KeyPress
        ' Asc converts the key using the current ANSI code page, so characters outside ASCII can
        ' yield different codes on other system locales. The validator gets only the key code and
        ' the full current text. It does not get the caret position or the selected range.
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1022.Text) Then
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
    Private Sub RestrictKeyInput2(sender As Object, e As KeyPressEventArgs) Handles TextBox2019.KeyPress
        ' Suppose a box holds "12" and the user presses the comma key. The call receives 44 and
        ' "12". The comma is not yet part of the text, so the validator must treat the code as the
        ' character about to be added.
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox2019.Text) Then
            ' Only KeyChar is replaced and e.Handled stays False. Any other KeyPress handler
            ' attached to this box still runs and sees the NUL character instead of the typed key.
            e.KeyChar = Chr(0)
        End If
    End Sub

    ''' <summary>
    ''' The number in a handler's name follows declaration order, not the box number.
    ''' RestrictKeyInput3 serves TextBox2046, so search by the box name in the Handles clause to
    ''' find a field's filter.
    ''' </summary>
    Private Sub RestrictKeyInput3(sender As Object, e As KeyPressEventArgs) Handles TextBox2046.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox2046.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    ''' <summary>
    ''' TextBox1004 is named twice, once in the Handles clause and once in the body. Both must
    ''' change together if the field is renamed or the handler is moved to another box.
    ''' </summary>
    Private Sub RestrictKeyInput4(sender As Object, e As KeyPressEventArgs) Handles TextBox1004.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1004.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    ''' <summary>
    ''' Control keys reach this handler as well. Backspace arrives as code 8 and Enter as 13, so
    ''' whether Backspace can delete in this box depends on the validator accepting code 8.
    ''' </summary>
    Private Sub RestrictKeyInput5(sender As Object, e As KeyPressEventArgs) Handles TextBox2051.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox2051.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    ''' <summary>
    ''' Only typed characters pass through this filter. Text assigned from code or pasted through
    ''' the context menu raises no KeyPress and is not checked here.
    ''' </summary>
    Private Sub RestrictKeyInput6(sender As Object, e As KeyPressEventArgs) Handles TextBox1006.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1006.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    ''' <summary>
    ''' Delete and the arrow keys raise no KeyPress. Removing characters with Delete or moving the
    ''' caret is never passed to the validator.
    ''' </summary>
    Private Sub RestrictKeyInput7(sender As Object, e As KeyPressEventArgs) Handles TextBox1007.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1007.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    ''' <summary>
    ''' The Text read here still includes any selected characters. When the typed key would replace
    ''' a selection, the validator judges against text that still contains what is about to be
    ''' overwritten.
    ''' </summary>
    Private Sub RestrictKeyInput8(sender As Object, e As KeyPressEventArgs) Handles TextBox1008.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1008.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    ''' <summary>
    ''' A held key is judged once per repeat, and the text grows with each accepted repeat. Holding
    ''' 1 in an empty box gives calls with 49 and "", then 49 and "1", then 49 and "11", until the
    ''' validator refuses.
    ''' </summary>
    Private Sub RestrictKeyInput9(sender As Object, e As KeyPressEventArgs) Handles TextBox1009.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1009.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    ''' <summary>
    ''' A rejected key never reaches the box, so TextChanged is not raised for it. Code listening to
    ''' this box sees only accepted edits.
    ''' </summary>
    Private Sub RestrictKeyInput10(sender As Object, e As KeyPressEventArgs) Handles TextBox3009.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox3009.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput11(sender As Object, e As KeyPressEventArgs) Handles TextBox2057.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox2057.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    ''' <summary>
    ''' FormValidation is called through its type name rather than through a form instance. Every
    ''' box on this form is therefore checked by the same rule.
    ''' </summary>
    Private Sub RestrictKeyInput12(sender As Object, e As KeyPressEventArgs) Handles TextBox1033.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1033.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput13(sender As Object, e As KeyPressEventArgs) Handles TextBox4007.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox4007.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    ''' <summary>
    ''' The numeric keypad's decimal key produces the character defined by the active keyboard
    ''' layout. Depending on the layout, it arrives as 44 for a comma or 46 for a point.
    ''' </summary>
    Private Sub RestrictKeyInput14(sender As Object, e As KeyPressEventArgs) Handles TextBox2048.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox2048.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput15(sender As Object, e As KeyPressEventArgs) Handles TextBox1015.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1015.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    ''' <summary>
    ''' Typing 0 into an empty box passes 48 and an empty string. Whether a leading zero or a
    ''' leading comma is allowed is decided entirely by the validator.
    ''' </summary>
    Private Sub RestrictKeyInput16(sender As Object, e As KeyPressEventArgs) Handles TextBox2052.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox2052.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput17(sender As Object, e As KeyPressEventArgs) Handles TextBox1017.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1017.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    ''' <summary>
    ''' A refused key is dropped silently, since this handler adds no beep, message or highlight.
    ''' The user sees only that nothing appeared.
    ''' </summary>
    Private Sub RestrictKeyInput18(sender As Object, e As KeyPressEventArgs) Handles TextBox1019.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1019.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput19(sender As Object, e As KeyPressEventArgs) Handles TextBox1024.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1024.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput20(sender As Object, e As KeyPressEventArgs) Handles TextBox1028.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1028.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    ''' <summary>
    ''' Among these handlers, each box appears in exactly one Handles clause. No box here receives
    ''' two verdicts for the same key.
    ''' </summary>
    Private Sub RestrictKeyInput21(sender As Object, e As KeyPressEventArgs) Handles TextBox1021.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1021.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput22(sender As Object, e As KeyPressEventArgs) Handles TextBox2059.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox2059.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput23(sender As Object, e As KeyPressEventArgs) Handles TextBox1010.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1010.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    ''' <summary>
    ''' The first keystroke is judged against whatever text the box already holds, including any
    ''' value assigned from code before the user started typing.
    ''' </summary>
    Private Sub RestrictKeyInput24(sender As Object, e As KeyPressEventArgs) Handles TextBox1066.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1066.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput25(sender As Object, e As KeyPressEventArgs) Handles TextBox2050.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox2050.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput26(sender As Object, e As KeyPressEventArgs) Handles TextBox1054.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1054.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    ''' <summary>
    ''' The handler is Private and is reached only through the Handles binding. WinForms calls it on
    ''' the UI thread while this box has focus.
    ''' </summary>
    Private Sub RestrictKeyInput27(sender As Object, e As KeyPressEventArgs) Handles TextBox2053.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox2053.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput28(sender As Object, e As KeyPressEventArgs) Handles TextBox2065.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox2065.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput29(sender As Object, e As KeyPressEventArgs) Handles TextBox2012.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox2012.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    ''' <summary>
    ''' With "3,5" already in the box, pressing the comma key passes 44 and "3,5". A rule that
    ''' allows only one comma can refuse it by finding the existing comma in that text.
    ''' </summary>
    Private Sub RestrictKeyInput30(sender As Object, e As KeyPressEventArgs) Handles TextBox2003.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox2003.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput31(sender As Object, e As KeyPressEventArgs) Handles TextBox2025.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox2025.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput32(sender As Object, e As KeyPressEventArgs) Handles TextBox1032.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1032.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput33(sender As Object, e As KeyPressEventArgs) Handles TextBox1061.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1061.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput34(sender As Object, e As KeyPressEventArgs) Handles TextBox2027.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox2027.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput35(sender As Object, e As KeyPressEventArgs) Handles TextBox2023.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox2023.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput36(sender As Object, e As KeyPressEventArgs) Handles TextBox3007.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox3007.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput37(sender As Object, e As KeyPressEventArgs) Handles TextBox2030.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox2030.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput38(sender As Object, e As KeyPressEventArgs) Handles TextBox2045.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox2045.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput39(sender As Object, e As KeyPressEventArgs) Handles TextBox2004.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox2004.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub RestrictKeyInput40(sender As Object, e As KeyPressEventArgs) Handles TextBox1002.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1002.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    ''' <summary>
    ''' A new field needs its own handler following this pattern. Name its box both in the Handles
    ''' clause and in the call, and make sure its field is declared WithEvents, which the Handles
    ''' clause requires.
    ''' </summary>
    Private Sub RestrictKeyInput41(sender As Object, e As KeyPressEventArgs) Handles TextBox4008.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox4008.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

End Class
