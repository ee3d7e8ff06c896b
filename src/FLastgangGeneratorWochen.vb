''' <summary>
''' A Windows Forms dialog for editing a weekly plan: it mostly forwards control events to
''' WeekPlanHelpers and keeps little logic of its own. Key presses in the two text boxes are
''' filtered through FormValidation before they land. TextBox1 holds a total that is reformatted on
''' every edit, and its numeric value is passed along whenever a slider or the total changes so the
''' sliders can be rebalanced. Twelve checkboxes and four group buttons drive the plan title, two
''' slider/combo pairs drive a price label and a deposit label, and Button1 stores the plan under
''' the number shown in Label15.
''' </summary>
Public Class FLastgangGeneratorWochen
    Private Sub TextBox1_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        'Checkt auf Texteingabe der Nutzer und verhindert sie
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox1.Text) Then
            ' Replacing the key with the null character makes the text box insert nothing, so
            ' rejected keys are dropped without any message.
            e.KeyChar = ControlChars.NullChar
        End If
    End Sub

    Private Sub CheckBox25_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox25.CheckedChanged
        ' While CheckBox25 is checked, TextBox2 is locked against input. The title is refreshed
        ' too, so it can reflect the new state.
        TextBox2.Enabled = Not CheckBox25.Checked
        WeekPlanHelpers.UpdatePlanTitle()
    End Sub

    ''' <summary>
    ''' Each of the twelve checkboxes 201 to 212 only refreshes the plan title, so the title is
    ''' rebuilt from whatever is checked at that moment.
    ''' </summary>
    Private Sub CheckBox201_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox201.CheckedChanged
        WeekPlanHelpers.UpdatePlanTitle()
    End Sub

    Private Sub CheckBox202_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox202.CheckedChanged
        WeekPlanHelpers.UpdatePlanTitle()
    End Sub

    Private Sub CheckBox203_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox203.CheckedChanged
        WeekPlanHelpers.UpdatePlanTitle()
    End Sub

    Private Sub CheckBox204_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox204.CheckedChanged
        WeekPlanHelpers.UpdatePlanTitle()
    End Sub

    Private Sub CheckBox205_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox205.CheckedChanged
        WeekPlanHelpers.UpdatePlanTitle()
    End Sub

    Private Sub CheckBox206_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox206.CheckedChanged
        WeekPlanHelpers.UpdatePlanTitle()
    End Sub

    Private Sub CheckBox207_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox207.CheckedChanged
        WeekPlanHelpers.UpdatePlanTitle()
    End Sub

    Private Sub CheckBox208_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox208.CheckedChanged
        WeekPlanHelpers.UpdatePlanTitle()
    End Sub

    Private Sub CheckBox209_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox209.CheckedChanged
        WeekPlanHelpers.UpdatePlanTitle()
    End Sub

    Private Sub CheckBox210_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox210.CheckedChanged
        WeekPlanHelpers.UpdatePlanTitle()
    End Sub

    Private Sub CheckBox211_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox211.CheckedChanged
        WeekPlanHelpers.UpdatePlanTitle()
    End Sub

    Private Sub CheckBox212_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox212.CheckedChanged
        WeekPlanHelpers.UpdatePlanTitle()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' CInt throws InvalidCastException if Label15 does not hold a whole number, and then
        ' nothing is stored.
        WeekPlanHelpers.StorePlanFromForm(CInt(Label15.Text))
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Hiding rather than closing keeps this form instance and all its control values alive for
        ' the next time it is shown.
        Me.Hide()
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        ' Each group button only ever checks boxes and never clears them. Only boxes that change
        ' state raise CheckedChanged, so the title is rebuilt up to three times per click.
        CheckBox203.Checked = True
        CheckBox204.Checked = True
        CheckBox205.Checked = True
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        CheckBox206.Checked = True
        CheckBox207.Checked = True
        CheckBox208.Checked = True
    End Sub

    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        CheckBox209.Checked = True
        CheckBox210.Checked = True
        CheckBox211.Checked = True
    End Sub

    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        CheckBox212.Checked = True
        ' This group wraps around the numbering: 212, then 201 and 202.
        CheckBox201.Checked = True
        CheckBox202.Checked = True
    End Sub

    Private Sub TrackBar1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles TrackBar1.ValueChanged
        'Wenn etwas am Regler verändert wird wird auch die Checkbox aktiviert
        If TrackBar1.Focused Then
            CheckBox1.Checked = True
            ' The slider index and the current total are both passed, so the balancing always
            ' works against the number typed in TextBox1.
            WeekPlanHelpers.BalanceSliders(1, CDbl(TextBox1.Text))
        End If
    End Sub

    Private Sub TrackBar2_ValueChanged(sender As Object, e As EventArgs) Handles TrackBar2.ValueChanged
        'Wenn etwas am Regler verändert wird wird auch die Checkbox aktiviert
        If TrackBar2.Focused Then
            CheckBox2.Checked = True
            WeekPlanHelpers.BalanceSliders(2, CDbl(TextBox1.Text))
        End If
    End Sub

    Private Sub TrackBar3_ValueChanged(sender As Object, e As EventArgs) Handles TrackBar3.ValueChanged
        'Wenn etwas am Regler verändert wird wird auch die Checkbox aktiviert
        If TrackBar3.Focused Then
            CheckBox3.Checked = True
            WeekPlanHelpers.BalanceSliders(3, CDbl(TextBox1.Text))
        End If
    End Sub

    Private Sub TrackBar4_ValueChanged(sender As Object, e As EventArgs) Handles TrackBar4.ValueChanged
        'Wenn etwas am Regler verändert wird wird auch die Checkbox aktiviert
        If TrackBar4.Focused Then
            CheckBox4.Checked = True
            WeekPlanHelpers.BalanceSliders(4, CDbl(TextBox1.Text))
        End If
    End Sub

    Private Sub TrackBar5_ValueChanged(sender As Object, e As EventArgs) Handles TrackBar5.ValueChanged
        'Wenn etwas am Regler verändert wird wird auch die Checkbox aktiviert
        If TrackBar5.Focused Then
            CheckBox5.Checked = True
            WeekPlanHelpers.BalanceSliders(5, CDbl(TextBox1.Text))
        End If
    End Sub
    Private Sub TrackBar6_ValueChanged(sender As Object, e As EventArgs) Handles TrackBar6.ValueChanged
        'Wenn etwas am Regler verändert wird wird auch die Checkbox aktiviert
        If TrackBar6.Focused Then
            CheckBox6.Checked = True
            WeekPlanHelpers.BalanceSliders(6, CDbl(TextBox1.Text))
        End If
    End Sub
    Private Sub TrackBar7_ValueChanged(sender As Object, e As EventArgs) Handles TrackBar7.ValueChanged
        'Wenn etwas am Regler verändert wird wird auch die Checkbox aktiviert
        If TrackBar7.Focused Then
            CheckBox7.Checked = True
            WeekPlanHelpers.BalanceSliders(7, CDbl(TextBox1.Text))
        End If
    End Sub

    Private Sub TextBox1_TextChanged1(eventSender As System.Object, eventArgs As System.EventArgs) Handles TextBox1.TextChanged

        'Wenn etwas eingetippt wird wird die Funktion anch falschen Eingaben überprüft und ggf. formartiert
        If TextBox1.Text = String.Empty Then
            ' An emptied box is treated as zero so the parsing below has a number to work with.
            ' Assigning Text raises TextChanged again, so the handler runs nested once more with
            ' the new text.
            TextBox1.Text = "0"
        End If

        If IsNumeric(TextBox1.Text) Then
            ' Every 0 in the pattern is a required digit, so the value is zero-padded to at least
            ' ten digits with group separators. For example, typing 1234 gives 0,000,001,234 when
            ' the comma is the group separator.
            TextBox1.Text = Format(CLng(TextBox1.Text), "0,000,000,000")
            ' Replacing Text puts the caret back at the start, so it is moved to the end to let
            ' typing continue naturally.
            TextBox1.SelectionStart = Len(TextBox1.Text)
        End If
        ' Edits to the total always rebalance as if slider 1 had changed. If the text is not
        ' numeric at this point, CDbl throws.
        WeekPlanHelpers.BalanceSliders(1, CDbl(TextBox1.Text))
    End Sub


    Private Sub TrackBar8_ValueChanged(sender As System.Object, e As System.EventArgs) Handles TrackBar8.ValueChanged
        ' The price label depends on both TrackBar8 and ComboBox3, so either control changing
        ' triggers the same refresh.
        WeekPlanHelpers.UpdatePriceLabel()
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox3.SelectedIndexChanged
        WeekPlanHelpers.UpdatePriceLabel()
    End Sub

    Private Sub TrackBar9_ValueChanged(sender As System.Object, e As System.EventArgs) Handles TrackBar9.ValueChanged
        ' The deposit label is likewise tied to the pair TrackBar9 and ComboBox1.
        WeekPlanHelpers.UpdateDepositLabel()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        WeekPlanHelpers.UpdateDepositLabel()

    End Sub

    Private Sub TrackBar7_Scroll(sender As System.Object, e As System.EventArgs) Handles TrackBar7.Scroll

    End Sub

    Private Sub TextBox2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
        ' Verhindern, dass der Benutzer unzulässige Zeichen eingeben kann.
        If Not FormValidation.IsAllowedChar(Asc(e.KeyChar)) Then
            e.KeyChar = ControlChars.NullChar
        End If
    End Sub

    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles Button7.Click
        ' All week values are reset to their defaults through the helper, without the form keeping
        ' any state of its own.
        WeekPlanHelpers.ResetWeekDefaults()
    End Sub


End Class
