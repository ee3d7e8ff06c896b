' The KeyPress filters are driven as the program drives them: a key is raised on the form's text box,
' the form's handler asks FormValidation, and a refused key comes back as Chr(0).
Public Class FormValidationTests

    Private Shared Function Typed(box As TextBox, key As Char) As Boolean
        Dim args As New KeyPressEventArgs(key)
        TestSupport.Raise(box, "OnKeyPress", args)
        Return args.KeyChar <> Chr(0)
    End Function

    <Fact>
    Public Sub SignedBoxTakesOneLeadingMinusAndDigits()
        Using dialog As New FZuschlag()
            Dim box = dialog.PercentTextBox
            box.Text = ""
            Assert.True(Typed(box, "-"c))
            Assert.True(Typed(box, "7"c))
            Assert.True(Typed(box, ChrW(8)))
            box.Text = "12"
            box.SelectionStart = 2
            Assert.False(Typed(box, "-"c))
            Assert.True(Typed(box, ","c))
            box.Text = "-5"
            box.SelectionStart = 0
            Assert.False(Typed(box, "-"c))
            Assert.False(Typed(box, "a"c))
            Assert.False(Typed(box, "."c))
            Assert.False(Typed(box, "+"c))
        End Using
    End Sub

    <Fact>
    Public Sub CommaBoxTakesDigitsAndCommaButNoSign()
        Using dialog As New FZuschlag()
            Dim box = dialog.AmountTextBox
            box.Text = "12"
            Assert.True(Typed(box, "0"c))
            Assert.True(Typed(box, "9"c))
            Assert.True(Typed(box, ChrW(8)))
            Assert.True(Typed(box, ","c))
            Assert.False(Typed(box, "-"c))
            Assert.False(Typed(box, "."c))
            Assert.False(Typed(box, "x"c))
            Assert.False(Typed(box, " "c))
            ' A second comma is refused.
            box.Text = "1,2"
            Assert.False(Typed(box, ","c))
            Assert.True(Typed(box, "3"c))
        End Using
    End Sub

    <Fact>
    Public Sub WholeNumberBoxesRefuseCommaMinusAndSpaceOutsideStage7()
        Dim stage = DatabaseHelper.StageIndex
        Using synth As New FWaermeSynth()
            Try
                Assert.True(Typed(synth.WattBox, "5"c))
                Assert.True(Typed(synth.WattBox, ChrW(8)))
                Assert.False(Typed(synth.WattBox, ","c))
                Assert.False(Typed(synth.WattBox, "-"c))
                Assert.False(Typed(synth.WattBox, "/"c))
                Assert.False(Typed(synth.WattBox, ":"c))
                ' The postal-code box takes a space only in stage 7 (Czech codes "123 45").
                DatabaseHelper.StageIndex = 1
                Assert.False(Typed(synth.ConsumptionBox, " "c))
                DatabaseHelper.StageIndex = 7
                Assert.True(Typed(synth.ConsumptionBox, " "c))
                Assert.True(Typed(synth.ConsumptionBox, "3"c))
                Assert.False(Typed(synth.ConsumptionBox, "a"c))
            Finally
                DatabaseHelper.StageIndex = stage
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub NameBoxRefusesOnlyQuotes()
        Using synth As New FWaermeSynth()
            Assert.False(Typed(synth.InputBox, """"c))
            Assert.False(Typed(synth.InputBox, "'"c))
            Assert.True(Typed(synth.InputBox, "A"c))
            Assert.True(Typed(synth.InputBox, "-"c))
            Assert.True(Typed(synth.InputBox, ","c))
            Assert.True(Typed(synth.InputBox, " "c))
        End Using
    End Sub

End Class
