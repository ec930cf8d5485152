''' <summary>
''' Lists the resource files recorded in ResourceFiles and lets the user create, delete and open
''' them. On load it reads the saved list and then fills the list box. Every add or delete changes
''' ResourceFiles, saves it with SaveResourceView and refills the box, which keeps the array, the
''' box and the settings file in step. mCurItem links the box to the array: box row 0 is array slot
''' 1, and -1 means nothing is selected. Opening passes the chosen file name to a ResourceEditor
''' shown inside the suite's parent window.
''' </summary>
Public Class ResourceView

    Dim mCurItem As Integer = -1

    Private Sub ResourceView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadResourceView()
        RefreshList()
    End Sub

    Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
        SaveResourceView()
    End Sub

    Sub RefreshList()

        ListBox1.Items.Clear()

        For I = 1 To UBound(ResourceFiles)
            ListBox1.Items.Add(ResourceFiles(I))
        Next

    End Sub

    Private Sub NewToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripButton.Click

        Dim theName As String = InputBox("Enter a resource name")
        If theName = "" Then Exit Sub
        ' A name that already ends in .txt is only added to the list. A name without it gets .txt
        ' appended and a new file holding just the stop markers, unless that file already exists.
        If Len(theName) < 4 OrElse theName.Substring(Len(theName) - 4) <> ".txt" Then
            theName = theName & ".txt"
            If Dir(Settings.WorkingDirectory & "\src\" & theName) = "" Then
                Dim fs As New IO.FileStream(Settings.WorkingDirectory & "\src\" & theName, IO.FileMode.OpenOrCreate, IO.FileAccess.ReadWrite)
                Dim stream As New IO.StreamWriter(fs)
                stream.WriteLine("eof")
                stream.WriteLine("")
                stream.Close()
            Else
                MsgBox("File already exists!", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If
        AddResourceFile(theName)
        SaveResourceView()
        RefreshList()

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click

        If mCurItem = -1 Then Exit Sub
        ' The file is deleted from disk only on Yes, but its entry leaves the list either way.
        If MsgBox("Delete resource file?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then _
                        Kill(Settings.WorkingDirectory & "\src\" & ResourceFiles(mCurItem))
        RemoveResourceFile(mCurItem)
        SaveResourceView()
        RefreshList()
        ' Removal shifts the later files down, so the old index no longer matches a row.
        mCurItem = -1

    End Sub

    Private Sub ListBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListBox1.KeyDown

        If e.KeyCode = Keys.Delete Then
            e.Handled = True
            If mCurItem = -1 Then Exit Sub
            If MsgBox("Delete resource file?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then _
            Kill(Settings.WorkingDirectory & "\src\" & ResourceFiles(mCurItem))
            RemoveResourceFile(mCurItem)
            SaveResourceView()
            RefreshList()
            mCurItem = -1
        End If

    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        If ListBox1.SelectedIndex >= 0 Then
            ' Slot 0 of ResourceFiles is unused, so row 0 maps to index 1.
            mCurItem = ListBox1.SelectedIndex + 1
        Else
            mCurItem = -1
        End If
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click, ListBox1.DoubleClick

        ' This one handler serves both the open button and a double-click on the list.
        If mCurItem = -1 Then Exit Sub

        Dim RE As New ResourceEditor
        RE.MdiParent = SuiteParent
        RE.FilePath = ResourceFiles(mCurItem)
        RE.Show()
        RE.WindowState = FormWindowState.Maximized

    End Sub

End Class
