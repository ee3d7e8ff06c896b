' Tests a MySQL connection that runs through a user-entered proxy and saves the proxy settings in
' the local SQLite store. ShowProxyDialog loads the saved host, port, user, password and
' save-password flag into the FProxy form and switches its buttons by mode. TestAndSaveProxy
' builds the connection string from fixed string-table values plus the form fields, tries to open
' it, and on success writes the same six settings back. The permanent flag selects test mode or
' connect mode. In connect mode Utilities2.ProfileName receives the connection string on success
' and is cleared on failure or cancel.
Imports Devart.Data.MySql

Module ProxySettings
    ''' <summary>
    ''' Holds the proxy password typed in the form, whether or not the save-password box is checked.
    ''' </summary>
    Public LastProxyPassword As String

    Public Sub TestAndSaveProxy(ByVal permanent As Boolean)
        Dim connectionString As String = String.Empty
        Dim storedString As String = String.Empty
        Dim builder As MySqlConnectionStringBuilder
        Try
            builder = New MySqlConnectionStringBuilder()
            builder.Port = CInt(StringTable2.chy(643501289))
            builder.Host = StringTable2.chy(643501282)
            builder.UserId = StringTable2.chy(643501263)
            builder.Password = StringTable2.chy(643501236)
            builder.Database = StringTable2.chy(643501213)
            builder.Protocol = CType(7, MySqlProtocol)
            builder.HttpUrl = StringTable2.chy(643501199)
            builder.HttpUser = StringTable2.chy(643501904)
            builder.HttpPassword = StringTable2.chy(643501890)
            builder.ProxyHost = ApplicationHost.GetForms().FProxy().HostTextBox().Text
            ' CInt throws on a port that is not a number, and the Catch block then shows the same
            ' failure message as a failed connection.
            builder.ProxyPort = CInt(ApplicationHost.GetForms().FProxy().PortTextBox().Text)
            builder.ProxyUser = ApplicationHost.GetForms().FProxy().UserTextBox().Text
            builder.ProxyPassword = ApplicationHost.GetForms().FProxy().PasswordTextBox().Text
            LastProxyPassword = builder.ProxyPassword
            ' Captured before the password may be blanked, so the connection test and ProfileName
            ' use the typed password. storedString and the saved password record are blank when
            ' the save-password box is unchecked.
            connectionString = builder.ToString()
            If Not ApplicationHost.GetForms().FProxy().SavePasswordCheckBox().Checked Then
                builder.ProxyPassword = String.Empty
                storedString = builder.ToString()
            Else
                storedString = connectionString
            End If
            ' Test mode: on success the settings are saved and the form hidden; on failure only a
            ' message is shown and the form stays open for correction.
            If Not permanent Then
                If AppDatabase.CanOpenMySqlConnection(connectionString) Then
                    AppDatabase.WriteSqliteRecord(StringTable2.chy(643485370), builder.ProxyHost, False)
                    AppDatabase.WriteSqliteRecord(StringTable2.chy(643485354), CStr(builder.ProxyPort), False)
                    AppDatabase.WriteSqliteRecord(StringTable2.chy(643485338), builder.ProxyUser, False)
                    AppDatabase.WriteSqliteRecord(StringTable2.chy(643485322), builder.ProxyPassword, False)
                    AppDatabase.WriteSqliteRecord(StringTable2.chy(643608600), CStr(ApplicationHost.GetForms().FProxy().SavePasswordCheckBox().Checked), False)
                    AppDatabase.WriteSqliteRecord(StringTable2.chy(643608578), storedString, False)
                    MsgBox(StringResources.edr(FormTextLoader.StepCounter), MsgBoxStyle.Information, ApplicationHost.GetForms().Hauptform().Text)
                    ApplicationHost.GetForms().FProxy().Hide()
                Else
                    MsgBox(StringResources.edt(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform().Text)
                End If
            Else
                ' Connect mode: ProfileName is set only after the connection opens, and the form
                ' is hidden whether or not it succeeded.
                If AppDatabase.CanOpenMySqlConnection(connectionString) Then
                    Utilities2.ProfileName = connectionString
                    AppDatabase.WriteSqliteRecord(StringTable2.chy(643485370), builder.ProxyHost, False)
                    AppDatabase.WriteSqliteRecord(StringTable2.chy(643485354), CStr(builder.ProxyPort), False)
                    AppDatabase.WriteSqliteRecord(StringTable2.chy(643485338), builder.ProxyUser, False)
                    AppDatabase.WriteSqliteRecord(StringTable2.chy(643485322), builder.ProxyPassword, False)
                    AppDatabase.WriteSqliteRecord(StringTable2.chy(643608600), CStr(ApplicationHost.GetForms().FProxy().SavePasswordCheckBox().Checked), False)
                    AppDatabase.WriteSqliteRecord(StringTable2.chy(643608578), storedString, False)
                    MsgBox(StringResources.edr(FormTextLoader.StepCounter), MsgBoxStyle.Information, ApplicationHost.GetForms().Hauptform().Text)
                Else
                    Utilities2.ProfileName = String.Empty
                    MsgBox(StringResources.eds(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform().Text)
                End If
                ApplicationHost.GetForms().FProxy().Hide()
            End If
        Catch ex As Exception
            ' Mirrors the failure branches. An exception anywhere in the Try leaves ProfileName
            ' empty in connect mode and keeps the form open in test mode.
            If Not permanent Then
                MsgBox(StringResources.edt(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform().Text)
            Else
                Utilities2.ProfileName = String.Empty
                MsgBox(StringResources.eds(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform().Text)
                ApplicationHost.GetForms().FProxy().Hide()
            End If
        End Try
    End Sub

    Public Sub ShowProxyDialog(ByVal permanent As Boolean)
        Dim dialog As WindowsApplication1.FProxy = ApplicationHost.GetForms().FProxy()
        If Not permanent Then
            dialog.ModeLabel().Text = StringResources.edv(FormTextLoader.StepCounter)
        Else
            dialog.ModeLabel().Text = StringResources.edu(FormTextLoader.StepCounter)
        End If
        ' Connect and Cancel appear only in connect mode, Test only in test mode.
        dialog.ConnectButton().Visible = permanent
        dialog.CancelBtn().Visible = permanent
        dialog.TestButton().Visible = Not permanent
        dialog.HostTextBox().Text = AppDatabase.ReadSqliteStringValue(StringTable2.chy(643485370), False)
        dialog.PortTextBox().Text = AppDatabase.ReadSqliteStringValue(StringTable2.chy(643485354), False)
        dialog.UserTextBox().Text = AppDatabase.ReadSqliteStringValue(StringTable2.chy(643485338), False)
        dialog.PasswordTextBox().Text = AppDatabase.ReadSqliteStringValue(StringTable2.chy(643485322), False)
        ' Expects text that CBool accepts, such as the True or False that TestAndSaveProxy writes
        ' with CStr.
        dialog.SavePasswordCheckBox().Checked = CBool(AppDatabase.ReadSqliteStringValue(StringTable2.chy(643608600), False))
        dialog.SavePasswordHintLabel().Visible = dialog.SavePasswordCheckBox().Checked
        dialog.ShowDialog()
        dialog = Nothing
    End Sub

    ''' <summary>
    ''' Clears ProfileName just as a failed connect does, so a cancelled connect leaves no
    ''' connection string behind.
    ''' </summary>
    Public Sub CancelProxyDialog()
        Utilities2.ProfileName = String.Empty
        ApplicationHost.GetForms().FProxy().Hide()
    End Sub
End Module
