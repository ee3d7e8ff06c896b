Imports System.Data.SQLite

Module AnlagenView
    Public Sub FillAnlagenListView()
        Dim i As Integer
        With Hauptform.listView2
            ' ListView.Clear removes the columns as well as the items, so this setup block runs on
            ' every call.
            .Clear()
            If (.Columns.Count = 0) Then
                .Columns.Clear()
                .CheckBoxes = True
                .AllowColumnReorder = True
                .FullRowSelect = True
                .View = View.Details
                .MultiSelect = False
                .GridLines = True
                .Columns.Add(StringTable2.GetText(643536268))
                .Columns.Add(StringResources.UnberechnetText(FormTextLoader.StepCounter))
                .Columns(0).TextAlign = HorizontalAlignment.Left
                .Columns(1).TextAlign = HorizontalAlignment.Right
            End If
            .Enabled = False
            .BeginUpdate()
            ' Type i goes to row i-1, since PartTypes is 1-based and Items is 0-based.
            For i = 1 To MWP_Anlagen.PartTypeCount
                .Items.Add(MWP_Anlagen.PartTypes(i).name(FormTextLoader.StepCounter))
                .Items.Item(i - 1).SubItems.Add(MWP_Anlagen.PartTypes(i).unberechnet)
                .Items.Item(i - 1).Checked = MWP_Anlagen.PartTypes(i).beruecksichtigt
            Next
            .Enabled = True
            .Columns(0).Width = -2
            .Columns(1).Width = -2
            ' This needs at least one part type. With PartTypeCount 0 the list is empty and no
            ' row is selected.
            If .Items.Count > 0 Then .Items.Item(0).Selected = True
            .EndUpdate()
        End With
    End Sub

    Public Sub RefreshUnberechnetColumn()
        ' Counts are recomputed first so both lists show values from the same pass.
        ManufacturerList.RecalculateUnitCounts() 'Für alle neu!!
        Dim i As Integer
        For i = 1 To MWP_Anlagen.PartTypeCount
            Hauptform.listView2.Items.Item(i - 1).SubItems(1).Text = MWP_Anlagen.PartTypes(i).unberechnet
        Next
        For i = 1 To Hauptform.ListViewHersteller.Items.Count
            ' The third column of each manufacturer row is the key into
            ' ManufacturerList.Manufacturers.
            Hauptform.ListViewHersteller.Items(i - 1).SubItems(1).Text = ManufacturerList.Manufacturers(Hauptform.ListViewHersteller.Items(i - 1).SubItems(2).Text).unberechnetebhkw
        Next
    End Sub

    Public Sub CheckAllItems()
        With Hauptform.listView2
            .Enabled = False
            Dim i As Integer
            For i = 0 To .Items.Count - 1
                .Items(i).Checked = True
            Next
            .Enabled = True
            ' This is read after the loop so the new check states are taken up before
            ' recalculating and refreshing.
            PlantAnalysis.ReadCheckedItems()
            PlantAnalysis.RunCalculation(False, True)
            RefreshUnberechnetColumn()
        End With
    End Sub

    Public Sub UncheckAllItems()
        With Hauptform.listView2
            .Enabled = False
            Dim i As Integer
            For i = 0 To .Items.Count - 1
                .Items(i).Checked = False
            Next
            .Enabled = True
            PlantAnalysis.ReadCheckedItems()
            PlantAnalysis.RunCalculation(False, True)
            RefreshUnberechnetColumn()
        End With
    End Sub

    Public Sub LoadAnlagen()
        Dim i As Integer
        ' Stays -1 until the count is known, then holds the number of loaded entries for the error
        ' handler.
        Dim filled As Integer = -1
        Dim myConnection As New SQLiteConnection()
        Dim cmd As New SQLiteCommand
        myConnection.ConnectionString = Utilities2.ServerAddress
        Dim reader_t As SQLiteDataReader

        Try
            myConnection.Open()
            cmd.Connection = myConnection
            cmd.CommandText = StringTable2.GetText(643016723)
            reader_t = cmd.ExecuteReader

            ' If the count query returns several rows, the last one wins.
            While (reader_t.Read())
                MWP_Anlagen.PartTypeCount = reader_t.GetInt32(0)
            End While
            reader_t.Close()
            If MWP_Anlagen.PartTypeCount > 0 Then
                ' Indices run from 0 to count, and 0 stays unused. A count of 0 or less takes the
                ' Else branch, exits and keeps the old PartTypes.
                ReDim MWP_Anlagen.PartTypes(MWP_Anlagen.PartTypeCount)
                filled = 0
            Else
                myConnection.Close()
                Exit Sub
            End If

            cmd.Connection = myConnection
            cmd.CommandText = StringTable2.GetText(643016943)
            reader_t.Close()
            reader_t = cmd.ExecuteReader

            While (reader_t.Read())
                i += 1
                With MWP_Anlagen.PartTypes(i)
                    ' Only name(1) is filled here, while FillAnlagenListView reads
                    ' name(StepCounter).
                    ReDim .name(5)
                    .nummer = reader_t.GetInt32(0)
                    .name(1) = reader_t.GetString(1)
                    .beruecksichtigt = reader_t.GetBoolean(2)
                End With
                filled = i
            End While
            reader_t.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' Trims the count to the rows already read. For example, a count of 10 and a failure
            ' on row 4 leaves PartTypeCount at 3.
            If filled >= 0 Then MWP_Anlagen.PartTypeCount = filled
            If reader_t IsNot Nothing AndAlso Not reader_t.IsClosed Then reader_t.Close()
            myConnection.Close()
        End Try
        myConnection.Close()
    End Sub
End Module
