' Screens each keystroke typed into a set of this form's text boxes by handing the key's character
' code and the box's current text to FormValidation.IsValidCommaInput, then overwriting the key
' when that call returns False. A Handles clause wires each handler to one box's KeyPress event,
' and the handler reads that same box by name, so the sender argument plays no part. Handlers
' share no state and keep none between keystrokes. KeyPress fires before the character is
' inserted, so the text being checked never includes the key being judged.
Partial Public Class BRIRARIX_Waermepumpe_Details
    Private Sub FilterKeyPress01(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1063.KeyPress
        ' The check receives the text as it stands before this key, plus the key's code from Asc.
        ' Because Asc is used rather than AscW, characters outside ASCII are passed as codes of
        ' the current code page. For example, if TextBox1063 holds 12 and a digit is typed, the
        ' call gets that digit's code and the string 12, not the three-character result.
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1063.Text) Then e.KeyChar = ""
    End Sub
    ''' <summary>
    ''' The number in a handler's name has no link to the box it checks. For example,
    ''' FilterKeyPress02 reads TextBox1016 and FilterKeyPress13 reads TextBox1027. When renaming
    ''' or reordering, keep each handler paired with the box whose KeyPress it is attached to, not
    ''' with the number in its name.
    ''' </summary>
    Private Sub FilterKeyPress02(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1016.KeyPress
        ' Backspace and other control keys also raise KeyPress. Whether they survive in this box
        ' is decided by the same IsValidCommaInput call, not by anything in the handler.
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1016.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress03(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox3006.KeyPress
        ' Only the whole Text is passed, not SelectionStart or SelectionLength. The check
        ' therefore can't tell where the key will land or whether it will replace selected text.
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox3006.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress04(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox3008.KeyPress
        ' Text pasted through the box's context menu, or assigned in code, doesn't raise KeyPress,
        ' so it reaches TextBox3008 without passing this filter.
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox3008.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress05(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox4010.KeyPress
        ' The Handles clause needs TextBox4010 to be a WithEvents field. If that field is later
        ' assigned another control, the handler moves to the new control automatically.
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox4010.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress06(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1064.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1064.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress07(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1045.KeyPress
        ' Removing or renaming a box in the designer breaks the Handles clause here at compile
        ' time, so each such change must be matched in this file.
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1045.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress08(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1036.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1036.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress09(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox2056.KeyPress
        ' Reading TextBox2056 by name instead of casting sender keeps the handler tied to that
        ' field. Attaching this method to a second box with AddHandler would still check
        ' TextBox2056's text, not the second box's.
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox2056.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress10(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1047.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1047.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress11(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1038.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1038.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress12(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox2049.KeyPress
        ' The key is overwritten only when IsValidCommaInput returns False. On True, e.KeyChar is
        ' left as typed and the box handles it normally.
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox2049.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress13(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1027.KeyPress
        ' Assigning e.KeyChar is the only way this handler affects the box. It never edits Text,
        ' so caret position and undo history are left to the TextBox.
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1027.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress14(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1025.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1025.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress15(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox4002.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox4002.Text) Then e.KeyChar = ""
    End Sub
    ''' <summary>
    ''' TextBox1018, TextBox1025 (FilterKeyPress14) and TextBox1048 (FilterKeyPress28) are three
    ''' separate boxes, each with its own handler. Editing one of these handlers leaves the other
    ''' two fields unchanged.
    ''' </summary>
    Private Sub FilterKeyPress16(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1018.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1018.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress17(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1034.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1034.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress18(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1055.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1055.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress19(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1058.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1058.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress20(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox2043.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox2043.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress21(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1001.KeyPress
        ' Every handler in this class has this same one-line body. A change to the rule belongs in
        ' FormValidation.IsValidCommaInput, where it reaches every box listed here at once, rather
        ' than in individual handlers.
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1001.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress22(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1023.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1023.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress23(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1030.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1030.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress24(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1011.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1011.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress25(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1005.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1005.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress26(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox2022.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox2022.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress27(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox2002.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox2002.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress28(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1048.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1048.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress29(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox3010.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox3010.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress30(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1052.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1052.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress31(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox2006.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox2006.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress32(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox2007.KeyPress
        ' A box added to the form needs its own handler, or its event appended to an existing
        ' Handles clause, before its keystrokes are checked.
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox2007.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress33(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox2008.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox2008.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress34(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox2009.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox2009.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress35(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox3002.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox3002.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress36(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1059.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1059.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress37(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox2033.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox2033.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress38(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox2013.KeyPress
        ' The code passed comes from KeyChar alone, so the check can't see which physical key or
        ' modifier produced the character. The same character produced two different ways is
        ' judged the same.
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox2013.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress39(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1050.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1050.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress40(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox2015.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox2015.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress41(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1053.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1053.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress42(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox4004.KeyPress
        ' The decision is made per keystroke. Holding a key down raises KeyPress for every repeat,
        ' and each repeat is checked against the text the earlier repeats left behind.
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox4004.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress43(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox4003.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox4003.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress44(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1026.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1026.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress45(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox2018.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox2018.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress46(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox2021.KeyPress
        ' If IsValidCommaInput throws, the assignment below never runs. The exception leaves this
        ' KeyPress handler and the key is not screened.
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox2021.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress47(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox3003.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox3003.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress48(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox2010.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox2010.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress49(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox2066.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox2066.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress50(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1051.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1051.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress51(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1065.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1065.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress52(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1057.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1057.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress53(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1012.KeyPress
        ' The handler shows no message and raises no event when it rejects a key. Any feedback to
        ' the user would have to be added around this call.
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1012.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress54(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1003.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1003.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress55(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox2014.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox2014.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress56(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox2031.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox2031.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress57(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox4006.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox4006.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress58(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox3004.KeyPress
        ' Reordering the handlers in this file changes nothing at run time, because wiring comes
        ' only from each Handles clause.
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox3004.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress59(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox2032.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox2032.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress60(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1014.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1014.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress61(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox2062.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox2062.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress62(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1031.KeyPress
        ' The call gets only TextBox1031's own text. Nothing about other fields is passed to the
        ' check by this handler.
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1031.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress63(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1056.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1056.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress64(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1013.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1013.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress65(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox2061.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox2061.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress66(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1062.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1062.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress67(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox2063.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox2063.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress68(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox2016.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox2016.Text) Then e.KeyChar = ""
    End Sub
    Private Sub FilterKeyPress69(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1049.KeyPress
        ' Like the others, this handler runs on the UI thread while keyboard messages are
        ' processed. A slow IsValidCommaInput would delay every keystroke typed into TextBox1049.
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1049.Text) Then e.KeyChar = ""
    End Sub
End Class
