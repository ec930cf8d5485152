Public Class SuiteParent

    Private Sub SuiteParent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Settings.LoadSettings()
    End Sub

    Private Sub LevelsToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LevelsToolStripButton.Click
        Levels.MdiParent = Me
        Levels.Show()
    End Sub

    Private Sub ResourcesToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResourcesToolStripButton.Click
        ResourceView.MdiParent = Me
        ResourceView.Show()
    End Sub

    Private Sub BuildToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuildToolStripButton.Click
        BuildJar(ToolStripStatusLabel1)
    End Sub

    Private Sub PreferencesToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreferencesToolStripButton.Click
        Preferences.Show()
    End Sub

End Class
