Imports System.Data.SQLite
Imports System.IO
Imports System.IO.Compression

''' <summary>
''' Holds the export, import, new-file, restore and maintenance routines. ExportTableToFile,
''' ImportDataFile, RestoreFromDumpFile and RunMaintenanceCommand each open their own
''' SQLiteConnection using Utilities2.TimeText. The only module-level state these routines share is
''' ExportPath.
''' </summary>
Module DatabaseExport
    ''' <summary>
    ''' Holds the path chosen in the latest file dialog of ExportTableToFile, ImportDataFile,
    ''' CreateNewDatabaseFile or RestoreFromDumpFile, or the importPath argument of ImportDataFile.
    ''' Each routine sets it before reading it, so a value left by an earlier call is never read by
    ''' a later one.
    ''' </summary>
    Private ExportPath As String

    ''' <summary>
    ''' Exports the data of a record from the database into a compressed SQL file
    ''' </summary>
    Public Sub ExportTableToFile(ByVal RecordID As Integer, ByVal localname As String)
        ' Counts the rows of the final per-record query. After that query, varCustomCategoryID(1)
        ' to varCustomCategoryID(INTOS) hold each row's first-column id in reading order. The
        ' closing child loop walks these ids again in the same order.
        Dim INTOS As Integer
        ' Counts the rows of the sixth table query. sINTEIDs(1) to sINTEIDs(INTEIDCount) keep each
        ' row's first-column id so the child-value loop can query each one again.
        Dim INTEIDCount As Integer
        Dim varCustomCategoryID() As Integer
        Dim cmd As SQLiteCommand
        Dim conn As New SQLiteConnection
        cmd = New SQLiteCommand
        ' Both id arrays start with one element, so slot 0 stays unused. ReDim Preserve grows each
        ' array to the running count, which puts the k-th row at index k. With three rows the
        ' array ends with four elements, indices 0 to 3.
        Dim sINTEIDs() As Integer = New Integer(0) {}
        varCustomCategoryID = New Integer(0) {}
        Dim dr As SQLiteDataReader
        Dim objSw As StreamWriter
        Dim objSFD As SaveFileDialog = New SaveFileDialog
        ' Collects the second-column text of a listing query, with the StringTable2.chy(643498903)
        ' text after each entry. It is later shortened by one character and placed inside an
        ' insert header.
        Dim strattachment As String = String.Empty
        Dim strInsert As String
        Dim i As Integer

        ' The dialog is shown again only while its ValidateNames property is False. Clicking
        ' Cancel leaves the method at once, before any inputs are saved, the form status changes
        ' or a file is written.
        Do
10:         objSFD.Title = StringResources.MessageTable096(FormTextLoader.StepCounter)
            objSFD.Filter = StringResources.MessageTable097(FormTextLoader.StepCounter)
            objSFD.FileName = localname
            ' With no remembered directory the dialog opens on the desktop. Otherwise it starts in
            ' the folder last used, because all four dialog routines share
            ' InstallationReportWriter.LastExportDirectory.
            If InstallationReportWriter.LastExportDirectory = String.Empty Then
                objSFD.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            Else
                objSFD.InitialDirectory = InstallationReportWriter.LastExportDirectory
            End If
            If objSFD.ShowDialog() = DialogResult.Cancel Then Exit Sub
            ExportPath = objSFD.FileName

            ' Path.GetDirectoryName throws on malformed paths. The empty Catch keeps a failure to
            ' remember the folder from stopping the export.
            Try
                InstallationReportWriter.LastExportDirectory = Path.GetDirectoryName(objSFD.FileName)
            Catch
            End Try
            If objSFD.ValidateNames = False Then
                MsgBox(StringResources.MessageTable098(FormTextLoader.StepCounter), MsgBoxStyle.Critical, Hauptform.Text)
            Else
                Exit Do
            End If
        Loop

        ' Runs before the progress bar appears and before any query, so whatever it stores for the
        ' active run is already in the database when the queries below read it.
        FormDataStore.SaveInputsToDatabase(FormDataStore.State.ActiveRunId, False)
        ' Puts the form into the state SetFormStatus gives it. ResetMainForm at the end of the
        ' method is reached from both the success path and the Catch.
        Utilities2.SetFormStatus(False, False, String.Empty)

        ' The bar runs from 0 to 9, and a completed export adds exactly nine steps. These are the
        ' first step here, one after each of the six table sections, one after the child-value
        ' loop and one after the last record section, so a finished export leaves the bar full.
        Hauptform.ToolStripProgressBar1.Visible = True
        Hauptform.ToolStripProgressBar1.Minimum = 0
        Hauptform.ToolStripProgressBar1.Maximum = 9
        Hauptform.ToolStripProgressBar1.Value = 0
        Hauptform.ToolStripProgressBar1.Value = Hauptform.ToolStripProgressBar1.Value + 1
        System.Windows.Forms.Application.DoEvents()
        ' Opening with append False replaces any file already at the chosen path. Everything below
        ' writes plain text lines; compression happens only after the writer is closed.
        objSw = New StreamWriter(ExportPath, False)
        conn.ConnectionString = Utilities2.TimeText

        Try
            conn.Open()

            'Telling the connection to which database to use
            cmd.Connection = conn

            ' Each row of this query adds its second column (index 1) as text, followed by the
            ' StringTable2.chy(643498903) text. The result becomes part of the header of the
            ' record's statement.
            cmd.CommandText = StringTable2.chy(643600585)
            dr = cmd.ExecuteReader()
            While dr.Read
                strattachment = strattachment & dr.GetString(1) & StringTable2.chy(643498903)
            End While
            dr.Close()
            ' Left with Len minus 1 drops the last character. If the query returned no rows the
            ' string is empty, so the length passed is -1. Left then throws, and the outer Catch
            ' reports the export as failed.
            strattachment = Left(strattachment, Len(strattachment) - 1)
            cmd.Connection = conn
            ' The record id is converted to text and placed between two fixed fragments. Every row
            ' this query returns is folded into one statement, because strInsert is seeded once
            ' before the loop and closed once after it.
            cmd.CommandText = StringTable2.chy(643600555) + CType(RecordID, String) + StringTable2.chy(643507165)
            dr = cmd.ExecuteReader()
            ' Seeds the statement with a fixed head, the collected column text and a second fixed
            ' fragment. Each value of the record is then appended after these.
            strInsert = StringTable2.chy(643601275) + strattachment + StringTable2.chy(643601246)
            While dr.Read
                ' Column 0 is skipped, so the value list starts at index 1. A separator follows
                ' every value except the last. For example, with VisibleFieldCount 5, i runs from
                ' 1 to 4 and the separator follows values 1, 2 and 3 only.
                For i = 1 To dr.VisibleFieldCount - 1
                    ' The StringTable2.chy(643501819) text is written on both sides of every
                    ' value. A column of an unmatched type therefore comes out as that text twice
                    ' with nothing between.
                    strInsert = strInsert & StringTable2.chy(643501819)
                    ' Dispatch is on the .NET type name that SQLite reports for the column,
                    ' compared with names from StringTable2. Each branch calls the matching typed
                    ' getter, so a stored value the getter cannot read throws inside the Try.
                    Select Case dr.GetFieldType(i).Name
                        Case StringTable2.chy(643601220)
                            ' Text in the main record goes through Utilities2.NormalizeText. The
                            ' next three tables instead double each apostrophe.
                            strInsert = strInsert + Utilities2.NormalizeText(dr.GetString(i))
                        Case StringTable2.chy(643601211)
                            strInsert = strInsert + CType(dr.GetByte(i), String)
                        Case StringTable2.chy(643601196)
                            strInsert = strInsert + CType(dr.GetInt32(i), String)
                        Case StringTable2.chy(643601184), StringTable2.chy(643601174)
                            ' The decimal is turned into text using the current culture. Every
                            ' occurrence of the StringTable2.chy(643498903) text inside it is then
                            ' swapped for StringTable2.chy(643532695). That is the same text that
                            ' separates values, so a number never adds an extra separator to the
                            ' list.
                            strInsert = strInsert + Replace(CType(dr.GetDecimal(i), String), StringTable2.chy(643498903), StringTable2.chy(643532695))
                        Case StringTable2.chy(643601157)
                            strInsert = strInsert + CType(dr.GetInt64(i), String)
                        Case StringTable2.chy(643601401)
                            Dim thisColumn As String = dr.GetName(i)
                            ' A column with one specific name gets the fixed
                            ' StringTable2.chy(643547201) text instead of its value. Every other
                            ' boolean is written as CByte of the value, which in Visual Basic is
                            ' 255 for True and 0 for False.
                            If thisColumn = StringTable2.chy(643601391) Then
                                strInsert = strInsert & StringTable2.chy(643547201)
                            Else
                                strInsert = strInsert + CType(CByte(dr.GetBoolean(i)), String)
                            End If
                        Case StringTable2.chy(643601372)
                            ' The date is formatted once only to compare it with a fixed text.
                            ' That comparison picks which of two patterns,
                            ' StringTable2.chy(643514202) or StringTable2.chy(643514136), produces
                            ' the written value.
                            If Format(dr.GetDateTime(i), StringTable2.chy(643601357)) = StringTable2.chy(643601346) Then
                                strInsert = strInsert + Format(dr.GetDateTime(i), StringTable2.chy(643514202))
                            Else
                                strInsert = strInsert + Format(dr.GetDateTime(i), StringTable2.chy(643514136))
                            End If
                        Case Else
                            ' An unrecognised column type only shows its type name in a message
                            ' box, and the export carries on. The file gets an empty wrapped value
                            ' for that column.
                            MsgBox(dr.GetFieldType(i).Name)
                    End Select
                    strInsert = strInsert & StringTable2.chy(643501819)
                    If i < dr.VisibleFieldCount - 1 Then
                        strInsert = strInsert & StringTable2.chy(643498903)
                    End If
                Next
            End While
            ' The closing text is appended once, after all rows. If the query returned no row, the
            ' written line holds only the header and this closing text.
            strInsert = strInsert & StringTable2.chy(643498663)
            dr.Close()
            ' Written as a single line. ImportDataFile sends any line whose head matches none of
            ' its special cases straight to the database as a command.
            objSw.WriteLine(strInsert)
            Hauptform.ToolStripProgressBar1.Value = Hauptform.ToolStripProgressBar1.Value + 1
            System.Windows.Forms.Application.DoEvents()

            cmd.Connection = conn
            ' Each row of this table becomes its own line. strInsert is reset per row, columns 0
            ' and 1 are left out, and every line gets its own closing text.
            cmd.CommandText = StringTable2.chy(643601331) + CType(RecordID, String) + StringTable2.chy(643501819)
            dr = cmd.ExecuteReader()
            While dr.Read
                strInsert = StringTable2.chy(643601013)
                For i = 2 To dr.VisibleFieldCount - 1
                    strInsert = strInsert & StringTable2.chy(643501819)
                    Select Case dr.GetFieldType(i).Name
                        Case StringTable2.chy(643601220)
                            ' Apostrophes are doubled, which is the SQL rule for placing text
                            ' inside a single-quoted literal.
                            strInsert = strInsert + Replace(dr.GetString(i), "'", "''")
                        Case StringTable2.chy(643601211)
                            strInsert = strInsert + CType(dr.GetByte(i), String)
                        Case StringTable2.chy(643601196)
                            strInsert = strInsert + CType(dr.GetInt32(i), String)
                        Case StringTable2.chy(643601184), StringTable2.chy(643601174)
                            strInsert = strInsert + Replace(CType(dr.GetDecimal(i), String), StringTable2.chy(643498903), StringTable2.chy(643532695))
                        Case StringTable2.chy(643601157)
                            strInsert = strInsert + CType(dr.GetInt64(i), String)
                        Case StringTable2.chy(643601401)
                            strInsert = strInsert + CType(CByte(dr.GetBoolean(i)), String)
                        Case StringTable2.chy(643601372)
                            If Format(dr.GetDateTime(i), StringTable2.chy(643601357)) = StringTable2.chy(643601346) Then
                                strInsert = strInsert + Format(dr.GetDateTime(i), StringTable2.chy(643514202))
                            Else
                                strInsert = strInsert + Format(dr.GetDateTime(i), StringTable2.chy(643514136))
                            End If
                        Case Else
                            MsgBox(dr.GetFieldType(i).Name)
                    End Select
                    strInsert = strInsert & StringTable2.chy(643501819)
                    If i < dr.VisibleFieldCount - 1 Then
                        strInsert = strInsert & StringTable2.chy(643498903)
                    End If
                Next
                strInsert = strInsert & StringTable2.chy(643498663)
                objSw.WriteLine(strInsert)
            End While
            dr.Close()
            Hauptform.ToolStripProgressBar1.Value = Hauptform.ToolStripProgressBar1.Value + 1
            System.Windows.Forms.Application.DoEvents()

            cmd.Connection = conn
            ' Uses the same per-row layout as the previous table, but only one decimal type name
            ' is matched here. A column that reports StringTable2.chy(643601174) falls to Case
            ' Else and is written as an empty wrapped value.
            cmd.CommandText = StringTable2.chy(643600951) + CType(RecordID, String) + StringTable2.chy(643501819)
            dr = cmd.ExecuteReader()
            While dr.Read
                strInsert = StringTable2.chy(643601145)
                For i = 2 To dr.VisibleFieldCount - 1
                    strInsert = strInsert & StringTable2.chy(643501819)
                    Select Case dr.GetFieldType(i).Name
                        Case StringTable2.chy(643601220)
                            strInsert = strInsert + Replace(dr.GetString(i), "'", "''")
                        Case StringTable2.chy(643601211)
                            strInsert = strInsert + CType(dr.GetByte(i), String)
                        Case StringTable2.chy(643601196)
                            strInsert = strInsert + CType(dr.GetInt32(i), String)
                        Case StringTable2.chy(643601184)
                            strInsert = strInsert + Replace(CType(dr.GetDecimal(i), String), StringTable2.chy(643498903), StringTable2.chy(643532695))
                        Case StringTable2.chy(643601157)
                            strInsert = strInsert + CType(dr.GetInt64(i), String)
                        Case StringTable2.chy(643601401)
                            strInsert = strInsert + CType(CByte(dr.GetBoolean(i)), String)
                        Case StringTable2.chy(643601372)
                            If Format(dr.GetDateTime(i), StringTable2.chy(643601357)) = StringTable2.chy(643601346) Then
                                strInsert = strInsert + Format(dr.GetDateTime(i), StringTable2.chy(643514202))
                            Else
                                strInsert = strInsert + Format(dr.GetDateTime(i), StringTable2.chy(643514136))
                            End If
                        Case Else
                            MsgBox(dr.GetFieldType(i).Name)
                    End Select
                    strInsert = strInsert & StringTable2.chy(643501819)
                    If i < dr.VisibleFieldCount - 1 Then
                        strInsert = strInsert & StringTable2.chy(643498903)
                    End If
                Next

                strInsert = strInsert & StringTable2.chy(643498663)
                objSw.WriteLine(strInsert)
            End While
            dr.Close()
            Hauptform.ToolStripProgressBar1.Value = Hauptform.ToolStripProgressBar1.Value + 1
            System.Windows.Forms.Application.DoEvents()

            cmd.Connection = conn
            ' Uses the same per-row layout and single decimal type name as the table before it.
            cmd.CommandText = StringTable2.chy(643601083) + CType(RecordID, String) + StringTable2.chy(643501819)
            dr = cmd.ExecuteReader()
            While dr.Read
                strInsert = StringTable2.chy(643601024)
                For i = 2 To dr.VisibleFieldCount - 1
                    strInsert = strInsert & StringTable2.chy(643501819)
                    Select Case dr.GetFieldType(i).Name
                        Case StringTable2.chy(643601220)
                            strInsert = strInsert + Replace(dr.GetString(i), "'", "''")
                        Case StringTable2.chy(643601211)
                            strInsert = strInsert + CType(dr.GetByte(i), String)
                        Case StringTable2.chy(643601196)
                            strInsert = strInsert + CType(dr.GetInt32(i), String)
                        Case StringTable2.chy(643601184)
                            strInsert = strInsert + Replace(CType(dr.GetDecimal(i), String), StringTable2.chy(643498903), StringTable2.chy(643532695))
                        Case StringTable2.chy(643601157)
                            strInsert = strInsert + CType(dr.GetInt64(i), String)
                        Case StringTable2.chy(643601401)
                            strInsert = strInsert + CType(CByte(dr.GetBoolean(i)), String)
                        Case StringTable2.chy(643601372)
                            If Format(dr.GetDateTime(i), StringTable2.chy(643601357)) = StringTable2.chy(643601346) Then
                                strInsert = strInsert + Format(dr.GetDateTime(i), StringTable2.chy(643514202))
                            Else
                                strInsert = strInsert + Format(dr.GetDateTime(i), StringTable2.chy(643514136))
                            End If
                        Case Else
                            MsgBox(dr.GetFieldType(i).Name)
                    End Select
                    strInsert = strInsert & StringTable2.chy(643501819)
                    If i < dr.VisibleFieldCount - 1 Then
                        strInsert = strInsert & StringTable2.chy(643498903)
                    End If
                Next
                strInsert = strInsert & StringTable2.chy(643498663)
                objSw.WriteLine(strInsert)
            End While
            dr.Close()
            Hauptform.ToolStripProgressBar1.Value = Hauptform.ToolStripProgressBar1.Value + 1
            System.Windows.Forms.Application.DoEvents()

            cmd.Connection = conn
            ' Fifth table, handled the same way as the two before it apart from the query and the
            ' line head.
            cmd.CommandText = StringTable2.chy(643601729) + CType(RecordID, String) + StringTable2.chy(643501819)
            dr = cmd.ExecuteReader()
            While dr.Read
                strInsert = StringTable2.chy(643601668)
                For i = 2 To dr.VisibleFieldCount - 1
                    strInsert = strInsert & StringTable2.chy(643501819)
                    Select Case dr.GetFieldType(i).Name
                        Case StringTable2.chy(643601220)
                            strInsert = strInsert + Replace(dr.GetString(i), "'", "''")
                        Case StringTable2.chy(643601211)
                            strInsert = strInsert + CType(dr.GetByte(i), String)
                        Case StringTable2.chy(643601196)
                            strInsert = strInsert + CType(dr.GetInt32(i), String)
                        Case StringTable2.chy(643601184)
                            strInsert = strInsert + Replace(CType(dr.GetDecimal(i), String), StringTable2.chy(643498903), StringTable2.chy(643532695))
                        Case StringTable2.chy(643601157)
                            strInsert = strInsert + CType(dr.GetInt64(i), String)
                        Case StringTable2.chy(643601401)
                            strInsert = strInsert + CType(CByte(dr.GetBoolean(i)), String)
                        Case StringTable2.chy(643601372)
                            If Format(dr.GetDateTime(i), StringTable2.chy(643601357)) = StringTable2.chy(643601346) Then
                                strInsert = strInsert + Format(dr.GetDateTime(i), StringTable2.chy(643514202))
                            Else
                                strInsert = strInsert + Format(dr.GetDateTime(i), StringTable2.chy(643514136))
                            End If
                        Case Else
                            MsgBox(dr.GetFieldType(i).Name)
                    End Select
                    strInsert = strInsert & StringTable2.chy(643501819)
                    If i < dr.VisibleFieldCount - 1 Then
                        strInsert = strInsert & StringTable2.chy(643498903)
                    End If
                Next

                strInsert = strInsert & StringTable2.chy(643498663)
                objSw.WriteLine(strInsert)
            End While
            dr.Close()
            Hauptform.ToolStripProgressBar1.Value = Hauptform.ToolStripProgressBar1.Value + 1
            System.Windows.Forms.Application.DoEvents()

            cmd.Connection = conn
            ' Sixth table. Besides writing each row, this loop stores the row's column 0 as an id.
            ' The child-value loop below then queries every exported row in the same order.
            cmd.CommandText = StringTable2.chy(643601859) + CType(RecordID, String) + StringTable2.chy(643501819)
            dr = cmd.ExecuteReader()
            While dr.Read
                INTEIDCount = INTEIDCount + 1
                ReDim Preserve sINTEIDs(INTEIDCount)
                sINTEIDs(INTEIDCount) = dr.GetInt32(0)
                strInsert = StringTable2.chy(643601801)
                For i = 2 To dr.VisibleFieldCount - 1
                    strInsert = strInsert & StringTable2.chy(643501819)
                    Select Case dr.GetFieldType(i).Name
                        Case StringTable2.chy(643601220)
                            ' Text is normalised, and any separator text inside it is replaced by
                            ' StringTable2.chy(643529776), so a text value cannot add a separator
                            ' to the line.
                            strInsert = strInsert + Replace(Utilities2.NormalizeText(dr.GetString(i)), StringTable2.chy(643498903), StringTable2.chy(643529776))
                        Case StringTable2.chy(643601211)
                            strInsert = strInsert + CType(dr.GetByte(i), String)
                        Case StringTable2.chy(643601196)
                            strInsert = strInsert + CType(dr.GetInt32(i), String)
                        Case StringTable2.chy(643601184)
                            strInsert = strInsert + Replace(CType(dr.GetDecimal(i), String), StringTable2.chy(643498903), StringTable2.chy(643532695))
                        Case StringTable2.chy(643601157)
                            ' GetInt64 throws when the stored value cannot be read as a 64-bit
                            ' integer. The fallback reads the value as a decimal, and
                            ' Convert.ToInt64 rounds it to the nearest whole number with ties
                            ' going to even, so 2.5 becomes 2 and 3.5 becomes 4.
                            Try
                                strInsert = strInsert & CType(dr.GetInt64(i), String)
                            Catch
                                strInsert = strInsert & Convert.ToInt64(dr.GetDecimal(i))
                            End Try
                        Case StringTable2.chy(643601401)
                            ' Only the boolean in column 2 is mapped to a fixed text. True (CByte
                            ' gives 255) becomes StringTable2.chy(643562025) and False becomes
                            ' StringTable2.chy(643547201). Booleans in later columns are written
                            ' as 255 or 0.
                            If i = 2 Then
                                If CByte(dr.GetBoolean(i)) = 255 Then
                                    strInsert = strInsert & StringTable2.chy(643562025)
                                Else
                                    strInsert = strInsert & StringTable2.chy(643547201)
                                End If
                            Else
                                strInsert = strInsert & CType(CByte(dr.GetBoolean(i)), String)
                            End If
                        Case StringTable2.chy(643601372)
                            If Format(dr.GetDateTime(i), StringTable2.chy(643601357)) = StringTable2.chy(643601346) Then
                                strInsert = strInsert + Format(dr.GetDateTime(i), StringTable2.chy(643514202))
                            Else
                                strInsert = strInsert + Format(dr.GetDateTime(i), StringTable2.chy(643514136))
                            End If
                        Case Else
                            MsgBox(dr.GetFieldType(i).Name)
                    End Select
                    strInsert = strInsert & StringTable2.chy(643501819)
                    If i < dr.VisibleFieldCount - 1 Then
                        strInsert = strInsert & StringTable2.chy(643498903)
                    End If
                Next
                ' Unlike the earlier tables, no closing text is appended before this line is
                ' written.
                objSw.WriteLine(strInsert)
            End While
            dr.Close()
            Hauptform.ToolStripProgressBar1.Value = Hauptform.ToolStripProgressBar1.Value + 1
            System.Windows.Forms.Application.DoEvents()

            ' Writes one line per stored id. Each line starts with the StringTable2.chy(643601471)
            ' head and the position GrootVar1, not the id itself. ImportDataFile counts these
            ' lines in file order and pairs the n-th one with the n-th entry of its insertIds
            ' list, so the order of these lines matters.
            For GrootVar1 As Integer = 1 To INTEIDCount
                cmd.Connection = conn
                cmd.CommandText = StringTable2.chy(643601522) + CType(sINTEIDs(GrootVar1), String) + StringTable2.chy(643501819)
                dr = cmd.ExecuteReader()
                strInsert = StringTable2.chy(643601471) & CType(GrootVar1, String)
                objSw.Write(strInsert)
                While dr.Read
                    ' Columns 2 to 6 become five values, each preceded by the separator.
                    ' ImportDataFile splits the line on the same text and steps through the parts
                    ' five at a time from index 1. With two child rows, the line splits into parts
                    ' 0 to 10, handled at k = 1 and k = 6.
                    strInsert = StringTable2.chy(643498903) + CType(dr.GetInt32(2), String) + StringTable2.chy(643498903) + CType(dr.GetInt32(3), String) + StringTable2.chy(643498903) + CType(dr.GetInt32(4), String) + StringTable2.chy(643498903) + CType(dr.GetInt32(5), String) + StringTable2.chy(643498903) + Replace(CType(dr.GetDouble(6), String), StringTable2.chy(643498903), StringTable2.chy(643532695))
                    objSw.Write(strInsert)
                End While
                strInsert = String.Empty
                ' The line is ended even when the id had no child rows. This gives exactly one
                ' line per stored id and keeps the import counter aligned.
                objSw.WriteLine()
                dr.Close()
            Next
            Hauptform.ToolStripProgressBar1.Value = Hauptform.ToolStripProgressBar1.Value + 1
            System.Windows.Forms.Application.DoEvents()

            ' Builds a second column list for the last record query. It is built and trimmed the
            ' same way as the first, and an empty result fails in the same way.
            strattachment = String.Empty
            cmd.CommandText = StringTable2.chy(643601452)
            dr = cmd.ExecuteReader()
            While dr.Read
                strattachment = strattachment & dr.GetString(1) & StringTable2.chy(643498903)
            End While
            dr.Close()
            strattachment = Left(strattachment, Len(strattachment) - 1)

            cmd.Connection = conn
            ' Each row becomes one statement with its own header and column list. Its first column
            ' is also kept in varCustomCategoryID for the four child queries that run per row
            ' afterwards.
            cmd.CommandText = StringTable2.chy(643601423) + CType(RecordID, String) + StringTable2.chy(643501819)
            dr = cmd.ExecuteReader()
            While dr.Read()
                INTOS = INTOS + 1
                ReDim Preserve varCustomCategoryID(INTOS)
                varCustomCategoryID(INTOS) = dr.GetInt32(0)
                strInsert = StringTable2.chy(643601634) & strattachment + StringTable2.chy(643601246)
                For i = 1 To dr.VisibleFieldCount - 1

                    ' A NULL is written as the bare StringTable2.chy(643601606) text with no
                    ' wrapping. The separator check after the If still runs, so NULL values are
                    ' separated like any other value.
                    If dr.IsDBNull(i) Then
                        strInsert = strInsert & StringTable2.chy(643601606)
                    Else

                        strInsert = strInsert & StringTable2.chy(643501819)
                        Select Case dr.GetFieldType(i).Name
                            Case StringTable2.chy(643601220)
                                strInsert = strInsert + Utilities2.NormalizeText(dr.GetString(i))
                            Case StringTable2.chy(643601211)
                                strInsert = strInsert & CType(dr.GetByte(i), String)
                            Case StringTable2.chy(643601196)
                                ' When column 13 takes the Int32 branch, its value is not
                                ' exported. The fixed StringTable2.chy(643601595) text goes in its
                                ' place, and ImportDataFile later replaces that text with
                                ' lastInsertId in several kinds of line before running them.
                                If i = 13 Then
                                    strInsert = strInsert & StringTable2.chy(643601595)
                                Else
                                    strInsert = strInsert & CType(dr.GetInt32(i), String)
                                End If
                            Case StringTable2.chy(643601184), StringTable2.chy(643601174)
                                strInsert = strInsert & Replace(CType(dr.GetDecimal(i), String), StringTable2.chy(643498903), StringTable2.chy(643532695))
                            Case StringTable2.chy(643601157)
                                Try
                                    strInsert = strInsert & CType(dr.GetInt64(i), String)
                                Catch
                                    strInsert = strInsert & Convert.ToInt64(dr.GetDecimal(i))
                                End Try
                            Case StringTable2.chy(643601401)
                                If i = 2 Then
                                    If CByte(dr.GetBoolean(i)) = 255 Then
                                        strInsert = strInsert & StringTable2.chy(643562025)
                                    Else
                                        strInsert = strInsert & StringTable2.chy(643547201)
                                    End If
                                Else
                                    strInsert = strInsert & CType(CByte(dr.GetBoolean(i)), String)
                                End If
                            Case StringTable2.chy(643601372)
                                If Format(dr.GetDateTime(i), StringTable2.chy(643601357)) = StringTable2.chy(643601346) Then
                                    strInsert = strInsert + Format(dr.GetDateTime(i), StringTable2.chy(643514202))
                                Else
                                    strInsert = strInsert + Format(dr.GetDateTime(i), StringTable2.chy(643514136))
                                End If
                            Case Else
                                MsgBox(dr.GetFieldType(i).Name)
                        End Select
                        strInsert = strInsert & StringTable2.chy(643501819)
                    End If
780:                If i < dr.VisibleFieldCount - 1 Then
                        strInsert = strInsert & StringTable2.chy(643498903)
                    End If
                Next
                strInsert = strInsert & StringTable2.chy(643498663)
                objSw.WriteLine(strInsert)
            End While
            dr.Close()
            Hauptform.ToolStripProgressBar1.Value = Hauptform.ToolStripProgressBar1.Value + 1
            System.Windows.Forms.Application.DoEvents()

            ' Runs four child queries for every stored id, and each query writes a line only when
            ' it has rows. A line starts with a head of five characters and the position
            ' GrootVar2, formatted with StringTable2.chy(643493958). ImportDataFile reads that
            ' position back from characters 6 to 8 with CInt, so it has to fit in those three
            ' characters.
            For GrootVar2 As Integer = 1 To INTOS
                cmd.Connection = conn
                cmd.CommandText = StringTable2.chy(643601578) + CType(varCustomCategoryID(GrootVar2), String) + StringTable2.chy(643501819)
                dr = cmd.ExecuteReader()
                If dr.HasRows = True Then
                    strInsert = StringTable2.chy(643602296) + Format(GrootVar2, StringTable2.chy(643493958))
                    objSw.Write(strInsert)
                    While dr.Read
                        ' Writes five values per child row, from columns 2 to 6, each preceded by
                        ' the StringTable2.chy(643497360) text. The import branch for this head
                        ' splits on that text and reads five values at a time, matching this
                        ' count.
                        strInsert = StringTable2.chy(643497360) + Replace(CType(dr.GetDouble(2), String), StringTable2.chy(643498903), StringTable2.chy(643532695)) + StringTable2.chy(643497360) + dr.GetString(3) + StringTable2.chy(643497360) + CType(dr.GetInt32(4), String) + StringTable2.chy(643497360) + CType(CByte(dr.GetBoolean(5)), String) + StringTable2.chy(643497360) + CType(dr.GetInt32(6), String)
                        objSw.Write(strInsert)
                    End While
                    strInsert = String.Empty
                    objSw.WriteLine()
                End If
                dr.Close()
                cmd.CommandText = StringTable2.chy(643602284) + CType(varCustomCategoryID(GrootVar2), String) + StringTable2.chy(643501819)
                dr = cmd.ExecuteReader()
                If dr.HasRows = True Then
                    strInsert = StringTable2.chy(643602237) + Format(GrootVar2, StringTable2.chy(643493958))
                    objSw.Write(strInsert)
                    While dr.Read
                        ' Writes nine values per row, from columns 2 to 10. The next query writes
                        ' the same nine-value layout under another head. ImportDataFile handles
                        ' both heads in one branch that steps by 9.
                        strInsert = StringTable2.chy(643497360) + CType(dr.GetInt32(2), String) + StringTable2.chy(643497360) + Replace(CType(dr.GetDouble(3), String), StringTable2.chy(643498903), StringTable2.chy(643532695)) + StringTable2.chy(643497360) + dr.GetString(4) + StringTable2.chy(643497360) + CType(dr.GetByte(5), String) + StringTable2.chy(643497360) + CType(dr.GetInt32(6), String) + StringTable2.chy(643497360) + CType(dr.GetInt32(7), String) + StringTable2.chy(643497360) + CType(dr.GetInt32(8), String) + StringTable2.chy(643497360) + CType(CByte(dr.GetBoolean(9)), String) + StringTable2.chy(643497360) + CType(dr.GetInt32(10), String)
                        objSw.Write(strInsert)
                    End While
                    strInsert = String.Empty
                    objSw.WriteLine()
                End If
                dr.Close()

                cmd.CommandText = StringTable2.chy(643602225) + CType(varCustomCategoryID(GrootVar2), String) + StringTable2.chy(643501819)
                dr = cmd.ExecuteReader()
                If dr.HasRows = True Then
                    strInsert = StringTable2.chy(643602182) + Format(GrootVar2, StringTable2.chy(643493958))
                    objSw.Write(strInsert)
                    While dr.Read
                        strInsert = StringTable2.chy(643497360) + CType(dr.GetInt32(2), String) + StringTable2.chy(643497360) + Replace(CType(dr.GetDouble(3), String), StringTable2.chy(643498903), StringTable2.chy(643532695)) + StringTable2.chy(643497360) + dr.GetString(4) + StringTable2.chy(643497360) + CType(dr.GetByte(5), String) + StringTable2.chy(643497360) + CType(dr.GetInt32(6), String) + StringTable2.chy(643497360) + CType(dr.GetInt32(7), String) + StringTable2.chy(643497360) + CType(dr.GetInt32(8), String) + StringTable2.chy(643497360) + CType(CByte(dr.GetBoolean(9)), String) + StringTable2.chy(643497360) + CType(dr.GetInt32(10), String)
                        objSw.Write(strInsert)
                    End While
                    strInsert = String.Empty
                    objSw.WriteLine()
                End If
                dr.Close()

                cmd.CommandText = StringTable2.chy(643602426) + CType(varCustomCategoryID(GrootVar2), String) + StringTable2.chy(643501819)
                dr = cmd.ExecuteReader()
                If dr.HasRows = True Then
                    strInsert = StringTable2.chy(643602379) + Format(GrootVar2, StringTable2.chy(643493958))
                    objSw.Write(strInsert)
                    While dr.Read
                        ' Writes ten values per row, from columns 2 to 11. The import branch for
                        ' this head reads them back in steps of 10.
                        strInsert = StringTable2.chy(643497360) + CType(dr.GetInt32(2), String) + StringTable2.chy(643497360) + Replace(CType(dr.GetDouble(3), String), StringTable2.chy(643498903), StringTable2.chy(643532695)) + StringTable2.chy(643497360) + Replace(CType(dr.GetDouble(4), String), StringTable2.chy(643498903), StringTable2.chy(643532695)) + StringTable2.chy(643497360) + Replace(CType(dr.GetDouble(5), String), StringTable2.chy(643498903), StringTable2.chy(643532695)) + StringTable2.chy(643497360) + Replace(CType(dr.GetDouble(6), String), StringTable2.chy(643498903), StringTable2.chy(643532695)) + StringTable2.chy(643497360) + CType(dr.GetInt32(7), String) + StringTable2.chy(643497360) + Replace(CType(dr.GetDouble(8), String), StringTable2.chy(643498903), StringTable2.chy(643532695)) + StringTable2.chy(643497360) + dr.GetString(9) + StringTable2.chy(643497360) + CType(CByte(dr.GetBoolean(10)), String) + StringTable2.chy(643497360) + CType(dr.GetInt32(11), String)
                        objSw.Write(strInsert)
                    End While
                    strInsert = String.Empty
                    objSw.WriteLine()
                End If
                dr.Close()
            Next

            ' Both the connection and the writer are closed before compressing. CompressInPlace
            ' reopens the file, deletes it and renames the compressed copy to the original path.
            conn.Close()
            objSw.Close()
            CompressInPlace(ExportPath)

            ' Refreshes the profile list only after a successful export; the Catch path does not
            ' refresh it.
            ProfileStore.RefreshList(True)

            MsgBox(StringResources.MessageTable099(FormTextLoader.StepCounter) & StringTable2.chy(643501428) & localname & StringTable2.chy(643501423) & StringResources.MessageTable100(FormTextLoader.StepCounter))
        Catch ex As Exception
            ' Any failure in the queries or the file handling lands here. The connection is
            ' closed, and execution continues to hide the progress bar and reset the form.
            MsgBox(StringResources.MessageTable101(FormTextLoader.StepCounter), MsgBoxStyle.Critical, Hauptform.Text)
            conn.Close()
        End Try
        Hauptform.ToolStripProgressBar1.Visible = False
        Utilities2.ResetMainForm()
    End Sub

    ''' <summary>
    ''' With an empty importPath, the user picks the file and the progress bar is set up here. With
    ''' a path given, there is no dialog and no SetFormStatus call, and a failure ends the whole
    ''' process. The file is decompressed to a temporary copy, read fully into memory and then
    ''' replayed line by line. Special heads become parameterised commands, and every other line
    ''' runs as SQL text.
    ''' </summary>
    Public Sub ImportDataFile(ByVal importPath As String)
        ' Counts the entries in mappedIds, which is filled from lines whose first 19 characters
        ' equal StringTable2.chy(643597309).
        Dim mappedIdCount As Integer
        ' Counts the entries in insertIds, which gets one id after each line carrying either of
        ' two heads.
        Dim insertCount As Integer
        ' Counts lines with the StringTable2.chy(643601471) head. The n-th such line uses
        ' insertIds(n) as the id for all of its values.
        Dim insertIndex As Integer
        Dim lineCount As Integer
        ' Holds the id read after a line beginning with StringTable2.chy(643596694). It is bound
        ' into later single-row inserts and replaces the StringTable2.chy(643601595) text in
        ' matching lines.
        Dim lastInsertId As Integer
        Dim cmd As SQLiteCommand
        Dim conn As New SQLiteConnection
        cmd = New SQLiteCommand
        Dim dr As SQLiteDataReader
        Dim i As Integer
        Dim j As Integer
        Dim recordIndex As Integer
        Dim mappedIds() As Integer
        Dim entryIds() As Integer
        Dim lines() As String
        Dim tempFile As FileInfo
        Dim insertIds() As Integer
        Dim sr As StreamReader

        If importPath = String.Empty Then
            Dim objOFD As OpenFileDialog = New OpenFileDialog
            Do
10:             objOFD.Title = StringResources.MessageTable102(FormTextLoader.StepCounter)
                objOFD.Filter = StringResources.MessageTable097(FormTextLoader.StepCounter)
                If InstallationReportWriter.LastExportDirectory = String.Empty Then
                    objOFD.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
                Else
                    objOFD.InitialDirectory = InstallationReportWriter.LastExportDirectory
                End If
                If objOFD.ShowDialog() = DialogResult.Cancel Then Exit Sub
                ExportPath = objOFD.FileName
                Try
                    InstallationReportWriter.LastExportDirectory = Path.GetDirectoryName(objOFD.FileName)
                Catch
                End Try
                If objOFD.ValidateNames = False Then
                    MsgBox(StringResources.MessageTable098(FormTextLoader.StepCounter), MsgBoxStyle.Critical, Hauptform.Text)
                Else
                    Exit Do
                End If
            Loop
            Utilities2.SetFormStatus(False, False, String.Empty)
            Hauptform.ToolStripProgressBar1.Visible = True
            Hauptform.ToolStripProgressBar1.Minimum = 0
            ' This maximum is only provisional; it is reset to the line count once the file has
            ' been read.
            Hauptform.ToolStripProgressBar1.Maximum = 20
            Hauptform.ToolStripProgressBar1.Value = 0
        Else
            ExportPath = importPath
        End If

        Try
            ' The file is read fully before the connection opens. lines(1) to lines(lineCount)
            ' hold its lines, and lines(0) stays unused. Later lines can be rewritten before their
            ' turn comes, so all of them must be in memory first.
            sr = New StreamReader(CopyToDecompressedTemp(ExportPath))
            lines = New String(0) {}
            While Not sr.EndOfStream
                lineCount = lineCount + 1
                ReDim Preserve lines(lineCount)
                lines(lineCount) = sr.ReadLine()
            End While
            sr.Close()
            ' The bar advances one step per line processed, so a finished import leaves it full.
            Hauptform.ToolStripProgressBar1.Maximum = lineCount
            insertIds = New Integer(0) {}
            mappedIds = New Integer(0) {}
            conn.ConnectionString = Utilities2.TimeText
            conn.Open()
            cmd.Connection = conn
            For i = 1 To lineCount
                ' Handles the child-value lines from the export. The first split element holds the
                ' head and position, which are ignored. The values are taken five at a time from
                ' index 1, and all of them share the id insertIds(insertIndex).
                If Left(lines(i), 8) = StringTable2.chy(643601471) Then
                    Dim parts() As String = Split(lines(i), StringTable2.chy(643498903))
                    insertIndex = insertIndex + 1
                    ' Each special line runs in its own transaction, which is committed after all
                    ' of that line's rows are inserted.
                    Dim trans As SQLiteTransaction = conn.BeginTransaction()
                    cmd.CommandText = StringTable2.chy(643602367)
                    For k As Long = 1 To UBound(parts) Step 5
                        cmd.Parameters.AddWithValue(StringTable2.chy(643601980), CType(insertIds(insertIndex), String))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643473191), parts(k))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643469682), parts(k + 1))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643470776), parts(k + 2))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643601964), parts(k + 3))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643473167), parts(k + 4))
                        cmd.ExecuteNonQuery()
                    Next
                    trans.Commit()
                ElseIf Left(lines(i), 5) = StringTable2.chy(643602296) Then
                    Dim parts() As String = Split(lines(i), StringTable2.chy(643497360))
                    ' The record position is read from characters 6 to 8. For example, if those
                    ' characters are 012, recordIndex is 12 and the rows attach to mappedIds(12),
                    ' the twelfth id recorded. A position larger than mappedIdCount throws and
                    ' aborts the import.
                    recordIndex = CInt(Right(Left(lines(i), 8), 3))
                    Dim trans As SQLiteTransaction = conn.BeginTransaction()
                    cmd.CommandText = StringTable2.chy(643601949)
                    For k As Long = 1 To UBound(parts) Step 5
                        cmd.Parameters.AddWithValue(StringTable2.chy(643598719), CType(mappedIds(recordIndex), String))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643491040), parts(k))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643491063), parts(k + 1))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643491030), parts(k + 2))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643491005), parts(k + 3))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643490988), parts(k + 4))
                        cmd.ExecuteNonQuery()
                    Next
                    trans.Commit()
                ElseIf Left(lines(i), 5) = StringTable2.chy(643598707) Then
                    ' Uses the same position scheme as the branch above, with four values per row.
                    Dim parts() As String = Split(lines(i), StringTable2.chy(643497360))
                    recordIndex = CInt(Right(Left(lines(i), 8), 3))
                    Dim trans As SQLiteTransaction = conn.BeginTransaction()
                    cmd.CommandText = StringTable2.chy(643598695)
                    For k As Long = 1 To UBound(parts) Step 4
                        cmd.Parameters.AddWithValue(StringTable2.chy(643598719), CType(mappedIds(recordIndex), String))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643491040), parts(k))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643491063), parts(k + 1))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643491030), parts(k + 2))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643491005), parts(k + 3))
                        cmd.ExecuteNonQuery()
                    Next
                    trans.Commit()
                ElseIf Left(lines(i), 5) = StringTable2.chy(643602237) Or Left(lines(i), 5) = StringTable2.chy(643602182) Then
                    ' Two heads share this branch. The fifth character of the line, compared with
                    ' StringTable2.chy(643563298), chooses which table suffix goes into the
                    ' command. Nine values are read per row.
                    Dim parts() As String = Split(lines(i), StringTable2.chy(643497360))
                    recordIndex = CInt(Right(Left(lines(i), 8), 3))
                    Dim trans As SQLiteTransaction = conn.BeginTransaction()
                    Dim tableSuffix As String
                    If Right(Left(lines(i), 5), 1) = StringTable2.chy(643563298) Then
                        tableSuffix = StringTable2.chy(643562665)
                    Else
                        tableSuffix = StringTable2.chy(643598804)
                    End If
                    cmd.CommandText = StringTable2.chy(643491269) + tableSuffix + StringTable2.chy(643598784)
                    For k As Long = 1 To UBound(parts) Step 9
                        cmd.Parameters.AddWithValue(StringTable2.chy(643598719), CType(mappedIds(recordIndex), String))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643491752), parts(k))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643491040), parts(k + 1))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643491063), parts(k + 2))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643491717), parts(k + 3))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643491767), parts(k + 4))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643491737), parts(k + 5))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643491030), parts(k + 6))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643491005), parts(k + 7))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643490988), parts(k + 8))
                        cmd.ExecuteNonQuery()
                    Next
                    trans.Commit()
                ElseIf Left(lines(i), 5) = StringTable2.chy(643598578) Or Left(lines(i), 5) = StringTable2.chy(643598566) Then
                    ' Makes the same suffix choice as the previous branch, but reads eight values
                    ' per row and uses a different command tail.
                    Dim parts() As String = Split(lines(i), StringTable2.chy(643497360))
                    recordIndex = CInt(Right(Left(lines(i), 8), 3))
                    Dim trans As SQLiteTransaction = conn.BeginTransaction()
                    Dim tableSuffix As String
                    If Right(Left(lines(i), 5), 1) = StringTable2.chy(643563298) Then
                        tableSuffix = StringTable2.chy(643562665)
                    Else
                        tableSuffix = StringTable2.chy(643598804)
                    End If
                    cmd.CommandText = StringTable2.chy(643491269) + tableSuffix + StringTable2.chy(643598554)
                    For k As Long = 1 To UBound(parts) Step 8
                        cmd.Parameters.AddWithValue(StringTable2.chy(643598719), CType(mappedIds(recordIndex), String))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643491752), parts(k))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643491040), parts(k + 1))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643491063), parts(k + 2))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643491717), parts(k + 3))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643491767), parts(k + 4))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643491737), parts(k + 5))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643491030), parts(k + 6))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643491005), parts(k + 7))
                        cmd.ExecuteNonQuery()
                    Next
                    trans.Commit()
                ElseIf Left(lines(i), 5) = StringTable2.chy(643599131) Then
                    ' Reads eight values per row and binds them under a different set of parameter
                    ' names from the branches above.
                    Dim parts() As String = Split(lines(i), StringTable2.chy(643497360))
                    recordIndex = CInt(Right(Left(lines(i), 8), 3))
                    Dim trans As SQLiteTransaction = conn.BeginTransaction()
                    cmd.CommandText = StringTable2.chy(643599119)
                    For k As Long = 1 To UBound(parts) Step 8
                        cmd.Parameters.AddWithValue(StringTable2.chy(643490817), CType(mappedIds(recordIndex), String))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643598878), parts(k))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643598853), parts(k + 1))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643599095), parts(k + 2))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643599073), parts(k + 3))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643599049), parts(k + 4))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643599025), parts(k + 5))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643599003), parts(k + 6))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643491063), parts(k + 7))
                        cmd.ExecuteNonQuery()
                    Next
                    trans.Commit()
                ElseIf Left(lines(i), 5) = StringTable2.chy(643598977) Then
                    ' Works like the previous branch, plus a ninth value bound under its own
                    ' parameter.
                    Dim parts() As String = Split(lines(i), StringTable2.chy(643497360))
                    recordIndex = CInt(Right(Left(lines(i), 8), 3))
                    Dim trans As SQLiteTransaction = conn.BeginTransaction()
                    cmd.CommandText = StringTable2.chy(643599733)
                    For k As Long = 1 To UBound(parts) Step 9
                        cmd.Parameters.AddWithValue(StringTable2.chy(643490817), CType(mappedIds(recordIndex), String))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643598878), parts(k))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643598853), parts(k + 1))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643599095), parts(k + 2))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643599073), parts(k + 3))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643599049), parts(k + 4))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643599025), parts(k + 5))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643599003), parts(k + 6))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643491063), parts(k + 7))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643599475), parts(k + 8))
                        cmd.ExecuteNonQuery()
                    Next
                    trans.Commit()
                ElseIf Left(lines(i), 5) = StringTable2.chy(643602379) Then
                    ' Reads ten values per row; this is the head the export writes for its last
                    ' child query.
                    Dim parts() As String = Split(lines(i), StringTable2.chy(643497360))
                    recordIndex = CInt(Right(Left(lines(i), 8), 3))
                    Dim trans As SQLiteTransaction = conn.BeginTransaction()
                    cmd.CommandText = StringTable2.chy(643599448)
                    For k As Long = 1 To UBound(parts) Step 10
                        cmd.Parameters.AddWithValue(StringTable2.chy(643490817), CType(mappedIds(recordIndex), String))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643598878), parts(k))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643598853), parts(k + 1))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643599095), parts(k + 2))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643599073), parts(k + 3))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643599049), parts(k + 4))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643599025), parts(k + 5))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643599003), parts(k + 6))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643491063), parts(k + 7))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643599475), parts(k + 8))
                        cmd.Parameters.AddWithValue(StringTable2.chy(643600173), parts(k + 9))
                        cmd.ExecuteNonQuery()
                    Next
                    trans.Commit()
                ElseIf Left(lines(i), 29) = StringTable2.chy(643600133) Then
                    ' Performs a single-row insert for lines with this 29-character head. The
                    ' first parameter is lastInsertId, not a value from the file. Parts 2 to 14
                    ' lose their StringTable2.chy(643501819) wrapping, and the last part also
                    ' loses the closing text. The id read after this line is stored in insertIds
                    ' by the check that follows this chain.
                    Dim parts() As String = Split(lines(i), StringTable2.chy(643498903))
                    Dim trans As SQLiteTransaction = conn.BeginTransaction()
                    cmd.CommandText = StringTable2.chy(643600353)
                    cmd.Parameters.AddWithValue(StringTable2.chy(643490833), CType(lastInsertId, String))
                    cmd.Parameters.AddWithValue(StringTable2.chy(643600025), Replace(parts(2), StringTable2.chy(643501819), String.Empty))
                    cmd.Parameters.AddWithValue(StringTable2.chy(643600015), Replace(parts(3), StringTable2.chy(643501819), String.Empty))
                    cmd.Parameters.AddWithValue(StringTable2.chy(643600002), Replace(parts(4), StringTable2.chy(643501819), String.Empty))
                    cmd.Parameters.AddWithValue(StringTable2.chy(643596651), Replace(parts(5), StringTable2.chy(643501819), String.Empty))
                    cmd.Parameters.AddWithValue(StringTable2.chy(643596630), Replace(parts(6), StringTable2.chy(643501819), String.Empty))
                    cmd.Parameters.AddWithValue(StringTable2.chy(643596608), Replace(parts(7), StringTable2.chy(643501819), String.Empty))
                    cmd.Parameters.AddWithValue(StringTable2.chy(643596592), Replace(parts(8), StringTable2.chy(643501819), String.Empty))
                    cmd.Parameters.AddWithValue(StringTable2.chy(643596575), Replace(parts(9), StringTable2.chy(643501819), String.Empty))
                    cmd.Parameters.AddWithValue(StringTable2.chy(643491063), Replace(parts(10), StringTable2.chy(643501819), String.Empty))
                    cmd.Parameters.AddWithValue(StringTable2.chy(643596552), Replace(parts(11), StringTable2.chy(643501819), String.Empty))
                    cmd.Parameters.AddWithValue(StringTable2.chy(643596794), Replace(parts(12), StringTable2.chy(643501819), String.Empty))
                    cmd.Parameters.AddWithValue(StringTable2.chy(643596774), Replace(parts(13), StringTable2.chy(643501819), String.Empty))
                    cmd.Parameters.AddWithValue(StringTable2.chy(643596754), Replace(Replace(parts(14), StringTable2.chy(643498663), String.Empty), StringTable2.chy(643501819), String.Empty))
                    ' The last parameter is always the fixed StringTable2.chy(643547201) text,
                    ' whatever the line held.
                    cmd.Parameters.AddWithValue(StringTable2.chy(643596735), StringTable2.chy(643547201))
                    cmd.ExecuteNonQuery()
                    trans.Commit()
                ElseIf Left(lines(i), 19) = StringTable2.chy(643596716) Then
                    ' Handles a 19-character head like the branch above. Here parts 1 to 14 all
                    ' come from the line, including the last parameter.
                    Dim parts() As String = Split(lines(i), StringTable2.chy(643498903))
                    Dim trans As SQLiteTransaction = conn.BeginTransaction()
                    cmd.CommandText = StringTable2.chy(643600353)
                    cmd.Parameters.AddWithValue(StringTable2.chy(643490833), CType(lastInsertId, String))
                    cmd.Parameters.AddWithValue(StringTable2.chy(643600025), Replace(parts(1), StringTable2.chy(643501819), String.Empty))
                    cmd.Parameters.AddWithValue(StringTable2.chy(643600015), Replace(parts(2), StringTable2.chy(643501819), String.Empty))
                    cmd.Parameters.AddWithValue(StringTable2.chy(643600002), Replace(parts(3), StringTable2.chy(643501819), String.Empty))
                    cmd.Parameters.AddWithValue(StringTable2.chy(643596651), Replace(parts(4), StringTable2.chy(643501819), String.Empty))
                    cmd.Parameters.AddWithValue(StringTable2.chy(643596630), Replace(parts(5), StringTable2.chy(643501819), String.Empty))
                    cmd.Parameters.AddWithValue(StringTable2.chy(643596608), Replace(parts(6), StringTable2.chy(643501819), String.Empty))
                    cmd.Parameters.AddWithValue(StringTable2.chy(643596592), Replace(parts(7), StringTable2.chy(643501819), String.Empty))
                    cmd.Parameters.AddWithValue(StringTable2.chy(643596575), Replace(parts(8), StringTable2.chy(643501819), String.Empty))
                    cmd.Parameters.AddWithValue(StringTable2.chy(643491063), Replace(parts(9), StringTable2.chy(643501819), String.Empty))
                    cmd.Parameters.AddWithValue(StringTable2.chy(643596552), Replace(parts(10), StringTable2.chy(643501819), String.Empty))
                    cmd.Parameters.AddWithValue(StringTable2.chy(643596794), Replace(parts(11), StringTable2.chy(643501819), String.Empty))
                    cmd.Parameters.AddWithValue(StringTable2.chy(643596774), Replace(parts(12), StringTable2.chy(643501819), String.Empty))
                    cmd.Parameters.AddWithValue(StringTable2.chy(643596754), Replace(parts(13), StringTable2.chy(643501819), String.Empty))
                    cmd.Parameters.AddWithValue(StringTable2.chy(643596735), Replace(parts(14), StringTable2.chy(643501819), String.Empty))
                    cmd.ExecuteNonQuery()
                    trans.Commit()
                Else
                    ' Any line not matched above is executed as it stands, including lines
                    ' rewritten earlier in this loop. An error in such a line stops the whole
                    ' import.
                    cmd.CommandText = lines(i)
                    dr = cmd.ExecuteReader()
                    dr.Close()
                End If

                ' Runs after the current line has been executed, so the id query sees the database
                ' as that line left it.
                Select Case Left(lines(i), 29)
                    Case StringTable2.chy(643596694)
                        cmd.CommandText = StringTable2.chy(643497354)
                        dr = cmd.ExecuteReader()
                        While dr.Read
                            lastInsertId = dr.GetInt32(0)
                        End While
                        dr.Close()
                        ' Scans every line of the file again, including lines already run. Only
                        ' lines after the current one are still executed, so the rewrites matter
                        ' for those lines.
                        For j = 1 To lineCount
                            If Left(lines(j), 29) = StringTable2.chy(643596402) Then
                                ' Lines with this head are rewritten according to how many
                                ' separator texts they contain. Each matching check removes the
                                ' last character and appends a text chosen by the character at
                                ' index 60, the 61st character. The checks run one after another
                                ' on the changed line, so a line rewritten by one check is counted
                                ' again by the next. A line shorter than 61 characters throws.
                                If Utilities2.CountOccurrences(lines(j), StringTable2.chy(643498903)) = 11 Then
                                    lines(j) = Left(lines(j), lines(j).Length - 1)
                                    Dim chars() As Char = lines(j).ToArray()
                                    ' For a character not listed here, such as 9, the line only
                                    ' loses its last character.
                                    Select Case chars(60)
                                        Case "0"c
                                            lines(j) &= StringTable2.chy(643596366)
                                        Case "1"c
                                            lines(j) &= StringTable2.chy(643596348)
                                        Case "2"c
                                            lines(j) &= StringTable2.chy(643596320)
                                        Case "3"c
                                            lines(j) &= StringTable2.chy(643596320)
                                        Case "4"c
                                            lines(j) &= StringTable2.chy(643596307)
                                        Case "5"c
                                            lines(j) &= StringTable2.chy(643596534)
                                        Case "6"c
                                            lines(j) &= StringTable2.chy(643596513)
                                        Case "7"c
                                            lines(j) &= StringTable2.chy(643596496)
                                        Case "8"c
                                            lines(j) &= StringTable2.chy(643596534)
                                    End Select
                                End If
                                If Utilities2.CountOccurrences(lines(j), StringTable2.chy(643498903)) = 14 Then
                                    lines(j) = Left(lines(j), lines(j).Length - 1)
                                    Dim chars() As Char = lines(j).ToArray()
                                    Select Case chars(60)
                                        Case "1"c, "4"c, "7"c
                                            lines(j) &= StringTable2.chy(643596471)
                                        Case "5"c, "8"c
                                            lines(j) &= StringTable2.chy(643596459)
                                        Case "2"c, "3"c
                                            lines(j) &= StringTable2.chy(643596447)
                                        Case "0"c
                                            lines(j) &= StringTable2.chy(643596435)
                                        Case "6"c
                                            lines(j) &= StringTable2.chy(643596423)
                                    End Select
                                End If
                                ' With fifteen separators, the appended text does not depend on
                                ' any character; the same text is always added.
                                If Utilities2.CountOccurrences(lines(j), StringTable2.chy(643498903)) = 15 Then
                                    lines(j) = Left(lines(j), lines(j).Length - 1)
                                    lines(j) &= StringTable2.chy(643597179)
                                End If
                                If Utilities2.CountOccurrences(lines(j), StringTable2.chy(643498903)) = 21 Then
                                    lines(j) = Left(lines(j), lines(j).Length - 1)
                                    Dim chars() As Char = lines(j).ToArray()
                                    Select Case chars(60)
                                        Case "1"c, "4"c, "6"c, "7"c
                                            lines(j) &= StringTable2.chy(643597159)
                                        Case "2"c, "3"c, "5"c, "8"c
                                            lines(j) &= StringTable2.chy(643597145)
                                        Case Else
                                            lines(j) &= StringTable2.chy(643597139)
                                    End Select
                                End If
                                If Utilities2.CountOccurrences(lines(j), StringTable2.chy(643498903)) = 22 Then
                                    lines(j) = Left(lines(j), lines(j).Length - 1)
                                    Dim chars() As Char = lines(j).ToArray()
                                    Select Case chars(60)
                                        Case "1"c, "2"c, "3"c
                                            lines(j) &= StringTable2.chy(643596447)
                                        Case Else
                                            lines(j) &= StringTable2.chy(643597159)
                                    End Select
                                End If
                            End If
                            ' In lines with any of these heads, every StringTable2.chy(643601595)
                            ' text becomes the current lastInsertId. That is the text the export
                            ' writes in place of one integer column.
                            If Left(lines(j), 29) = StringTable2.chy(643596402) Or Left(lines(j), 29) = StringTable2.chy(643600133) Or Left(lines(j), 29) = StringTable2.chy(643597125) Or Left(lines(j), 29) = StringTable2.chy(643597089) Or Left(lines(j), 19) = StringTable2.chy(643597309) Or Left(lines(j), 29) = StringTable2.chy(643597287) Or Left(lines(j), 19) = StringTable2.chy(643596716) Then
                                lines(j) = Replace(lines(j), StringTable2.chy(643601595), CType(lastInsertId, String))
                            End If
                        Next
                    ' Fills insertIds in the order such lines appear, which the
                    ' StringTable2.chy(643601471) lines depend on through insertIndex.
                    Case StringTable2.chy(643600133)
                        insertCount = insertCount + 1
                        ReDim Preserve insertIds(insertCount)
                        cmd.CommandText = StringTable2.chy(643497354)
                        dr = cmd.ExecuteReader()
                        While dr.Read
                            insertIds(insertCount) = dr.GetInt32(0)
                        End While
                        dr.Close()
                End Select

                Select Case Left(lines(i), 19)
                    ' mappedIds grows by one for each line with this head, in file order. The
                    ' branches that read characters 6 to 8 use that order as their index.
                    Case StringTable2.chy(643597309)
                        mappedIdCount = mappedIdCount + 1
                        ReDim Preserve mappedIds(mappedIdCount)
                        cmd.CommandText = StringTable2.chy(643497354)
                        dr = cmd.ExecuteReader()
                        While dr.Read
                            mappedIds(mappedIdCount) = dr.GetInt32(0)
                        End While
                        dr.Close()
                    Case StringTable2.chy(643596716)
                        insertCount = insertCount + 1
                        ReDim Preserve insertIds(insertCount)
                        cmd.CommandText = StringTable2.chy(643497354)
                        dr = cmd.ExecuteReader()
                        While dr.Read
                            insertIds(insertCount) = dr.GetInt32(0)
                        End While
                        dr.Close()
                End Select
                Hauptform.ToolStripProgressBar1.Value = Hauptform.ToolStripProgressBar1.Value + 1
                System.Windows.Forms.Application.DoEvents()
            Next

            ' When StepCountA is not 0, the ids returned by this query are collected before the
            ' final command runs and the connection closes. They are then deleted one at a time
            ' through PlantRecordStore.DeleteEntry.
            entryIds = New Integer(0) {}
            If Not FormDataStore.State.StepCountA = 0 Then
                cmd.CommandText = StringTable2.chy(643597251) + CType(FormDataStore.State.StepCountA, String) + StringTable2.chy(643501819)
                dr = cmd.ExecuteReader()
                While dr.Read
                    ' Grows by one element per row, starting from a single unused slot. The ids
                    ' therefore sit at indices 1 to UBound, and the delete loop starts at 1.
                    ReDim Preserve entryIds(UBound(entryIds) + 1)
                    entryIds(UBound(entryIds)) = dr.GetInt32(0)
                End While
                dr.Close()
            End If
            cmd.CommandText = StringTable2.chy(643597186)
            dr = cmd.ExecuteReader()
            dr.Close()
            conn.Close()
            For i = 1 To UBound(entryIds)
                PlantRecordStore.DeleteEntry(entryIds(i), False)
            Next
            ' Removes the decompressed temporary copy; its name matches the path that
            ' CopyToDecompressedTemp returned.
            tempFile = New FileInfo(Path.GetTempPath() + StringTable2.chy(643596807))
            tempFile.Delete()
            ProfileStore.RefreshList(True)
            ' After an interactive import, the user is asked whether to select the record at index
            ' RecordCount of the refreshed list. With a path given, that record is selected
            ' without asking.
            If importPath = String.Empty Then
                If MsgBox(StringResources.MessageTable099(FormTextLoader.StepCounter) & StringTable2.chy(643501428) & ProfileStore.Records(ProfileStore.RecordCount).Name & StringTable2.chy(643501423) & StringResources.MessageTable103(FormTextLoader.StepCounter), MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Hauptform.Text) = MsgBoxResult.Yes Then
                    ProfileStore.SelectProfile(ProfileStore.Records(ProfileStore.RecordCount).Id, True, False)
                End If
            Else
                ProfileStore.SelectProfile(ProfileStore.Records(ProfileStore.RecordCount).Id, True, False)
            End If
        Catch ex As Exception
            ' After a failed import with a path given, the process ends with exit code -1, so the
            ' lines below are not reached.
            MsgBox(StringResources.MessageTable105(FormTextLoader.StepCounter) & StringTable2.chy(643529776) & Hauptform.Text & StringTable2.chy(643597047) & StringResources.MessageTable104(FormTextLoader.StepCounter), MsgBoxStyle.Critical, Hauptform.Text)
            If Not importPath = String.Empty Then Environment.Exit(-1)
        End Try
        Hauptform.ToolStripProgressBar1.Visible = False
        Utilities2.ResetMainForm()
    End Sub

    ''' <summary>
    ''' Writes the compressed copy next to the file with the StringTable2.chy(643597038) suffix,
    ''' deletes the original and renames the copy to the original name. The caller's path ends up
    ''' holding gzip data.
    ''' </summary>
    Public Sub CompressInPlace(ByVal fileName As String)
        Dim f As New FileInfo(fileName)
        CompressFile(f)
        f.Delete()
        Dim g As New FileInfo(fileName & StringTable2.chy(643597038))
        g.MoveTo(fileName)
    End Sub

    ''' <summary>
    ''' Clears temporary files through StartupModule.DeleteTempFiles, copies the source over any
    ''' earlier temporary copy and decompresses that copy. The source file itself is left unchanged.
    ''' </summary>
    Public Function CopyToDecompressedTemp(ByVal fileName As String) As String
        Dim sourceFile As New FileInfo(fileName)
        StartupModule.DeleteTempFiles()
        System.Windows.Forms.Application.DoEvents()
        sourceFile.CopyTo(Path.GetTempPath() + StringTable2.chy(643597024), True)
        Dim tempFile As New FileInfo(Path.GetTempPath() + StringTable2.chy(643597024))
        ' DecompressFile writes to the copy's path with its extension removed. The returned path
        ' must be that stripped name for the caller to find the data.
        DecompressFile(tempFile)
        tempFile.Delete()
        Return Path.GetTempPath() + StringTable2.chy(643596807)
    End Function

    ''' <summary>
    ''' Compresses only when the file is not hidden and does not already have the
    ''' StringTable2.chy(643597038) extension. In either of those cases, no compressed copy is
    ''' created.
    ''' </summary>
    Private Sub CompressFile(ByVal fi As FileInfo)
        Using inFile As FileStream = fi.OpenRead()
            If Not (File.GetAttributes(fi.FullName) And FileAttributes.Hidden) = FileAttributes.Hidden _
               And fi.Extension <> StringTable2.chy(643597038) Then
                Using outFile As FileStream = File.Create(fi.FullName & StringTable2.chy(643597038))
                    ' Disposing the GZipStream writes the end of the gzip data and closes outFile.
                    ' Both steps finish before the outer Using ends.
                    Using [Stream] As New GZipStream(outFile, CompressionMode.Compress)
                        inFile.CopyTo([Stream])
                    End Using
                End Using
            End If
        End Using
    End Sub

    Private Sub DecompressFile(ByVal fi As FileInfo)
        Using inFile As FileStream = fi.OpenRead()
            Dim curFile As String = fi.FullName
            ' Strips only the last extension, so report.txt.gz becomes report.txt. File.Create
            ' overwrites any file already at that name.
            Dim origName As String = curFile.Remove(curFile.Length - fi.Extension.Length)
            Using outFile As FileStream = File.Create(origName)
                Using [Stream] As New GZipStream(inFile, CompressionMode.Decompress)
                    [Stream].CopyTo(outFile)
                End Using
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Builds the default file name from two fixed texts, a value read by
    ''' AppDatabase.ReadSqliteStringValue, and the current time formatted with
    ''' StringTable2.chy(643596999).
    ''' </summary>
    Public Sub CreateNewDatabaseFile()
        Dim objSFD As SaveFileDialog
        Dim localname As String = StringTable2.chy(643597005) + AppDatabase.ReadSqliteStringValue(StringTable2.chy(643501548), False) + StringTable2.chy(643498142) + Format(Now, StringTable2.chy(643596999))
        objSFD = New SaveFileDialog
        Do
10:         objSFD.Title = StringResources.MessageTable106(FormTextLoader.StepCounter)
            objSFD.Filter = StringResources.MessageTable107(FormTextLoader.StepCounter)
            objSFD.FileName = localname
            If InstallationReportWriter.LastExportDirectory = String.Empty Then
                objSFD.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            Else
                objSFD.InitialDirectory = InstallationReportWriter.LastExportDirectory
            End If
            If objSFD.ShowDialog() = DialogResult.Cancel Then Exit Sub
            ExportPath = objSFD.FileName

            Try
                InstallationReportWriter.LastExportDirectory = Path.GetDirectoryName(objSFD.FileName)
            Catch
            End Try
            If objSFD.ValidateNames = False Then
                MsgBox(StringResources.MessageTable098(FormTextLoader.StepCounter), MsgBoxStyle.Critical, Hauptform.Text)
            Else
                Exit Do
            End If
        Loop

        Try
            Utilities2.SetFormStatus(False, False, String.Empty)

            Hauptform.ToolStripProgressBar1.Visible = True
            Hauptform.ToolStripProgressBar1.Minimum = 0
            ' The bar starts with a maximum of 10, which is raised to 12 below. It is advanced
            ' three times in all, so it ends at 3 of 12 before it is hidden.
            Hauptform.ToolStripProgressBar1.Maximum = 10
            Hauptform.ToolStripProgressBar1.Value = 0
            Hauptform.ToolStripProgressBar1.Value = Hauptform.ToolStripProgressBar1.Value + 1
            System.Windows.Forms.Application.DoEvents()

            ' Runs before the copy is taken. File.Copy with True then overwrites any file already
            ' at the chosen path.
            FormDataStore.SaveInputsToDatabase(FormDataStore.State.ActiveRunId, False)

            Hauptform.ToolStripProgressBar1.Maximum = Hauptform.ToolStripProgressBar1.Maximum + 2
            Hauptform.ToolStripProgressBar1.Value = Hauptform.ToolStripProgressBar1.Value + 1
            System.Windows.Forms.Application.DoEvents()
            System.IO.File.Copy(System.Windows.Forms.Application.StartupPath & StringTable2.chy(643596978), ExportPath, True)
            Hauptform.ToolStripProgressBar1.Value = Hauptform.ToolStripProgressBar1.Value + 1
            System.Windows.Forms.Application.DoEvents()
            MsgBox(StringResources.MessageTable108(FormTextLoader.StepCounter) & StringTable2.chy(643533007) & ExportPath & StringTable2.chy(643533007) & StringResources.MessageTable109(FormTextLoader.StepCounter), MsgBoxStyle.Information, Hauptform.Text)
        Catch
            ' Both SaveInputsToDatabase and the copy are inside the Try, so a failure in either
            ' one shows this generic message.
            MsgBox(StringResources.MessageTable101(FormTextLoader.StepCounter), MsgBoxStyle.Critical, Hauptform.Text)
        End Try
        Hauptform.ToolStripProgressBar1.Visible = False
        Utilities2.ResetMainForm()
    End Sub

    ''' <summary>
    ''' After a file is picked, runs a command built around its path and compares two version
    ''' numbers. It then shows two counts for confirmation. Inside one transaction, it runs a
    ''' command per table and re-creates objects from stored statements, and finally it reloads the
    ''' profiles. Every Exit Try jumps straight to closing the connection and resetting the form.
    ''' </summary>
    Public Sub RestoreFromDumpFile()
        Dim firstCount As Integer
        Dim secondCount As Integer
        Dim tableCount As Integer
        Dim statementCount As Integer
        Dim currentVersion As Integer
        Dim importedVersion As Integer
        Dim cmd As SQLiteCommand
        Dim conn As New SQLiteConnection
        cmd = New SQLiteCommand
        Dim versionText As String
        Dim dr As SQLiteDataReader
        Dim objOFD As OpenFileDialog = New OpenFileDialog
        versionText = String.Empty
        Dim trans As SQLiteTransaction
        Dim tableNames() As String
        Dim objectNames() As String
        Dim createStatements() As String
        Dim k As Integer

        Do
10:         objOFD.Title = StringResources.MessageTable110(FormTextLoader.StepCounter)
            objOFD.Filter = StringResources.MessageTable107(FormTextLoader.StepCounter)
            If InstallationReportWriter.LastExportDirectory = String.Empty Then
                objOFD.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            Else
                objOFD.InitialDirectory = InstallationReportWriter.LastExportDirectory
            End If
            If objOFD.ShowDialog() = DialogResult.Cancel Then Exit Sub
            ExportPath = objOFD.FileName
            Try
                InstallationReportWriter.LastExportDirectory = Path.GetDirectoryName(objOFD.FileName)
            Catch
            End Try
            If objOFD.ValidateNames = False Then
                MsgBox(StringResources.MessageTable098(FormTextLoader.StepCounter), MsgBoxStyle.Critical, Hauptform.Text)
            Else
                Exit Do
            End If
        Loop

        Utilities2.SetFormStatus(False, False, String.Empty)

        Hauptform.ToolStripProgressBar1.Visible = True
        Hauptform.ToolStripProgressBar1.Minimum = 0
        Hauptform.ToolStripProgressBar1.Maximum = 10
        Hauptform.ToolStripProgressBar1.Value = 0

        conn.ConnectionString = Utilities2.TimeText
        Try
            conn.Open()
            cmd.Connection = conn
            ' The chosen path is placed between two fixed fragments and run as one command. Every
            ' later command in this method uses the same open connection.
            cmd.CommandText = StringTable2.chy(643596959) + ExportPath + StringTable2.chy(643596940)
            cmd.ExecuteNonQuery()
            Hauptform.ToolStripProgressBar1.Value = 1
            System.Windows.Forms.Application.DoEvents()

            cmd.CommandText = StringTable2.chy(643597623)
            dr = cmd.ExecuteReader()
            While dr.Read
                ' Every StringTable2.chy(643532695) text is removed from each version text, and
                ' the result is parsed with CInt, so what remains must be all digits. The versions
                ' then compare as integers: an imported 210 against a current 205 stops the
                ' restore.
                currentVersion = CInt(Replace(dr.GetString(0), StringTable2.chy(643532695), String.Empty))
            End While
            dr.Close()
            cmd.CommandText = StringTable2.chy(643597818)
            dr = cmd.ExecuteReader()
            While dr.Read
                importedVersion = CInt(Replace(dr.GetString(0), StringTable2.chy(643532695), String.Empty))
                ' versionText keeps the unaltered text of the last row read. It is written back
                ' unchanged after the objects are re-created.
                versionText = dr.GetString(0)
            End While
            dr.Close()
            Hauptform.ToolStripProgressBar1.Value = 2
            System.Windows.Forms.Application.DoEvents()
            ' Exit Try leaves the block without entering the Catch, so no error message is shown.
            ' The connection close and form reset after the block still run.
            If importedVersion > currentVersion Then
                MsgBox(StringResources.MessageTable111(FormTextLoader.StepCounter), MsgBoxStyle.Critical, Hauptform.Text)
                Exit Try
            End If

            cmd.CommandText = StringTable2.chy(643597755)
            dr = cmd.ExecuteReader()
            While dr.Read
                firstCount = dr.GetInt32(0)
            End While
            dr.Close()
            cmd.CommandText = StringTable2.chy(643597714)
            dr = cmd.ExecuteReader()
            While dr.Read
                secondCount = dr.GetInt32(0)
            End While
            dr.Close()
            Hauptform.ToolStripProgressBar1.Value = 3
            System.Windows.Forms.Application.DoEvents()
            ' The two counts are shown to the user. Answering No ends the restore before the
            ' transaction below starts.
            If MsgBox(StringResources.MessageTable112(FormTextLoader.StepCounter) & StringTable2.chy(643507085) & CType(firstCount, String) & StringTable2.chy(643553676) & StringResources.MessageTable113(FormTextLoader.StepCounter) & StringTable2.chy(643507085) & CType(secondCount, String) & StringTable2.chy(643533007) & StringResources.MessageTable114(FormTextLoader.StepCounter), MsgBoxStyle.YesNo, Hauptform.Text) = MsgBoxResult.No Then
                Exit Try
            End If
            Hauptform.ToolStripProgressBar1.Value = 4
            System.Windows.Forms.Application.DoEvents()

            cmd.CommandText = StringTable2.chy(643597415)
            dr = cmd.ExecuteReader()
            While dr.Read
                tableCount = dr.GetInt32(0)
            End While
            dr.Close()
            ' The array is sized from the count query, so names fill indices 1 to tableCount. The
            ' name query must not return more rows than that count.
            tableNames = New String(tableCount) {}
            cmd.CommandText = StringTable2.chy(643597530)
            dr = cmd.ExecuteReader()
            k = 0
            While dr.Read
                k = k + 1
                tableNames(k) = dr.GetString(0)
            End While
            dr.Close()
            Hauptform.ToolStripProgressBar1.Value = 5
            System.Windows.Forms.Application.DoEvents()

            cmd.CommandText = StringTable2.chy(643598157)
            dr = cmd.ExecuteReader()
            While dr.Read
                statementCount = dr.GetInt32(0)
            End While
            dr.Close()
            ' Names and statements are filled together, so objectNames(k) and createStatements(k)
            ' always come from the same row.
            objectNames = New String(statementCount) {}
            createStatements = New String(statementCount) {}
            cmd.CommandText = StringTable2.chy(643598265)
            dr = cmd.ExecuteReader()
            k = 0
            While dr.Read
                k = k + 1
                objectNames(k) = dr.GetString(0)
                createStatements(k) = dr.GetString(1)
            End While
            dr.Close()
            Hauptform.ToolStripProgressBar1.Value = 6
            System.Windows.Forms.Application.DoEvents()

            ' Three loops run in this order under one transaction: one command per table name,
            ' then each stored statement, then one command per object that uses the object name
            ' twice. All three loops are committed together.
            trans = conn.BeginTransaction()
            For k = 1 To tableCount
                cmd.CommandText = StringTable2.chy(643597861) + tableNames(k)
                cmd.ExecuteNonQuery()
            Next
            For k = 1 To statementCount
                cmd.CommandText = createStatements(k)
                cmd.ExecuteNonQuery()
            Next
            For k = 1 To statementCount
                cmd.CommandText = StringTable2.chy(643597842) + objectNames(k) + StringTable2.chy(643598074) + objectNames(k)
                cmd.ExecuteNonQuery()
            Next
            trans.Commit()
            Hauptform.ToolStripProgressBar1.Value = 7
            System.Windows.Forms.Application.DoEvents()

            ' Writes the imported versionText back and then runs two more commands. The last one
            ' is the same command that RunMaintenanceCommand runs.
            cmd.CommandText = StringTable2.chy(643598041) + versionText + StringTable2.chy(643598011)
            cmd.ExecuteNonQuery()
            cmd.CommandText = StringTable2.chy(643597975)
            cmd.ExecuteNonQuery()
            Utilities.DoNothing()
            cmd.CommandText = StringTable2.chy(643611004)
            cmd.ExecuteNonQuery()
            Hauptform.ToolStripProgressBar1.Value = 8
            System.Windows.Forms.Application.DoEvents()
            conn.Close()
            Hauptform.ToolStripProgressBar1.Value = 9
            System.Windows.Forms.Application.DoEvents()

            ' Reloads the profile records and clears ActiveRunId and IsLoaded. It then selects the
            ' record returned by FindLatestRecordId and sets the category list to its first entry.
            ProfileStore.LoadRecords()
            FormDataStore.State.ActiveRunId = 0
            Utilities2.IsLoaded = False
            ProfileStore.SelectProfile(ProfileStore.FindLatestRecordId(), False, False)
            Hauptform.cboParentCategories.SelectedIndex = 0
            Hauptform.ToolStripProgressBar1.Value = 10
            System.Windows.Forms.Application.DoEvents()
            MsgBox(StringResources.MessageTable115(FormTextLoader.StepCounter), MsgBoxStyle.Information, Hauptform.Text)
        Catch ex As Exception
            ' Shows the exception text first, followed by the generic restore failure message.
            MsgBox(ex.Message)
            MsgBox(StringResources.MessageTable116(FormTextLoader.StepCounter), MsgBoxStyle.Critical, Hauptform.Text)
        End Try
        ' Runs on every path out of the Try, including both Exit Try cases. Closing a connection
        ' that is already closed does nothing.
        conn.Close()
        Hauptform.ToolStripProgressBar1.Visible = False
        Utilities2.ResetMainForm()
    End Sub

    ''' <summary>
    ''' Runs the same single command as the end of RestoreFromDumpFile, on a new connection. Any
    ''' error just closes the connection and returns without a message.
    ''' </summary>
    Public Sub RunMaintenanceCommand()
        Dim cmd As SQLiteCommand
        Dim conn As New SQLiteConnection
        cmd = New SQLiteCommand

        conn.ConnectionString = Utilities2.TimeText

        Try
            conn.Open()
            cmd.Connection = conn
            cmd.CommandText = StringTable2.chy(643611004)
            cmd.ExecuteNonQuery()
            conn.Close()
        Catch ex As System.Exception
            conn.Close()
            Exit Sub
        End Try
    End Sub

End Module
