<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CurrentTrackInfo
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CurrentTrackInfo))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.trackName = New System.Windows.Forms.Label()
        Me.albumart = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.duration = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.albumName1 = New System.Windows.Forms.Label()
        Me.artistName1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.author = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.progessWheel = New DevComponents.DotNetBar.Controls.CircularProgress()
        Me.progresstimer = New System.Windows.Forms.Timer(Me.components)
        Me.Button2 = New System.Windows.Forms.Button()
        Me.IsVariableRate = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cright = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.pcounter = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.browser = New System.Windows.Forms.WebBrowser()
        CType(Me.albumart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(388, 312)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(93, 28)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(406, 8)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(64, 45)
        Me.RichTextBox1.TabIndex = 4
        Me.RichTextBox1.Text = ""
        Me.RichTextBox1.Visible = False
        '
        'trackName
        '
        Me.trackName.AutoSize = True
        Me.trackName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trackName.Location = New System.Drawing.Point(204, 12)
        Me.trackName.Name = "trackName"
        Me.trackName.Size = New System.Drawing.Size(13, 15)
        Me.trackName.TabIndex = 5
        Me.trackName.Text = "::"
        '
        'albumart
        '
        Me.albumart.BackColor = System.Drawing.Color.Transparent
        Me.albumart.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.albumart.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.albumart.Location = New System.Drawing.Point(12, 12)
        Me.albumart.Name = "albumart"
        Me.albumart.Size = New System.Drawing.Size(110, 110)
        Me.albumart.TabIndex = 3
        Me.albumart.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(137, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 15)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Name:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(143, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 15)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Time:"
        '
        'duration
        '
        Me.duration.AutoSize = True
        Me.duration.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.duration.Location = New System.Drawing.Point(204, 38)
        Me.duration.Name = "duration"
        Me.duration.Size = New System.Drawing.Size(13, 15)
        Me.duration.TabIndex = 7
        Me.duration.Text = "::"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(136, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 15)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Album:"
        '
        'albumName1
        '
        Me.albumName1.AutoSize = True
        Me.albumName1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.albumName1.Location = New System.Drawing.Point(204, 64)
        Me.albumName1.Name = "albumName1"
        Me.albumName1.Size = New System.Drawing.Size(13, 15)
        Me.albumName1.TabIndex = 10
        Me.albumName1.Text = "::"
        '
        'artistName1
        '
        Me.artistName1.AutoSize = True
        Me.artistName1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.artistName1.Location = New System.Drawing.Point(204, 91)
        Me.artistName1.Name = "artistName1"
        Me.artistName1.Size = New System.Drawing.Size(13, 15)
        Me.artistName1.TabIndex = 12
        Me.artistName1.Text = "::"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(145, 91)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 15)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Artist:"
        '
        'author
        '
        Me.author.AutoSize = True
        Me.author.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.author.Location = New System.Drawing.Point(204, 118)
        Me.author.Name = "author"
        Me.author.Size = New System.Drawing.Size(13, 15)
        Me.author.TabIndex = 14
        Me.author.Text = "::"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(146, 118)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 15)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Year:"
        '
        'progessWheel
        '
        Me.progessWheel.BackColor = System.Drawing.Color.Transparent
        Me.progessWheel.BackgroundStyle.Class = ""
        Me.progessWheel.BackgroundStyle.CornerType = CType(1, DevComponents.DotNetBar.eCornerType)
        Me.progessWheel.FocusCuesEnabled = False
        Me.progessWheel.Location = New System.Drawing.Point(53, 51)
        Me.progessWheel.Name = "progessWheel"
        Me.progessWheel.ProgressBarType = CType(2, DevComponents.DotNetBar.eCircularProgressType)
        Me.progessWheel.Size = New System.Drawing.Size(26, 30)
        Me.progessWheel.Style = CType(0, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.progessWheel.TabIndex = 15
        '
        'progresstimer
        '
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(289, 312)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(93, 28)
        Me.Button2.TabIndex = 16
        Me.Button2.Text = "Research Artist"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'IsVariableRate
        '
        Me.IsVariableRate.AutoSize = True
        Me.IsVariableRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IsVariableRate.Location = New System.Drawing.Point(204, 176)
        Me.IsVariableRate.Name = "IsVariableRate"
        Me.IsVariableRate.Size = New System.Drawing.Size(13, 15)
        Me.IsVariableRate.TabIndex = 18
        Me.IsVariableRate.Text = "::"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(147, 176)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(34, 15)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "VBR:"
        '
        'cright
        '
        Me.cright.AutoSize = True
        Me.cright.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cright.Location = New System.Drawing.Point(204, 201)
        Me.cright.Name = "cright"
        Me.cright.Size = New System.Drawing.Size(13, 15)
        Me.cright.TabIndex = 21
        Me.cright.Text = "::"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(120, 201)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(61, 15)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "Copyright:"
        '
        'pcounter
        '
        Me.pcounter.AutoSize = True
        Me.pcounter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pcounter.Location = New System.Drawing.Point(204, 261)
        Me.pcounter.Name = "pcounter"
        Me.pcounter.Size = New System.Drawing.Size(13, 15)
        Me.pcounter.TabIndex = 25
        Me.pcounter.Text = "::"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(113, 261)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(68, 15)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "Play Count:"
        '
        'browser
        '
        Me.browser.AllowWebBrowserDrop = False
        Me.browser.IsWebBrowserContextMenuEnabled = False
        Me.browser.Location = New System.Drawing.Point(409, 59)
        Me.browser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.browser.Name = "browser"
        Me.browser.ScriptErrorsSuppressed = True
        Me.browser.ScrollBarsEnabled = False
        Me.browser.Size = New System.Drawing.Size(64, 45)
        Me.browser.TabIndex = 0
        Me.browser.Visible = False
        Me.browser.WebBrowserShortcutsEnabled = False
        '
        'CurrentTrackInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(491, 352)
        Me.Controls.Add(Me.pcounter)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cright)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.IsVariableRate)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.progessWheel)
        Me.Controls.Add(Me.author)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.artistName1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.albumName1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.duration)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.trackName)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.albumart)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.browser)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "CurrentTrackInfo"
        Me.ShowInTaskbar = False
        Me.Text = "Yookoo"
        Me.TopMost = True
        CType(Me.albumart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents browser As System.Windows.Forms.WebBrowser
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents albumart As System.Windows.Forms.PictureBox
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents trackName As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents duration As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents albumName1 As System.Windows.Forms.Label
    Friend WithEvents artistName1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents author As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents progessWheel As DevComponents.DotNetBar.Controls.CircularProgress
    Friend WithEvents progresstimer As System.Windows.Forms.Timer
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents IsVariableRate As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cright As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents pcounter As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
