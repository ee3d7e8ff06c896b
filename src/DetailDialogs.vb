''' <summary>
''' Shows and processes the small name-and-location dialog for a project. ShowDetailDialog sets the
''' caption from a mode number, prefills the boxes and opens the dialog modally. HandleDetailChoice
''' later reads the same form's boxes and, by that mode, creates a record, renames, or updates an
''' existing record, then hides the form.
''' </summary>
Module DetailDialogs

    ''' <summary>√
    ''' kleine Adressdaten eines Projektes eingeben
    ''' </summary>
    Public Sub ShowDetailDialog(art As Integer, massnahme As String, ort As String)

        Dim fenster As FProjektDatenklein

        fenster = ApplicationHost.GetForms().FProjektDatenklein

        Select Case art
            Case 0
                fenster.Text = StringResources.MessageTable117(FormTextLoader.StepCounter)
            Case -1
                fenster.Text = StringResources.MessageTable118(FormTextLoader.StepCounter)
            Case Else
                fenster.Text = StringResources.MessageTable119(FormTextLoader.StepCounter)
        End Select

        With fenster

            'Vorbesetzen:
            .GetTextBox1().Text = massnahme
            .GetTextBox2().Text = ort
            ' The mode is written into the form as text, so -2 appears as "-2"; mode -2 also falls
            ' to the Case Else caption above.
            .GetArtTextBox().Text = CStr(art)


            .GetTextBox1().Focus()
            .ShowDialog()


        End With

    End Sub

    ''' <summary>√
    ''' kleine Adressdaten eines Projektes speichern
    ''' </summary>
    Public Sub HandleDetailChoice(art As Integer)

        With ApplicationHost.GetForms().FProjektDatenklein

            Select Case art

                Case 0 'neu mit nummer
                    ProfileStore.CreateRecord(.GetTextBox1().Text, .GetTextBox2().Text, False, False)
                Case -1  'umbenennen
                    ProjectForm.Data.Name = .GetTextBox1().Text
                    ProjectForm.Data.Location = .GetTextBox2().Text

                    ProfileStore.CreateRecord(.GetTextBox1().Text, .GetTextBox2().Text, True, False)

                Case -2 'ohne nummer
                    ProjectForm.Data.Name = .GetTextBox1().Text
                    ProjectForm.Data.Location = .GetTextBox2().Text

                    ProfileStore.CreateRecord(.GetTextBox1().Text, .GetTextBox2().Text, False, True)

                ' Any mode other than 0, -1 and -2 goes as the first argument to UpdateRecordName,
                ' the slot SaveFormData fills with the active run id.
                Case Else

                    ProfileStore.UpdateRecordName(art, .GetTextBox1().Text, .GetTextBox2().Text)

            End Select

            .Hide()

        End With

    End Sub
End Module
