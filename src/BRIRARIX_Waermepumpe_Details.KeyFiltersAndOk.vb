' Filters keystrokes in forty-two numeric text boxes on this heat pump details form, and runs a
' price summary update when OK is clicked. Each KeyPress handler is wired by its Handles clause to
' exactly one box. It passes the typed character's code and that box's current text to
' FormValidation.IsValidCommaInput. When the check returns False, the handler replaces the
' character with a null character, so the box never inserts it. The OK click hands off to
' CALDEFEN_Waermepumpe.UpdatePriceSummary, while the Shown and Resize handlers are wired but have
' empty bodies.
Partial Public Class BRIRARIX_Waermepumpe_Details
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' KeyPress is raised before the character reaches the box, so this handler can still veto it.
    ''' Here e is the sender and [as] carries the key. The Handles clause ties this method to
    ''' TextBox1020 alone, and every other filter below follows the same shape for its own box.
    ''' </summary>
    Private Sub FilterKeyPressOne(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1020.KeyPress

        ' Asc returns the character's code in the current ANSI code page, not its Unicode value as
        ' AscW would. The Text read here is the content before the pending key is added, so the
        ' validator judges the new key against what is already there.
        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox1020.Text) Then
            ' Assigning the null character makes the TextBox drop the keystroke, which has the
            ' same effect as setting Handled to True. Leaving KeyChar untouched lets the key
            ' through unchanged.
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    ''' <summary>
    ''' The box named in Handles must be the same box whose Text is passed to the validator. If this
    ''' were wired to one box but read another's text, keys would be judged against the wrong
    ''' content.
    ''' </summary>
    Private Sub FilterKeyPressTwo(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1046.KeyPress

        ' Worked case: the box holds "12" and the user types a comma, so Asc gives 44 and the call
        ' is IsValidCommaInput(44, "12"). On False the box stays "12", and on True it becomes
        ' "12,".
        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox1046.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressThree(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2064.KeyPress

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox2064.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressFour(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2042.KeyPress

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox2042.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressFive(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2036.KeyPress

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox2036.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressSix(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1042.KeyPress

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox1042.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressSeven(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2047.KeyPress

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox2047.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    ''' <summary>
    ''' Editing keys such as Backspace also raise KeyPress (Backspace arrives as code 8) and pass
    ''' through this same check. If the validator rejected code 8, Backspace would stop deleting
    ''' characters in this box.
    ''' </summary>
    Private Sub FilterKeyPressEight(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2038.KeyPress

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox2038.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressNine(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1060.KeyPress

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox1060.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressTen(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2041.KeyPress

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox2041.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressEleven(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1041.KeyPress

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox1041.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressTwelve(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2040.KeyPress

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox2040.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressThirteen(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2044.KeyPress

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox2044.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressFourteen(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2034.KeyPress

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox2034.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressFifteen(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1043.KeyPress

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox1043.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressSixteen(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2058.KeyPress

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox2058.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressSeventeen(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2054.KeyPress

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox2054.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressEighteen(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2028.KeyPress

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox2028.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressNineteen(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2029.KeyPress

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox2029.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressTwenty(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1040.KeyPress

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox1040.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressTwentyOne(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2011.KeyPress

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox2011.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressTwentyTwo(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2005.KeyPress

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox2005.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    ''' <summary>
    ''' The spelled-out numbers in the method names follow no order of the box numbers, so find a
    ''' box's filter through its Handles clause, not through the method name.
    ''' </summary>
    Private Sub FilterKeyPressTwentyThree(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs) Handles TextBox3001.KeyPress

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox3001.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressTwentyFour(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs) Handles TextBox4009.KeyPress

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox4009.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressTwentyFive(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1035.KeyPress

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox1035.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressTwentySix(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1039.KeyPress

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox1039.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressTwentySeven(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs) Handles TextBox3005.KeyPress

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox3005.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressTwentyEight(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2017.KeyPress

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox2017.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressTwentyNine(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2024.KeyPress

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox2024.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressThirty(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1037.KeyPress

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox1037.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressThirtyOne(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2001.KeyPress

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox2001.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressThirtyTwo(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1044.KeyPress

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox1044.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    ''' <summary>
    ''' Boxes from the 1000s, 2000s, 3000s and 4000s ranges all share the same validator with no
    ''' per-box settings, so any change inside IsValidCommaInput affects every filtered box at once.
    ''' </summary>
    Private Sub FilterKeyPressThirtyThree(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs) Handles TextBox4001.KeyPress

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox4001.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressThirtyFour(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2037.KeyPress

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox2037.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressThirtyFive(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2035.KeyPress

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox2035.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressThirtySix(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2039.KeyPress

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox2039.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressThirtySeven(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs) Handles TextBox4005.KeyPress

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox4005.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressThirtyEight(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2060.KeyPress

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox2060.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressThirtyNine(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2026.KeyPress

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox2026.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressForty(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2020.KeyPress

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox2020.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressFortyOne(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1029.KeyPress

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox1029.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    ''' <summary>
    ''' A new numeric box needs its own copy of this pattern, with a Handles clause and a Text
    ''' reference that both name that box. Without it, the box accepts any typed character.
    ''' </summary>
    Private Sub FilterKeyPressFortyTwo(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2055.KeyPress

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox2055.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    ''' <summary>
    ''' Besides the price update, this handler neither validates the boxes' final contents nor
    ''' closes the form. Any text that reached the boxes without being typed has not passed through
    ''' the KeyPress filters above.
    ''' </summary>
    Private Sub OnHeatPumpActionClicked(ByVal e As Object, ByVal [as] As System.EventArgs) Handles OK_Button.Click
        ' Its sole step calls UpdatePriceSummary on CALDEFEN_Waermepumpe. Values entered on this
        ' form reach that calculation only through whatever the method itself reads.
        CALDEFEN_Waermepumpe.UpdatePriceSummary()
    End Sub

    ''' <summary>
    ''' Shown fires once, the first time the form is displayed. The body is empty, so showing the
    ''' form triggers no extra work from this class.
    ''' </summary>
    Private Sub OnPanelShown(ByVal e As Object, ByVal [as] As System.EventArgs) Handles MyBase.Shown

    End Sub


    ''' <summary>
    ''' Resize fires on every size change of the form, including ones made during layout. The body
    ''' is empty, so resizing currently has no effect here, and anything added would run many times
    ''' while the user drags the border.
    ''' </summary>
    Private Sub OnPanelResized(ByVal e As Object, ByVal [as] As System.EventArgs) Handles MyBase.Resize

    End Sub

End Class
