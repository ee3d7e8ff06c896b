''' <summary>
''' Holds fourteen shared string arrays of column labels and unit texts, and switches the report
''' texts between table versions. InitializeLabels fills slots 1 to 5 of each array. The nine label
''' arrays join the TextTable016 entry for that slot with a fixed suffix, and the five unit arrays
''' get one text per slot. SetSelection changes StringTable.TableVersion only when the version
''' differs, then calls ApplySelection. ApplySelection redraws the selected plant's details and
''' copies that version's header, footer, title and export texts into InstallationReportWriter.
''' </summary>
Module ColumnLabels
    ''' <summary>
    ''' Each array is declared with upper bound 5, so it has slots 0 to 5. Only 1 to 5 are filled,
    ''' and slot 0 stays Nothing.
    ''' </summary>
    Public PrimaryLabels(5), SecondaryLabels(5), TertiaryLabels(5), _
    QuaternaryLabels(5), QuinaryLabels(5), SenaryLabels(5), _
    SeptenaryLabels(5), OctonaryLabels(5), NonaryLabels(5), _
    FirstUnits(5), SecondUnits(5), ThirdUnits(5), _
    FourthUnits(5), FifthUnits(5) As String

    Public Sub ApplySelection()
        BoilerPlantReport.ShowPlantDetails(PlantAnalysis.SelectedPlantIndex, False)
        InstallationReportWriter._headerText = StringTable.TextTable123(StringTable.TableVersion)
        InstallationReportWriter.FooterText = StringTable.TextTable124(StringTable.TableVersion)
        ' The left footer and the document title reuse the footer and header just set, so these
        ' two assignments must stay after them.
        InstallationReportWriter.FooterLeftText = InstallationReportWriter.FooterText
        InstallationReportWriter.DocumentTitle = InstallationReportWriter._headerText
        InstallationReportWriter.HeaderLine1Text = StringTable.TextTable125(StringTable.TableVersion)
        InstallationReportWriter.HeaderLine2Text = StringTable.TextTable126(StringTable.TableVersion)
        InstallationReportWriter.ExportPrimaryLabel = StringTable.TextTable125(StringTable.TableVersion)
        InstallationReportWriter.ExportSecondaryLabel = StringTable.TextTable126(StringTable.TableVersion)
    End Sub

    Public Sub SetSelection(ByVal version As Integer)
        ' When the version is equal, the sub returns at once, so passing the current version does
        ' not redraw the plant details.
        If Not (version = StringTable.TableVersion) Then
            StringTable.TableVersion = version
            ApplySelection()
        End If
    End Sub

    Public Sub InitializeLabels()
        Dim i As Integer
        ' For example, slot 3 of TertiaryLabels is TextTable016(3) followed by that array's fixed
        ' suffix.
        For i = 1 To 5
            PrimaryLabels(i) = StringTable.TextTable016(i) & StringTable2.GetText(643021989)
            SecondaryLabels(i) = StringTable.TextTable016(i) & StringTable2.GetText(643021974)
            TertiaryLabels(i) = StringTable.TextTable016(i) & StringTable2.GetText(643022712)
            QuaternaryLabels(i) = StringTable.TextTable016(i) & StringTable2.GetText(643022691)
            QuinaryLabels(i) = StringTable.TextTable016(i) & StringTable2.GetText(643022666)
            SenaryLabels(i) = StringTable.TextTable016(i) & StringTable2.GetText(643022642)
            SeptenaryLabels(i) = StringTable.TextTable016(i) & StringTable2.GetText(643021989)
            OctonaryLabels(i) = StringTable.TextTable016(i) & StringTable2.GetText(643022621)
            NonaryLabels(i) = StringTable.TextTable016(i) & StringTable2.GetText(643022607)
        Next
        ' Unit texts are set slot by slot and do not use TextTable016.
        FirstUnits(1) = StringTable2.GetText(643022841)
        FirstUnits(2) = StringTable2.GetText(643022828)
        FirstUnits(3) = StringTable2.GetText(643022819)
        FirstUnits(4) = StringTable2.GetText(643022806)
        FirstUnits(5) = StringTable2.GetText(643022789)

        SecondUnits(1) = StringTable2.GetText(643022768)
        SecondUnits(2) = StringTable2.GetText(643022757)
        SecondUnits(3) = StringTable2.GetText(643022745)
        SecondUnits(4) = StringTable2.GetText(643022733)
        SecondUnits(5) = StringTable2.GetText(643022721)

        ThirdUnits(1) = StringTable2.GetText(643022444)
        ThirdUnits(2) = StringTable2.GetText(643022430)
        ThirdUnits(3) = StringTable2.GetText(643022410)
        ThirdUnits(4) = StringTable2.GetText(643022365)
        ThirdUnits(5) = StringTable2.GetText(643022347)
        FourthUnits(1) = StringTable2.GetText(643022580)
        FourthUnits(2) = StringTable2.GetText(643022568)
        FourthUnits(3) = StringTable2.GetText(643022556)
        FourthUnits(4) = StringTable2.GetText(643022568)
        FourthUnits(5) = StringTable2.GetText(643022543)
        FifthUnits(1) = StringTable2.GetText(643022522)
        FifthUnits(2) = StringTable2.GetText(643436258)
        FifthUnits(3) = StringTable2.GetText(643035639)
        FifthUnits(4) = StringTable2.GetText(643022507)
        FifthUnits(5) = StringTable2.GetText(643022486)
    End Sub
End Module
