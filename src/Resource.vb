''' <summary>
''' Keeps a 1-based array of resource entries, each a name, a kind and a file path, and moves it to
''' and from a text file in the working directory's src folder. LoadResources rebuilds the array
''' from that file, and SaveResources writes it back in the same quoted line format, ending with an
''' eof line that the loader stops on. AddResource and RemoveResource edit the array in between, so
''' LoadResources must run first to allocate it. Slot 0 is never filled or saved.
''' </summary>
Module Resources

    Public Structure Resource

        Dim Name As String
        Dim Type As ResourceType
        Dim Path As String

    End Structure

    Enum ResourceType
        Image
        Sound
        Music
    End Enum

    Public mResources() As Resource

    ''' <summary>
    ''' Drops the first and last character to undo FormatString; a value shorter than two characters
    ''' throws.
    ''' </summary>
    Sub UnformatString(ByRef str As String)
        str = str.Substring(1, str.Length - 2)
    End Sub

    Public Function FormatString(ByVal str As String) As String
        Return """" & str & """"
    End Function

    Sub LoadResources(ByVal thePath As String)

        Dim fs As New IO.FileStream(Settings.WorkingDirectory & "/src/" & thePath, IO.FileMode.OpenOrCreate, IO.FileAccess.ReadWrite)
        Dim stream As New IO.StreamReader(fs)
        ' Resets the array to one unused slot 0, so loaded entries start at index 1.
        ReDim mResources(0)
        Dim data As String
        data = stream.ReadLine
        Do Until LCase(data) = "eof"
            ' A blank line also ends reading, so a new empty file gives an empty list.
            If data = "" Then Exit Do
            ' Each line is a type word, a quoted name and a quoted path separated by single
            ' spaces, such as image "hero" "gfx/hero.png". Only a space followed by an even number
            ' of quotes separates, so a space inside the quotes stays in its field.
            Dim theData() As String = System.Text.RegularExpressions.Regex.Split(data, " (?=(?:[^""]*""[^""]*"")*[^""]*$)")

            ReDim Preserve mResources(UBound(mResources) + 1)
            Dim upper As Integer = UBound(mResources)

            ' An unknown type word leaves Type at its default, Image, the first enum member.
            If LCase(theData(0)) = "image" Then mResources(upper).Type = ResourceType.Image
            If LCase(theData(0)) = "sound" Then mResources(upper).Type = ResourceType.Sound
            If LCase(theData(0)) = "music" Then mResources(upper).Type = ResourceType.Music
            mResources(upper).Name = theData(1)
            mResources(upper).Path = theData(2)

            UnformatString(mResources(upper).Name)
            UnformatString(mResources(upper).Path)

            data = stream.ReadLine
        Loop
        stream.Close()

    End Sub

    Public Sub SaveResources(ByVal path As String)

        ' The old file is deleted first because OpenOrCreate does not truncate, so a shorter write
        ' would leave old lines behind.
        If Dir(Settings.WorkingDirectory & "/src/" & path) <> "" Then Kill(Settings.WorkingDirectory & "/src/" & path)
        Dim fs As New IO.FileStream(Settings.WorkingDirectory & "/src/" & path, IO.FileMode.OpenOrCreate, IO.FileAccess.ReadWrite)
        Dim stream As New IO.StreamWriter(fs)

        For I = 1 To UBound(mResources)
            With mResources(I)
                Dim theTypeWord As String = ""
                If .Type = ResourceType.Image Then theTypeWord = "image"
                If .Type = ResourceType.Music Then theTypeWord = "music"
                If .Type = ResourceType.Sound Then theTypeWord = "sound"

                stream.WriteLine(theTypeWord & " " & FormatString(.Name) & " " & FormatString(.Path))
            End With
        Next

        ' These are the two stop markers that LoadResources checks for.
        stream.WriteLine("eof")
        stream.WriteLine("")
        stream.Close()

    End Sub

    Public Sub AddResource(ByVal theName As String, ByVal theType As ResourceType, ByVal thePath As String)
        ReDim Preserve mResources(UBound(mResources) + 1)
        With mResources(UBound(mResources))
            .Name = theName
            .Type = theType
            .Path = thePath
        End With
    End Sub

    Public Sub RemoveResource(ByVal index As Integer)

        ' Shifts later entries down one place, then drops the top slot; removing index 1 of 3
        ' moves entries 2 and 3 to slots 1 and 2 and leaves UBound at 2.
        For I = index To UBound(mResources) - 1
            mResources(I) = mResources(I + 1)
        Next

        ReDim Preserve mResources(UBound(mResources) - 1)

    End Sub

End Module
