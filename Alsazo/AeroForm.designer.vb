<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AeroForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AeroForm))
        Me.playpause = New DevComponents.DotNetBar.ButtonX()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ff = New DevComponents.DotNetBar.ButtonX()
        Me.rw = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.SuspendLayout()
        '
        'playpause
        '
        Me.playpause.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.playpause.BackColor = System.Drawing.Color.Transparent
        Me.playpause.BackgroundImage = My.Resources.Resources._1351883752_media_play
        Me.playpause.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.playpause.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.playpause.Cursor = System.Windows.Forms.Cursors.Hand
        Me.playpause.FadeEffect = False
        Me.playpause.FocusCuesEnabled = False
        Me.playpause.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.playpause.Location = New System.Drawing.Point(33, 4)
        Me.playpause.Name = "playpause"
        Me.playpause.Size = New System.Drawing.Size(25, 25)
        Me.playpause.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.playpause.TabIndex = 0
        '
        'Timer1
        '
        '
        'ff
        '
        Me.ff.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ff.BackColor = System.Drawing.Color.Transparent
        Me.ff.BackgroundImage = My.Resources.Resources._1351883720_media_fast_forward
        Me.ff.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ff.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ff.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ff.FadeEffect = False
        Me.ff.FocusCuesEnabled = False
        Me.ff.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.ff.Location = New System.Drawing.Point(64, 7)
        Me.ff.Name = "ff"
        Me.ff.Size = New System.Drawing.Size(20, 20)
        Me.ff.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ff.TabIndex = 1
        '
        'rw
        '
        Me.rw.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rw.BackColor = System.Drawing.Color.Transparent
        Me.rw.BackgroundImage = My.Resources.Resources._1351883742_media_fast_backward
        Me.rw.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.rw.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rw.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rw.FadeEffect = False
        Me.rw.FocusCuesEnabled = False
        Me.rw.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.rw.Location = New System.Drawing.Point(7, 7)
        Me.rw.Name = "rw"
        Me.rw.Size = New System.Drawing.Size(20, 20)
        Me.rw.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rw.TabIndex = 2
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX1.BackgroundImage = My.Resources.Resources._1351883785_layers
        Me.ButtonX1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX1.FadeEffect = False
        Me.ButtonX1.FocusCuesEnabled = False
        Me.ButtonX1.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.ButtonX1.HoverImage = My.Resources.Resources._1351883785_layers
        Me.ButtonX1.Location = New System.Drawing.Point(90, 7)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(20, 20)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 3
        '
        'AeroForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(117, 33)
        Me.Controls.Add(Me.ButtonX1)
        Me.Controls.Add(Me.rw)
        Me.Controls.Add(Me.ff)
        Me.Controls.Add(Me.playpause)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AeroForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Qualavo"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents playpause As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ff As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rw As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
End Class
