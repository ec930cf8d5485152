' Edits a level map made of numbered sequences, each holding nine hole values drawn as a 3x3 grid
' of picture boxes, plus an interval number. Load binds the nine grid boxes and five tile images
' into arrays, reads the map from FilePath and fills the list. Picking a row sets mCurItem and
' redraws the grid. Tile buttons choose a brush value, and clicking a grid cell writes that value
' into the matching hole of the selected sequence. Add, remove and move buttons call the module's
' routines and then rebuild the list.
Imports Boomstick_Suite.LevelEditorMod

Public Class LevelEditor
  Public FilePath As String
  Dim MyMap As Map
  ''' <summary>
  ''' Tile index stored into holes by the grid handlers, set from 0 to 4 by the tile buttons; it
  ''' starts at 0 until one is clicked.
  ''' </summary>
  Dim Brush As Integer
  ''' <summary>
  ''' One-based index into MyMap.Sequences, equal to the list index plus one. -1 means nothing is
  ''' selected, and every edit handler but New exits on it.
  ''' </summary>
  Dim mCurItem As Integer = -1
  ''' <summary>
  ''' Ordered row by row from top-left to bottom-right, so Picts(n) shows Holes(n).
  ''' </summary>
  Dim Picts() As PictureBox
  ''' <summary>
  ''' RefreshTiles uses each hole value directly as an index into this array.
  ''' </summary>
  Dim Tiles() As Image
  ''' <summary>
  ''' Set by every edit and cleared only by loading or saving. It is checked when the form is
  ''' closed.
  ''' </summary>
  Dim Changes As Boolean = False

  ''' <summary>
  ''' Each tile button sets Brush to its position in Tiles and previews that tile in PictureBox1.
  ''' </summary>
  Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
    Brush = 0
    PictureBox1.BackgroundImage = Button4.Image
  End Sub

  Private Sub LevelEditor_FormClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FormClosed
    If Changes Then
      If MsgBox("There are unsaved changes, would you like to save?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
        ' Saves to the same FilePath the map was loaded from.
        SaveLevel(FilePath, MyMap)
      End If
    End If
  End Sub

  Private Sub LevelEditor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
    ' ReDim takes the upper bound, so this gives nine elements, 0 to 8.
    ReDim Picts(8)
    Picts(0) = mTopLeft
    Picts(1) = mTop
    Picts(2) = mTopRight
    Picts(3) = mLeft
    Picts(4) = mCenter
    Picts(5) = mRight
    Picts(6) = mBottomLeft
    Picts(7) = mBottom
    Picts(8) = mBottomRight

    For n As Integer = 0 To 8
      Picts(n).BackgroundImageLayout = ImageLayout.Zoom
      Picts(n).BackgroundImage = Button4.Image
    Next n

    ' Five images, one for each brush value 0 to 4.
    ReDim Tiles(4)
    Tiles(0) = Button4.Image
    Tiles(1) = Button5.Image
    Tiles(2) = Button6.Image
    Tiles(3) = Button7.Image
    Tiles(4) = Button8.Image

    MyMap = LoadLevel(FilePath)
    RefreshList()
    ' Raises SelectedIndexChanged, which sets mCurItem to 1 and draws the first sequence's grid.
    ListBox1.SelectedIndex = 0
    TextBox1.Text = CStr(MyMap.Interval)
    ' Reset last, because setting TextBox1.Text above raises TextChanged, which would otherwise
    ' mark the fresh map as changed.
    Changes = False
  End Sub

  ''' <summary>
  ''' Lists sequences 1 through UBound, leaving element 0 out, so row i stands for Sequences(i + 1);
  ''' with UBound 3 it shows three rows, Sequence 1 to Sequence 3.
  ''' </summary>
  Sub RefreshList()
    ListBox1.Items.Clear()
    For n As Integer = 1 To UBound(MyMap.Sequences)
      ListBox1.Items.Add("Sequence " & n.ToString())
    Next
  End Sub

  Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
    Brush = 1
    PictureBox1.BackgroundImage = Button5.Image
  End Sub

  Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
    Brush = 2
    PictureBox1.BackgroundImage = Button6.Image
  End Sub

  Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
    Brush = 3
    PictureBox1.BackgroundImage = Button7.Image
  End Sub

  Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
    Brush = 4
    PictureBox1.BackgroundImage = Button8.Image
  End Sub

  Private Sub Left_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mLeft.Click
    If mCurItem = -1 Then Exit Sub
    MyMap.Sequences(mCurItem).Holes(3) = Brush
    RefreshTiles()
    Changes = True
  End Sub

  Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
    If mCurItem = -1 Then Exit Sub
    LevelEditorMod.RemoveSequence(MyMap, mCurItem)
    RefreshList()
    ' Removal shifts the later sequences down, so the old index no longer matches a row.
    mCurItem = -1
    Changes = True
  End Sub

  ''' <summary>
  ''' Needs mCurItem to be a valid sequence index, which is why each caller checks for -1 first.
  ''' </summary>
  Sub RefreshTiles()
    For n As Integer = 0 To 8
      Picts(n).BackgroundImage = Tiles(MyMap.Sequences(mCurItem).Holes(n))
    Next n
  End Sub

  Private Sub ListBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListBox1.KeyDown
    If e.KeyCode = Keys.Delete Then
      e.Handled = True
      If mCurItem = -1 Then Exit Sub
      LevelEditorMod.RemoveSequence(MyMap, mCurItem)
      RefreshList()
      mCurItem = -1
      Changes = True
    End If
  End Sub

  Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
    If ListBox1.SelectedIndex >= 0 Then
      ' Converts the zero-based row to the one-based sequence index, e.g. row 2 gives mCurItem 3.
      mCurItem = ListBox1.SelectedIndex + 1
      RefreshTiles()
    Else : mCurItem = -1
    End If
  End Sub

  Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
    LevelEditorMod.AddSequence(MyMap)
    RefreshList()
    ' Selects the last row. With UBound 4 after the add, row 3 is chosen, which in turn sets
    ' mCurItem to 4 and redraws.
    ListBox1.SelectedIndex = UBound(MyMap.Sequences) - 1
    Changes = True
  End Sub

  Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
    If mCurItem = -1 Then Exit Sub
    ' Kept aside, since clearing the list may reset mCurItem to -1.
    Dim moved As Integer = mCurItem
    LevelEditorMod.MoveSequenceUp(MyMap, moved)
    RefreshList()
    ' Follows the sequence to its new place, e.g. moving 3 up selects sequence 2, which is row 1;
    ' sequence 1 stays at row 0.
    If moved <> 1 Then moved -= 1
    ListBox1.SelectedIndex = moved - 1
    Changes = True
  End Sub

  Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
    If mCurItem = -1 Then Exit Sub
    Dim moved As Integer = mCurItem
    LevelEditorMod.MoveSequenceDown(MyMap, moved)
    RefreshList()
    ' Sequence UBound is last and stays put; otherwise, with UBound 5, moving 2 down selects
    ' sequence 3, which is row 2.
    If moved <> UBound(MyMap.Sequences) Then moved += 1
    ListBox1.SelectedIndex = moved - 1
    Changes = True
  End Sub

  Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
    Try
      ' CInt throws on text that is not a number. The exception is swallowed, so Interval keeps
      ' its last valid value and Changes is not set.
      MyMap.Interval = CInt(TextBox1.Text)
      Changes = True
    Catch ex As Exception
    End Try

  End Sub

  Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
    ' Writes back to the loaded path and clears Changes, so closing no longer prompts.
    LevelEditorMod.SaveLevel(FilePath, MyMap)
    Changes = False
  End Sub

  Private Sub mTopLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mTopLeft.Click
    If mCurItem = -1 Then Exit Sub
    ' Each grid cell handler writes Brush into its own hole slot, 0 to 8, and then redraws the
    ' grid from the map.
    MyMap.Sequences(mCurItem).Holes(0) = Brush
    RefreshTiles()
    Changes = True
  End Sub

  Private Sub mTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mTop.Click
    If mCurItem = -1 Then Exit Sub
    MyMap.Sequences(mCurItem).Holes(1) = Brush
    RefreshTiles()
    Changes = True
  End Sub

  Private Sub mTopRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mTopRight.Click
    If mCurItem = -1 Then Exit Sub
    MyMap.Sequences(mCurItem).Holes(2) = Brush
    RefreshTiles()
    Changes = True
  End Sub

  Private Sub mCenter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mCenter.Click
    If mCurItem = -1 Then Exit Sub
    MyMap.Sequences(mCurItem).Holes(4) = Brush
    RefreshTiles()
    Changes = True
  End Sub

  Private Sub mRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mRight.Click
    If mCurItem = -1 Then Exit Sub
    MyMap.Sequences(mCurItem).Holes(5) = Brush
    RefreshTiles()
    Changes = True
  End Sub

  Private Sub mBottomLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mBottomLeft.Click
    If mCurItem = -1 Then Exit Sub
    MyMap.Sequences(mCurItem).Holes(6) = Brush
    RefreshTiles()
    Changes = True
  End Sub

  Private Sub mBottom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mBottom.Click
    If mCurItem = -1 Then Exit Sub
    MyMap.Sequences(mCurItem).Holes(7) = Brush
    RefreshTiles()
    Changes = True
  End Sub

  Private Sub mBottomRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mBottomRight.Click
    If mCurItem = -1 Then Exit Sub
    MyMap.Sequences(mCurItem).Holes(8) = Brush
    RefreshTiles()
    Changes = True
  End Sub

  Private Sub LevelEditor_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

  End Sub
End Class
