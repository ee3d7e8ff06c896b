''' <summary>
''' Lists profile labels for the current step in a combo box, keeping only those containing the
''' typed text, and sorts a label array with a quicksort that swaps the shared profile records in
''' step, so each label keeps the same index as its profile.
''' </summary>
Module ItemFilter
	Public Sub PopulateMatchingItems()
		With ApplicationHost.GetForms().FWaermeSynth.GetValueCombo
			Dim searchText$ = .Text.ToLower
			.Items.Clear()
			For Li% = 1 To DatabaseLoader.ProfileCount
				' Empty search text keeps every label; otherwise InStr returns 0 for no match, and
				' the lowercase comparison makes it case-insensitive.
				If searchText <> String.Empty AndAlso (InStr(DatabaseLoader.Profiles(Li)._labels(FormTextLoader.StepCounter).ToLower, searchText) <= 0) Then Continue For
				.Items.Add(DatabaseLoader.Profiles(Li)._labels(FormTextLoader.StepCounter))
			Next
			If .Items.Count > 0 Then
				' Caps the visible rows, e.g. 250 matches show 100.
				.MaxDropDownItems = System.Math.Min(.Items.Count, 100)
				.DroppedDown = True
			End If
			' Puts the caret after the typed text so typing continues.
			.SelectionStart = .Text.Length
		End With
	End Sub

	Public Sub CollectItemLabels()
		' Slot 0 stays unused, so label indices match profile indices.
		Dim labels$() = New String(DatabaseLoader.ProfileCount) {}
		For Li% = 1 To DatabaseLoader.ProfileCount
			labels(Li) = DatabaseLoader.Profiles(Li)._labels(FormTextLoader.StepCounter)
		Next
		QuickSort(labels, 19, DatabaseLoader.ProfileCount)
	End Sub

	Public Sub QuickSort(ByRef items As Object, ByVal first As Long, ByVal last As Long)
		Dim low As Long, high As Long, middle As Long
		Dim temp As Object
		Dim tempProfile As DatabaseLoader.ProfileRecord
		Dim pivot As Object
		If first > last Then Exit Sub
		middle = (first + last) \ 2
		pivot = items(middle)
		low = first
		high = last
		Do
			Do While items(low) < pivot
				low = low + 1
			Loop
			Do While items(high) > pivot
				high = high - 1
			Loop
			If low <= high Then
				temp = items(high)
				items(high) = items(low)
				items(low) = temp
				' Swapping profiles at the same indices keeps them aligned with items.
				tempProfile = DatabaseLoader.Profiles(CInt(high))
				DatabaseLoader.Profiles(CInt(high)) = DatabaseLoader.Profiles(CInt(low))
				DatabaseLoader.Profiles(CInt(low)) = tempProfile
				low = low + 1
				high = high - 1
			End If
		Loop While low <= high
		QuickSort(items, first, high)
		QuickSort(items, low, last)
	End Sub

End Module
