''' <summary>
''' Builds a Java ME game jar from the project in WorkingDirectory by running command-line tools in
''' sequence. BuildJar clears the build folders and copies the src tree into build\compiled. It then
''' compiles with javac against the SDK's MIDP and CLDC libraries and preverifies into
''' build\preverified. Finally it merges the preverified classes with the copied non-Java files in
''' suitebuild and packs them with manifest.mf. MoveFiles does the recursive copying, and each stage
''' reports progress through the status label.
''' </summary>
Module BuildGame

#Region "Build Game"

    Public Sub BuildJar(ByVal status As ToolStripStatusLabel)
        status.Text = "Erasing Build folder's content"
        ' DoEvents lets the label repaint before the next blocking step.
        Application.DoEvents()

        Dim del_file As String = WorkingDirectory & "\build\*.*"

        ' Kill raises an error when the pattern matches nothing, hence the Dir check; it removes
        ' top-level files only, not subfolders.
        If Dir(del_file) <> "" Then Kill(del_file)

        status.Text = "Erasing Compiled folder's content"
        Application.DoEvents()
        del_file = WorkingDirectory & "\build\compiled\*.*"

        If Dir(del_file) <> "" Then Kill(del_file)

        status.Text = "Copying Files..."
        Application.DoEvents()

        MoveFiles(WorkingDirectory & "\src", WorkingDirectory & "\build\compiled")

        del_file = WorkingDirectory & "\build\compiled\*.java"

        ' Only top-level .java files are removed, so resources copied from src stay for packaging.
        If Dir(del_file) <> "" Then Kill(del_file)

        status.Text = "Compiling source files..."
        Application.DoEvents()
        ' Wait=True blocks until javac exits, so preverification never starts on a partial build.
        Shell("javac -Xlint:unchecked -classpath " & SonyEricssonSDK & "\JavaME_SDK_CLDC\PC_Emulation\WTK2\lib\midpapi20.jar;" & SonyEricssonSDK & "\JavaME_SDK_CLDC\PC_Emulation\WTK2\lib\cldcapi11.jar -d " & WorkingDirectory & "\build\compiled " & WorkingDirectory & "\src\*.java", AppWinStyle.NormalFocus, True)

        status.Text = "Erasing Preverified folder's content"
        Application.DoEvents()
        del_file = WorkingDirectory & "\build\preverified\*.*"

        If Dir(del_file) <> "" Then Kill(del_file)

        status.Text = "Preverifying source files..."
        Application.DoEvents()
        Shell(SonyEricssonSDK & "\JavaME_SDK_CLDC\PC_Emulation\WTK2\bin\preverify1.1.exe -classpath " & SonyEricssonSDK & "\JavaME_SDK_CLDC\PC_Emulation\WTK2\lib\midpapi20.jar;" & SonyEricssonSDK & "\JavaME_SDK_CLDC\PC_Emulation\WTK2\lib\cldcapi11.jar -d " & WorkingDirectory & "\build\preverified -target CLDC1.1 " & WorkingDirectory & "\build\compiled", AppWinStyle.NormalFocus, True)

        status.Text = "Erasing Compiled folder's content"
        Application.DoEvents()
        ' After preverification the unverified classes are dropped, leaving only resources to
        ' merge with the preverified classes.
        del_file = WorkingDirectory & "\build\compiled\*.class"

        If Dir(del_file) <> "" Then Kill(del_file)

        status.Text = "Copying Files..."
        Application.DoEvents()

        del_file = WorkingDirectory & "\suitebuild\*.*"

        If Dir(del_file) <> "" Then Kill(del_file)

        MoveFiles(WorkingDirectory & "\build\preverified", WorkingDirectory & "\suitebuild")
        MoveFiles(WorkingDirectory & "\build\compiled", WorkingDirectory & "\suitebuild")

        ' -C suitebuild . places suitebuild's contents at the jar root.
        Shell("jar cfm " & WorkingDirectory & "\BoomstickSE.jar " & WorkingDirectory & "\manifest.mf -C " & WorkingDirectory & "\suitebuild .", AppWinStyle.NormalFocus, True)

    End Sub

    ''' <summary>
    ''' Copies rather than moves, overwriting existing files and leaving Src intact.
    ''' </summary>
    Public Sub MoveFiles(ByVal Src As String, ByVal Dst As String)

        If Dst.Chars(Dst.Length - 1) <> IO.Path.DirectorySeparatorChar Then
            Dst &= IO.Path.DirectorySeparatorChar
        End If

        If Not IO.Directory.Exists(Dst) Then
            IO.Directory.CreateDirectory(Dst)
        End If

        'For each item in the directory
        For Each Entry As String In IO.Directory.GetFileSystemEntries(Src)
            'If it is a subdirectory, recursively call this sub-routine
            If IO.Directory.Exists(Entry) Then
                ' Skips any subfolder whose path ends in ".svn".
                If Entry.Substring(Len(Entry) - 4) <> ".svn" Then
                    MoveFiles(Entry, Dst & IO.Path.GetFileName(Entry))
                End If
                'else, copy it to the specified directory
            Else
                IO.File.Copy(Entry, Dst & IO.Path.GetFileName(Entry), True)
            End If
        Next

    End Sub
#End Region
End Module
