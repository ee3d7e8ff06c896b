' Maintains manufacturer data for a selection dialog and for each plant kind, backed by SQLite
' tables. PopulateManufacturerComboBox shows entry 0 for a manufacturer being defined in
' CurrentManufacturer and entries from 1 onward from ManufacturerList, so combo index n maps to
' ManufacturerList(n). ShowManufacturerDetails and SaveCurrentManufacturer move data between the
' dialog and CurrentManufacturer, and SaveManufacturerAndGetId inserts it as a new row.
' LoadManufacturerTables assigns table names to plant kinds, and LoadManufacturersForPlantType
' reads each table into that kind's hersteller_liste. ManufacturerList must be filled before the
' dialog opens.
Imports System.Data.SQLite

Module CALDEFEN_Hersteller


    <Serializable()> _
  Public Structure herstellertyp
        Dim nummer As Integer                  ' Herstellernummer
        Dim name As String                    ' Name des Herstellers
        Dim beruecksichtigt As Boolean          ' Hersteller wird berücksichtigt zur Auswahl
        Dim index As Integer                     ' Index (Nummer) des Herstellers  in Datenbank und im System
        Dim leer As Boolean                     ' leerer Hersteller - dient der Definition eines neuen Herstellers
        Dim strasse As String                   ' Strasse
        Dim PostalCode As String                ' PLZ
        Dim City As String                      ' Ort
        Dim land As String                      ' Land
        Dim telefon As String                   ' Telefonnummer
        Dim internet As String                  ' Internetadresse
        Dim unberechnetebhkw As Integer        ' unberechnetes BHKW
        Dim anzahleintraegeaktuell As Integer              ' Anzahl Hersteller in Datenbank
    End Structure

    Public ManufacturerStore As ListViewItemSorter
    ' aktueller Hersteller
    Public CurrentManufacturer As herstellertyp
    ' Hersteller-Liste
    Public ManufacturerList() As herstellertyp

    ' Herstellerdialog aufrufen
    Public Sub PopulateManufacturerComboBox()

        ' Herstellerauswahlbox füllen
        With ApplicationHost.GetForms.BRIRARIX_Hersteller
            .ManufacturerComboBox.Items.Clear()
            ' Entry 0 is the placeholder for a new manufacturer. The loop starts at 1 and skips
            ' ManufacturerList(0), so combo and list indices stay aligned.
            .ManufacturerComboBox.Items.Add(StringResources.MessageTable054(FormTextLoader.StepCounter))

            For n = 1 To UBound(ManufacturerList)
                .ManufacturerComboBox.Items.Add(ManufacturerList(n).name)
            Next

            ' Here nummer is used as a combo position, so it must lie between 0 and
            ' UBound(ManufacturerList).
            .ManufacturerComboBox.SelectedIndex = CurrentManufacturer.nummer
            ' Fills the fields for the preselected entry before the modal dialog opens.
            Call ShowManufacturerDetails()

            ' Blocks until SaveCurrentManufacturer hides the form or the form is closed.
            .ShowDialog()
        End With

    End Sub

    ' Änderungen in Herstellerstruktur speichern
    Public Sub SaveCurrentManufacturer()

        ' Starts from a fresh structure, so fields not read from the dialog, such as
        ' beruecksichtigt and index, are reset.
        CurrentManufacturer = New herstellertyp

        CurrentManufacturer.name = ApplicationHost.GetForms.BRIRARIX_Hersteller.FirstTextBox.Text            ' Name
        CurrentManufacturer.strasse = ApplicationHost.GetForms.BRIRARIX_Hersteller.SecondTextBox.Text           ' Strasse
        ' The text box order follows ShowManufacturerDetails: FifthTextBox holds the postal code
        ' and ThirdTextBox the country.
        CurrentManufacturer.PostalCode = ApplicationHost.GetForms.BRIRARIX_Hersteller.FifthTextBox.Text              ' PLZ
        CurrentManufacturer.City = ApplicationHost.GetForms.BRIRARIX_Hersteller.FourthTextBox.Text              ' Ort
        CurrentManufacturer.land = ApplicationHost.GetForms.BRIRARIX_Hersteller.ThirdTextBox.Text              ' Land
        CurrentManufacturer.telefon = ApplicationHost.GetForms.BRIRARIX_Hersteller.SeventhTextBox.Text          ' Telefon
        CurrentManufacturer.internet = ApplicationHost.GetForms.BRIRARIX_Hersteller.EighthTextBox.Text          ' Internet

        ' Entry 0 keeps nummer 0 as a new manufacturer. Otherwise the number is taken from the
        ' selected list entry, not from the combo position.
        If ApplicationHost.GetForms.BRIRARIX_Hersteller.ManufacturerComboBox.SelectedIndex = 0 Then
            CurrentManufacturer.nummer = 0
        Else
            CurrentManufacturer.nummer = ManufacturerList(ApplicationHost.GetForms.BRIRARIX_Hersteller.ManufacturerComboBox.SelectedIndex).nummer
        End If

        ' Hiding ends the modal ShowDialog call but keeps the form instance and its field contents
        ' for the next call.
        ApplicationHost.GetForms.BRIRARIX_Hersteller.Hide()

    End Sub

    ' Daten von ausgewähltem Hersteller anzeigen 
    Public Sub ShowManufacturerDetails()

        Dim hersteller As herstellertyp
        Dim herstellerw As Integer

        herstellerw = ApplicationHost.GetForms.BRIRARIX_Hersteller.ManufacturerComboBox.SelectedIndex

        With ApplicationHost.GetForms.BRIRARIX_Hersteller

            ' wenn leerer Hersteller ausgewählt wurde
            Select Case herstellerw
                ' Entry 0 shows the manufacturer being defined and allows editing. A listed
                ' manufacturer is shown read-only because InputPanel is disabled.
                Case Is = 0
                    hersteller = CurrentManufacturer
                    .InputPanel.Enabled = True
                Case Else
                    hersteller = ManufacturerList(herstellerw)
                    .InputPanel.Enabled = False
            End Select

            .FirstTextBox.Text = hersteller.name            ' Name
            .SecondTextBox.Text = hersteller.strasse          ' Strasse
            .FifthTextBox.Text = hersteller.PostalCode             ' PLZ
            .FourthTextBox.Text = hersteller.City             ' Ort
            .ThirdTextBox.Text = hersteller.land             ' Land
            .SeventhTextBox.Text = hersteller.telefon         ' Telefon
            .EighthTextBox.Text = hersteller.internet        ' Internet

        End With

    End Sub

    ' neuen Hersteller anlegen
    Public Function SaveManufacturerAndGetId() As Integer

        Dim dbconn As New SQLiteConnection
        Dim dbcmd As New SQLiteCommand
        Dim dbread As SQLiteDataReader

        ' Uses the connection string in Utilities2.TimeText, as LoadManufacturerDetails does, not
        ' the one used for the per-kind tables.
        dbconn.ConnectionString = Utilities2.TimeText

        Try

            dbconn.Open()
            dbcmd.Connection = dbconn
            ' The null first value lets SQLite assign the id. The values are positional and must
            ' match the table's columns, in the same order LoadManufacturerDetails reads back as
            ' columns 1 to 7.
            dbcmd.CommandText = "INSERT INTO hersteller VALUES(null, @name, @strasse, @plz, @ort, @land, @telefon, @internet, @status, 'y')"
            ' If(x, String.Empty) stores an empty string for any field that was never set, as
            ' after New herstellertyp.
            dbcmd.Parameters.AddWithValue("@name", If(CurrentManufacturer.name, String.Empty))
            dbcmd.Parameters.AddWithValue("@strasse", If(CurrentManufacturer.strasse, String.Empty))
            dbcmd.Parameters.AddWithValue("@plz", If(CurrentManufacturer.PostalCode, String.Empty))
            dbcmd.Parameters.AddWithValue("@ort", If(CurrentManufacturer.City, String.Empty))
            dbcmd.Parameters.AddWithValue("@land", If(CurrentManufacturer.land, String.Empty))
            dbcmd.Parameters.AddWithValue("@telefon", If(CurrentManufacturer.telefon, String.Empty))
            dbcmd.Parameters.AddWithValue("@internet", If(CurrentManufacturer.internet, String.Empty))
            dbcmd.Parameters.AddWithValue("@status", CStr(FormDataStore.State.ActiveRunId))

            dbread = dbcmd.ExecuteReader

            ' The reader is closed and the parameters cleared before the same command object is
            ' reused for the select.
            dbread.Close()
            dbcmd.Parameters.Clear()

            ' Takes the id of the row with the highest index_nummer as the id of the new entry.
            dbcmd.CommandText = "SELECT id FROM hersteller ORDER BY index_nummer DESC LIMIT 1"
            dbread = dbcmd.ExecuteReader

            Do While dbread.Read = True
                ' The function result stays 0 unless this read returns a row, which includes the
                ' case where a step above throws and the catch shows the message.
                SaveManufacturerAndGetId = dbread.GetInt32(0)
            Loop

            dbread.Close()
            dbconn.Close()

        Catch Ex As Exception
            MessageBox.Show(Ex.Message)
            dbconn.Close()
        End Try

    End Function

    ' Liste der Hersteller anzeigen je nach unterschiedlicher Anlage
    Public Sub LoadManufacturerTables()

        ' Kessel
        CALDEFEN_Anlagen.PlantKinds(2).hersteller_tabelle = DatabaseHelper.LevelNamesG

        ' KWK
        CALDEFEN_Anlagen.PlantKinds(6).hersteller_tabelle = DatabaseHelper.LevelNamesD

        ' Solar
        CALDEFEN_Anlagen.PlantKinds(8).hersteller_tabelle = DatabaseHelper.LevelNamesG

        ' Solar
        CALDEFEN_Anlagen.PlantKinds(9).hersteller_tabelle = DatabaseHelper.LevelNamesG

        ' Pellets
        CALDEFEN_Anlagen.PlantKinds(10).hersteller_tabelle = DatabaseHelper.LevelNamesG

        ' Einzelraumheizung
        CALDEFEN_Anlagen.PlantKinds(13).hersteller_tabelle = DatabaseHelper.LevelNamesA

        ' Holen der gültigen Hersteller einer Anlagenart
        For n = 1 To CALDEFEN_Anlagen.PlantCount

            ' Kinds whose table array was never set are skipped. The name used is the entry at
            ' DatabaseHelper.StageIndex, and an empty name also skips the kind. Kinds 2, 8, 9 and
            ' 10 share the same LevelNamesG array.
            If IsNothing(CALDEFEN_Anlagen.PlantKinds(n).hersteller_tabelle) = False Then
                If CALDEFEN_Anlagen.PlantKinds(n).hersteller_tabelle(DatabaseHelper.StageIndex) <> String.Empty Then
                    Call LoadManufacturersForPlantType(CALDEFEN_Anlagen.PlantKinds(n).hersteller_tabelle(DatabaseHelper.StageIndex), n)
                End If
            End If

        Next

    End Sub

    ' Laden der gültigen Hersteller einer Anlagenart
    Public Sub LoadManufacturersForPlantType(ByVal tabelle As String, ByVal anlagenart As Integer)

        Dim dbconn As New SQLiteConnection
        Dim dbcmd As New SQLiteCommand
        Dim dbread As SQLiteDataReader
        Dim herstellernr As Integer
        ' Arrays are reference types, so writes through anla change the elements of
        ' CALDEFEN_Anlagen.PlantKinds directly.
        Dim anla As anlagenartentyp() = CALDEFEN_Anlagen.PlantKinds
        Dim anlw As Integer = anlagenart


        ' Reads through Utilities2.ServerAddress, not the connection used for the hersteller
        ' table.
        dbconn.ConnectionString = Utilities2.ServerAddress

        Try

            dbconn.Open()
            dbcmd.Connection = dbconn
            ' The table name is concatenated into the SQL, so it must be a plain table name as
            ' supplied by LoadManufacturerTables.
            dbcmd.CommandText = "SELECT count(*) FROM " & tabelle
            dbread = dbcmd.ExecuteReader()

            Do While dbread.Read() = True
                ' The rows are counted first to size hersteller_liste before they are read.
                anla(anlw).anzahlhersteller = dbread.GetInt32(0)
            Loop

            dbread.Close()

            If anla(anlw).anzahlhersteller > 0 Then
                ' The upper bound equals the count, so rows fill indices 1 to count and index 0
                ' stays unused; 4 rows give indices 0 to 4.
                ReDim anla(anlw).hersteller_liste(anla(anlw).anzahlhersteller)
            Else
                ' An empty table shows a message and leaves hersteller_liste as it was.
                MsgBox(StringResources.dsc(FormTextLoader.StepCounter), MsgBoxStyle.Exclamation, ApplicationHost.GetForms.Hauptform.Text)
                dbconn.Close()
                Exit Sub
            End If

            dbcmd.Connection = dbconn
            dbcmd.CommandText = "SELECT * FROM " & tabelle & " ORDER BY id"
            dbread.Close()
            dbread = dbcmd.ExecuteReader

            Do While dbread.Read() = True

                ' ausgelesene Daten in Struktur aufnehmen
                herstellernr += 1
                With anla(anlw).hersteller_liste(herstellernr)
                    ' Columns are read by position, so the table's order must match columns 0 to 9
                    ' here. A NULL in a string column throws, and the outer catch then ends the
                    ' loop but keeps the entries already read.
                    .nummer = dbread.GetInt32(0)                          ' Hersteller-Tabellen-Nummer
                    .name = dbread.GetString(1)                          ' Name
                    .beruecksichtigt = dbread.GetBoolean(2)             ' Beruecksichtigung in Datenbank
                    .leer = dbread.GetBoolean(3)                       ' leer
                    .strasse = dbread.GetString(4)                    ' Strasse
                    .PostalCode = dbread.GetString(5)                       ' PLZ
                    .City = dbread.GetString(6)                      ' Ort
                    Try
                        ' Column 7 holds a number used as an index into RecordLoader.Records,
                        ' picking the text for FormTextLoader.StepCounter. Any failure is
                        ' swallowed and land stays unset.
                        .land = RecordLoader.Records(dbread.GetInt32(7)).Values(FormTextLoader.StepCounter)       ' Land
                    Catch

                    End Try
                    .telefon = dbread.GetString(8)                  ' Telefon
                    .internet = dbread.GetString(9)                 ' Internet

                End With

            Loop

            dbread.Close()
            dbconn.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            dbconn.Close()
        End Try

    End Sub


    ' Datenbankeinträge laden
    Public Sub LoadManufacturerDetails(ByVal eintrag As Integer, ByVal anlw As Integer)

        Dim dbconn As New SQLiteConnection
        Dim dbcmd As New SQLiteCommand
        Dim dbread As SQLiteDataReader

        ' A positive anlw copies that entry of ManufacturerList. Zero or a negative value is
        ' treated as a database id and its absolute value is looked up.
        If anlw > 0 Then
            CurrentManufacturer = ManufacturerList(anlw)
        Else
            ' For example, anlw = -7 queries id 7.
            anlw = Math.Abs(anlw)
            ' Starts empty, so CurrentManufacturer stays blank if no row matches; nummer is never
            ' taken from the row.
            CurrentManufacturer = New herstellertyp
            dbconn.ConnectionString = Utilities2.TimeText

            Try

                dbconn.Open()
                dbcmd.Connection = dbconn
                dbcmd.Connection = dbconn
                ' Columns 1 to 7 follow the INSERT order in SaveManufacturerAndGetId, and column 0
                ' is the id.
                dbcmd.CommandText = "SELECT * FROM hersteller WHERE id = " & anlw
                dbread = dbcmd.ExecuteReader

                Do While dbread.Read = True

                    ' Daten laden
                    CurrentManufacturer.name = dbread.GetString(1)
                    CurrentManufacturer.strasse = dbread.GetString(2)
                    CurrentManufacturer.PostalCode = dbread.GetString(3)
                    CurrentManufacturer.City = dbread.GetString(4)
                    CurrentManufacturer.land = dbread.GetString(5)
                    CurrentManufacturer.telefon = dbread.GetString(6)
                    CurrentManufacturer.internet = dbread.GetString(7)

                Loop

                dbread.Close()
                dbconn.Close()

            Catch Ex As Exception
                MessageBox.Show(Ex.Message)
                dbconn.Close()
            End Try

        End If

    End Sub

End Module
