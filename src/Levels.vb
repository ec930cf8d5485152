''' <summary>
''' Lists and edits the shared LevelsMod.Levels array, which holds levels from slot 1 and leaves
''' slot 0 unshown. On load the levels are read and listed. Releasing the mouse on a row copies that
''' level into the text boxes, and each box's TextChanged handler writes edits straight back to the
''' selected level. Toolbar and button handlers add, remove, reorder and save levels, or open the
''' level's file in a LevelEditor window inside SuiteParent. mCurItem ties a list row to its array
''' slot across all these handlers.
''' </summary>
Public Class Levels

    ''' <summary>
    ''' Slot of the selected level, one more than its list row because RefreshList starts at slot 1;
    ''' -1 means none, and every handler that writes to a level checks it first.
    ''' </summary>
    Private mCurItem As Integer = -1

    Private Sub ListBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListBox1.KeyDown
        If e.KeyCode = Keys.Delete Then
            If Not mCurItem = -1 Then
                RemoveLevel(mCurItem)
                RefreshList()
                ' Removal shifts the later levels down, so the old index no longer matches a row.
                mCurItem = -1
            End If
            ' Marked handled whether or not a level was removed.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Selection is read only on mouse release, so a row picked with the arrow keys leaves mCurItem
    ''' unchanged.
    ''' </summary>
    Private Sub ListBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox1.MouseUp
        If ListBox1.SelectedIndex >= 0 Then
            ' Set before the boxes are filled, so each box's TextChanged handler writes the same
            ' value back to this level.
            mCurItem = ListBox1.SelectedIndex + 1
            mLevelName.Text = LevelsMod.Levels(mCurItem).Name
            mLevelGold.Text = LevelsMod.Levels(mCurItem).Gold
            mLevelFile.Text = LevelsMod.Levels(mCurItem).Path
            mImage.Text = LevelsMod.Levels(mCurItem).Image
            mCaption.Text = LevelsMod.Levels(mCurItem).CornerWord
        Else
            mCurItem = -1
        End If
    End Sub

    Private Sub mLevelName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mLevelName.TextChanged
        If Not mCurItem = -1 Then
            LevelsMod.Levels(mCurItem).Name = mLevelName.Text
            ' Renames only the matching row, for example slot 3 is row 2, instead of rebuilding
            ' the whole list.
            ListBox1.Items.Item(mCurItem - 1) = mLevelName.Text
        End If
    End Sub

    Private Sub Levels_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadLevels()
        RefreshList()
    End Sub

    Public Sub RefreshList()
        ListBox1.Items.Clear()
        ' If UBound is 0 the list stays empty.
        For i As Integer = 1 To UBound(LevelsMod.Levels)
            ListBox1.Items.Add(LevelsMod.Levels(i).Name)
        Next
    End Sub

    Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
        SaveLevels()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        If Not mCurItem = -1 Then
            RemoveLevel(mCurItem)
            RefreshList()
            mCurItem = -1
        End If
    End Sub

    Private Sub NewToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripButton.Click
        Dim tName, tFile, tGold, tCaption, tImage As String
        tName = InputBox("Enter a level name")
        tGold = InputBox("Enter a gold value")
        tFile = InputBox("Enter a file name")
        tImage = InputBox("Enter an image name")
        tCaption = InputBox("Enter a caption")
        ' Any blank answer, including a cancelled prompt, abandons the new level with nothing
        ' added.
        If tName = "" Or tGold = "" Or tFile = "" Or tImage = "" Or tCaption = "" Then Exit Sub
        ' A name without .txt gets it added and an empty file made under src if none exists. A
        ' name already ending in .txt, in any case, is used as typed and no file is made.
        If Not LCase(Strings.Right(tFile, 4)) = ".txt" Then
            tFile = tFile & ".txt"
            If Dir(WorkingDirectory & "\src\" & tFile) = "" Then System.IO.File.Create(WorkingDirectory & "\src\" & tFile).Close()
        End If
        ' Stored relative to src with a leading slash, so 'castle' becomes '/castle.txt', the form
        ' that ToolStripButton2 joins onto WorkingDirectory & '\src'.
        tFile = "/" & tFile
        AddLevel(tName, tGold, tFile, tImage, tCaption)
        RefreshList()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If mCurItem = -1 Then Exit Sub
        MoveLevelUp(mCurItem)
        ' Slot 1 can't move higher, so the index follows the level only when it moved. For
        ' example, slot 3 becomes 2 and row 1 is selected again after the rebuild.
        If Not mCurItem = 1 Then mCurItem = mCurItem - 1
        RefreshList()
        ListBox1.SelectedIndex = mCurItem - 1
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If mCurItem = -1 Then Exit Sub
        MoveLevelDown(mCurItem)
        ' Works like moving up, with the last slot, UBound, as the limit.
        If Not mCurItem = UBound(LevelsMod.Levels) Then mCurItem = mCurItem + 1
        RefreshList()
        ListBox1.SelectedIndex = mCurItem - 1
    End Sub

    Private Sub mLevelGold_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mLevelGold.TextChanged
        If Not mCurItem = -1 Then
            ' Edits go straight into the shared level. Nothing reaches disk until SaveLevels runs.
            LevelsMod.Levels(mCurItem).Gold = mLevelGold.Text
        End If
    End Sub

    Private Sub mLevelFile_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mLevelFile.TextChanged
        If Not mCurItem = -1 Then
            LevelsMod.Levels(mCurItem).Path = mLevelFile.Text
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        OpenFileDialog.InitialDirectory = WorkingDirectory
        OpenFileDialog.Filter = "Boomstick Level Files (*.txt) |*.txt"
        ' A file outside src has no path from it, so it leaves the field as it was.
        If OpenFileDialog.ShowDialog() = DialogResult.OK AndAlso OpenFileDialog.FileName.Replace("\", "/").StartsWith(WorkingDirectory.Replace("\", "/") & "/src/") Then
            ' Drops as many characters as WorkingDirectory plus '/src/', which leaves the part
            ' below src; any backslashes the dialog returned there stay in the stored path.
            ' Setting the text also stores it in the selected level through
            ' mLevelFile_TextChanged.
            mLevelFile.Text = "/" & OpenFileDialog.FileName.Substring(Len(WorkingDirectory & "/src/"))
        End If
    End Sub

    ''' <summary>
    ''' Also bound to a double-click on the list, using whatever level mCurItem holds.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click, ListBox1.DoubleClick
        If Not mCurItem = -1 Then
            For Each childform As Form In SuiteParent.MdiChildren
                ' Must match the title built below, so a level whose editor is already open is
                ' brought to the front instead of a second window.
                If childform.Text = "Level Editor - " & WorkingDirectory & "\src" & LevelsMod.Levels(mCurItem).Path.Replace("/", "\") Then
                    childform.Activate()
                    Exit Sub
                End If
            Next
            Dim frmLevelEditor As New LevelEditor
            ' The stored '/' separators become '\' and are joined after src to give the full file
            ' path.
            frmLevelEditor.FilePath = WorkingDirectory & "\src" & LevelsMod.Levels(mCurItem).Path.Replace("/", "\")
            frmLevelEditor.Text = "Level Editor - " & frmLevelEditor.FilePath
            frmLevelEditor.MdiParent = SuiteParent
            frmLevelEditor.Show()
        End If
    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub

    Private Sub mImage_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mImage.TextChanged
        If Not mCurItem = -1 Then
            LevelsMod.Levels(mCurItem).Image = mImage.Text
        End If
    End Sub

    Private Sub mCaption_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mCaption.TextChanged
        If Not mCurItem = -1 Then
            LevelsMod.Levels(mCurItem).CornerWord = mCaption.Text
        End If
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

    End Sub
End Class
