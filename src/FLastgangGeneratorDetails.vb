' Partial form class that gathers generator settings and passes each change on to GeneratorPanel.
' Each slider's ValueChanged handler does its work only while that slider has focus: it ticks a
' paired check box and calls GeneratorPanel.RebalanceSliders with a fixed index from 1 to 24 and
' the current InputTextBox text. InputTextBox filters keystrokes, then normalises its text and
' rebalances again under index 1. Each setting check box calls GeneratorPanel.UpdateOutputText.
' The group buttons only tick boxes, so any box whose state changes rebuilds the output through
' its own CheckedChanged handler. Apply commits through GeneratorPanel.CommitSettings with
' CaptionLabel parsed as an integer.
Partial Public Class FLastgangGeneratorDetails
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets DialogResult before closing, so a caller that showed the form with ShowDialog receives
    ''' OK.
    ''' </summary>
    Private Sub bgOK(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


    ''' <summary>
    ''' Same as bgOK, but the caller receives Cancel.
    ''' </summary>
    Private Sub bgCancel(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' The Focused guard ignores ValueChanged events raised while focus is elsewhere, such as
    ''' values set from code. Only the user's own slider moves tick the paired box and trigger a
    ''' rebalance. The slider at index 1 pairs with CheckBoxSix, so the box numbering runs the
    ''' opposite way to the slider numbering.
    ''' </summary>
    Private Sub SliderChanged01(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarOne.ValueChanged
        If TrackBarOne.Focused Then
            CheckBoxSix.Checked = True
            GeneratorPanel.RebalanceSliders(1, InputTextBox.Text)
        End If

    End Sub
    ''' <summary>
    ''' Index 2 pairs TrackBarSix with CheckBoxFive. The index passed to RebalanceSliders follows
    ''' handler order, not the number in the slider's name.
    ''' </summary>
    Private Sub SliderChanged02(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarSix.ValueChanged
        If TrackBarSix.Focused Then
            CheckBoxFive.Checked = True
            GeneratorPanel.RebalanceSliders(2, InputTextBox.Text)
        End If
    End Sub
    Private Sub SliderChanged03(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarFive.ValueChanged
        If TrackBarFive.Focused Then
            CheckBoxFour.Checked = True
            GeneratorPanel.RebalanceSliders(3, InputTextBox.Text)
        End If
    End Sub
    Private Sub SliderChanged04(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarFour.ValueChanged
        If TrackBarFour.Focused Then
            CheckBoxThree.Checked = True
            GeneratorPanel.RebalanceSliders(4, InputTextBox.Text)
        End If
    End Sub
    Private Sub SliderChanged05(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarThree.ValueChanged
        If TrackBarThree.Focused Then
            CheckBoxTwo.Checked = True
            GeneratorPanel.RebalanceSliders(5, InputTextBox.Text)
        End If
    End Sub
    Private Sub SliderChanged06(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarTwo.ValueChanged
        If TrackBarTwo.Focused Then
            CheckBoxOne.Checked = True
            GeneratorPanel.RebalanceSliders(6, InputTextBox.Text)
        End If
    End Sub
    ''' <summary>
    ''' Indices 7 to 12 cover the chart, level and scroll sliders, paired with ChartCheckBox06 down
    ''' to ChartCheckBox01.
    ''' </summary>
    Private Sub SliderChanged07(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChartTrackBar01.ValueChanged
        If ChartTrackBar01.Focused Then
            ChartCheckBox06.Checked = True
            GeneratorPanel.RebalanceSliders(7, InputTextBox.Text)
        End If
    End Sub
    Private Sub SliderChanged08(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChartTrackBar04.ValueChanged
        If ChartTrackBar04.Focused Then
            ChartCheckBox05.Checked = True
            GeneratorPanel.RebalanceSliders(8, InputTextBox.Text)
        End If
    End Sub
    Private Sub SliderChanged09(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LevelTrackBar.ValueChanged
        If LevelTrackBar.Focused Then
            ChartCheckBox04.Checked = True
            GeneratorPanel.RebalanceSliders(9, InputTextBox.Text)
        End If
    End Sub
    Private Sub SliderChanged10(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScrollTrackBar.ValueChanged
        If ScrollTrackBar.Focused Then
            ChartCheckBox03.Checked = True
            GeneratorPanel.RebalanceSliders(10, InputTextBox.Text)
        End If
    End Sub
    Private Sub SliderChanged11(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChartTrackBar03.ValueChanged
        If ChartTrackBar03.Focused Then
            ChartCheckBox02.Checked = True
            GeneratorPanel.RebalanceSliders(11, InputTextBox.Text)
        End If
    End Sub
    Private Sub SliderChanged12(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChartTrackBar02.ValueChanged
        If ChartTrackBar02.Focused Then
            ChartCheckBox01.Checked = True
            GeneratorPanel.RebalanceSliders(12, InputTextBox.Text)
        End If
    End Sub
    ''' <summary>
    ''' Indices 13 to 18 go to DetailTrackBar09 to 12, then 08 and 07, paired with DetailCheckBox06
    ''' down to DetailCheckBox01.
    ''' </summary>
    Private Sub SliderChanged13(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetailTrackBar09.ValueChanged
        If DetailTrackBar09.Focused Then
            DetailCheckBox06.Checked = True
            GeneratorPanel.RebalanceSliders(13, InputTextBox.Text)
        End If
    End Sub
    Private Sub SliderChanged14(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetailTrackBar10.ValueChanged
        If DetailTrackBar10.Focused Then
            DetailCheckBox05.Checked = True
            GeneratorPanel.RebalanceSliders(14, InputTextBox.Text)
        End If
    End Sub
    Private Sub SliderChanged15(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetailTrackBar11.ValueChanged
        If DetailTrackBar11.Focused Then
            DetailCheckBox04.Checked = True
            GeneratorPanel.RebalanceSliders(15, InputTextBox.Text)
        End If
    End Sub
    Private Sub SliderChanged16(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetailTrackBar12.ValueChanged
        If DetailTrackBar12.Focused Then
            DetailCheckBox03.Checked = True
            GeneratorPanel.RebalanceSliders(16, InputTextBox.Text)
        End If
    End Sub
    Private Sub SliderChanged17(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetailTrackBar08.ValueChanged
        If DetailTrackBar08.Focused Then
            DetailCheckBox02.Checked = True
            GeneratorPanel.RebalanceSliders(17, InputTextBox.Text)
        End If
    End Sub
    Private Sub SliderChanged18(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetailTrackBar07.ValueChanged
        If DetailTrackBar07.Focused Then
            DetailCheckBox01.Checked = True
            GeneratorPanel.RebalanceSliders(18, InputTextBox.Text)
        End If
    End Sub
    ''' <summary>
    ''' Indices 19 to 24 go to DetailTrackBar01 to 06, paired with CheckBoxTwelve down to
    ''' CheckBoxSeven.
    ''' </summary>
    Private Sub SliderChanged19(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetailTrackBar01.ValueChanged
        If DetailTrackBar01.Focused Then
            CheckBoxTwelve.Checked = True
            GeneratorPanel.RebalanceSliders(19, InputTextBox.Text)
        End If
    End Sub
    Private Sub SliderChanged20(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetailTrackBar02.ValueChanged
        If DetailTrackBar02.Focused Then
            CheckBoxEleven.Checked = True
            GeneratorPanel.RebalanceSliders(20, InputTextBox.Text)
        End If
    End Sub
    Private Sub SliderChanged21(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetailTrackBar03.ValueChanged
        If DetailTrackBar03.Focused Then
            CheckBoxTen.Checked = True
            GeneratorPanel.RebalanceSliders(21, InputTextBox.Text)
        End If
    End Sub
    Private Sub SliderChanged22(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetailTrackBar04.ValueChanged
        If DetailTrackBar04.Focused Then
            CheckBoxNine.Checked = True
            GeneratorPanel.RebalanceSliders(22, InputTextBox.Text)
        End If
    End Sub
    Private Sub SliderChanged23(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetailTrackBar05.ValueChanged
        If DetailTrackBar05.Focused Then
            CheckBoxEight.Checked = True
            GeneratorPanel.RebalanceSliders(23, InputTextBox.Text)
        End If
    End Sub
    Private Sub SliderChanged24(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetailTrackBar06.ValueChanged
        If DetailTrackBar06.Focused Then
            CheckBoxSeven.Checked = True
            GeneratorPanel.RebalanceSliders(24, InputTextBox.Text)
        End If
    End Sub

    ''' <summary>
    ''' Runs before the character reaches the text box. FormValidation.IsValidCommaInput receives
    ''' the key code and the text as it was before this key.
    ''' </summary>
    Private Sub InputTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles InputTextBox.KeyPress

        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), InputTextBox.Text) Then
            ' A rejected key has its character replaced here, so the typed character is not
            ' inserted.
            e.KeyChar = ""
        End If

    End Sub
    ''' <summary>
    ''' The handler writes back to InputTextBox.Text, so it can raise itself again. For "07", Format
    ''' gives "7", and setting that raises a nested TextChanged. The nested call finds "7"
    ''' unchanged, so no further event follows, and it rebalances with "7". The outer call then
    ''' rebalances with "7" once more.
    ''' </summary>
    Private Sub InputTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles InputTextBox.TextChanged

        ' An empty box becomes "0", so RebalanceSliders never receives an empty string from this
        ' handler. The assignment re-enters this handler, which handles the "0".
        If InputTextBox.Text = String.Empty Then
            InputTextBox.Text = "0"
        End If

        ' Only text that IsNumeric accepts is rewritten; anything else goes to RebalanceSliders as
        ' it stands.
        If IsNumeric(InputTextBox.Text) Then
            ' CLng rounds fractions and Format with "0" drops leading zeros, so "0042" becomes
            ' "42". The value must fit in a Long, or CLng throws.
            InputTextBox.Text = Format(CLng(InputTextBox.Text), "0")
            ' Assigning Text moves the caret to the start, so it is put back at the end to let
            ' typing continue.
            InputTextBox.SelectionStart = Len(InputTextBox.Text)
        End If

        ' Always uses index 1, the same index TrackBarOne uses, but does not tick CheckBoxSix as
        ' the slider handler does.
        GeneratorPanel.RebalanceSliders(1, InputTextBox.Text)
    End Sub

    Private Sub SettingCheckBox9_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SettingCheckBox9.CheckedChanged
        ' OutputTextBox can be edited only while SettingCheckBox9 is unticked. The output text is then
        ' rebuilt to match.
        OutputTextBox.Enabled = Not SettingCheckBox9.Checked

        ' Runs after Enabled has been switched, so UpdateOutputText sees the text box's new state.
        GeneratorPanel.UpdateOutputText()
    End Sub

    ''' <summary>
    ''' The option handlers from here to OptionChanged20 each rebuild the output when their check
    ''' box changes. OptionChanged09 handles SettingCheckBox10, and from there each handler's number
    ''' is one below its box's, because SettingCheckBox9 has its own handler.
    ''' </summary>
    Private Sub OptionChanged01(ByVal sender As Object, ByVal e As System.EventArgs) Handles SettingCheckBox1.CheckedChanged
        GeneratorPanel.UpdateOutputText()
    End Sub

    Private Sub OptionChanged02(ByVal sender As Object, ByVal e As System.EventArgs) Handles SettingCheckBox2.CheckedChanged
        GeneratorPanel.UpdateOutputText()
    End Sub

    Private Sub OptionChanged03(ByVal sender As Object, ByVal e As System.EventArgs) Handles SettingCheckBox3.CheckedChanged
        GeneratorPanel.UpdateOutputText()
    End Sub

    Private Sub OptionChanged04(ByVal sender As Object, ByVal e As System.EventArgs) Handles SettingCheckBox4.CheckedChanged
        GeneratorPanel.UpdateOutputText()
    End Sub

    Private Sub OptionChanged05(ByVal sender As Object, ByVal e As System.EventArgs) Handles SettingCheckBox5.CheckedChanged
        GeneratorPanel.UpdateOutputText()
    End Sub

    Private Sub OptionChanged06(ByVal sender As Object, ByVal e As System.EventArgs) Handles SettingCheckBox6.CheckedChanged
        GeneratorPanel.UpdateOutputText()
    End Sub

    Private Sub OptionChanged07(ByVal sender As Object, ByVal e As System.EventArgs) Handles SettingCheckBox7.CheckedChanged
        GeneratorPanel.UpdateOutputText()
    End Sub

    Private Sub OptionChanged08(ByVal sender As Object, ByVal e As System.EventArgs) Handles SettingCheckBox8.CheckedChanged
        GeneratorPanel.UpdateOutputText()
    End Sub

    Private Sub OptionChanged09(ByVal sender As Object, ByVal e As System.EventArgs) Handles SettingCheckBox10.CheckedChanged
        GeneratorPanel.UpdateOutputText()
    End Sub

    Private Sub OptionChanged10(ByVal sender As Object, ByVal e As System.EventArgs) Handles SettingCheckBox11.CheckedChanged
        GeneratorPanel.UpdateOutputText()
    End Sub

    Private Sub OptionChanged11(ByVal sender As Object, ByVal e As System.EventArgs) Handles SettingCheckBox12.CheckedChanged
        GeneratorPanel.UpdateOutputText()
    End Sub

    Private Sub OptionChanged12(ByVal sender As Object, ByVal e As System.EventArgs) Handles SettingCheckBox13.CheckedChanged
        GeneratorPanel.UpdateOutputText()
    End Sub

    Private Sub OptionChanged13(ByVal sender As Object, ByVal e As System.EventArgs) Handles SettingCheckBox14.CheckedChanged
        GeneratorPanel.UpdateOutputText()
    End Sub

    Private Sub OptionChanged14(ByVal sender As Object, ByVal e As System.EventArgs) Handles SettingCheckBox15.CheckedChanged
        GeneratorPanel.UpdateOutputText()
    End Sub

    Private Sub OptionChanged15(ByVal sender As Object, ByVal e As System.EventArgs) Handles SettingCheckBox16.CheckedChanged
        GeneratorPanel.UpdateOutputText()
    End Sub

    Private Sub OptionChanged16(ByVal sender As Object, ByVal e As System.EventArgs) Handles SettingCheckBox17.CheckedChanged
        GeneratorPanel.UpdateOutputText()
    End Sub

    Private Sub OptionChanged17(ByVal sender As Object, ByVal e As System.EventArgs) Handles SettingCheckBox18.CheckedChanged
        GeneratorPanel.UpdateOutputText()
    End Sub

    Private Sub OptionChanged18(ByVal sender As Object, ByVal e As System.EventArgs) Handles SettingCheckBox19.CheckedChanged
        GeneratorPanel.UpdateOutputText()
    End Sub

    Private Sub OptionChanged19(ByVal sender As Object, ByVal e As System.EventArgs) Handles SettingCheckBox20.CheckedChanged
        GeneratorPanel.UpdateOutputText()
    End Sub

    Private Sub OptionChanged20(ByVal sender As Object, ByVal e As System.EventArgs) Handles SettingCheckBox21.CheckedChanged
        GeneratorPanel.UpdateOutputText()
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApplyButton.Click
        ' CaptionLabel must hold text that CInt accepts; CInt throws otherwise and rounds a
        ' fractional value to an integer.
        GeneratorPanel.CommitSettings(CInt(CaptionLabel.Text))

    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        ' Hides the form instead of closing it, so the instance and its control values remain for
        ' the next time it is shown.
        Me.Hide()
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefaultButton.Click
        ' Only ticks and never unticks boxes 19, 18 and 17. Each box that was unticked raises
        ' CheckedChanged and its own UpdateOutputText, so this click can rebuild the output up to
        ' three times. A box that was already ticked raises nothing.
        SettingCheckBox19.Checked = True
        SettingCheckBox18.Checked = True
        SettingCheckBox17.Checked = True

    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseButton.Click
        ' Same pattern as DefaultButton for boxes 16, 15 and 14.
        SettingCheckBox16.Checked = True
        SettingCheckBox15.Checked = True
        SettingCheckBox14.Checked = True

    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpButton.Click
        ' Same pattern for boxes 13, 12 and 11.
        SettingCheckBox13.Checked = True
        SettingCheckBox12.Checked = True
        SettingCheckBox11.Checked = True

    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetButton.Click
        ' Same pattern for boxes 10, 21 and 20. Despite the button's name, this ticks boxes rather
        ' than clearing them.
        SettingCheckBox10.Checked = True
        SettingCheckBox21.Checked = True
        SettingCheckBox20.Checked = True

    End Sub

    ''' <summary>
    ''' Despite its name, this handler runs on SettingCheckBox22's CheckedChanged, not on a button
    ''' click.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingCheckBox22.CheckedChanged
        GeneratorPanel.UpdateOutputText()
    End Sub

    Private Sub Button6_Click(ByVal sender As Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub ActionButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ActionButton.Click
        ' Leaves all slider resetting to GeneratorPanel.ResetSliders. No box is ticked and no
        ' output is rebuilt here.
        GeneratorPanel.ResetSliders()
    End Sub
End Class
