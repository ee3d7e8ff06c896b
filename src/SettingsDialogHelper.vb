''' <summary>
''' Shows the project form filled with the current project data, then copies its fields into the
''' session and saves it. ShowSettingsDialog opens the form modally, and SaveSettingsAndClose hides
''' the same shared form instance to end the dialog.
''' </summary>
Module SettingsDialogHelper

  Public Sub ShowSettingsDialog()
    Dim settingsForm As WindowsApplication1.FLastgangGeneratorProjekt
    settingsForm = ApplicationHost.GetForms.FLastgangGeneratorProjekt
    With settingsForm
      .TextBox1.Text = ProjectForm.Data.Name
      .TextBox2.Text = ProjectForm.Data.Location
      .TextBox3.Text = String.Empty 'leert die Eintragung (falls diese Form zuvor verwendet wurde)
      .TextBox1.Focus()
      .ShowDialog()
    End With
    settingsForm = Nothing
  End Sub

  Public Sub SaveSettingsAndClose()
    Dim settingsForm As WindowsApplication1.FLastgangGeneratorProjekt
    settingsForm = ApplicationHost.GetForms.FLastgangGeneratorProjekt
    With settingsForm
      ' The schedule is loaded before the text fields are copied in, so the saved and refreshed
      ' session carries the values from the form.
      Scheduler.LoadSchedule(0)
      Scheduler._session.Title = .TextBox1.Text
      Scheduler._session.Description = .TextBox2.Text
      Scheduler._session.Reference = .TextBox3.Text

      Scheduler.LoadHolidays(Scheduler._session.Month, True)
      Scheduler.SaveSchedule(False, True)
      Scheduler.RefreshView(Scheduler._session.SettingsId, True, True)
      ' Hiding the form ends the ShowDialog call in ShowSettingsDialog and keeps the instance for
      ' reuse.
      .Hide()
    End With
    settingsForm = Nothing
  End Sub

End Module
