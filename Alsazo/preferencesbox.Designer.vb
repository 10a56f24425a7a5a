<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class preferencesbox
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(preferencesbox))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.musicLocation = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.videoLocation = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.imageLocation = New System.Windows.Forms.TextBox()
        Me.TimeIncursions = New System.Windows.Forms.CheckBox()
        Me.DisableMusic = New System.Windows.Forms.CheckBox()
        Me.DisableVideos = New System.Windows.Forms.CheckBox()
        Me.DisableRadio = New System.Windows.Forms.CheckBox()
        Me.autoUpdateFind = New System.Windows.Forms.CheckBox()
        Me.KeepMiniOnTop = New System.Windows.Forms.CheckBox()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Music folder:"
        '
        'musicLocation
        '
        Me.musicLocation.Location = New System.Drawing.Point(100, 12)
        Me.musicLocation.Name = "musicLocation"
        Me.musicLocation.Size = New System.Drawing.Size(268, 20)
        Me.musicLocation.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Video folder:"
        '
        'videoLocation
        '
        Me.videoLocation.Location = New System.Drawing.Point(100, 38)
        Me.videoLocation.Name = "videoLocation"
        Me.videoLocation.Size = New System.Drawing.Size(268, 20)
        Me.videoLocation.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Photo folder:"
        '
        'imageLocation
        '
        Me.imageLocation.Location = New System.Drawing.Point(100, 64)
        Me.imageLocation.Name = "imageLocation"
        Me.imageLocation.Size = New System.Drawing.Size(268, 20)
        Me.imageLocation.TabIndex = 5
        '
        'TimeIncursions
        '
        Me.TimeIncursions.AutoSize = True
        Me.TimeIncursions.Location = New System.Drawing.Point(12, 100)
        Me.TimeIncursions.Name = "TimeIncursions"
        Me.TimeIncursions.TabIndex = 6
        Me.TimeIncursions.Text = "Limit playback between 00:01 and 07:00"
        '
        'DisableMusic
        '
        Me.DisableMusic.AutoSize = True
        Me.DisableMusic.Location = New System.Drawing.Point(12, 123)
        Me.DisableMusic.Name = "DisableMusic"
        Me.DisableMusic.TabIndex = 7
        Me.DisableMusic.Text = "Disable music"
        '
        'DisableVideos
        '
        Me.DisableVideos.AutoSize = True
        Me.DisableVideos.Location = New System.Drawing.Point(12, 146)
        Me.DisableVideos.Name = "DisableVideos"
        Me.DisableVideos.TabIndex = 8
        Me.DisableVideos.Text = "Disable videos"
        '
        'DisableRadio
        '
        Me.DisableRadio.AutoSize = True
        Me.DisableRadio.Location = New System.Drawing.Point(12, 169)
        Me.DisableRadio.Name = "DisableRadio"
        Me.DisableRadio.TabIndex = 9
        Me.DisableRadio.Text = "Disable radio streams"
        '
        'autoUpdateFind
        '
        Me.autoUpdateFind.AutoSize = True
        Me.autoUpdateFind.Location = New System.Drawing.Point(12, 204)
        Me.autoUpdateFind.Name = "autoUpdateFind"
        Me.autoUpdateFind.TabIndex = 10
        Me.autoUpdateFind.Text = "Check for updates at start"
        '
        'KeepMiniOnTop
        '
        Me.KeepMiniOnTop.AutoSize = True
        Me.KeepMiniOnTop.Location = New System.Drawing.Point(12, 227)
        Me.KeepMiniOnTop.Name = "KeepMiniOnTop"
        Me.KeepMiniOnTop.TabIndex = 11
        Me.KeepMiniOnTop.Text = "Keep the mini player on top"
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(212, 265)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 23)
        Me.OK_Button.TabIndex = 12
        Me.OK_Button.Text = "OK"
        Me.OK_Button.UseVisualStyleBackColor = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(293, 265)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 23)
        Me.Cancel_Button.TabIndex = 13
        Me.Cancel_Button.Text = "Cancel"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'preferencesbox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(380, 300)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.KeepMiniOnTop)
        Me.Controls.Add(Me.autoUpdateFind)
        Me.Controls.Add(Me.DisableRadio)
        Me.Controls.Add(Me.DisableVideos)
        Me.Controls.Add(Me.DisableMusic)
        Me.Controls.Add(Me.TimeIncursions)
        Me.Controls.Add(Me.imageLocation)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.videoLocation)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.musicLocation)
        Me.Controls.Add(Me.Label1)
        Me.AcceptButton = Me.OK_Button
        Me.CancelButton = Me.Cancel_Button
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "preferencesbox"
        Me.Text = "Preferences"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents musicLocation As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents videoLocation As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents imageLocation As System.Windows.Forms.TextBox
    Friend WithEvents TimeIncursions As System.Windows.Forms.CheckBox
    Friend WithEvents DisableMusic As System.Windows.Forms.CheckBox
    Friend WithEvents DisableVideos As System.Windows.Forms.CheckBox
    Friend WithEvents DisableRadio As System.Windows.Forms.CheckBox
    Friend WithEvents autoUpdateFind As System.Windows.Forms.CheckBox
    Friend WithEvents KeepMiniOnTop As System.Windows.Forms.CheckBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
