''' <summary>
''' Lets the user view and edit three stored paths. On load, the form copies them from Settings into
''' text boxes, and three browse buttons fill the boxes from the shared FolderBrowser dialog. The
''' save button writes the boxes back to Settings, calls SaveSettings and closes; cancel closes
''' without writing.
''' </summary>
Public Class Preferences

    Private Sub Preferences_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        FolderBrowser.Description = "Select your boomstick working directory."
        If FolderBrowser.ShowDialog() = DialogResult.OK Then tbWorkingDirectory.Text = FolderBrowser.SelectedPath
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The box values are copied without checks, so an empty or nonexistent path is saved as
        ' typed.
        Settings.WorkingDirectory = tbWorkingDirectory.Text
        Settings.PhotoshopPath = mPhotoshopPath.Text
        Settings.SonyEricssonSDK = mSESDK.Text
        Settings.SaveSettings()
        Dispose()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Closing without assigning Settings leaves the stored values unchanged.
        Dispose()
    End Sub

    Private Sub Preferences_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        tbWorkingDirectory.Text = Settings.WorkingDirectory
        mPhotoshopPath.Text = Settings.PhotoshopPath
        mSESDK.Text = Settings.SonyEricssonSDK
        ' An empty stored SDK path falls back to a fixed default folder; only this box gets one.
        If mSESDK.Text = "" Then
            mSESDK.Text = "C:\SonyEricsson"
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        FolderBrowser.Description = "Select your photoshop directory."
        ' Appends a fixed executable file name to the chosen folder, so this box holds a file path
        ' rather than a folder.
        If FolderBrowser.ShowDialog() = DialogResult.OK Then mPhotoshopPath.Text = FolderBrowser.SelectedPath + "\Photoshop.exe"
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        FolderBrowser.Description = "Select your sony ericsson sdk directory."
        If FolderBrowser.ShowDialog() = DialogResult.OK Then mSESDK.Text = FolderBrowser.SelectedPath
    End Sub
End Class
