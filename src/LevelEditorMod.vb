''' <summary>
''' Reads and writes level files and edits a map's list of hole sequences in memory. A level file
''' holds the sequence count, then the interval, then nine integers per sequence, and LoadLevel and
''' SaveLevel use that same order. Sequences are stored from index 1 with slot 0 unused, so the
''' upper bound of the array equals the sequence count. The editing routines take the Map ByRef
''' because it is a structure, and a resized array must reach the caller.
''' </summary>
Module LevelEditorMod

	Public Function LoadLevel(ByVal thePath As String) As Map
		Dim levelStream As System.IO.FileStream = New System.IO.FileStream(thePath, IO.FileMode.OpenOrCreate, IO.FileAccess.ReadWrite)
		Dim levelReader As New System.IO.StreamReader(levelStream)
		Dim newMap As New Map
		Dim seqCount As Integer
		' An empty or newly created file gives Nothing here, which CInt turns into 0, so the file
		' loads as a new map.
		seqCount = CInt(levelReader.ReadLine())
		If seqCount = 0 Then
			' New map
			newMap.Interval = 3000
			' Upper bound 1 gives one sequence at index 1, and Holes(8) makes nine holes, all
			' zero.
			ReDim newMap.Sequences(1)
			ReDim newMap.Sequences(1).Holes(8)
			For i As Integer = 0 To 8
				newMap.Sequences(1).Holes(i) = 0
			Next
			levelReader.Close()
			Return newMap
		End If
		ReDim newMap.Sequences(seqCount)
		For seqIndex = 1 To seqCount
			ReDim newMap.Sequences(seqIndex).Holes(8)
		Next
		newMap.Interval = CInt(levelReader.ReadLine())
		'Collect data into sequence arrays 1-based
		For seqIndex = 1 To UBound(newMap.Sequences)
			For holeIndex = 0 To 8
				newMap.Sequences(seqIndex).Holes(holeIndex) = CInt(levelReader.ReadLine())
			Next holeIndex
		Next seqIndex
		levelReader.Close()
		Return newMap
	End Function

	Public Sub SaveLevel(ByVal thePath As String, ByVal theMap As Map)
		' The old file is deleted first so a shorter save leaves no stale trailing lines. Kill raises
		' an error when the file is gone, hence the Dir check.
		If Dir(thePath) <> "" Then Kill(thePath)
		Dim levelStream As New IO.FileStream(thePath, IO.FileMode.OpenOrCreate, IO.FileAccess.ReadWrite)
		Dim levelWriter As New IO.StreamWriter(levelStream)
		levelWriter.WriteLine(UBound(theMap.Sequences))
		levelWriter.WriteLine(theMap.Interval)
		For seqIndex As Integer = 1 To UBound(theMap.Sequences)
			For holeIndex As Integer = 0 To 8
				levelWriter.WriteLine(theMap.Sequences(seqIndex).Holes(holeIndex))
			Next holeIndex
		Next seqIndex
		levelWriter.Close()
	End Sub

	Public Sub AddSequence(ByRef theMap As Map)
		ReDim Preserve theMap.Sequences(UBound(theMap.Sequences) + 1)
		Dim seqIndex As Integer = UBound(theMap.Sequences)
		ReDim theMap.Sequences(seqIndex).Holes(8)
		For i As Integer = 0 To 8
			theMap.Sequences(seqIndex).Holes(i) = 0
		Next
	End Sub

	Sub RemoveSequence(ByRef theMap As Map, ByVal index As Integer)
		' With four sequences and index 2, entries 3 and 4 shift down to 2 and 3, then the array
		' shrinks to upper bound 3.
		For i As Integer = index To UBound(theMap.Sequences) - 1
			theMap.Sequences(i) = theMap.Sequences(i + 1)
		Next
		ReDim Preserve theMap.Sequences(UBound(theMap.Sequences) - 1)
	End Sub

	Sub MoveSequenceUp(ByRef theMap As Map, ByVal index As Integer)
		' Index 1 is the first sequence, so nothing sits above it.
		If index = 1 Then
			Exit Sub
		End If
		Dim tempSeq As Sequence
		tempSeq = theMap.Sequences(index - 1)
		theMap.Sequences(index - 1) = theMap.Sequences(index)
		theMap.Sequences(index) = tempSeq
	End Sub

	Sub MoveSequenceDown(ByRef theMap As Map, ByVal index As Integer)
		If index = UBound(theMap.Sequences) Then
			Exit Sub
		End If
		Dim tempSeq As Sequence
		tempSeq = theMap.Sequences(index + 1)
		theMap.Sequences(index + 1) = theMap.Sequences(index)
		theMap.Sequences(index) = tempSeq
	End Sub


	Structure Map
		Dim Interval As Integer
		Dim Sequences() As Sequence
	End Structure
	Structure Sequence
		Dim Holes() As Integer
	End Structure
End Module
