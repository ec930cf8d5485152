<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Preferences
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
        Me.Frame = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbWorkingDirectory = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.FolderBrowser = New System.Windows.Forms.FolderBrowserDialog()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.mPhotoshopPath = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.mSESDK = New System.Windows.Forms.TextBox()
        Me.Frame.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame
        '
        Me.Frame.Controls.Add(Me.Button5)
        Me.Frame.Controls.Add(Me.Label3)
        Me.Frame.Controls.Add(Me.mSESDK)
        Me.Frame.Controls.Add(Me.Button4)
        Me.Frame.Controls.Add(Me.Label2)
        Me.Frame.Controls.Add(Me.mPhotoshopPath)
        Me.Frame.Controls.Add(Me.Button1)
        Me.Frame.Controls.Add(Me.Label1)
        Me.Frame.Controls.Add(Me.tbWorkingDirectory)
        Me.Frame.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame.Location = New System.Drawing.Point(13, 12)
        Me.Frame.Name = "Frame"
        Me.Frame.Size = New System.Drawing.Size(370, 288)
        Me.Frame.TabIndex = 0
        Me.Frame.TabStop = False
        Me.Frame.Text = "Preferences"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(336, 19)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(28, 22)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(36, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Working Directory:"
        '
        'tbWorkingDirectory
        '
        Me.tbWorkingDirectory.Location = New System.Drawing.Point(139, 20)
        Me.tbWorkingDirectory.Name = "tbWorkingDirectory"
        Me.tbWorkingDirectory.Size = New System.Drawing.Size(191, 21)
        Me.tbWorkingDirectory.TabIndex = 0
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(389, 24)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(87, 24)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "OK"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(389, 54)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(87, 24)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "Cancel"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(336, 44)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(28, 22)
        Me.Button4.TabIndex = 5
        Me.Button4.Text = "..."
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(46, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Photoshop Path:"
        '
        'mPhotoshopPath
        '
        Me.mPhotoshopPath.Location = New System.Drawing.Point(139, 45)
        Me.mPhotoshopPath.Name = "mPhotoshopPath"
        Me.mPhotoshopPath.Size = New System.Drawing.Size(191, 21)
        Me.mPhotoshopPath.TabIndex = 3
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Title = "Select your photoshop file..."
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(336, 69)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(28, 22)
        Me.Button5.TabIndex = 8
        Me.Button5.Text = "..."
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(34, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(99, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Sony Ericsson SDK:"
        '
        'mSESDK
        '
        Me.mSESDK.Location = New System.Drawing.Point(139, 70)
        Me.mSESDK.Name = "mSESDK"
        Me.mSESDK.Size = New System.Drawing.Size(191, 21)
        Me.mSESDK.TabIndex = 6
        '
        'Preferences
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(488, 312)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Frame)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "Preferences"
        Me.Text = "Preferences"
        Me.Frame.ResumeLayout(False)
        Me.Frame.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Frame As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbWorkingDirectory As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents FolderBrowser As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents mPhotoshopPath As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents mSESDK As System.Windows.Forms.TextBox
End Class
