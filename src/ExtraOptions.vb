''' <summary>
''' Moves a daily-load switch and 24 per-hour choices between FormDataStore.Parameters(0) and the
''' FFuehrungsarten_weitere form. LoadOptions fills the combo boxes, copies the stored values in and
''' shows the form modally. SaveOptions reads the values back and hides the form. Each box is found
''' by the name ComboBox1 to ComboBox24, searching nested containers, and its selected index plus
''' one is the stored value.
''' </summary>
Module ExtraOptions

    Public Sub SaveOptions()
        Dim aControl() As Control = New Control(0) {}
        Dim i As Integer
        With My.Forms.FFuehrungsarten_weitere
            FormDataStore.Parameters(0).UseDailyLoad = .CheckBox1.Checked
            For i = 1 To 24
                aControl = .Controls.Find("ComboBox" & i, True)
                FormDataStore.Parameters(0).OperatingHours(i) = CType(aControl(0), ComboBox).SelectedIndex + 1
            Next
            ' Slot 0 has no combo box of its own; it is kept equal to slot 24, so every index from
            ' 0 to 24 holds a value.
            FormDataStore.Parameters(0).OperatingHours(0) = FormDataStore.Parameters(0).OperatingHours(24)
            .Hide()
        End With
    End Sub

    Public Sub LoadOptions()
        Dim aControl() As Control = New Control(0) {}
        Dim i As Integer
        With My.Forms.FFuehrungsarten_weitere
            ' Items are added only while the first box is empty, so repeated calls do not
            ' duplicate them.
            If .ComboBox1.Items.Count = 0 Then
                For i = 1 To 24
                    aControl = .Controls.Find("ComboBox" & i, True)
                    CType(aControl(0), ComboBox).Items.Clear()
                    CType(aControl(0), ComboBox).Items.Add(StringTable.TextTable263(FormTextLoader.StepCounter))
                    CType(aControl(0), ComboBox).Items.Add(StringTable.TextTable266(FormTextLoader.StepCounter))
                Next
            End If

            .CheckBox1.Checked = FormDataStore.Parameters(0).UseDailyLoad
            .Panel1.Enabled = FormDataStore.Parameters(0).UseDailyLoad
            For i = 1 To 24
                aControl = .Controls.Find("ComboBox" & i, True)
                ' A stored 0, written when a box had no selection, maps back to index -1 and
                ' clears the box.
                CType(aControl(0), ComboBox).SelectedIndex = FormDataStore.Parameters(0).OperatingHours(i) - 1
            Next
            .ShowDialog()
        End With
    End Sub

End Module
