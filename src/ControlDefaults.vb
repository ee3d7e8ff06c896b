''' <summary>
''' Builds label and tooltip data for five pump checkboxes on Hauptform, then applies it to those
''' controls along with their checked states. InitializeControls fills the shared ControlInfos array
''' at slots 1 to 5, leaving slot 0 unused. It then reads the array back, using
''' FormTextLoader.StepCounter to pick which label and tooltip to show, so StepCounter must be
''' between 1 and 5 before the call. Checked states come from the first parameter record in
''' FormDataStore.
''' </summary>
Module ControlDefaults
    ''' <summary>
    ''' Sized to ControlCount + 1, so entries are addressed 1 to ControlCount.
    ''' </summary>
    Public ControlInfos() As ControlInfo
    Public ControlCount As Integer

    Structure ControlInfo
        Dim Index As Integer
        Dim Labels() As String
        Dim Tooltip As String
    End Structure

    Public Sub InitializeControls()
        Dim i As Integer

        ' ControlCount is set again on every call, so calling InitializeControls again rebuilds
        ' the whole array.
        ControlCount = 5
        ReDim ControlInfos(ControlCount)

        ControlInfos(1).Index = 1
        ' Labels also spans 0 to 5. Slots 1 to 5 all receive the same text, so the label shown for
        ' each entry is the same whatever StepCounter is.
        ReDim ControlInfos(1).Labels(5)
        For i = 1 To 5
            ControlInfos(1).Labels(i) = StringTable2.GetText(643492184)
        Next
        ' Only the tooltip for the current StepCounter is stored, so a later change of StepCounter
        ' needs another call to refresh it.
        ControlInfos(1).Tooltip = StringResources.ToolTipTexts1(FormTextLoader.StepCounter)

        ControlInfos(2).Index = 2
        ReDim ControlInfos(2).Labels(5)
        For i = 1 To 5
            ControlInfos(2).Labels(i) = StringTable2.GetText(643492171)
        Next
        ControlInfos(2).Tooltip = StringResources.ToolTipTexts2(FormTextLoader.StepCounter)

        ControlInfos(3).Index = 3
        ReDim ControlInfos(3).Labels(5)
        For i = 1 To 5
            ControlInfos(3).Labels(i) = StringTable2.GetText(643492145)
        Next
        ControlInfos(3).Tooltip = StringResources.ToolTipTexts3(FormTextLoader.StepCounter)

        ControlInfos(4).Index = 4
        ReDim ControlInfos(4).Labels(5)
        For i = 1 To 5
            ControlInfos(4).Labels(i) = StringTable2.GetText(643492121)
        Next
        ControlInfos(4).Tooltip = StringResources.ToolTipTexts4(FormTextLoader.StepCounter)

        ControlInfos(5).Index = 5
        ReDim ControlInfos(5).Labels(5)
        For i = 1 To 5
            ControlInfos(5).Labels(i) = StringTable2.GetText(643492349)
        Next
        ControlInfos(5).Tooltip = StringResources.ToolTipTexts5(FormTextLoader.StepCounter)

        ' Entries map to checkboxes in this order: entry 1 to CheckBox5, 2 to checkBox4, 3 to
        ' CheckBox3, 4 to CheckBox2 and 5 to checkBox12.
        ApplicationHost.GetForms().Hauptform.CheckBox5().Text = ControlInfos(1).Labels(FormTextLoader.StepCounter)
        ApplicationHost.GetForms().Hauptform.checkBox4().Text = ControlInfos(2).Labels(FormTextLoader.StepCounter)
        ApplicationHost.GetForms().Hauptform.CheckBox3().Text = ControlInfos(3).Labels(FormTextLoader.StepCounter)
        ApplicationHost.GetForms().Hauptform.CheckBox2().Text = ControlInfos(4).Labels(FormTextLoader.StepCounter)
        ApplicationHost.GetForms().Hauptform.checkBox12().Text = ControlInfos(5).Labels(FormTextLoader.StepCounter)

        ApplicationHost.GetForms().Hauptform.ToolTip1().SetToolTip(ApplicationHost.GetForms().Hauptform.CheckBox5(), ControlInfos(1).Tooltip)
        ApplicationHost.GetForms().Hauptform.ToolTip1().SetToolTip(ApplicationHost.GetForms().Hauptform.checkBox4(), ControlInfos(2).Tooltip)
        ApplicationHost.GetForms().Hauptform.ToolTip1().SetToolTip(ApplicationHost.GetForms().Hauptform.CheckBox3(), ControlInfos(3).Tooltip)
        ApplicationHost.GetForms().Hauptform.ToolTip1().SetToolTip(ApplicationHost.GetForms().Hauptform.CheckBox2(), ControlInfos(4).Tooltip)
        ApplicationHost.GetForms().Hauptform.ToolTip1().SetToolTip(ApplicationHost.GetForms().Hauptform.checkBox12(), ControlInfos(5).Tooltip)

        ' The same order links each checkbox to pump flags A through E.
        ApplicationHost.GetForms().Hauptform.CheckBox5().Checked = FormDataStore.Parameters(0).EnablePumpA
        ApplicationHost.GetForms().Hauptform.checkBox4().Checked = FormDataStore.Parameters(0).EnablePumpB
        ApplicationHost.GetForms().Hauptform.CheckBox3().Checked = FormDataStore.Parameters(0).EnablePumpC
        ApplicationHost.GetForms().Hauptform.CheckBox2().Checked = FormDataStore.Parameters(0).EnablePumpD
        ApplicationHost.GetForms().Hauptform.checkBox12().Checked = FormDataStore.Parameters(0).EnablePumpE
    End Sub
End Module
