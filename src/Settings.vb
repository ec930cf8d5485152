''' <summary>
''' Holds the paths the suite uses and stores them one per line in Settings.BSS beside the program.
''' SaveSettings and LoadSettings must keep the same order of three lines.
''' </summary>
Module Settings

    Public WorkingDirectory As String
    Public PhotoshopPath As String
    Public SonyEricssonSDK As String

    Public Sub SaveSettings()

        Dim fs As New IO.FileStream(Application.StartupPath & "/Settings.BSS", IO.FileMode.OpenOrCreate, IO.FileAccess.ReadWrite)
        Dim stream As New IO.StreamWriter(fs)
        stream.WriteLine(WorkingDirectory)
        stream.WriteLine(PhotoshopPath)
        stream.WriteLine(SonyEricssonSDK)
        stream.Close()

    End Sub

    Public Sub LoadSettings()

        ' Without the file, only WorkingDirectory is set, and it is set to empty.
        If Dir(Application.StartupPath & "/Settings.BSS") = "" Then
            WorkingDirectory = ""
            Exit Sub
        End If

        Dim fs As New IO.FileStream(Application.StartupPath & "/Settings.BSS", IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
        Dim stream As New IO.StreamReader(fs)

        WorkingDirectory = stream.ReadLine
        PhotoshopPath = stream.ReadLine
        SonyEricssonSDK = stream.ReadLine

        ' A blank or missing third line falls back to a fixed default folder.
        If SonyEricssonSDK = "" Then SonyEricssonSDK = "C:\SonyEricsson"

        stream.Close()

    End Sub

End Module
