Imports System.Globalization
Imports System.IO
Imports System.Threading

' Import of a measured profile from the main window's import button (MLastgangimport.ImportFile): the
' file is chosen in the file dialog (answered here by typing its name), read, and its quarter-hour
' values become a new entry of the profile arrays, which the window sums and draws. The program is
' German, so the dates are read under de-DE.
Public Class ProfileImportTests

    Private Shared Sub Import(path As String)
        Using answerer As New ModalAnswerer With {.FileName = path}
            Click(ApplicationHost.GetForms().Hauptform.ImportButton)
            Assert.Equal(0, answerer.Count)
        End Using
    End Sub

    <Fact>
    Public Sub MeasuredFileIsImportedAndASecondOneIsSubtracted()
        Dim culture = Thread.CurrentThread.CurrentCulture
        Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
        Try
            ' A folder of its own: the file dialog opens there and has no other files to show.
            Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
            Dim file = Path.Combine(folder, "jobprof-lastgang.txt")
            MLastgangimport._lastDirectory = folder
            System.IO.File.WriteAllLines(file, {"Datum;Zeit;kW", "01.01.2023;00:00;1,5", "01.01.2023;00:15;2,5", "01.01.2023;00:30; 3", "15.07.2023;13:45;4,25", "31.12.2023;23:45;7"})
            MLastgangimport.ResetData()
            MWaerme.SelectedProfileId = 1
            ' The sector and building-type catalogues that the start reads with hidden SQL; the
            ' window's summary names their entry 0 for a measured profile.
            ReDim DatabaseLoader.Profiles(0)
            DatabaseLoader.Profiles(0)._labels = {"", "", "", "", "", ""}
            ReDim DemandCalculator.BuildingTypes(0)
            DemandCalculator.BuildingTypes(0).Codes = {"", "", "", "", "", ""}
            Import(file)
            Assert.Equal(1, MLastgangimport._loadIndex)
            With MLastgangimport._loadProfiles(1)
                Assert.Equal("jobprof-lastgang.txt", .bezeichnung)
                Assert.False(.negativ)
                ' Each value lands in its hour and quarter; the header line is skipped.
                Assert.Equal({1.5, 2.5, 3.0, 0.0}, Enumerable.Range(0, 4).Select(Function(q) .wertheizungsumme(1, 1, 0, q)))
                Assert.Equal(4.25, .wertheizungsumme(7, 15, 13, 3))
                Assert.Equal(7.0, .wertheizungsumme(12, 31, 23, 3))
                Assert.Equal(18.25, .wertheizungsumme.Cast(Of Double)().Sum())
                Assert.True(.vorhanden(7, 15, 13, 3))
                Assert.False(.vorhanden(1, 1, 0, 3))
            End With
            Assert.Equal("jobprof-lastgang.txt", ApplicationHost.GetForms().Hauptform.ImportFileTextBox.Text)
            Assert.Equal(Path.GetDirectoryName(file), ApplicationHost.GetForms().Hauptform.ImportPathTextBox.Text)
            ' The window sums the quarter hours by hour of the year: 15 July 13:00 is hour 195 * 24 + 14.
            Assert.Equal({7.0, 0.0}, {MWaerme.HeatingSumValues(1), MWaerme.HeatingSumValues(2)})
            Assert.Equal(4.25, MWaerme.HeatingSumValues(195 * 24 + 14))
            Assert.Equal(7.0, MWaerme.HeatingSumValues(8760))

            ' A second file asks FLastgang_Abfrage_Addieren how to combine it with the first; option 2
            ' (subtract) marks the new profile negativ, and the window subtracts it from the sums.
            Dim dialog = ApplicationHost.GetForms().FLastgang_Abfrage_Addieren
            ModalAnswerer.WhileShown(dialog, Sub() Import(file), Sub()
                                                                     dialog.RadioButton2.Checked = True
                                                                     Click(dialog.Button1)
                                                                 End Sub)
            Assert.Equal(2, MLastgangimport._loadIndex)
            Assert.True(MLastgangimport._loadProfiles(2).negativ)
            Assert.Equal(4.25, MLastgangimport._loadProfiles(2).wertheizungsumme(7, 15, 13, 3))
            Assert.Equal(0.0, MWaerme.HeatingSumValues(195 * 24 + 14))
        Finally
            Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    ' The summation of the profiles adds each one hour by hour, or subtracts it when the add/subtract
    ' dialog marked it negativ (its option 2, _counter = 2).
    <Fact>
    Public Sub SummationSubtractsProfilesMarkedNegative()
        ReDim MLastgangimport._loadProfiles(2)
        For i = 1 To 2
            With MLastgangimport._loadProfiles(i)
                .wertheizungsumme = New Double(12, 31, 24, 3) {}
                .wertheizunght = New Double(12, 31, 24, 3) {}
                .wertheizungmt = New Double(12, 31, 24, 3) {}
                .wertheizungnt = New Double(12, 31, 24, 3) {}
                .wertww = New Double(12, 31, 24, 3) {}
                .wertkaelte = New Double(12, 31, 24, 3) {}
            End With
        Next
        ' 15 July 13:00 is hour 195 * 24 + 14 of the year; 31 December 23:00 is hour 8760.
        MLastgangimport._loadProfiles(1).wertheizungsumme(7, 15, 13, 0) = 3
        MLastgangimport._loadProfiles(1).wertheizungsumme(7, 15, 13, 3) = 4
        MLastgangimport._loadProfiles(2).wertheizungsumme(7, 15, 13, 2) = 1.5
        MLastgangimport._loadProfiles(1).wertww(12, 31, 23, 1) = 2
        MLastgangimport._loadProfiles(2).wertww(12, 31, 23, 1) = 0.5
        MLastgangimport._loadIndex = 2
        MLastgangimport._loadProfiles(2).negativ = True
        MWaerme.AccumulateHourlyLoads()
        Assert.Equal(5.5, MWaerme.HeatingSumValues(195 * 24 + 14))
        Assert.Equal(1.5, MWaerme.HotWaterValues(8760))
        Assert.Equal(7.0, MWaerme.HeatingSumValues.Sum() + MWaerme.HotWaterValues.Sum())
        MLastgangimport._loadProfiles(2).negativ = False
        MWaerme.AccumulateHourlyLoads()
        Assert.Equal(8.5, MWaerme.HeatingSumValues(195 * 24 + 14))
        Assert.Equal(2.5, MWaerme.HotWaterValues(8760))
        Assert.Equal(0.0, MWaerme.CoolingValues.Sum())
    End Sub

End Class
