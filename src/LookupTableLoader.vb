''' <summary>
''' Loads LookupTable from an SQLite database. A first command supplies the row count, and a second
''' supplies the rows, each copied into columns 1 to 5 from reader columns 2 to 6.
''' </summary>
Module LookupTableLoader
  Public LookupTable As String(,)

  Public Sub LoadLookupTable()
    Dim anzahl As Integer
    Dim zeile As Integer
    Dim befehl As SQLite.SQLiteCommand
    Dim leser As System.Data.SQLite.SQLiteDataReader
    Dim verbindung As New System.Data.SQLite.SQLiteConnection
    befehl = New SQLite.SQLiteCommand
    verbindung.ConnectionString = Utilities2.ServerAddress
    Try
      verbindung.Open()
      befehl.Connection = verbindung

      befehl.CommandText = StringTable2.GetText(643490132)
      leser = befehl.ExecuteReader
      While leser.Read
        anzahl = leser.GetInt32(0)
      End While
      leser.Close()
      If anzahl > 0 Then
        ' Dimensions run 0..anzahl and 0..5, with rows filling from 0 and column 0 unused; a zero
        ' count shows a message and keeps the previous table.
        ReDim LookupTable(anzahl, 5)
      Else
        MsgBox(StringTable2.GetText(643490095), MsgBoxStyle.Exclamation, ApplicationHost.GetForms.Hauptform.Text)
        verbindung.Close()
        Exit Sub
      End If

      befehl.Connection = verbindung
      befehl.CommandText = StringTable2.GetText(643490061)
      leser.Close()
      leser = befehl.ExecuteReader
      zeile = 0
      Do While leser.Read
        For spalte = 1 To 5
          LookupTable(zeile, spalte) = leser.GetString(spalte + 1)
        Next
        zeile = zeile + 1
      Loop
      leser.Close()

    Catch ex As Exception
      MessageBox.Show(ex.Message)
      verbindung.Close()
    End Try
    verbindung.Close()
  End Sub
End Module
