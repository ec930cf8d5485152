<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SuiteParent
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuiteToolStrip = New System.Windows.Forms.ToolStrip()
        Me.LevelsToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ResourcesToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BuildToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.PreferencesToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.SuiteToolStrip.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SuiteToolStrip
        '
        Me.SuiteToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LevelsToolStripButton, Me.ResourcesToolStripButton, Me.ToolStripSeparator1, Me.BuildToolStripButton, Me.ToolStripSeparator2, Me.PreferencesToolStripButton})
        Me.SuiteToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.SuiteToolStrip.Name = "SuiteToolStrip"
        Me.SuiteToolStrip.Size = New System.Drawing.Size(884, 25)
        Me.SuiteToolStrip.TabIndex = 1
        Me.SuiteToolStrip.Text = "SuiteToolStrip"
        '
        'LevelsToolStripButton
        '
        Me.LevelsToolStripButton.Image = My.Resources.Resources.home
        Me.LevelsToolStripButton.Name = "LevelsToolStripButton"
        Me.LevelsToolStripButton.Size = New System.Drawing.Size(59, 22)
        Me.LevelsToolStripButton.Text = "Levels"
        '
        'ResourcesToolStripButton
        '
        Me.ResourcesToolStripButton.Image = My.Resources.Resources.hd1
        Me.ResourcesToolStripButton.Name = "ResourcesToolStripButton"
        Me.ResourcesToolStripButton.Size = New System.Drawing.Size(80, 22)
        Me.ResourcesToolStripButton.Text = "Resources"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BuildToolStripButton
        '
        Me.BuildToolStripButton.Name = "BuildToolStripButton"
        Me.BuildToolStripButton.Size = New System.Drawing.Size(70, 22)
        Me.BuildToolStripButton.Text = "Build Game"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'PreferencesToolStripButton
        '
        Me.PreferencesToolStripButton.Image = My.Resources.Resources.configuration_settings
        Me.PreferencesToolStripButton.Name = "PreferencesToolStripButton"
        Me.PreferencesToolStripButton.Size = New System.Drawing.Size(88, 22)
        Me.PreferencesToolStripButton.Text = "Preferences"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 540)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(884, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel1.Text = "Ready"
        '
        'SuiteParent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 562)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.SuiteToolStrip)
        Me.IsMdiContainer = True
        Me.Name = "SuiteParent"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Boomstick Suite"
        Me.SuiteToolStrip.ResumeLayout(False)
        Me.SuiteToolStrip.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SuiteToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents LevelsToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ResourcesToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BuildToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PreferencesToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
End Class
