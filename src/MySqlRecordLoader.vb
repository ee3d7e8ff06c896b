Imports Devart.Data.MySql


Module MySqlRecordLoader

#Region "Hauptmenü"

    ''' <summary>
    ''' Only slots 1 to 5 are used. The array is module level, so slots keep their contents between
    ''' calls.
    ''' </summary>
    Private HauptMenuTemp(5) As RecordEntry
    Private Structure RecordEntry
        Dim [Date] As String
        Dim Values() As String
        Dim Summary As String
    End Structure

    ''' <summary>
    ''' Rebuilds TextBox4 from the query rows, using column 1 as the date and columns 2 to 6 as five
    ''' text values.
    ''' </summary>
    Public Sub LoadRecordsFromMySql()
        Dim counter As Integer
        Dim conn As New MySqlConnection
        Dim command As New MySqlCommand
        Dim reader As MySqlDataReader

        ApplicationHost.GetForms().Hauptform().TextBox4().Text = String.Empty
        conn.ConnectionString = Utilities2.ProfileName
        conn.Unicode = True

        Try
            conn.Open()
            command.Connection = conn
            command.CommandText = StringTable2.chy(643478272)
            reader = command.ExecuteReader()

            Do While reader.Read() = True
                ' A sixth row overflows HauptMenuTemp and ends in the catch, which reports the error.
                ' TextBox4 then stays empty, because it is only written after the loop.
                counter = counter + 1
                ' Kurze Schreibweise des Datums ableiten
                HauptMenuTemp(counter).Date = FormatDateTime(reader.GetDateTime(1), DateFormat.ShortDate)

                ' StepCounter selects which of Values 1 to 5 is shown, so it must stay within 1 to
                ' 5.
                ReDim HauptMenuTemp(counter).Values(5)
                For i = 1 To 5
                    HauptMenuTemp(counter).Values(i) = reader.GetString(i + 1)
                Next
            Loop

            reader.Close()
            conn.Close()

            Dim rowCount As Integer = counter
            For counter = 1 To rowCount
                ' Only the slots filled by this call are shown.
                If Not HauptMenuTemp(counter).Values(FormTextLoader.StepCounter) = String.Empty Then
                    Select Case counter
                        Case 1, 2, 3, 4
                            HauptMenuTemp(counter).Summary = HauptMenuTemp(counter).Date & StringTable2.chy(643507085) & HauptMenuTemp(counter).Values(FormTextLoader.StepCounter) & StringTable2.chy(643478472)
                        Case 5
                            ' Unlike slots 1 to 4, slot 5 gets a leading separator and no
                            ' trailing one.
                            HauptMenuTemp(counter).Summary = StringTable2.chy(643553676) & HauptMenuTemp(counter).Date & StringTable2.chy(643507085) & HauptMenuTemp(counter).Values(FormTextLoader.StepCounter)
                    End Select
                    ApplicationHost.GetForms().Hauptform().TextBox4().Text &= HauptMenuTemp(counter).Summary
                End If
            Next

        Catch ex As Exception
            MsgBox(ex.Message)

            conn.Close()
        End Try

        conn.Close()

    End Sub


#End Region

End Module
