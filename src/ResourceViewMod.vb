''' <summary>
''' Keeps the resource file names as a 1-based array and stores them in ResourceSettings.txt in the
''' working directory, as a count line followed by one name per line. LoadResourceView must run
''' before AddResourceFile or RemoveResourceFile, since they resize the array it allocates.
''' </summary>
Module ResourceViewMod

    Public ResourceFiles() As String

    Sub LoadResourceView()

        Dim fs As New IO.FileStream(Settings.WorkingDirectory & "/Boomstick Suite/ResourceSettings.txt", IO.FileMode.OpenOrCreate, IO.FileAccess.ReadWrite)
        Dim stream As New IO.StreamReader(fs)
        Dim uBounds As Integer

        ' The first line is converted to an Integer; a count of 2 reads the next two lines into
        ' slots 1 and 2.
        uBounds = stream.ReadLine
        ReDim ResourceFiles(uBounds)

        For I = 1 To uBounds
            ResourceFiles(I) = stream.ReadLine
        Next

        stream.Close()

    End Sub

    Public Sub SaveResourceView()

        Dim fs As New IO.FileStream(Settings.WorkingDirectory & "/Boomstick Suite/ResourceSettings.txt", IO.FileMode.OpenOrCreate, IO.FileAccess.ReadWrite)
        Dim stream As New IO.StreamWriter(fs)

        ' Writes UBound as the count, which equals the number of names because slot 0 is never
        ' used.
        stream.WriteLine(UBound(ResourceFiles))
        For I = 1 To UBound(ResourceFiles)
            stream.WriteLine(ResourceFiles(I))
        Next

        stream.Close()

    End Sub

    Public Sub AddResourceFile(ByVal thePath As String)
        ReDim Preserve ResourceFiles(UBound(ResourceFiles) + 1)
        ResourceFiles(UBound(ResourceFiles)) = thePath
    End Sub

    Sub RemoveResourceFile(ByVal index As Integer)

        For I = index To UBound(ResourceFiles) - 1
            ResourceFiles(I) = ResourceFiles(I + 1)
        Next
        ReDim Preserve ResourceFiles(UBound(ResourceFiles) - 1)

    End Sub

End Module
