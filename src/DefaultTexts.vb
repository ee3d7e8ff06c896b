''' <summary>
''' Keeps a custom heading text for GroupBox18 on Hauptform and falls back to per-step defaults read
''' from StringTable.TextTable053. The edit dialog shows the current text. Saving stores it in
''' FormDataStore and applies it again.
''' </summary>
Module DefaultTexts
    Private _defaultTexts(5) As String

    Public Sub LoadDefaultTexts()
        Dim i As Integer

        For i = 1 To 5
            _defaultTexts(i) = StringTable.TextTable053(i)
        Next
    End Sub

    Public Sub ApplyText()
        Dim text As String
        Dim i As Integer

        ' An unset VB string compares equal to String.Empty, so the defaults load on first use.
        ' This has to happen before the loop below overwrites TextTable053, or the defaults would
        ' be lost.
        If _defaultTexts(1) = String.Empty Then LoadDefaultTexts()

        text = FormDataStore.Parameters(0).CustomText

        If text = String.Empty Then text = _defaultTexts(FormTextLoader.StepCounter)

        For i = 1 To 5
            StringTable.TextTable053(i) = text
            StringResources.ActiveTexts(i) = text
        Next

        ApplicationHost.GetForms().Hauptform.GroupBox18().Text = text
    End Sub

    Public Sub ShowEditDialog()
        With ApplicationHost.GetForms().FGeneralueberholung_Individuell
            If FormDataStore.Parameters(0).CustomText = String.Empty Then
                .GetTextBox1().Text = _defaultTexts(FormTextLoader.StepCounter)
            Else
                .GetTextBox1().Text = FormDataStore.Parameters(0).CustomText
            End If
            .ShowDialog()
        End With
    End Sub

    Public Sub SaveDialogText()
        With ApplicationHost.GetForms().FGeneralueberholung_Individuell
            ' Storing an empty string when the text matches the default keeps the heading
            ' following whatever default the current StepCounter selects.
            If .GetTextBox1().Text = String.Empty Or .GetTextBox1().Text = _defaultTexts(FormTextLoader.StepCounter) Then
                FormDataStore.Parameters(0).CustomText = String.Empty
            Else
                FormDataStore.Parameters(0).CustomText = .GetTextBox1().Text
            End If
            ApplyText()
            .Hide()
        End With
    End Sub

    Public Sub ResetDialogText()
        With ApplicationHost.GetForms().FGeneralueberholung_Individuell
            .GetTextBox1().Text = _defaultTexts(FormTextLoader.StepCounter)
        End With
    End Sub
End Module
