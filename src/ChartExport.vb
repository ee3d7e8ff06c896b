' Lets the user pick a target file, rebuilds the heating chart from the current choices on the
' details form, renders it at a large size, saves it as a PNG and then opens it. The save dialog
' runs in a loop. Cancelling leaves without saving, and the loop ends only when a name passes the
' validity and lock checks. The chosen folder is kept in
' InstallationReportWriter.LastExportDirectory so that the next dialog starts there. Any exception
' anywhere in the sequence ends in one failure message.
Imports System.Data.SQLite
Imports System.Data
Imports System.IO.MemoryStream

Module ChartExport

    Public Sub SaveChartImage(ByVal e As DataVisualization.Charting.Chart)
        Dim fileName As String
        Dim saveDialog As New SaveFileDialog()
        Dim details As DetailsForm

        Try
            Do
                ' Dialog texts and every message box below are looked up by
                ' FormTextLoader.StepCounter.
                saveDialog.Title = StringResources.SaveImageTitle(FormTextLoader.StepCounter)

                saveDialog.Filter = StringResources.SaveImageFilter(FormTextLoader.StepCounter)

                ' An empty LastExportDirectory, as before the first export, falls back to the
                ' user's desktop.
                If InstallationReportWriter.LastExportDirectory = String.Empty Then
                    saveDialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
                Else
                    saveDialog.InitialDirectory = InstallationReportWriter.LastExportDirectory
                End If
                ' The suggested name is built from the name of the selected plant's first module,
                ' with one substring replaced, followed by the project name and the same suffix
                ' that is checked after the dialog closes.
                saveDialog.FileName = Replace(WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).name, StringTable2.GetString(643507116), StringTable2.GetString(643501715)) + StringTable2.GetString(643498142) + ProjectForm.Data.Name + StringTable2.GetString(643609500)

                If saveDialog.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                Else
                    fileName = saveDialog.FileName
                    ' Only the last four characters are compared, so a name typed without the
                    ' suffix gets it appended; saveDialog.FileName itself keeps the typed form.
                    If Not Right(fileName, 4) = StringTable2.GetString(643609500) Then fileName += StringTable2.GetString(643609500)

                    ' Errors while reading the folder are swallowed so they cannot abort the
                    ' export. The folder is stored even when the checks below send the user back
                    ' to the dialog.
                    Try
                        InstallationReportWriter.LastExportDirectory = System.IO.Path.GetDirectoryName(saveDialog.FileName)
                    Catch

                    End Try

                    If saveDialog.ValidateNames = False Then
                        MsgBox(StringResources.InvalidFileName(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform().Text)
                    Else
                        ' A locked target shows a message and loops back to the dialog instead of
                        ' failing later in SaveImage.
                        If Utilities2.IsFileLocked(fileName) = True Then
                            MsgBox(StringResources.FileLocked(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform().Text)
                        Else
                            Exit Do
                        End If
                    End If

                End If

            Loop

            details = ApplicationHost.GetForms().DetailsForm()

            ' Each checked radio button triggers its own build call. The first argument is True
            ' when simple view is off. The first radio passes False as the second argument. The
            ' second and third pass True there and differ only in the last argument. The combo
            ' index is shifted by one, so the first entry passes 1.
            If details.SecondRadio().Checked = True Then
                ChartRenderer.BuildHeatingStackChart(ApplicationHost.GetForms().Hauptform().ChkSimpleView().Checked = False, True, CByte(details.FirstCombo().SelectedIndex + 1), details.SecondCombo().SelectedIndex, details.ThirdCombo().SelectedIndex, PlantAnalysis.SelectedPlantIndex, details.FirstCheck().Checked, details.SecondCheck().Checked, details.ThirdCheck().Checked, details.CheckBox01().Checked, ApplicationHost.GetForms().ChartForm().GetChart(), False)

            End If

            If details.FirstRadio().Checked = True Then

                ChartRenderer.BuildHeatingStackChart(ApplicationHost.GetForms().Hauptform().ChkSimpleView().Checked = False, False, CByte(details.FirstCombo().SelectedIndex + 1), details.SecondCombo().SelectedIndex, details.ThirdCombo().SelectedIndex, PlantAnalysis.SelectedPlantIndex, details.FirstCheck().Checked, details.SecondCheck().Checked, details.ThirdCheck().Checked, details.CheckBox01().Checked, ApplicationHost.GetForms().ChartForm().GetChart(), False)

            End If

            If details.ThirdRadio().Checked = True Then

                ChartRenderer.BuildHeatingStackChart(ApplicationHost.GetForms().Hauptform().ChkSimpleView().Checked = False, True, CByte(details.FirstCombo().SelectedIndex + 1), details.SecondCombo().SelectedIndex, details.ThirdCombo().SelectedIndex, PlantAnalysis.SelectedPlantIndex, details.FirstCheck().Checked, details.SecondCheck().Checked, details.ThirdCheck().Checked, details.CheckBox01().Checked, ApplicationHost.GetForms().ChartForm().GetChart(), True)

            End If

            details = Nothing

            Dim chart As DataVisualization.Charting.Chart = ApplicationHost.GetForms().ChartForm().GetChart()

            ' Enlarges the chart and all its fonts so the saved image is high-resolution and its
            ' text stays readable at that size; every font uses the same face from the string
            ' table.
            chart.Width = 3200
            chart.Height = 1400
            chart.AntiAliasing = DataVisualization.Charting.AntiAliasingStyles.Graphics
            chart.Titles(0).Font = New Drawing.Font(StringTable2.GetString(643600894), 48, FontStyle.Regular)

            chart.Series(0).Font = New Drawing.Font(StringTable2.GetString(643600894), 32, FontStyle.Bold)
            chart.ChartAreas(0).AxisX.TitleFont = New Drawing.Font(StringTable2.GetString(643600894), 40, FontStyle.Regular)
            chart.ChartAreas(0).AxisY.TitleFont = New Drawing.Font(StringTable2.GetString(643600894), 40, FontStyle.Regular)
            chart.ChartAreas(0).AxisX.LabelStyle.Font = New Drawing.Font(StringTable2.GetString(643600894), 32, FontStyle.Regular)
            chart.ChartAreas(0).AxisY.LabelStyle.Font = New Drawing.Font(StringTable2.GetString(643600894), 32, FontStyle.Regular)
            chart.ChartAreas(0).AxisY.LabelStyle.Format = StringTable2.GetString(643530951)


            chart.Legends(0).Font = New Drawing.Font(StringTable2.GetString(643600894), 16, FontStyle.Regular)

            ' The file is written under the name with the suffix ensured above, not the raw dialog
            ' name.
            chart.SaveImage(fileName, System.Drawing.Imaging.ImageFormat.Png)
            chart = Nothing

            ' The file is opened only when an associated program exists. Otherwise the image stays
            ' saved and the user is told it cannot be shown.
            If Utilities2.GetAssociatedExecutable(fileName) = String.Empty Then
                MsgBox(StringResources.NoAssociatedProgram(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform().Text)
            Else
                Process.Start(fileName)
            End If

        Catch
            ' Any exception from the dialog, the chart build or the save lands here with one
            ' generic message.
            MsgBox(StringResources.SaveImageFailed(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform().Text)
        End Try

    End Sub

End Module
