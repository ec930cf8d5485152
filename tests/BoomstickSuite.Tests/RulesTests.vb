Imports System.IO

''' <summary>The file formats and list edits that the jobs rest on.</summary>
Public Class RulesTests

    <Fact>
    Public Sub LevelsTxtReadsBackAsWrittenAndLevelsMoveOnlyWithinTheList()
        NewWorkingFolder()
        LoadLevels()
        Assert.Equal(0, UBound(LevelsMod.Levels))
        For Each name As String In {"A", "B", "C", "D"}
            AddLevel(name, name & "0", "/" & name & ".txt", name & ".png", "Go " & name)
        Next
        MoveLevelUp(1)
        MoveLevelDown(4)
        MoveLevelDown(1)
        MoveLevelUp(4)
        RemoveLevel(1)
        RemoveLevel(3)
        SaveLevels()
        ReDim LevelsMod.Levels(0)
        LoadLevels()

        Assert.Equal({"A|A0|/A.txt|A.png|Go A", "D|D0|/D.txt|D.png|Go D"},
                     LevelsMod.Levels.Skip(1).Select(Function(l) String.Join("|", l.Name, l.Gold, l.Path, l.Image, l.CornerWord)))
    End Sub

    <Fact>
    Public Sub LevelFileReadsBackAsWrittenAndSequencesMoveOnlyWithinTheMap()
        Dim file As String = NewWorkingFolder() & "/src/level.txt"
        Dim map As Map = LoadLevel(file)
        Assert.Equal({"000000000"}, map.Sequences.Skip(1).Select(Function(s) String.Join("", s.Holes)))
        Assert.Equal(3000, map.Interval)
        map.Sequences(1).Holes(0) = 1
        AddSequence(map)
        map.Sequences(2).Holes(8) = 2
        AddSequence(map)
        MoveSequenceUp(map, 1)
        MoveSequenceDown(map, 3)
        MoveSequenceDown(map, 1)
        MoveSequenceUp(map, 3)
        RemoveSequence(map, 1)
        map.Interval = 1500
        SaveLevel(file, map)
        map = LoadLevel(file)

        Assert.Equal(1500, map.Interval)
        Assert.Equal({"000000000", "100000000"}, map.Sequences.Skip(1).Select(Function(s) String.Join("", s.Holes)))
        RemoveSequence(map, 1)
        RemoveSequence(map, 1)
        SaveLevel(file, map)
        Assert.Equal(1, UBound(LoadLevel(file).Sequences))
    End Sub

    <Fact>
    Public Sub ResourceSettingsReadsBackAsWritten()
        NewWorkingFolder()
        LoadResourceView()
        Assert.Equal(0, UBound(ResourceFiles))
        For Each name As String In {"a.txt", "b.txt", "c.txt", "d.txt"}
            AddResourceFile(name)
        Next
        RemoveResourceFile(1)
        RemoveResourceFile(3)
        SaveResourceView()
        ReDim ResourceFiles(0)
        LoadResourceView()

        Assert.Equal({Nothing, "b.txt", "c.txt"}, ResourceFiles)
    End Sub

    <Fact>
    Public Sub ResourceListReadsUpToEofInAnyCaseAndBackAsWritten()
        Dim wd As String = NewWorkingFolder()
        File.WriteAllLines(wd & "/src/list.txt", {"IMAGE ""hero"" ""/hero.png""", "music ""theme"" ""/theme.mid""", "EOF", "sound ""late"" ""/late.wav"""})
        LoadResources("list.txt")
        Assert.Equal(2, UBound(mResources))
        AddResource("big boom", ResourceType.Sound, "/sfx/big boom.wav")
        AddResource("shot", ResourceType.Sound, "/shot.wav")
        RemoveResource(1)
        RemoveResource(3)
        SaveResources("list.txt")

        Assert.Equal({"music ""theme"" ""/theme.mid""", "sound ""big boom"" ""/sfx/big boom.wav""", "eof", ""}, File.ReadAllLines(wd & "/src/list.txt"))
        LoadResources("list.txt")
        Assert.Equal({"Music theme /theme.mid", "Sound big boom /sfx/big boom.wav"}, mResources.Skip(1).Select(Function(r) String.Join(" ", r.Type, r.Name, r.Path)))
    End Sub

End Class
