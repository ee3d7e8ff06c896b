' Reads key/value rows from the MySQL Benutzer table, where column 0 holds a key and column 1 its
' value, stores some values in Utilities2 and returns the serial value. Two limit values are
' multiplied by the Price of the selected CatalogLoader entry, so Entries must be loaded and
' SelectedIndex valid before LoadConfiguration runs. PromptUpdateAndExit calls LoadConfiguration
' and, for a serial that is neither empty nor UDEF, asks whether to open a web page; answering Yes
' ends the process. A database failure shows localized messages and exits the application.
Imports Devart.Data.MySql

Module ConfigReader

    Function LoadConfiguration() As String

        Dim readCount As Integer

        Dim connection As New MySqlConnection
        Dim command As New MySqlCommand
        Dim reader As MySqlDataReader

        Dim serial As String = String.Empty

        connection.ConnectionString = Utilities2.ProfileName

        Try

            connection.Open()

            command.Connection = connection
            command.CommandText = "SELECT * FROM Benutzer"
            reader = command.ExecuteReader

            ' Keys not matched below are ignored, and a repeated key overwrites the earlier value,
            ' so the last row wins.
            While reader.Read

                Dim columnname As String = reader.GetString(0)

                If columnname = "Lizenz" Then                 'Lizenzdaten laden
                    serial = reader.GetString(1)              'Seriennummer
                ElseIf columnname = "BenutzerLimitTage" Then  'Max. Projektlaufzeit lesen (in Tagen)
                    ' For example, a stored value of 30 with a selected price of 2.5 gives 75.
                    Utilities2.TotalAmount = reader.GetDecimal(1) * CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price
                ElseIf columnname = "BenutzerLimitIstTage" Then
                    Utilities2.DiscountAmount = reader.GetDecimal(1) * CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price
                ElseIf columnname = "Registrierung" Then
                    Utilities2.SelectedName = reader.GetString(1)
                ElseIf columnname = "Abfrage_LizenzFehlerMeldungen" Then
                    Utilities2.SelectedCode = reader.GetString(1)
                End If

                readCount = readCount + 1

            End While

        Catch ex As Exception

            MsgBox(ex.Message)

            ' Each line comes from a StringResources table at index FormTextLoader.StepCounter.
            MsgBox(StringResources.ConfigErrorLine1(FormTextLoader.StepCounter) & vbNewLine & StringResources.ConfigErrorLine2(FormTextLoader.StepCounter) &
                        vbNewLine & StringResources.ConfigErrorLine3(FormTextLoader.StepCounter) & vbNewLine & StringResources.ConfigErrorLine4(FormTextLoader.StepCounter),
                         MsgBoxStyle.Critical, My.Forms.Hauptform.Text)

            ' Application.Exit does not stop this method, so execution continues to
            ' connection.Close and the return after this block.
            MySqlHelper.IsConnected = True
            Application.Exit()

        End Try

        connection.Close()

        ' Returns String.Empty when no Lizenz row exists or the query failed before reaching one.
        Return serial

    End Function

    Sub PromptUpdateAndExit()

        Dim serial As String = LoadConfiguration()

        ' Only a serial that is neither empty nor UDEF leads to the prompt.
        If Not ("UDEF" = serial Or serial = String.Empty) Then

            If MsgBox(StringResources.RegistrationPrompt(FormTextLoader.StepCounter) & vbNewLine & vbNewLine &
                    My.Forms.Hauptform.Text & vbNewLine &
                    StringResources.RegistrationHint(FormTextLoader.StepCounter),
                    MsgBoxStyle.Question + MsgBoxStyle.YesNo,
                    My.Forms.Hauptform.Text) = MsgBoxResult.Yes Then

                Try

                    ' A failure to start the browser is caught and reported, and the exit below
                    ' still follows.
                    Diagnostics.Process.Start("http://www.heatpump-vendor.example/reg.html", "wp-ultimate")

                Catch

                    MsgBox(StringResources.BrowserStartError(FormTextLoader.StepCounter),
                         MsgBoxStyle.Critical, My.Forms.Hauptform.Text)

                End Try

                MySqlHelper.IsConnected = True
                ' Environment.Exit ends the process at once with exit code -1, unlike the
                ' Application.Exit call in LoadConfiguration.
                Environment.Exit(-1)

            End If

        End If

    End Sub

End Module
