''' <summary>
''' Keeps a 1-based array of levels with five text fields each, loads it from and saves it to
''' Levels.txt under the working directory, and edits it in memory. LoadLevels must run before the
''' editing routines, since they resize or index the existing array. Changes stay in memory until
''' SaveLevels writes the whole array back.
''' </summary>
Module LevelsMod

#Region "Variables"

    'index 0 is not used, the actual array starts at 1
    Public Levels() As Level

    ''' <summary>
    ''' The fields are stored in the file as one line each, in the order Image, Name, Gold,
    ''' CornerWord, Path.
    ''' </summary>
    Structure Level
        Public Image As String
        Public Name As String
        Public Gold As String
        Public CornerWord As String
        Public Path As String
    End Structure

#End Region

#Region "File I/O"

    Public Sub LoadLevels()
        Dim levelFile As System.IO.FileStream = _
            New System.IO.FileStream(Settings.WorkingDirectory + "/src/Levels.txt", _
                                     System.IO.FileMode.OpenOrCreate, _
                                     System.IO.FileAccess.ReadWrite)

        Dim reader As System.IO.StreamReader = _
            New System.IO.StreamReader(levelFile)

        ' The first line holds the level count, and ReDim to that count leaves slot 0 spare; a
        ' count of 3 gives indices 0 to 3, with levels in 1 to 3.
        Dim lNum As Integer = CType(reader.ReadLine(), Integer)
        ReDim Levels(lNum)

        For x As Integer = 1 To lNum
            Levels(x).Image = reader.ReadLine()
            Levels(x).Name = reader.ReadLine()
            Levels(x).Gold = reader.ReadLine()
            Levels(x).CornerWord = reader.ReadLine()
            Levels(x).Path = reader.ReadLine()
        Next

        reader.Close()
    End Sub

    Public Sub SaveLevels()
        ' The old file is deleted first because OpenOrCreate does not truncate, so a shorter save
        ' would otherwise leave stale lines at the end.
        If Dir(Settings.WorkingDirectory + "/src/Levels.txt") <> "" Then Kill(Settings.WorkingDirectory + "/src/Levels.txt")
        Dim levelFile As System.IO.FileStream = _
            New System.IO.FileStream(Settings.WorkingDirectory + "/src/Levels.txt", _
                                     System.IO.FileMode.OpenOrCreate, _
                                     System.IO.FileAccess.ReadWrite)

        Dim saver As System.IO.StreamWriter = _
            New System.IO.StreamWriter(levelFile)

        ' UBound equals the level count because slot 0 is unused, which matches what LoadLevels
        ' reads.
        saver.WriteLine(UBound(Levels))
        For x As Integer = 1 To UBound(Levels)
            saver.WriteLine(Levels(x).Image)
            saver.WriteLine(Levels(x).Name)
            saver.WriteLine(Levels(x).Gold)
            saver.WriteLine(Levels(x).CornerWord)
            saver.WriteLine(Levels(x).Path)
        Next

        saver.Close()
    End Sub

#End Region

#Region "Functions"

    Public Sub AddLevel(ByVal theName As String, ByVal theGold As String, _
                        ByVal thePath As String, ByVal theImage As String, _
                        ByVal theCaption As String)

        ' Preserve keeps the existing entries, and the new level goes into the last slot.
        ReDim Preserve Levels(UBound(Levels) + 1)

        Dim theUBound As Integer = UBound(Levels)
        Levels(theUBound).Name = theName
        Levels(theUBound).Gold = theGold
        Levels(theUBound).Path = thePath
        Levels(theUBound).CornerWord = theCaption
        Levels(theUBound).Image = theImage
    End Sub

    'takes the index of the level that you want to remove, not the index in the listbox
    Public Sub RemoveLevel(ByVal index As Integer)
        ' Each later entry shifts down by one; with UBound 4 and index 2, entry 3 goes to 2 and
        ' entry 4 to 3, and then the array shrinks to 3.
        For x As Integer = index To UBound(Levels) - 1
            Levels(x) = Levels(x + 1)
        Next

        ReDim Preserve Levels(UBound(Levels) - 1)
    End Sub

    Public Sub MoveLevelUp(ByVal index As Integer)

        ' Index 1 is the first real level, so it cannot move up into the unused slot 0.
        If index = 1 Then Exit Sub
        Dim tempLevel As Level

        tempLevel = Levels(index - 1)
        Levels(index - 1) = Levels(index)
        Levels(index) = tempLevel

    End Sub

    Public Sub MoveLevelDown(ByVal index As Integer)

        ' The last level cannot move down.
        If index = UBound(Levels) Then Exit Sub
        Dim tempLevel As Level

        tempLevel = Levels(index + 1)
        Levels(index + 1) = Levels(index)
        Levels(index) = tempLevel

    End Sub

#End Region

End Module
