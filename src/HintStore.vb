' Keeps an in-memory array of hints loaded from a MySQL database through Devart, and merges view
' counts and enabled flags from a separate SQLite database. LoadHints fills Hints from index 1 and
' then calls LoadHintStatistics. ShowHint picks the next enabled hint for the current stage, fills
' FHinweise and raises its counters, and SetCurrentHintChecked stores the form's checkbox into the
' hint last shown. UpdateHintViewCounts writes session counts to MySQL and then calls
' SaveHintUsage for the SQLite side. ResetHintStatistics runs a fixed SQLite command, sets a
' config flag and reloads everything.
Imports Devart.Data.MySql

Module HintStore
  ''' <summary>
  ''' Titles and Descriptions use slots 1 to 5 and OptionTexts slots 1 to 3, with slot 0 left empty;
  ''' ShownCount is never read from a database, so it counts only displays since the last load.
  ''' </summary>
  Public Structure HintRecord
    Public Id As Integer
    Public Enabled As Boolean
    Public Titles As String()
    Public Descriptions As String()
    Public SortOrder As Integer
    Public Checked As Boolean
    Public Category As Integer
    Public ViewCount As Integer
    Public ShownCount As Integer
    Public HasOptions As Boolean
    Public OptionTexts As String()
    Public CreatedDate As Date
  End Structure
  Public Hints() As HintRecord

  Public HintCount As Integer
  ''' <summary>
  ''' Index of the hint ShowHint last displayed; SetCurrentHintChecked writes to this entry.
  ''' </summary>
  Dim aktuellerHinweis As Integer

  Public Sub LoadHints()
    Dim zeile As Integer
    Dim befehl As MySqlCommand
    Dim leser As MySqlDataReader
    Dim verbindung As MySqlConnection = New MySqlConnection
    befehl = New MySqlCommand
    verbindung.ConnectionString = Utilities2.ProfileName
    verbindung.Unicode = True

    Try
      verbindung.Open()
      befehl.Connection = verbindung

      befehl.CommandText = StringTable2.GetText(643490263)
      leser = befehl.ExecuteReader

      While leser.Read
        ' The last row's first column wins; with no rows HintCount keeps its previous value.
        HintCount = leser.GetInt32(0)
      End While

      leser.Close()
      ' ReDim without Preserve discards earlier entries, so ShownCount resets to 0 on every load.
      ReDim Hints(HintCount)

      befehl.Connection = verbindung
      befehl.CommandText = StringTable2.GetText(643490209)
      leser = befehl.ExecuteReader

      While leser.Read
        ' Rows fill slots from 1; a row beyond HintCount raises an exception that the Catch below
        ' reports, keeping the rows read so far.
        zeile = zeile + 1
        Hints(zeile).Id = leser.GetInt32(0)
        Hints(zeile).Enabled = leser.GetBoolean(1)
        ReDim Hints(zeile).Titles(5)
        Hints(zeile).Titles(1) = leser.GetString(3)
        ReDim Hints(zeile).Descriptions(5)
        Hints(zeile).Descriptions(1) = leser.GetString(4)
        Hints(zeile).SortOrder = leser.GetInt32(5)
        Hints(zeile).Checked = leser.GetBoolean(6)
        Hints(zeile).Category = leser.GetInt32(7)
        ' Slot 1 came from columns 3 and 4; this loop takes slot 2 from columns 8 and 9, slot 3
        ' from 10 and 11, and slot 4 from 12 and 13, while slot 5 comes from 18 and 19.
        Dim spalte1 As Integer = 7
        For spalte2 = 2 To 4
          Hints(zeile).Titles(spalte2) = leser.GetString(spalte1 + 1)
          spalte1 = spalte1 + 1
          Hints(zeile).Descriptions(spalte2) = leser.GetString(spalte1 + 1)
          spalte1 = spalte1 + 1
        Next

        Hints(zeile).HasOptions = leser.GetBoolean(14)
        ReDim Hints(zeile).OptionTexts(3)
        Hints(zeile).OptionTexts(1) = leser.GetString(15)
        Hints(zeile).OptionTexts(2) = leser.GetString(16)
        Hints(zeile).OptionTexts(3) = leser.GetString(17)
        Hints(zeile).Titles(5) = leser.GetString(18)
        Hints(zeile).Descriptions(5) = leser.GetString(19)
        Hints(zeile).CreatedDate = leser.GetDateTime(20)
      End While

      leser.Close()
      verbindung.Close()
    Catch ex As Exception
      MsgBox(StringTable2.GetText(643489892), MsgBoxStyle.Exclamation, ApplicationHost.GetForms.Hauptform.Text)
      verbindung.Close()
    End Try

    verbindung.Close()
    LoadHintStatistics()
  End Sub

  Public Sub LoadHintStatistics()
    Dim befehl As SQLite.SQLiteCommand
    Dim leser As System.Data.SQLite.SQLiteDataReader
    Dim verbindung As New System.Data.SQLite.SQLiteConnection
    befehl = New SQLite.SQLiteCommand
    verbindung.ConnectionString = Utilities2.TimeText
    Try
      verbindung.Open()
      befehl.Connection = verbindung

      befehl.CommandText = StringTable2.GetText(643489865)
      leser = befehl.ExecuteReader
      While leser.Read
        Dim gesucht As Integer = leser.GetInt32(0)
        ' Rows whose Id matches no loaded hint are ignored; a match overwrites ViewCount and
        ' replaces the Enabled value read from MySQL.
        For index = 1 To HintCount
          If Hints(index).Id = gesucht Then
            Hints(index).ViewCount = leser.GetInt32(1)
            Hints(index).Enabled = leser.GetBoolean(2)
            Exit For
          End If
        Next
      End While

      leser.Close()
    Catch ex As Exception
      MessageBox.Show(ex.Message)
      MsgBox(StringTable2.GetText(643489810), MsgBoxStyle.Exclamation, ApplicationHost.GetForms.Hauptform.Text)
      verbindung.Close()
    End Try

    verbindung.Close()
  End Sub

  Public Sub ShowHint(ByVal zeigen As Boolean, ByVal importieren As Boolean)
    Dim tausche As Boolean = True
    Dim gefunden As Integer
    Dim alt_zugriff As Integer = 99999
    Dim alt_aufrufe As Integer = 99999
    Dim alt_gesperrt As Integer = 99999
    ' A hint is eligible when Enabled and its Category is 0 or equals DatabaseHelper.StageIndex.
    ' Each eligible hint replaces the current pick if its ViewCount is lower, else if its
    ' ShownCount is lower, else if its SortOrder is lower. With A (views 2, shown 0, sort 5) then
    ' B (2, 0, 3), B wins on SortOrder.
    For index = 1 To HintCount
      If Hints(index).Enabled = True And (Hints(index).Category = 0 Or Hints(index).Category = DatabaseHelper.StageIndex) Then
        If Hints(index).ViewCount < alt_aufrufe Then
          gefunden = index
          alt_gesperrt = Hints(gefunden).SortOrder
          alt_zugriff = Hints(gefunden).ShownCount
          alt_aufrufe = Hints(gefunden).ViewCount
        ElseIf Hints(index).ShownCount < alt_zugriff Then
          gefunden = index
          alt_gesperrt = Hints(gefunden).SortOrder
          alt_zugriff = Hints(gefunden).ShownCount
          alt_aufrufe = Hints(gefunden).ViewCount
        ElseIf Hints(index).SortOrder < alt_gesperrt Then
          gefunden = index
          alt_gesperrt = Hints(gefunden).SortOrder
          alt_zugriff = Hints(gefunden).ShownCount
          alt_aufrufe = Hints(gefunden).ViewCount
        End If
      End If
    Next
    ' With no eligible hint and importieren set, a Yes answer resets the statistics, which reloads
    ' the hints. ShowHint is then called again with zeigen True, so any hint it finds is opened as
    ' a dialog.
    If gefunden = 0 Then
      If importieren = True Then
        If MsgBox(StringResources.ResetHintsQuestion(FormTextLoader.StepCounter), MsgBoxStyle.Question Or MsgBoxStyle.YesNo, ApplicationHost.GetForms.Hauptform.Text) = MsgBoxResult.Yes Then
          ResetHintStatistics()
          ShowHint(True, False)
        End If
      End If
      If zeigen = False Then
        ApplicationHost.GetForms.FHinweise.Hide()
      End If
    Else
      aktuellerHinweis = gefunden
      With ApplicationHost.GetForms.FHinweise
        ' FormTextLoader.StepCounter selects the text slot and must lie within 1 to 5.
        .GetTitleLabel().Text = Hints(gefunden).Titles(FormTextLoader.StepCounter)
        .GetDescriptionTextBox().Text = Hints(gefunden).Descriptions(FormTextLoader.StepCounter)
        .GetDateLabel().Text = CStr(Hints(gefunden).CreatedDate)
        .GetDoNotShowCheckBox().Checked = Hints(gefunden).Checked
        ' Counters rise before the dialog opens, so the next scan favours other hints.
        Hints(gefunden).ViewCount = Hints(gefunden).ViewCount + 1
        Hints(gefunden).ShownCount = Hints(gefunden).ShownCount + 1
        If Hints(gefunden).HasOptions = False Then
          ' Without options the description panel takes the space of the hidden options group;
          ' with options it shrinks, and each option button appears only when its text is
          ' non-empty.
          .GetDescriptionPanel().Height = 298
          .GetOptionsGroupBox().Visible = False
        ElseIf Hints(gefunden).HasOptions = tausche Then
          .GetDescriptionPanel().Height = 217
          .GetOptionsGroupBox().Visible = True
          If Hints(gefunden).OptionTexts(1) <> String.Empty Then
            .GetOption1Button().Visible = True
            .GetOption1Button().Text = Hints(gefunden).OptionTexts(1)
          Else
            .GetOption1Button().Visible = False
          End If

          If Hints(gefunden).OptionTexts(2) <> String.Empty Then
            .GetOption2Button().Visible = True
            .GetOption2Button().Text = Hints(gefunden).OptionTexts(2)
          Else
            .GetOption2Button().Visible = False
          End If

          If Hints(gefunden).OptionTexts(3) <> String.Empty Then
            .GetOption3Button().Visible = True
            .GetOption3Button().Text = Hints(gefunden).OptionTexts(3)
          Else
            .GetOption3Button().Visible = False
          End If
        End If

        ' With zeigen False the form is only refilled, which lets an already open dialog move on
        ' to the next hint.
        If zeigen = True Then .ShowDialog()
      End With
    End If
  End Sub

  Public Sub SetCurrentHintChecked(ByVal verstecken As Boolean)
    ' Checking the box disables the current hint; ShowHint then loads the next eligible hint into
    ' the open form, or hides the form when none is left.
    Hints(aktuellerHinweis).Enabled = Not ApplicationHost.GetForms.FHinweise.GetDoNotShowCheckBox().Checked
    ShowHint(False, False)
  End Sub

  Public Sub UpdateHintViewCounts()
    Dim befehl As MySqlCommand
    Dim leser As MySqlDataReader
    Dim verbindung As MySqlConnection = New MySqlConnection
    befehl = New MySqlCommand

    ' MySQL counts are written only when Utilities2.IsBusy is True; SaveHintUsage below runs in
    ' both cases.
    If Utilities2.IsBusy = True Then
      verbindung.ConnectionString = Utilities2.ProfileName

      Try
        verbindung.Open()
        For index = 1 To HintCount
          If Hints(index).ShownCount > 0 Then
            befehl.Connection = verbindung
            ' One command per hint shown this session, built by joining text fragments with
            ' ShownCount and Id.
            befehl.CommandText = StringTable2.GetText(643490039) & CStr(Hints(index).ShownCount) & StringTable2.GetText(643489988) & CStr(Hints(index).Id)
            leser = befehl.ExecuteReader
            leser.Close()
          End If
        Next
        verbindung.Close()
      Catch ex As Exception
        MsgBox(StringTable2.GetText(643489971), MsgBoxStyle.Exclamation, ApplicationHost.GetForms.Hauptform.Text)
        verbindung.Close()
      End Try
      verbindung.Close()
    End If


    SaveHintUsage()
  End Sub

  Public Sub SaveHintUsage()
    Dim befehl As SQLite.SQLiteCommand
    Dim leser As System.Data.SQLite.SQLiteDataReader
    Dim verbindung As New System.Data.SQLite.SQLiteConnection
    befehl = New SQLite.SQLiteCommand
    verbindung.ConnectionString = Utilities2.TimeText

    Try
      verbindung.Open()
      befehl.Connection = verbindung

      Dim anzahl As Integer
      For index = 1 To HintCount
        anzahl = 0
        ' The first column of the last row becomes anzahl, staying 0 when no row comes back. A 0
        ' picks the command built from Id, ViewCount and Enabled; anything else picks the one
        ' built from ViewCount, Enabled and Id.
        befehl.CommandText = StringTable2.GetText(643489940) & CStr(Hints(index).Id)
        leser = befehl.ExecuteReader
        While leser.Read
          anzahl = leser.GetInt32(0)
        End While
        leser.Close()

        Select Case anzahl
          Case 0
            befehl.CommandText = StringTable2.GetText(643490662) & CStr(Hints(index).Id) & StringTable2.GetText(643498903) & CStr(Hints(index).ViewCount) & StringTable2.GetText(643498903) & CStr(CByte(Hints(index).Enabled)) & StringTable2.GetText(643498663)
            leser = befehl.ExecuteReader
            leser.Close()
          Case Else
            befehl.CommandText = StringTable2.GetText(643490588) & CStr(Hints(index).ViewCount) & StringTable2.GetText(643490800) & CStr(CByte(Hints(index).Enabled)) & StringTable2.GetText(643490790) & CStr(Hints(index).Id)
            leser = befehl.ExecuteReader
            leser.Close()
        End Select
      Next
    Catch ex As Exception
      ' The first failure abandons the remaining hints and shows the exception text before the
      ' fixed message.
      MessageBox.Show(ex.Message)
      MsgBox(StringTable2.GetText(643490767), MsgBoxStyle.Exclamation, ApplicationHost.GetForms.Hauptform.Text)
      verbindung.Close()
    End Try

    verbindung.Close()
  End Sub

  Public Sub ResetHintStatistics()
    Dim befehl As SQLite.SQLiteCommand
    Dim leser As System.Data.SQLite.SQLiteDataReader
    Dim verbindung As New System.Data.SQLite.SQLiteConnection
    befehl = New SQLite.SQLiteCommand
    verbindung.ConnectionString = Utilities2.TimeText

    Try
      verbindung.Open()
      befehl.Connection = verbindung

      Dim anzahl As Integer
      For index = 1 To HintCount
        anzahl = 0
        ' The same fixed command is run once per loaded hint.
        befehl.CommandText = StringTable2.GetText(643490736)
        leser = befehl.ExecuteReader
        leser.Close()
      Next
    Catch ex As Exception
      MessageBox.Show(ex.Message)
      MsgBox(StringTable2.GetText(643490709), MsgBoxStyle.Exclamation, ApplicationHost.GetForms.Hauptform.Text)
      verbindung.Close()
    End Try
    verbindung.Close()

    ' The flag is set even when the commands failed; LoadHints then rebuilds Hints and merges its
    ' statistics again.
    ConfigManager.Config.HintsReset = True

    LoadHints()
  End Sub
End Module
