' Event handlers for the main form: they keep menu check groups exclusive, mirror check states
' into settings and control enabling, filter and refill numeric text boxes, and pass list and grid
' selections to other modules. Most handlers delegate at once, passing a 1-based list position or
' the id in a grid row's first cell. Menu Click handlers only flip Checked flags; the matching
' CheckedChanged handlers then swap the picture and write DatabaseSettings.Settings, so selection
' and persistence are split across two events. FormTextLoader.StepCounter indexes every
' StringResources table read here and is the last argument of several SaveSetting calls.
Partial Public Class Hauptform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Makes polnischToolStripMenuItem the one checked item of its six-item group. A click on the
    ''' item that is already checked changes nothing, so the group never ends up with no item
    ''' checked.
    ''' </summary>
    Private Sub SelectModeOne(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles polnischToolStripMenuItem.Click
        If Not polnischToolStripMenuItem().Checked Then
            ' Each assignment that changes Checked raises that item's CheckedChanged. The handlers
            ' for frenchToolStripMenuItem and tschechischToolStripMenuItem act only when their
            ' item becomes checked, so clearing them here writes nothing to DatabaseSettings.
            MenuItem03().Checked = False
            DeutschToolStripMenuItem().Checked = False
            EnglischToolStripMenuItem().Checked = False
            polnischToolStripMenuItem().Checked = True
            frenchToolStripMenuItem().Checked = False
            tschechischToolStripMenuItem().Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Runs on every change of MenuItem01.Checked, whether a click or code caused it, but acts only
    ''' when the item turns on. Turning it off leaves the picture and IsAlternate to
    ''' DisableImageModeA, which runs when MenuItem02 turns on.
    ''' </summary>
    Private Sub EnableImageModeA(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem01.CheckedChanged
        If MenuItem01().Checked Then
            PictureBox1().Image = AppResources.GetBitmap02()
            ' IsAlternate is set to True only here and to False only in DisableImageModeA, so it
            ' follows whichever of MenuItem01 and MenuItem02 was checked last.
            DatabaseSettings.Settings.IsAlternate = True
        End If
    End Sub

    ''' <summary>
    ''' MenuItem01 and MenuItem02 form a two-item exclusive pair. The partner is cleared first, and
    ''' its CheckedChanged handler ignores the change to off. Setting MenuItem01 then triggers
    ''' EnableImageModeA, which does the actual writing.
    ''' </summary>
    Private Sub SelectModeTwo(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem01.Click
        If Not MenuItem01().Checked Then
            MenuItem02().Checked = False
            MenuItem01().Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Mirror of EnableImageModeA for MenuItem02: the picture changes and IsAlternate becomes
    ''' False, but only when the item turns on.
    ''' </summary>
    Private Sub DisableImageModeA(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem02.CheckedChanged
        If MenuItem02().Checked Then
            PictureBox1().Image = AppResources.GetBitmap33()
            DatabaseSettings.Settings.IsAlternate = False
        End If
    End Sub

    ''' <summary>
    ''' Clicking the already checked MenuItem02 does nothing, so the pair cannot be cleared by a
    ''' click.
    ''' </summary>
    Private Sub SelectModeThree(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem02.Click
        If Not MenuItem02().Checked Then
            MenuItem01().Checked = False
            MenuItem02().Checked = True
        End If
    End Sub

    ''' <summary>
    ''' All three radio-button handlers recompute both targets from the current states, not from the
    ''' sender. When one button of the group turns on, another turns off, and both raise
    ''' CheckedChanged. Whichever event arrives last therefore leaves the same result.
    ''' </summary>
    Private Sub SyncGroupEnabledA(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        TextBox12().Enabled = RadioButton3().Checked
        ' linkLabel1 follows RadioButton2, while TextBox12 follows RadioButton3. For example,
        ' checking RadioButton14 clears the other two and disables both controls.
        linkLabel1().Enabled = RadioButton2().Checked
    End Sub

    Private Sub SyncGroupEnabledB(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        TextBox12().Enabled = RadioButton3().Checked
        linkLabel1().Enabled = RadioButton2().Checked
    End Sub

    ''' <summary>
    ''' RadioButton14 feeds neither target directly. Its handler is needed because checking it
    ''' clears RadioButton2 or RadioButton3, and the targets must be refreshed then.
    ''' </summary>
    Private Sub SyncGroupEnabledC(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton14.CheckedChanged
        TextBox12().Enabled = RadioButton3().Checked
        linkLabel1().Enabled = RadioButton2().Checked
    End Sub

    ''' <summary>
    ''' Empty handler; clicking linkLabel1 has no effect here.
    ''' </summary>
    Private Sub HandleLinkLabelNoOp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLabel1.LinkClicked
    End Sub

    ''' <summary>
    ''' Does the same as ShowPriceConfigDialog, which is reached from button51.
    ''' </summary>
    Private Sub RunToolAction(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLabel2.LinkClicked
        PriceConfigurator.ShowConfigDialog()
    End Sub

    ''' <summary>
    ''' Assembles one information box from thirteen consecutive StringResources tables, each indexed
    ''' by FormTextLoader.StepCounter. Fixed StringTable2 entries are placed between some pieces,
    ''' and no text comes from user input.
    ''' </summary>
    Private Sub ShowSummaryMessage(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button40.Click
        Dim message As String
        ' The StringTable2 entries are joined in exactly as returned; two adjacent pieces with no
        ' entry between them are concatenated directly.
        message = StringResources.StringTable087(FormTextLoader.StepCounter) & _
                  StringResources.StringTable088(FormTextLoader.StepCounter) & _
                  StringResources.StringTable089(FormTextLoader.StepCounter) & StringTable2.GetString(643533007) & _
                  StringResources.StringTable090(FormTextLoader.StepCounter) & StringTable2.GetString(643533007) & _
                  StringResources.StringTable091(FormTextLoader.StepCounter) & StringTable2.GetString(643553676) & _
                  StringResources.StringTable092(FormTextLoader.StepCounter) & StringTable2.GetString(643553676) & _
                  StringResources.StringTable093(FormTextLoader.StepCounter) & StringTable2.GetString(643553676) & _
                  StringResources.StringTable094(FormTextLoader.StepCounter) & StringTable2.GetString(643553676) & _
                  StringResources.StringTable095(FormTextLoader.StepCounter) & StringTable2.GetString(643501561) & _
                  StringResources.StringTable096(FormTextLoader.StepCounter) & StringTable2.GetString(643533007) & _
                  StringResources.StringTable097(FormTextLoader.StepCounter) & StringTable2.GetString(643533007) & _
                  StringResources.StringTable098(FormTextLoader.StepCounter) & StringTable2.GetString(643533007) & _
                  StringResources.StringTable099(FormTextLoader.StepCounter)
        ' The title comes from a further table (StringTable100), indexed the same way as the body.
        MsgBox(message, MsgBoxStyle.Information, StringResources.StringTable100(FormTextLoader.StepCounter))
    End Sub

    Private Sub NoOpHandlerA(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBox8.CheckedChanged
    End Sub

    ''' <summary>
    ''' Keeps linkLabel3 enabled exactly while checkBox22 is checked, including changes made by
    ''' code.
    ''' </summary>
    Private Sub SyncBoxEnabledFromCheck(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBox22.CheckedChanged
        linkLabel3().Enabled = checkBox22().Checked
    End Sub

    Private Sub NoOpHandlerB(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pictureBox23.Click
    End Sub

    Private Sub NoOpHandlerC(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBox13.SelectedIndexChanged
    End Sub

    Private Sub NoOpHandlerD(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBox12.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' This link and linkLabel2 lead to different helpers: PriceHelper here, PriceConfigurator
    ''' there.
    ''' </summary>
    Private Sub RunUpdateService(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLabel5.LinkClicked
        PriceHelper.ShowPriceDialog()
    End Sub

    Private Sub ShowProxyDialog(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles proxyEinstellungenToolStripMenuItem.Click
        ' The False argument is passed unchanged to ProxySettings; what it selects is decided
        ' there.
        ProxySettings.ShowProxyDialog(False)
    End Sub

    ''' <summary>
    ''' Only forwards to DatabaseExport. Any file choice and error handling happen inside
    ''' CreateNewDatabaseFile.
    ''' </summary>
    Private Sub ExportAllDatabases(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles alleExportierenToolStripMenuItem.Click
        DatabaseExport.CreateNewDatabaseFile()
    End Sub

    Private Sub RestoreDatabaseDump(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles datenbankImportierenToolStripMenuItem.Click
        ' Only forwards to DatabaseExport.RestoreFromDumpFile, which handles the import itself.
        DatabaseExport.RestoreFromDumpFile()
    End Sub

    Private Sub ShowTextInfoMessage(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button49.Click
        ' The message shows a resource text, then a fixed separator, then a value read live from
        ' the SQLite store. The key comes from StringTable2, and False is passed through to
        ' ReadSqliteStringValue. The box title is the form's own Text.
        MsgBox(StringResources.StringTable101(FormTextLoader.StepCounter) & StringTable2.GetString(643533007) & AppDatabase.ReadSqliteStringValue(StringTable2.GetString(643501548), False), MsgBoxStyle.Information, Text)
    End Sub

    ''' <summary>
    ''' Fires on every change to Suchgebaeude's text, including each keystroke and any text set by
    ''' code, and rebuilds the list through ProfileStore each time.
    ''' </summary>
    Private Sub ToggleDisplayOff(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Suchgebaeude.TextChanged
        ProfileStore.RefreshList(False)
    End Sub

    ''' <summary>
    ''' Built like ShowSummaryMessage, but from StringTable102 through StringTable108, with
    ''' StringTable109 as the title.
    ''' </summary>
    Private Sub ShowDetailMessage(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button41.Click
        Dim message As String
        message = StringResources.StringTable102(FormTextLoader.StepCounter) & StringTable2.GetString(643533007) & _
                  StringResources.StringTable103(FormTextLoader.StepCounter) & StringTable2.GetString(643533007) & _
                  StringResources.StringTable104(FormTextLoader.StepCounter) & StringTable2.GetString(643553676) & _
                  StringResources.StringTable105(FormTextLoader.StepCounter) & StringTable2.GetString(643553676) & _
                  StringResources.StringTable106(FormTextLoader.StepCounter) & StringTable2.GetString(643553676) & _
                  StringResources.StringTable107(FormTextLoader.StepCounter) & StringTable2.GetString(643533007) & _
                  StringResources.StringTable108(FormTextLoader.StepCounter)
        MsgBox(message, MsgBoxStyle.Information, StringResources.StringTable109(FormTextLoader.StepCounter))
    End Sub

    Private Sub EnableImageModeFour(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frenchToolStripMenuItem.CheckedChanged
        ' ImageStyle 4 belongs to frenchToolStripMenuItem and 5 to tschechischToolStripMenuItem. Each handler writes its
        ' number only while its own item is checked.
        If frenchToolStripMenuItem().Checked Then
            PictureBox2().Image = AppResources.GetBitmap43()
            ' The value 4 matches the literal 4 that NavigateC stores for
            ' frenchToolStripMenuItem1. Likewise, 5 matches the literal 5 stored by NavigateO for
            ' tschechischToolStripMenuItem1.
            DatabaseSettings.Settings.SelectedOption = 4
        End If
    End Sub

    ''' <summary>
    ''' Same exclusive-group pattern as SelectModeOne, with frenchToolStripMenuItem as the item left
    ''' checked. Setting it to True raises EnableImageModeFour.
    ''' </summary>
    Private Sub SelectModeFour(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frenchToolStripMenuItem.Click
        If Not frenchToolStripMenuItem().Checked Then
            MenuItem03().Checked = False
            DeutschToolStripMenuItem().Checked = False
            EnglischToolStripMenuItem().Checked = False
            polnischToolStripMenuItem().Checked = False
            ' Checking this item before clearing tschechischToolStripMenuItem means SelectedOption
            ' is written as 4. Clearing the other item afterwards writes nothing, because its
            ' handler ignores the change to off.
            frenchToolStripMenuItem().Checked = True
            tschechischToolStripMenuItem().Checked = False
        End If
    End Sub

    Private Sub ShowPriceConfigDialog(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button51.Click
        PriceConfigurator.ShowConfigDialog()
    End Sub

    Private Sub ShowTariffZoneDialog(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button54.Click
        ' Only opens TariffZoneLoader's dialog; that module handles what the dialog reads and
        ' saves.
        TariffZoneLoader.ShowTariffZoneDialog()
    End Sub

    ''' <summary>
    ''' KeyPress runs before the character is inserted, so the validator gets the text as it was
    ''' before this key. Asc gives the character's code in the current ANSI code page.
    ''' </summary>
    Private Sub FilterKeyByValidatorA(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox4.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox4().Text) Then
            ' A rejected key is replaced by character 0, so the typed character is not inserted
            ' into the text.
            e.KeyChar = ChrW(0)
        End If
    End Sub

    ''' <summary>
    ''' After focus leaves, an empty box is refilled with a fixed StringTable2 entry, so the box is
    ''' not left empty for later reads. Text made only of spaces is not "" and is kept as it is.
    ''' </summary>
    Private Sub DefaultTextIfEmptyA(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.Leave
        If TextBox4().Text = "" Then
            TextBox4().Text = StringTable2.GetString(643547201)
        End If
    End Sub

    Private Sub FilterKeyByValidatorB(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox3.KeyPress
        ' Same comma-input rule as TextBox4: the validator sees the text without the new key.
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox3().Text) Then
            e.KeyChar = ChrW(0)
        End If
    End Sub

    Private Sub DefaultTextIfEmptyB(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.Leave
        ' Same refill rule as DefaultTextIfEmptyA, with the same StringTable2 entry.
        If TextBox3().Text = "" Then
            TextBox3().Text = StringTable2.GetString(643547201)
        End If
    End Sub

    Private Sub ShowInfoMessage3(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button50.Click
        ' Body and title come from adjacent tables (110 and 111), read for the same StepCounter.
        Dim message As String = StringResources.StringTable110(FormTextLoader.StepCounter)
        MsgBox(message, MsgBoxStyle.Information, StringResources.StringTable111(FormTextLoader.StepCounter))
    End Sub

    Private Sub NavigateA(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deutschToolStripMenuItem1.Click
        ' The five handlers that use first key 643501535 (A, B, C, N, O) pass fixed numbers 1, 2,
        ' 4, 3 and 5 as the last argument. The other SaveSetting calls here pass
        ' FormTextLoader.StepCounter instead.
        ConfigManager.SaveSetting(StringTable2.GetString(643501535), StringTable2.GetString(643501516), True, 1)
    End Sub

    Private Sub NavigateB(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles englischToolStripMenuItem1.Click
        ConfigManager.SaveSetting(StringTable2.GetString(643501535), StringTable2.GetString(643501511), True, 2)
    End Sub

    Private Sub NavigateC(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frenchToolStripMenuItem1.Click
        ConfigManager.SaveSetting(StringTable2.GetString(643501535), StringTable2.GetString(643501502), True, 4)
    End Sub

    Private Sub NavigateD(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deutschlandToolStripMenuItem.Click
        ' Handlers D, E, F, G, H and P share first key 643501489 and differ only in the second
        ' StringTable2 entry they store.
        ConfigManager.SaveSetting(StringTable2.GetString(643501489), StringTable2.GetString(643501516), True, FormTextLoader.StepCounter)
    End Sub

    Private Sub NavigateE(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frankreichToolStripMenuItem.Click
        ConfigManager.SaveSetting(StringTable2.GetString(643501489), StringTable2.GetString(643501502), True, FormTextLoader.StepCounter)
    End Sub

    Private Sub DefaultTextIfEmptyC(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox21.Leave
        If TextBox21().Text = "" Then
            TextBox21().Text = StringTable2.GetString(643547201)
        End If
    End Sub

    Private Sub OpenToolWindow(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLabel6.LinkClicked
        ' Show opens the window without blocking, so this handler returns at once and the form
        ' stays usable.
        ApplicationHost.GetForms().ToolWindow().Show()
    End Sub

    Private Sub EditDefaultTexts(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button55.Click
        ' Opens DefaultTexts' edit dialog; nothing on this form is updated afterwards.
        DefaultTexts.ShowEditDialog()
    End Sub

    Private Sub NavigateF(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles belgienToolStripMenuItem.Click
        ' Same setting as NavigateD, written with a different second entry.
        ConfigManager.SaveSetting(StringTable2.GetString(643501489), StringTable2.GetString(643501477), True, FormTextLoader.StepCounter)
    End Sub

    ''' <summary>
    ''' Empty handler; the item's click does nothing here.
    ''' </summary>
    Private Sub NoOpHandlerE(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles localizationToolStripMenuItem.Click
    End Sub

    Private Sub NavigateG(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles austriaToolStripMenuItem.Click
        ' Same setting as NavigateD, written with its own second entry.
        ConfigManager.SaveSetting(StringTable2.GetString(643501489), StringTable2.GetString(643501468), True, FormTextLoader.StepCounter)
    End Sub

    Private Sub FilterKeyByValidatorC(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles SearchTextBox2.KeyPress
        ' SearchTextBox2 is filtered by the same comma-input rule as TextBox3 and TextBox4.
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), SearchTextBox2().Text) Then
            e.KeyChar = ChrW(0)
        End If
    End Sub

    Private Sub DefaultTextIfEmptyD(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchTextBox2.Leave
        ' Refilled with the same StringTable2 entry as the other numeric boxes.
        If SearchTextBox2().Text = "" Then
            SearchTextBox2().Text = StringTable2.GetString(643547201)
        End If
    End Sub

    Private Sub FilterKeyByValidatorD(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ZipTextBox.KeyPress
        ' ZipTextBox is filtered by the same comma-input validator, so it accepts only what
        ' IsValidCommaInput allows.
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), ZipTextBox().Text) Then
            e.KeyChar = ChrW(0)
        End If
    End Sub

    Private Sub DefaultTextIfEmptyE(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZipTextBox.Leave
        ' ZipTextBox gets the same default text as the other filtered boxes when left empty.
        If ZipTextBox().Text = "" Then
            ZipTextBox().Text = StringTable2.GetString(643547201)
        End If
    End Sub

    Private Sub LoadExtraOptions(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button56.Click
        ' Forwards to ExtraOptions.LoadOptions with no arguments.
        ExtraOptions.LoadOptions()
    End Sub

    Private Sub NoOpHandlerF(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLabel3.LinkClicked
    End Sub

    Private Sub NoOpHandlerG(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hinweiseBeimStartToolStripMenuItem.Click
    End Sub

    Private Sub NoOpHandlerH(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLabel4.LinkClicked
    End Sub

    Private Sub SetShowMessagesFromMenu(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles aktiviertToolStripMenuItem.CheckedChanged
        ' Mirrors the checked state into ConfigManager.Config on every change, including changes
        ' made by code.
        ConfigManager.Config.ShowMessages = aktiviertToolStripMenuItem().Checked
    End Sub

    Private Sub LoadConfigWithFlags(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles jetztAnzeigenToolStripMenuItem.Click
        ' Both True arguments are passed through to HintStore.ShowHint.
        HintStore.ShowHint(True, True)
    End Sub

    Private Sub LoadConfigAndShowMessage(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles resetToolStripMenuItem.Click
        ' The statistics are reset before the confirmation box opens, so the box appears only
        ' after ResetHintStatistics has returned.
        HintStore.ResetHintStatistics()
        MsgBox(StringResources.StringTable113(FormTextLoader.StepCounter), MsgBoxStyle.Information, Text)
    End Sub

    Private Sub NavigateH(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tschechienToolStripMenuItem.Click
        ' Handles tschechienToolStripMenuItem.Click, as NavigateP does with identical arguments;
        ' each click runs both.
        ConfigManager.SaveSetting(StringTable2.GetString(643501489), StringTable2.GetString(643501463), True, FormTextLoader.StepCounter)
    End Sub

    Private Sub NoOpHandlerI(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles currencyToolStripMenuItem.Click
    End Sub

    Private Sub ToggleFlagOff(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button58.Click
        ' Forwards False to PriceEditor.EditPriceIfChanged.
        PriceEditor.EditPriceIfChanged(False)
    End Sub

    Private Sub NavigateI(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eurToolStripMenuItem.Click
        ConfigManager.SaveSetting(StringTable2.GetString(643501454), StringTable2.GetString(643503701), True, FormTextLoader.StepCounter)
    End Sub

    Private Sub NavigateJ(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles plnToolStripMenuItem.Click
        ConfigManager.SaveSetting(StringTable2.GetString(643501454), StringTable2.GetString(643503664), True, FormTextLoader.StepCounter)
    End Sub

    Private Sub NavigateK(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles czkToolStripMenuItem.Click
        ConfigManager.SaveSetting(StringTable2.GetString(643501454), StringTable2.GetString(643503631), True, FormTextLoader.StepCounter)
    End Sub

    Private Sub NavigateL(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles usdToolStripMenuItem.Click
        ConfigManager.SaveSetting(StringTable2.GetString(643501454), StringTable2.GetString(643503850), True, FormTextLoader.StepCounter)
    End Sub

    Private Sub NavigateM(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gpbToolStripMenuItem.Click
        ConfigManager.SaveSetting(StringTable2.GetString(643501454), StringTable2.GetString(643501183), True, FormTextLoader.StepCounter)
    End Sub

    Private Sub NavigateN(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles polnischToolStripMenuItem1.Click
        ' Handler N stores 3; polnischToolStripMenuItem has no CheckedChanged handler here that
        ' writes a number.
        ConfigManager.SaveSetting(StringTable2.GetString(643501535), StringTable2.GetString(643501169), True, 3)
    End Sub

    Private Sub NavigateO(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tschechischToolStripMenuItem1.Click
        ' Stores the second entry used by NavigateH and NavigateP, but under the 643501535 key and
        ' with the fixed number 5.
        ConfigManager.SaveSetting(StringTable2.GetString(643501535), StringTable2.GetString(643501463), True, 5)
    End Sub

    Private Sub NavigateP(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tschechienToolStripMenuItem.Click
        ConfigManager.SaveSetting(StringTable2.GetString(643501489), StringTable2.GetString(643501463), True, FormTextLoader.StepCounter)
    End Sub

    ''' <summary>
    ''' Same pattern as EnableImageModeFour, with PictureBox2 and SelectedOption set to 5.
    ''' </summary>
    Private Sub EnableImageModeFive(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tschechischToolStripMenuItem.CheckedChanged
        If tschechischToolStripMenuItem().Checked Then
            PictureBox2().Image = AppResources.GetBitmap72()
            DatabaseSettings.Settings.SelectedOption = 5
        End If
    End Sub

    ''' <summary>
    ''' Same exclusive-group pattern, with tschechischToolStripMenuItem checked last so that 5 is
    ''' what SelectedOption holds afterwards.
    ''' </summary>
    Private Sub SelectModeFive(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tschechischToolStripMenuItem.Click
        If Not tschechischToolStripMenuItem().Checked Then
            MenuItem03().Checked = False
            DeutschToolStripMenuItem().Checked = False
            EnglischToolStripMenuItem().Checked = False
            polnischToolStripMenuItem().Checked = False
            frenchToolStripMenuItem().Checked = False
            tschechischToolStripMenuItem().Checked = True
        End If
    End Sub

    Private Sub OpenProcessLink(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles SupportLinkLabel.LinkClicked
        ' The link target comes from StringTable2, not from the label's text. If Process.Start
        ' throws, the next line is skipped and the link is not marked visited.
        Process.Start(StringTable2.GetString(643501160))
        SupportLinkLabel().LinkVisited = True
    End Sub

    Private Sub FilterKeyByValidatorE(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Unlike the comma validator, this one also gets the caret position. CByte accepts only 0
        ' to 255, so a SelectionStart above 255 raises OverflowException before the validator
        ' runs.
        If Not FormValidation.IsValidSignedInput(Asc(e.KeyChar), TextBox1().Text, CByte(TextBox1().SelectionStart)) Then
            e.KeyChar = ChrW(0)
        End If
    End Sub

    Private Sub DefaultTextIfEmptyF(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.Leave
        ' Same empty-text refill as the comma-filtered boxes.
        If TextBox1().Text = "" Then
            TextBox1().Text = StringTable2.GetString(643547201)
        End If
    End Sub

    Private Sub FilterKeyByValidatorF(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
        ' Same signed-input check as TextBox1, with the same 0 to 255 range on the caret position.
        If Not FormValidation.IsValidSignedInput(Asc(e.KeyChar), TextBox2().Text, CByte(TextBox2().SelectionStart)) Then
            e.KeyChar = ChrW(0)
        End If
    End Sub

    Private Sub DefaultTextIfEmptyG(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.Leave
        ' Same refill text as the other numeric boxes.
        If TextBox2().Text = "" Then
            TextBox2().Text = StringTable2.GetString(643547201)
        End If
    End Sub

    Private Sub NoOpHandlerJ(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter
    End Sub

    ''' <summary>
    ''' Needs a selected row; UpdateRowButtonStates enables button52 only when a row other than the
    ''' first is selected. The zero-based index plus 1 gives the 1-based position HeatStorageService
    ''' expects.
    ''' </summary>
    Private Sub SelectNextRow(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button52.Click
        Dim index As Integer = ListView12().SelectedIndices(0) + 1
        HeatStorageService.SwapStorageUnits(index, True)
        ' Refreshing the list view replaces its items, so the selection must be set again
        ' afterwards.
        HeatStorageService.RefreshStorageListView(True)
        ListView12().Select()
        ' For a selection at zero-based 2, index is 3 and Items(1) is selected, which is the row
        ' above the original one.
        ListView12().Items(index - 2).Selected = True
    End Sub

    ''' <summary>
    ''' Button42 is enabled only when the selected row is not the last one. The swap runs with False
    ''' instead of True.
    ''' </summary>
    Private Sub SelectPreviousRow(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button42.Click
        Dim index As Integer = ListView12().SelectedIndices(0) + 1
        HeatStorageService.SwapStorageUnits(index, False)
        HeatStorageService.RefreshStorageListView(True)
        ListView12().Select()
        ' For a selection at zero-based 2, index is 3 and Items(3) is selected, which is the row
        ' below the original one.
        ListView12().Items(index).Selected = True
    End Sub

    Private Sub HandleRowMouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView12.MouseDown
        ' Uses the selection as it stands when MouseDown is raised and needs at least one selected
        ' item; with none, SelectedIndices(0) throws.
        HeatStorageService.ShowStorageEditor(ListView12().SelectedIndices(0) + 1)
    End Sub

    ''' <summary>
    ''' Keeps the four row buttons consistent with the selection: edit and remove need any row,
    ''' button52 needs a row that is not first, and Button42 needs a row that is not last.
    ''' </summary>
    Private Sub UpdateRowButtonStates(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView12.SelectedIndexChanged
        If ListView12().SelectedItems.Count > 0 Then
            Button2().Enabled = True
            Button1().Enabled = True
            If ListView12().SelectedIndices(0) > 0 Then
                button52().Enabled = True
            Else
                button52().Enabled = False
            End If
            ' Zero-based 2 in a list of 3 gives 3 < 3, which is False, so Button42 is disabled on
            ' the last row.
            If ListView12().SelectedIndices(0) + 1 < ListView12().Items.Count Then
                Button42().Enabled = True
            Else
                Button42().Enabled = False
            End If
        Else
            Button2().Enabled = False
            Button1().Enabled = False
            button52().Enabled = False
            Button42().Enabled = False
        End If
    End Sub

    Private Sub RemoveSelectedRow(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Passes the 1-based position, as the other ListView12 handlers do.
        HeatStorageService.RemoveStorageUnit(ListView12().SelectedIndices(0) + 1)
        ListView12().Select()
        ' Only Button2 and Button1 are turned off here, and only when StorageStateIndex of the
        ' first Parameters entry is 0. The move buttons are left to UpdateRowButtonStates.
        If FormDataStore.Parameters(0).StorageStateIndex = 0 Then
            Button2().Enabled = False
            Button1().Enabled = False
        End If
    End Sub

    Private Sub RowActionA(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Same call as the MouseDown handler, reached through a button instead.
        HeatStorageService.ShowStorageEditor(ListView12().SelectedIndices(0) + 1)
    End Sub

    Private Sub RowActionB(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button29.Click
        ' Passes 0, which cannot be a row position because positions start at 1.
        HeatStorageService.ShowStorageEditor(0)
    End Sub

    Private Sub ApplyScheduleIfIndex5(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        ' Recalculates only while the tab at index 5 is the one showing; on other tabs the change
        ' is just kept.
        If TabControl1().SelectedIndex = 5 Then
            PlantAnalysis.RunCalculation(False, True)
        End If
    End Sub

    Private Sub SinkSelectRowA(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button87.Click
        ' Deletes the profile whose id is in the first cell of the selected row; nothing happens
        ' when no row is selected.
        If dataGridView4().SelectedRows.Count > 0 Then
            MSenken.DeleteProfile(CInt(dataGridView4().SelectedRows(0).Cells(0).Value))
        End If
    End Sub

    Private Sub SinkSelectRowB(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button88.Click
        If dataGridView4().SelectedRows.Count > 0 Then
            ' Same id lookup as SinkSelectRowA, but the profile is copied instead of removed.
            MSenken.AddProfileCopy(CInt(dataGridView4().SelectedRows(0).Cells(0).Value))
        End If
    End Sub

    Private Sub SinkCellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dataGridView4.CellDoubleClick
        ' A RowIndex of -1 is the column header row, which has no id to open.
        If e.RowIndex < 0 Then Exit Sub
        If dataGridView4().SelectedRows.Count > 0 Then
            ' The id is taken from the double-clicked row, not from SelectedRows, although a
            ' selection must still exist for anything to happen.
            MSenken.ShowProfileDialog(CInt(dataGridView4().Rows(e.RowIndex).Cells(0).Value))
        End If
    End Sub

    Private Sub SinkSelectRowC(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button89.Click
        If dataGridView4().SelectedRows.Count > 0 Then
            MSenken.ShowProfileDialog(CInt(dataGridView4().SelectedRows(0).Cells(0).Value))
        End If
    End Sub

    Private Sub SinkSelectRowZero(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button90.Click
        ' Opens the profile dialog with 0 instead of an id from the grid.
        MSenken.ShowProfileDialog(0)
    End Sub

    Private Sub RunStartupTasks(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button57.Click
        ' Only forwards to DialogLauncher.OpenDialog.
        DialogLauncher.OpenDialog()
    End Sub

    Private Sub UpdateVisibilityFromChecks(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FirstCheckBox.CheckedChanged
        ' When FirstCheckBox is disabled, changes to it neither alter visibility nor redraw the
        ' chart.
        If FirstCheckBox().Enabled Then
            ' ChkSimpleView is hidden only when none of the three boxes is checked; one checked
            ' box is enough to show it.
            If Not OptionCheckBox().Checked And Not checkBox4().Checked And Not FirstCheckBox().Checked Then
                ChkSimpleView().Visible = False
            Else
                ChkSimpleView().Visible = True
            End If
            ' The first argument is the inverse of ChkSimpleView. Chart1 is reconfigured from all
            ' four check states, not only from the one that changed.
            ChartRenderer.ConfigureLineChart(Not ChkSimpleView().Checked, OptionCheckBox().Checked, checkBox4().Checked, FirstCheckBox().Checked, Chart1())
        End If
    End Sub

    Private Sub ApplyLinkModeSwitch(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles InfoLinkLabel.LinkClicked
        ' Any nonzero _loadIndex maps to 1, so the dialog receives only 0 or 1.
        If MLastgangimport._loadIndex = 0 Then
            MSenken.ShowProfileDialog(0)
        Else
            MSenken.ShowProfileDialog(1)
        End If
    End Sub

    Private Sub NoOpHandlerK(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles groupBox32.Enter
    End Sub

    ''' <summary>
    ''' Same tab-5 rule as ApplyScheduleIfIndex5.
    ''' </summary>
    Private Sub ApplyScheduleIfIndex5B(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkSimpleView.CheckedChanged
        If TabControl1().SelectedIndex = 5 Then
            PlantAnalysis.RunCalculation(False, True)
        End If
    End Sub

    Private Sub ShowLoadProfileA(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button83.Click
        If dataGridView3().SelectedRows.Count > 0 Then
            ' The IsNumeric check skips rows whose first cell is empty or not a number, so CInt
            ' does not fail on them.
            If IsNumeric(dataGridView3().SelectedRows(0).Cells(0).Value) Then
                ' The True argument is passed unchanged to RemovePlant.
                CALDEFEN_Anlagen.RemovePlant(CInt(dataGridView3().SelectedRows(0).Cells(0).Value), True)
            End If
        End If
    End Sub

    Private Sub ShowLoadProfileB(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button84.Click
        If dataGridView3().SelectedRows.Count > 0 Then
            If IsNumeric(dataGridView3().SelectedRows(0).Cells(0).Value) Then
                ' Recalculates the plant with the selected row's id, under the same numeric guard.
                CALDEFEN_Anlagen.RecalculatePlant(CInt(dataGridView3().SelectedRows(0).Cells(0).Value))
            End If
        End If
    End Sub

    Private Sub ShowLoadProfileC(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button85.Click
        If dataGridView3().SelectedRows.Count > 0 Then
            If IsNumeric(dataGridView3().SelectedRows(0).Cells(0).Value) Then
                ' Duplicates the plant with the selected row's id, under the same numeric guard.
                CALDEFEN_Anlagen.DuplicatePlant(CInt(dataGridView3().SelectedRows(0).Cells(0).Value))
            End If
        End If
    End Sub

    ' Opens the editor of the kind chosen in PlantKindComboBox in its new mode, by the kind's group
    ' as RecalculatePlant does for a stored plant. Kinds of other groups open nothing.
    Private Sub AddNewPlant(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewPlantButton.Click
        ' With nothing chosen SelectedIndex is -1, so kind is 0 and no editor opens. Choosing the
        ' third entry (SelectedIndex 2) gives kind 3 and looks up PlantKinds(3).
        Dim kind As Integer = PlantKindComboBox.SelectedIndex + 1
        If kind > 0 Then
            Select Case CALDEFEN_Anlagen.PlantKinds(kind).gruppe
                Case 1 'Kessel
                    ' Every branch passes 0 as the id argument.
                    CALDEFEN_Kessel.ShowBoilerForm(True, True, kind, 0, False)
                Case 2 'Kälte
                    CALDEFEN_Referenz_Kaelte.ShowRefrigerationForm(True, True, kind, 0)
                Case 3 'Fernwärmeanbindung
                    CALDEFEN_Fernwaermeanbindung.ShowConnectionForm(True, True, kind, 0)
            End Select
        End If
    End Sub

    Private Sub NoOpHandlerL(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dataGridView3.CellContentClick
    End Sub

    Private Sub ShowLoadProfileD(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dataGridView3.CellDoubleClick
        ' Unlike SinkCellClick, the id is read from the selected row rather than from e.RowIndex.
        If e.RowIndex < 0 Then Exit Sub
        If dataGridView3().SelectedRows.Count > 0 Then
            If IsNumeric(dataGridView3().SelectedRows(0).Cells(0).Value) Then
                CALDEFEN_Anlagen.RecalculatePlant(CInt(dataGridView3().SelectedRows(0).Cells(0).Value))
            End If
        End If
    End Sub

    Private Sub ToggleRecordOff(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button72.Click
        ' Forwards False to CreateHeatPumpEntry.
        HeatPumpGridLoader.CreateHeatPumpEntry(False)
    End Sub

    Private Sub OpenRecordA(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button67.Click
        ' SelectedRows(0) throws when dataGridView7 has no selected row.
        ' OpenRecordOnCellDoubleClick checks for a selection first.
        HeatPumpGridLoader.AddPlantAsHeatPump(CInt(dataGridView7().SelectedRows(0).Cells(0).Value), False, True)
    End Sub

    Private Sub SetRecordsFlagOff(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button73.Click
        ' Forwards False to CreateHeatPumpTemplate.
        HeatPumpGridLoader.CreateHeatPumpTemplate(False)
    End Sub

    Private Sub OpenRecordOnCellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dataGridView7.CellMouseDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        If dataGridView7().SelectedRows.Count > 0 Then
            ' The second argument is True here, while button67 passes False for the same row.
            HeatPumpGridLoader.AddPlantAsHeatPump(CInt(dataGridView7().SelectedRows(0).Cells(0).Value), True, True)
        End If
    End Sub

    Private Sub NoOpHandlerM(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dataGridView7.CellContentClick
    End Sub

    ''' <summary>
    ''' Opens the pump editor for the double-clicked row of DataGridView5, ignoring header clicks.
    ''' </summary>
    Private Sub RunHeatPumpA(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView5.CellMouseDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        If DataGridView5().SelectedRows.Count > 0 Then
            ' DataGridView5 and dataGridView6 open the same editor and differ only in the last
            ' argument: True here, False for dataGridView6.
            CALDEFEN_Waermepumpe.ShowPumpEditor(False, True, CInt(DataGridView5().SelectedRows(0).Cells(0).Value), True)
        End If
    End Sub

    Private Sub RunHeatPumpB(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dataGridView6.CellMouseDoubleClick
        ' Header clicks are ignored, as in RunHeatPumpA.
        If e.RowIndex < 0 Then Exit Sub
        If dataGridView6().SelectedRows.Count > 0 Then
            CALDEFEN_Waermepumpe.ShowPumpEditor(False, True, CInt(dataGridView6().SelectedRows(0).Cells(0).Value), False)
        End If
    End Sub

    Private Sub RunHeatPumpAndRefreshC(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button75.Click
        If dataGridView6().SelectedRows.Count > 0 Then
            ' The grid is refiltered after each change, so the new copy appears in the list.
            CALDEFEN_Waermepumpe.AppendPumpCopy(CInt(dataGridView6().SelectedRows(0).Cells(0).Value), False)
            HeatPumpGridLoader.ApplyFilters()
        End If
    End Sub

    Private Sub RunHeatPumpD(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button74.Click
        If DataGridView5().SelectedRows.Count > 0 Then
            ' Same as RunHeatPumpAndRefreshC, but for the selected row of DataGridView5.
            CALDEFEN_Waermepumpe.AppendPumpCopy(CInt(DataGridView5().SelectedRows(0).Cells(0).Value), False)
            HeatPumpGridLoader.ApplyFilters()
        End If
    End Sub

    Private Sub RunHeatPumpE(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button77.Click
        If dataGridView6().SelectedRows.Count > 0 Then
            ' After removing, ApplyFilters rebuilds the view, so the deleted row disappears.
            CALDEFEN_Waermepumpe.RemovePump(CInt(dataGridView6().SelectedRows(0).Cells(0).Value))
            HeatPumpGridLoader.ApplyFilters()
        End If
    End Sub

    Private Sub RunHeatPumpF(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button78.Click
        If DataGridView5().SelectedRows.Count > 0 Then
            ' Same removal as RunHeatPumpE, for DataGridView5.
            CALDEFEN_Waermepumpe.RemovePump(CInt(DataGridView5().SelectedRows(0).Cells(0).Value))
            HeatPumpGridLoader.ApplyFilters()
        End If
    End Sub

    Private Sub StartHeatPumpDefault(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button76.Click
        ' True first argument with id 0; the last argument False matches the dataGridView6
        ' handlers.
        CALDEFEN_Waermepumpe.ShowPumpEditor(True, True, 0, False)
    End Sub

    Private Sub StartHeatPumpDefaultAlt(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button68.Click
        ' Same as StartHeatPumpDefault, with the last argument True, as used for DataGridView5.
        CALDEFEN_Waermepumpe.ShowPumpEditor(True, True, 0, True)
    End Sub

    Private Sub RefreshRecordsA(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        ' Each of the three filter combo boxes triggers the same full refilter, including index
        ' changes made by code.
        HeatPumpGridLoader.ApplyFilters()
    End Sub

    Private Sub RefreshRecordsB(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox6.SelectedIndexChanged
        HeatPumpGridLoader.ApplyFilters()
    End Sub

    Private Sub RefreshRecordsC(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox5.SelectedIndexChanged
        HeatPumpGridLoader.ApplyFilters()
    End Sub

    Private Sub ShowRecordsA(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button62.Click
        ' Passes True to SetAllSelected; button63 passes False.
        HeatPumpGridLoader.SetAllSelected(True)
    End Sub

    Private Sub ShowRecordsB(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button63.Click
        HeatPumpGridLoader.SetAllSelected(False)
    End Sub

    Private Sub CommitAndRefreshOnColumnOne(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dataGridView2.CellContentClick
        If e.ColumnIndex = 1 Then
            ' A checkbox click in column 1 stays a pending edit until committed. Committing first
            ' lets ApplyFilters read the new value instead of the old one.
            dataGridView2().CommitEdit(DataGridViewDataErrorContexts.Commit)
            HeatPumpGridLoader.ApplyFilters()
        End If
    End Sub

    Private Sub CommitAndRefreshOnColumnOneB(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dataGridView2.CellContentDoubleClick
        ' A fast second click raises CellContentDoubleClick rather than a second CellContentClick,
        ' so this handler makes sure that toggle is also committed.
        If e.ColumnIndex = 1 Then
            dataGridView2().CommitEdit(DataGridViewDataErrorContexts.Commit)
            HeatPumpGridLoader.ApplyFilters()
        End If
    End Sub

    Private Sub RunHeatPumpG(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button69.Click
        ' Needs a selected row in DataGridView5; with none, SelectedRows(0) throws.
        CALDEFEN_Waermepumpe.ShowPumpEditor(False, True, CInt(DataGridView5().SelectedRows(0).Cells(0).Value), True)
    End Sub

    Private Sub NoOpHandlerN(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dataGridView6.CellContentClick
    End Sub

    Private Sub RunHeatPumpH(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button70.Click
        ' The same precondition as RunHeatPumpG applies to dataGridView6.
        CALDEFEN_Waermepumpe.ShowPumpEditor(False, True, CInt(dataGridView6().SelectedRows(0).Cells(0).Value), False)
    End Sub

End Class
