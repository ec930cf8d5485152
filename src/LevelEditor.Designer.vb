<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LevelEditor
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LevelEditor))
    Me.Panel1 = New System.Windows.Forms.Panel()
    Me.Button3 = New System.Windows.Forms.Button()
    Me.Button2 = New System.Windows.Forms.Button()
    Me.Button1 = New System.Windows.Forms.Button()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.ListBox1 = New System.Windows.Forms.ListBox()
    Me.GroupBox1 = New System.Windows.Forms.GroupBox()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.TextBox1 = New System.Windows.Forms.TextBox()
    Me.Panel2 = New System.Windows.Forms.Panel()
    Me.PictureBox1 = New System.Windows.Forms.PictureBox()
    Me.Button8 = New System.Windows.Forms.Button()
    Me.Button7 = New System.Windows.Forms.Button()
    Me.Button6 = New System.Windows.Forms.Button()
    Me.Button5 = New System.Windows.Forms.Button()
    Me.Button4 = New System.Windows.Forms.Button()
    Me.Panel3 = New System.Windows.Forms.Panel()
    Me.mBottomRight = New System.Windows.Forms.PictureBox()
    Me.mRight = New System.Windows.Forms.PictureBox()
    Me.mTopRight = New System.Windows.Forms.PictureBox()
    Me.mTop = New System.Windows.Forms.PictureBox()
    Me.mCenter = New System.Windows.Forms.PictureBox()
    Me.mBottom = New System.Windows.Forms.PictureBox()
    Me.mBottomLeft = New System.Windows.Forms.PictureBox()
    Me.mLeft = New System.Windows.Forms.PictureBox()
    Me.mTopLeft = New System.Windows.Forms.PictureBox()
    Me.ResourceToolStrip = New System.Windows.Forms.ToolStrip()
    Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
    Me.Button9 = New System.Windows.Forms.Button()
    Me.Panel1.SuspendLayout()
    Me.GroupBox1.SuspendLayout()
    Me.Panel2.SuspendLayout()
    CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Panel3.SuspendLayout()
    CType(Me.mBottomRight, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.mRight, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.mTopRight, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.mTop, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.mCenter, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.mBottom, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.mBottomLeft, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.mLeft, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.mTopLeft, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.ResourceToolStrip.SuspendLayout()
    Me.SuspendLayout()
    '
    'Panel1
    '
    Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Panel1.Controls.Add(Me.Button9)
    Me.Panel1.Controls.Add(Me.Button3)
    Me.Panel1.Controls.Add(Me.Button2)
    Me.Panel1.Controls.Add(Me.Button1)
    Me.Panel1.Controls.Add(Me.Label2)
    Me.Panel1.Controls.Add(Me.ListBox1)
    Me.Panel1.Controls.Add(Me.GroupBox1)
    Me.Panel1.Location = New System.Drawing.Point(539, 34)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(231, 367)
    Me.Panel1.TabIndex = 0
    '
    'Button3
    '
    Me.Button3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
    Me.Button3.Location = New System.Drawing.Point(153, 341)
    Me.Button3.Name = "Button3"
    Me.Button3.Size = New System.Drawing.Size(75, 23)
    Me.Button3.TabIndex = 5
    Me.Button3.Text = "Move Down"
    Me.Button3.UseVisualStyleBackColor = True
    '
    'Button2
    '
    Me.Button2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
    Me.Button2.Location = New System.Drawing.Point(87, 312)
    Me.Button2.Name = "Button2"
    Me.Button2.Size = New System.Drawing.Size(60, 23)
    Me.Button2.TabIndex = 4
    Me.Button2.Text = "New"
    Me.Button2.UseVisualStyleBackColor = True
    '
    'Button1
    '
    Me.Button1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
    Me.Button1.Location = New System.Drawing.Point(6, 341)
    Me.Button1.Name = "Button1"
    Me.Button1.Size = New System.Drawing.Size(75, 23)
    Me.Button1.TabIndex = 3
    Me.Button1.Text = "Move Up"
    Me.Button1.UseVisualStyleBackColor = True
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.Location = New System.Drawing.Point(3, 64)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(64, 13)
    Me.Label2.TabIndex = 2
    Me.Label2.Text = "Sequences:"
    '
    'ListBox1
    '
    Me.ListBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
    Me.ListBox1.FormattingEnabled = True
    Me.ListBox1.Location = New System.Drawing.Point(3, 80)
    Me.ListBox1.Name = "ListBox1"
    Me.ListBox1.Size = New System.Drawing.Size(225, 225)
    Me.ListBox1.TabIndex = 1
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.Label1)
    Me.GroupBox1.Controls.Add(Me.TextBox1)
    Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(225, 53)
    Me.GroupBox1.TabIndex = 0
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "Sequence Settings"
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Location = New System.Drawing.Point(40, 22)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(45, 13)
    Me.Label1.TabIndex = 1
    Me.Label1.Text = "Interval:"
    '
    'TextBox1
    '
    Me.TextBox1.Location = New System.Drawing.Point(91, 19)
    Me.TextBox1.Name = "TextBox1"
    Me.TextBox1.Size = New System.Drawing.Size(128, 20)
    Me.TextBox1.TabIndex = 0
    '
    'Panel2
    '
    Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.Panel2.Controls.Add(Me.PictureBox1)
    Me.Panel2.Controls.Add(Me.Button8)
    Me.Panel2.Controls.Add(Me.Button7)
    Me.Panel2.Controls.Add(Me.Button6)
    Me.Panel2.Controls.Add(Me.Button5)
    Me.Panel2.Controls.Add(Me.Button4)
    Me.Panel2.Location = New System.Drawing.Point(12, 34)
    Me.Panel2.Name = "Panel2"
    Me.Panel2.Size = New System.Drawing.Size(140, 367)
    Me.Panel2.TabIndex = 1
    '
    'PictureBox1
    '
    Me.PictureBox1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
    Me.PictureBox1.BackgroundImage = My.Resources.Resources.empty
    Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
    Me.PictureBox1.Location = New System.Drawing.Point(38, 305)
    Me.PictureBox1.Name = "PictureBox1"
    Me.PictureBox1.Size = New System.Drawing.Size(60, 56)
    Me.PictureBox1.TabIndex = 5
    Me.PictureBox1.TabStop = False
    '
    'Button8
    '
    Me.Button8.Image = My.Resources.Resources.Ammo
    Me.Button8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Button8.Location = New System.Drawing.Point(3, 183)
    Me.Button8.Name = "Button8"
    Me.Button8.Size = New System.Drawing.Size(134, 39)
    Me.Button8.TabIndex = 4
    Me.Button8.Text = "Ammo"
    Me.Button8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Button8.UseVisualStyleBackColor = True
    '
    'Button7
    '
    Me.Button7.Image = My.Resources.Resources.Health
    Me.Button7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Button7.Location = New System.Drawing.Point(3, 138)
    Me.Button7.Name = "Button7"
    Me.Button7.Size = New System.Drawing.Size(134, 39)
    Me.Button7.TabIndex = 3
    Me.Button7.Text = "Health"
    Me.Button7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Button7.UseVisualStyleBackColor = True
    '
    'Button6
    '
    Me.Button6.Image = My.Resources.Resources.Jumpster
    Me.Button6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Button6.Location = New System.Drawing.Point(3, 93)
    Me.Button6.Name = "Button6"
    Me.Button6.Size = New System.Drawing.Size(134, 39)
    Me.Button6.TabIndex = 2
    Me.Button6.Text = "Jumpster"
    Me.Button6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Button6.UseVisualStyleBackColor = True
    '
    'Button5
    '
    Me.Button5.Image = My.Resources.Resources.popster
    Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Button5.Location = New System.Drawing.Point(3, 48)
    Me.Button5.Name = "Button5"
    Me.Button5.Size = New System.Drawing.Size(134, 39)
    Me.Button5.TabIndex = 1
    Me.Button5.Text = "Popster"
    Me.Button5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Button5.UseVisualStyleBackColor = True
    '
    'Button4
    '
    Me.Button4.Image = My.Resources.Resources.empty
    Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Button4.Location = New System.Drawing.Point(3, 3)
    Me.Button4.Name = "Button4"
    Me.Button4.Size = New System.Drawing.Size(134, 39)
    Me.Button4.TabIndex = 0
    Me.Button4.Text = "Empty"
    Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Button4.UseVisualStyleBackColor = True
    '
    'Panel3
    '
    Me.Panel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Panel3.Controls.Add(Me.mBottomRight)
    Me.Panel3.Controls.Add(Me.mRight)
    Me.Panel3.Controls.Add(Me.mTopRight)
    Me.Panel3.Controls.Add(Me.mTop)
    Me.Panel3.Controls.Add(Me.mCenter)
    Me.Panel3.Controls.Add(Me.mBottom)
    Me.Panel3.Controls.Add(Me.mBottomLeft)
    Me.Panel3.Controls.Add(Me.mLeft)
    Me.Panel3.Controls.Add(Me.mTopLeft)
    Me.Panel3.Location = New System.Drawing.Point(158, 34)
    Me.Panel3.Name = "Panel3"
    Me.Panel3.Size = New System.Drawing.Size(375, 367)
    Me.Panel3.TabIndex = 0
    '
    'mBottomRight
    '
    Me.mBottomRight.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.mBottomRight.Location = New System.Drawing.Point(251, 245)
    Me.mBottomRight.Name = "mBottomRight"
    Me.mBottomRight.Size = New System.Drawing.Size(110, 107)
    Me.mBottomRight.TabIndex = 8
    Me.mBottomRight.TabStop = False
    '
    'mRight
    '
    Me.mRight.Anchor = System.Windows.Forms.AnchorStyles.Right
    Me.mRight.Location = New System.Drawing.Point(251, 130)
    Me.mRight.Name = "mRight"
    Me.mRight.Size = New System.Drawing.Size(110, 107)
    Me.mRight.TabIndex = 7
    Me.mRight.TabStop = False
    '
    'mTopRight
    '
    Me.mTopRight.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.mTopRight.Location = New System.Drawing.Point(251, 16)
    Me.mTopRight.Name = "mTopRight"
    Me.mTopRight.Size = New System.Drawing.Size(110, 107)
    Me.mTopRight.TabIndex = 6
    Me.mTopRight.TabStop = False
    '
    'mTop
    '
    Me.mTop.Anchor = System.Windows.Forms.AnchorStyles.Top
    Me.mTop.Location = New System.Drawing.Point(133, 16)
    Me.mTop.Name = "mTop"
    Me.mTop.Size = New System.Drawing.Size(110, 107)
    Me.mTop.TabIndex = 5
    Me.mTop.TabStop = False
    '
    'mCenter
    '
    Me.mCenter.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.mCenter.Location = New System.Drawing.Point(133, 130)
    Me.mCenter.Name = "mCenter"
    Me.mCenter.Size = New System.Drawing.Size(110, 107)
    Me.mCenter.TabIndex = 4
    Me.mCenter.TabStop = False
    '
    'mBottom
    '
    Me.mBottom.Anchor = System.Windows.Forms.AnchorStyles.Bottom
    Me.mBottom.Location = New System.Drawing.Point(133, 245)
    Me.mBottom.Name = "mBottom"
    Me.mBottom.Size = New System.Drawing.Size(110, 107)
    Me.mBottom.TabIndex = 3
    Me.mBottom.TabStop = False
    '
    'mBottomLeft
    '
    Me.mBottomLeft.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.mBottomLeft.Location = New System.Drawing.Point(15, 245)
    Me.mBottomLeft.Name = "mBottomLeft"
    Me.mBottomLeft.Size = New System.Drawing.Size(110, 107)
    Me.mBottomLeft.TabIndex = 2
    Me.mBottomLeft.TabStop = False
    '
    'mLeft
    '
    Me.mLeft.Anchor = System.Windows.Forms.AnchorStyles.Left
    Me.mLeft.Location = New System.Drawing.Point(15, 130)
    Me.mLeft.Name = "mLeft"
    Me.mLeft.Size = New System.Drawing.Size(110, 107)
    Me.mLeft.TabIndex = 1
    Me.mLeft.TabStop = False
    '
    'mTopLeft
    '
    Me.mTopLeft.Location = New System.Drawing.Point(15, 16)
    Me.mTopLeft.Name = "mTopLeft"
    Me.mTopLeft.Size = New System.Drawing.Size(110, 107)
    Me.mTopLeft.TabIndex = 0
    Me.mTopLeft.TabStop = False
    '
    'ResourceToolStrip
    '
    Me.ResourceToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveToolStripButton})
    Me.ResourceToolStrip.Location = New System.Drawing.Point(0, 0)
    Me.ResourceToolStrip.Name = "ResourceToolStrip"
    Me.ResourceToolStrip.Size = New System.Drawing.Size(782, 25)
    Me.ResourceToolStrip.TabIndex = 11
    Me.ResourceToolStrip.Text = "ResourceToolStrip"
    '
    'SaveToolStripButton
    '
    Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    Me.SaveToolStripButton.Image = CType(resources.GetObject("SaveToolStripButton.Image"), System.Drawing.Image)
    Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
    Me.SaveToolStripButton.Name = "SaveToolStripButton"
    Me.SaveToolStripButton.Size = New System.Drawing.Size(23, 22)
    Me.SaveToolStripButton.Text = "Save"
    '
    'Button9
    '
    Me.Button9.Anchor = System.Windows.Forms.AnchorStyles.Bottom
    Me.Button9.Location = New System.Drawing.Point(87, 341)
    Me.Button9.Name = "Button9"
    Me.Button9.Size = New System.Drawing.Size(60, 23)
    Me.Button9.TabIndex = 6
    Me.Button9.Text = "Delete"
    Me.Button9.UseVisualStyleBackColor = True
    '
    'LevelEditor
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(782, 413)
    Me.Controls.Add(Me.ResourceToolStrip)
    Me.Controls.Add(Me.Panel3)
    Me.Controls.Add(Me.Panel2)
    Me.Controls.Add(Me.Panel1)
    Me.Name = "LevelEditor"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "LevelEditor"
    Me.Panel1.ResumeLayout(False)
    Me.Panel1.PerformLayout()
    Me.GroupBox1.ResumeLayout(False)
    Me.GroupBox1.PerformLayout()
    Me.Panel2.ResumeLayout(False)
    CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Panel3.ResumeLayout(False)
    CType(Me.mBottomRight, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.mRight, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.mTopRight, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.mTop, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.mCenter, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.mBottom, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.mBottomLeft, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.mLeft, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.mTopLeft, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResourceToolStrip.ResumeLayout(False)
    Me.ResourceToolStrip.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents Panel1 As System.Windows.Forms.Panel
  Friend WithEvents Panel2 As System.Windows.Forms.Panel
  Friend WithEvents Panel3 As System.Windows.Forms.Panel
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
  Friend WithEvents ResourceToolStrip As System.Windows.Forms.ToolStrip
  Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents Button3 As System.Windows.Forms.Button
  Friend WithEvents Button2 As System.Windows.Forms.Button
  Friend WithEvents Button1 As System.Windows.Forms.Button
  Friend WithEvents Button4 As System.Windows.Forms.Button
  Friend WithEvents Button5 As System.Windows.Forms.Button
  Friend WithEvents Button6 As System.Windows.Forms.Button
  Friend WithEvents Button8 As System.Windows.Forms.Button
  Friend WithEvents Button7 As System.Windows.Forms.Button
  Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
  Friend WithEvents mBottomRight As System.Windows.Forms.PictureBox
  Friend WithEvents mRight As System.Windows.Forms.PictureBox
  Friend WithEvents mTopRight As System.Windows.Forms.PictureBox
  Friend WithEvents mTop As System.Windows.Forms.PictureBox
  Friend WithEvents mCenter As System.Windows.Forms.PictureBox
  Friend WithEvents mBottom As System.Windows.Forms.PictureBox
  Friend WithEvents mBottomLeft As System.Windows.Forms.PictureBox
  Friend WithEvents mLeft As System.Windows.Forms.PictureBox
  Friend WithEvents mTopLeft As System.Windows.Forms.PictureBox
  Friend WithEvents Button9 As System.Windows.Forms.Button
End Class
