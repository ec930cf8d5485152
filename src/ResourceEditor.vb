Option Strict On
Option Explicit On

''' <summary>
''' Dialog for editing the resource list of the file in FilePath. Entries live in
''' Resources.mResources, which this form reads from index 1, so ViewBox row n always maps to entry
''' n + 1.
''' </summary>
Public Class ResourceEditor
    'This holds the path of the resource list file, relative to src.
    'This is filled in by the parent form this dialog is launched from.
    'Public so it can be accessed from the parent form.
    Public FilePath As String
    'The selected item in the ViewBox (1 based not 0)
    Private mCurItem As Integer = -1
    Private Sub SplitContainer1_Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    Private Sub ResourceEditor_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
    End Sub

    ''' <summary>
    ''' The type list must be filled before any entry is selected, and the resources loaded before
    ''' the first refresh.
    ''' </summary>
    Private Sub ResourceEditor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        mType.Items.Clear()
        mType.Items.Add("Image")
        mType.Items.Add("Music")
        mType.Items.Add("Sound")
        Resources.LoadResources(FilePath)
        RefreshViewBox()
    End Sub

    Sub RefreshViewBox()
        ViewBox.View = View.Details
        ' Clear also removes the columns, so they are added again on every refresh.
        ViewBox.Clear()
        ViewBox.Columns.Add("Name", 100, HorizontalAlignment.Left)
        ViewBox.Columns.Add("Type", 100, HorizontalAlignment.Left)
        ' A width of -2 sizes the Path column to fit its header.
        ViewBox.Columns.Add("Path", -2, HorizontalAlignment.Left)


        ' Slot 0 of mResources is never shown; entries start at index 1.
        For iIndex As Integer = 1 To UBound(Resources.mResources)
            'We aren't going to use the sub-index option, even though we could.
            'It may be used in the future.
            Dim item As ListViewItem
            item = ViewBox.Items.Add(Resources.mResources(iIndex).Name)
            ' An unknown type leaves the Type column blank.
            Dim Ty As String = ""
            Select Case Resources.mResources(iIndex).Type
                Case Resources.ResourceType.Image
                    Ty = "Image"
                Case Resources.ResourceType.Music
                    Ty = "Music"
                Case Resources.ResourceType.Sound
                    Ty = "Sound"
            End Select
            item.SubItems.Add(Ty)
            item.SubItems.Add(Resources.mResources(iIndex).Path)
        Next

    End Sub
    Private Sub ViewBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ViewBox.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' mCurItem is -1 whenever nothing is selected.
            If mCurItem = -1 Then Exit Sub
            Resources.RemoveResource(mCurItem)
            RefreshViewBox()
            ' Removal shifts the later entries down, so the old index no longer matches a row.
            mCurItem = -1
            e.Handled = True
        End If
    End Sub
    Private Sub ViewBox_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles ViewBox.MouseUp, ViewBox.KeyUp
        ' Reset first so the TextChanged and SelectedIndexChanged handlers fired by the lines
        ' below don't write the new values into the previous entry.
        mCurItem = -1
        ' Runs after a click or a key, so a row chosen with the keyboard is edited too. Only a
        ' single selection can be edited.
        If ViewBox.SelectedIndices.Count <> 1 Then ViewBox.SelectedIndices.Clear() : Exit Sub
        ' Convert the 0-based row to the 1-based entry index.
        Dim item As Integer = ViewBox.SelectedIndices(0) + 1
        mName.Text = Resources.mResources(item).Name
        ToolStripButton2.Enabled = False
        ToolStripButton3.Enabled = False
        Select Case Resources.mResources(item).Type
            Case Resources.ResourceType.Image
                mType.Text = "Image"
                ' The old preview is disposed, which frees memory and releases its file.
                If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
                Try 'try to load the image path here for preview
                    PictureBox1.Image = Image.FromFile(Settings.WorkingDirectory & "/src" & Resources.mResources(item).Path)
                Catch ex As Exception
                    PictureBox1.Image = Nothing
                End Try
                ToolStripButton2.Enabled = True
                ToolStripButton3.Enabled = True
            Case Resources.ResourceType.Music
                mType.Text = "Music"
            Case Resources.ResourceType.Sound
                mType.Text = "Sound"
        End Select
        mName.Text = Resources.mResources(item).Name
        mPath.Text = Resources.mResources(item).Path
        ' Set last, once the fields hold this entry's values, so edits from now on go to this
        ' entry.
        mCurItem = ViewBox.SelectedIndices(0) + 1

    End Sub

    Private Sub ViewBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewBox.SelectedIndexChanged

    End Sub

    Private Sub mName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mName.TextChanged
        If mCurItem <> -1 Then
            Resources.mResources(mCurItem).Name = mName.Text
            ' Keep the list row in step without a full refresh, which would lose the selection.
            ViewBox.Items.Item(mCurItem - 1).Text = mName.Text
        End If
    End Sub

    Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
        Resources.SaveResources(FilePath)
    End Sub

    Private Sub NewToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripButton.Click
        ' The new entry has an empty path until one is picked.
        Resources.AddResource("NewResource", Resources.ResourceType.Image, "")
        RefreshViewBox()
    End Sub

    Private Sub mType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mType.SelectedIndexChanged
        If mCurItem <> -1 Then
            Select Case mType.Text
                Case "Image"
                    Resources.mResources(mCurItem).Type = Resources.ResourceType.Image
                Case "Music"
                    Resources.mResources(mCurItem).Type = Resources.ResourceType.Music
                Case "Sound"
                    Resources.mResources(mCurItem).Type = Resources.ResourceType.Sound
            End Select
            ' Column 1 is Type and column 2 is Path.
            ViewBox.Items.Item(mCurItem - 1).SubItems(1).Text = mType.Text
        End If
    End Sub

    Private Sub mPath_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mPath.TextChanged
        If mCurItem <> -1 Then
            'We shouldnt need to check because there is no directory we can give
            'while still being able to set an empty path.
            Resources.mResources(mCurItem).Path = mPath.Text
            ViewBox.Items.Item(mCurItem - 1).SubItems(2).Text = Resources.mResources(mCurItem).Path
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'Prompt to open a file
        Select Case mType.Text
            Case "Image"
                OpenFileDialog.Filter = "Image Files (PNG) |*.png" 'right now just png
            Case "Music"
                OpenFileDialog.Filter = "Music Files (Midi) |*.mid" 'MIDI files
            Case "Sound"
                OpenFileDialog.Filter = "Sound Files (Wav) |*.wav" 'WAV files
        End Select
        OpenFileDialog.InitialDirectory = Settings.WorkingDirectory & "/src"
        ' Cancel keeps the path, whatever file an earlier pick left in FileName.
        If OpenFileDialog.ShowDialog() <> DialogResult.OK Then Exit Sub

        'Finalize the file path
        If OpenFileDialog.FileName = "" Then Exit Sub
        Dim lPath As String = OpenFileDialog.FileName
        'We could check if the lpath has WD in it, if it does, trim the WD and stuff
        If lPath.Replace("\", "/").StartsWith(Settings.WorkingDirectory.Replace("\", "/") & "/src/") Then
            'Now trim the /src too
            lPath = lPath.Substring(Settings.WorkingDirectory.Length + Len("/src"))
            lPath = lPath.Replace("\", "/")
            mPath.Text = lPath
            If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
            Try 'try to load the image path here for preview
                PictureBox1.Image = Image.FromFile(Settings.WorkingDirectory & "/src" & lPath)
            Catch ex As Exception
                PictureBox1.Image = Nothing
            End Try
        Else
            ' A file outside the src folder of the working directory clears the path.
            mPath.Text = ""
            Exit Sub
        End If
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        If mCurItem = -1 Then Exit Sub
        Resources.RemoveResource(mCurItem)
        RefreshViewBox()
        mCurItem = -1
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        If mCurItem <> -1 And Settings.PhotoshopPath <> "" Then
            Dim imagePath As String = Settings.WorkingDirectory & "/src" & Resources.mResources(mCurItem).Path
            ' The path goes to an external program, so it uses backslashes and is quoted to allow
            ' spaces.
            imagePath = imagePath.Replace("/", "\")
            Shell(Settings.PhotoshopPath & " -open """ & imagePath & """", AppWinStyle.NormalFocus)
        End If
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        If mCurItem <> -1 Then
            Dim imagePath As String = Settings.WorkingDirectory & "/src" & Resources.mResources(mCurItem).Path
            imagePath = imagePath.Replace("/", "\")
            Shell("mspaint """ & imagePath & """", AppWinStyle.NormalFocus)
        End If
    End Sub

End Class
