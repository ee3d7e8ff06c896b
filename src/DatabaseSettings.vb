''' <summary>
''' Programmvariablen-Bank
''' </summary>
Module DatabaseSettings
	''' <summary>
	''' beinhaltet Variablen für Anzeigeoptionen in Graphen
	''' </summary>
	Public Settings As StoredSettings

	''' <summary>
	''' Struktur hier hauptsächlich für Übersichtlichkeit
	''' </summary>
	Public Structure StoredSettings
		''' <summary>
		''' Values 0 to 3, one per chart option menu item: 0 MenuItem03, 1 DeutschToolStripMenuItem, 2
		''' EnglischToolStripMenuItem, 3 polnischToolStripMenuItem.
		''' </summary>
		Dim SelectedOption As Integer

		''' <summary>
		''' False pairs with MenuItem02, True with MenuItem01.
		''' </summary>
		Dim IsAlternate As Boolean
	End Structure
	''' <summary>
	''' liest benutzerdefinierte Graph-Einstellungen aus DB aus
	''' </summary>
	Public Sub LoadSettings()
		Dim dbcon As New SQLite.SQLiteConnection, dbcmd As New SQLite.SQLiteCommand, dbdr As SQLite.SQLiteDataReader

		dbcon.ConnectionString = Utilities2.TimeText
		dbcon.Open()
		dbcmd.Connection = dbcon

		Try
			dbcmd.CommandText = "select * from gon_icf order by gon_id asc"

			dbdr = dbcmd.ExecuteReader

			' Every row overwrites both fields, so with rows ordered by ascending gon_id the
			' values of the last row read remain; an empty table leaves Settings unchanged.
			While dbdr.Read
				Settings.SelectedOption = dbdr.GetInt32(0)
				Settings.IsAlternate = dbdr.GetBoolean(1)
			End While

			dbdr.Close()
		Catch ex As Exception
			MessageBox.Show(ex.Message)
			dbcon.Close()
		End Try

		dbcon.Close()

		DatabaseSettings.ApplySettingsToForm()
	End Sub

	Public Sub SaveSettings()
		' Copies the current menu check marks into Settings first, so the stored row matches what
		' the form shows.
		DatabaseSettings.ReadSettingsFromForm()

		Dim dbdr As SQLite.SQLiteDataReader, dbcon As New SQLite.SQLiteConnection, dbcmd As New SQLite.SQLiteCommand

		dbcon.ConnectionString = Utilities2.TimeText

		Try
			dbcon.Open()
			dbcmd.Connection = dbcon
			' Each save appends a new row instead of changing an existing one; LoadSettings takes
			' its values from the last row it reads.
			dbcmd.CommandText = "INSERT INTO gon_icf (gon_selDef, gon_selFit) VALUES (@selDef, @selFit)"
			dbcmd.Parameters.AddWithValue("@selDef", Settings.SelectedOption)
			' The Boolean is converted to Byte before binding, and LoadSettings reads the column
			' back with GetBoolean.
			dbcmd.Parameters.AddWithValue("@selFit", CType(Settings.IsAlternate, Byte))
			dbdr = dbcmd.ExecuteReader

			dbdr.Close()

		Catch ex As Exception
			MsgBox(ex.Message)
			dbcon.Close()
		End Try

		dbcon.Close()
	End Sub

	Public Sub ReadSettingsFromForm()

		Dim hf As WindowsApplication1.Hauptform = ApplicationHost.GetForms().Hauptform()

		' The checks run in order without Else, so if several items are checked the later one
		' wins, and if none is checked SelectedOption keeps its previous value.
		If hf.MenuItem03().Checked = True Then
			Settings.SelectedOption = 0
		End If
		If hf.DeutschToolStripMenuItem().Checked = True Then
			Settings.SelectedOption = 1
		End If
		If hf.EnglischToolStripMenuItem().Checked = True Then
			Settings.SelectedOption = 2
		End If
		If hf.polnischToolStripMenuItem().Checked = True Then
			Settings.SelectedOption = 3
		End If

		' Same rule for the pair: MenuItem01 wins over MenuItem02, and with neither checked
		' IsAlternate is unchanged.
		If hf.MenuItem02().Checked = True Then
			Settings.IsAlternate = False
		End If
		If hf.MenuItem01().Checked = True Then
			Settings.IsAlternate = True
		End If

		hf = Nothing

	End Sub

	''' <summary>
	''' updatet Einstellungen auf der Hauptform (für Graphansicht)
	''' </summary>
	Public Sub ApplySettingsToForm()
		Dim wert As Boolean = True

		Dim hf As WindowsApplication1.Hauptform = ApplicationHost.GetForms().Hauptform()

		' Only sets check marks to True; a value outside 0 to 3 matches no case and changes no
		' item.
		Select Case DatabaseSettings.Settings.SelectedOption
			Case 0
				hf.MenuItem03().Checked = True
			Case 1
				hf.DeutschToolStripMenuItem().Checked = True
			Case 2
				hf.EnglischToolStripMenuItem().Checked = True
			Case 3
				hf.polnischToolStripMenuItem().Checked = True
		End Select

		Select Case DatabaseSettings.Settings.IsAlternate
			Case False
				hf.MenuItem02().Checked = True
			' wert holds True, so this case handles the True value.
			Case wert
				hf.MenuItem01().Checked = True
		End Select

		hf = Nothing

	End Sub
End Module
