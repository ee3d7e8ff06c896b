Partial Public Class BRIRARIX_Waermepumpe_Details
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each FilterKeyPress handler follows this pattern and reads one fixed box. It judges the key
    ''' against that box's own Text, so it must be wired to that same box's KeyPress. Wired to
    ''' another box, keys typed there would be checked against the wrong field's content. Here e
    ''' carries the sender and [as] the key data. The sender is never consulted, which is why every
    ''' box needs its own copy of the handler.
    ''' </summary>
    Private Sub FilterKeyPressOne(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs)

        ' KeyPress fires before the character reaches the box, so Text still holds the content
        ' without this key. IsValidCommaInput decides whether the key may follow that content, and
        ' it receives the key as a character code from Asc. Control keys such as Backspace also
        ' arrive here and are blocked unless IsValidCommaInput accepts their code.
        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox13.Text) Then
            ' A rejected key is swapped for ChrW(0), so the box gets a null character instead of
            ' the typed one and inserts nothing. Accepted keys are left as typed and pass through.
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressTwo(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs)

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TB_009.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressThree(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs)

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.GetTextBox34.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressFour(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs)

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TB_011.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressFive(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs)

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.GetTextBox16.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressSix(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs)

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TB_013.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressSeven(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs)

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.GetTextBox13.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressEight(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs)

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.GetTextBox07.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressNine(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs)

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox172.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressTen(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs)

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TB_017.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressEleven(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs)

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TB_018.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressTwelve(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs)

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TB_019.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressThirteen(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs)

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox152.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressFourteen(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs)

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.GetTextBox28.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressFifteen(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs)

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox132.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressSixteen(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs)

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.GetTextBox10.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressSeventeen(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs)

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox113.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressEighteen(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs)

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox9.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressNineteen(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs)

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox7.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressTwenty(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs)

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TB_027.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressTwentyOne(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs)

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.PumpTextBox07.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressTwentyTwo(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs)

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.PumpTextBox13.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressTwentyThree(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs)

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.DetailInput09.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressTwentyFour(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs)

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TB_040.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressTwentyFive(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs)

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TB_035.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressTwentySix(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs)

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.FilteredTextBox3.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressTwentySeven(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs)

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.DetailInput07.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressTwentyEight(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs)

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox17.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressTwentyNine(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs)

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox11.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressThirty(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs)

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TB_034.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressThirtyOne(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs)

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox93.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressThirtyTwo(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs)

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox153.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressThirtyThree(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs)

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.DetailInput08.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressThirtyFour(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs)

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.FilteredTextBox4.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressThirtyFive(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs)

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.FilteredTextBox6.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressThirtySix(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs)

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.FilteredTextBox2.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressThirtySeven(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs)

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.DetailInput06.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressThirtyEight(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs)

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox162.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressThirtyNine(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs)

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox10.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressForty(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs)

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox12.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressFortyOne(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs)

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox8.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub FilterKeyPressFortyTwo(ByVal e As Object, ByVal [as] As System.Windows.Forms.KeyPressEventArgs)

        If Not FormValidation.IsValidCommaInput(Asc([as].KeyChar), Me.TextBox143.Text) Then
            [as].KeyChar = ChrW(0)
        End If

    End Sub

    ''' <summary>
    ''' None of the key filters above call this, so typing a value does not refresh the summary
    ''' here. It is refreshed from this click.
    ''' </summary>
    Private Sub OnHeatPumpActionClicked(ByVal e As Object, ByVal [as] As System.EventArgs)
        CALDEFEN_Waermepumpe.UpdatePriceSummary()
    End Sub

    Private Sub OnPanelShown(ByVal e As Object, ByVal [as] As System.EventArgs)

    End Sub


    Private Sub OnPanelResized(ByVal e As Object, ByVal [as] As System.EventArgs)

    End Sub

End Class
