Partial Public Class BRIRARIX_Waermepumpe_Details
    ''' <summary>
    ''' Every FilterKeyPress handler below works the same way. It ignores sender and always reads
    ''' the Text of one fixed box named in its body. It must therefore be attached only to that
    ''' box's KeyPress event. Attached to another box, it would judge the keystroke against the
    ''' wrong field's text and could accept or reject the wrong characters.
    ''' </summary>
    Private Sub FilterKeyPress01(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        ' KeyPress runs before the character is inserted, so the text passed here is the field as
        ' it stood before this key, without it. The check receives the numeric code from Asc
        ' rather than the Char itself. Control keys such as Backspace go through the same test, so
        ' whether they still work is decided by IsValidCommaInput alone. Overwriting KeyChar is
        ' the only step that keeps a rejected key out of the box; if it is removed, every key
        ' reaches the field unchecked.
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), GetTextBox39.Text) Then e.KeyChar = ""
    End Sub
    ''' <summary>
    ''' The number in a handler's name has no link to the box it checks. For example,
    ''' FilterKeyPress02 reads PumpTextBox12 and FilterKeyPress13 reads PumpTextBox10. When renaming
    ''' or reordering, keep each handler paired with the box whose KeyPress it is attached to, not
    ''' with the number in its name.
    ''' </summary>
    Private Sub FilterKeyPress02(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), PumpTextBox12.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress03(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), tb_wp_ntg.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress04(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), tb_wp_dd1.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress05(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), tb_wp_dd180.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress06(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), GetTextBox36.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress07(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), GetTextBox27.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress08(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), GetTextBox18.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress09(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), GetTextBox21.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress10(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), GetTextBox15.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress11(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), GetTextBox09.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress12(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), GetTextBox03.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress13(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), PumpTextBox10.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress14(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), PumpTextBox16.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress15(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), tb_wp_vd182.Text) Then e.KeyChar = ""
    End Sub
    ''' <summary>
    ''' TextBox16, PumpTextBox16 (FilterKeyPress14) and InputTextBox16 (FilterKeyPress28) are three
    ''' separate boxes, each with its own handler. Editing one of these handlers leaves the other
    ''' two fields unchanged.
    ''' </summary>
    Private Sub FilterKeyPress16(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox16.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress17(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), GetTextBox30.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress18(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox144.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress19(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), GetTextBox12.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress20(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox123.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress21(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox102.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress22(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox82.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress23(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox6.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress24(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), PumpTextBox08.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress25(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), PumpTextBox14.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress26(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), PumpTextBox05.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress27(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox2.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress28(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), InputTextBox16.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress29(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        ' The tb_wp_dd and tb_wp_vd boxes are spread across many handlers rather than grouped
        ' together. Search by box name, not by handler number, to find the filter for a given
        ' field.
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), tb_wp_dd186.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress30(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), InputTextBox10.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress31(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), DetailInput02.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress32(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), ValueBox22.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress33(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), ValueBox20.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress34(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), ValueBox18.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress35(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), tb_wp_vd187.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress36(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), InputTextBox04.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress37(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), PumpTextBox03.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress38(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), ValueBox16.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress39(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), InputTextBox14.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress40(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), ValueBox14.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress41(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), InputTextBox08.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress42(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), tb_wp_vd10.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress43(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), tb_wp_vd189.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress44(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), ValueBox03.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress45(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox15.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress46(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), DetailInput12.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress47(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), tb_wp_vd190.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress48(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), PumpTextBox01.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress49(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox133.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress50(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), InputTextBox12.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress51(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox112.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress52(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), InputTextBox06.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress53(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox92.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress54(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox72.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress55(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox52.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress56(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox3.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress57(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), tb_wp_dd193.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress58(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), tb_wp_vd14.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress59(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox33.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress60(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox62.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress61(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), GetTextBox40.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress62(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox4.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress63(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), GetTextBox22.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress64(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox22.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress65(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), GetTextBox49.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress66(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), GetTextBox43.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress67(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), GetTextBox37.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress68(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), PumpTextBox11.Text) Then e.KeyChar = ""
    End Sub
    ''' <summary>
    ''' No handler here covers more than its one box. A new number field therefore needs its own
    ''' handler of this form, reading that field's Text. If a box is dropped from the form, its
    ''' handler must go too, or the reference to the missing control no longer compiles.
    ''' </summary>
    Private Sub FilterKeyPress69(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), GetTextBox4.Text) Then e.KeyChar = ""
    End Sub
End Class
