<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HelperWindow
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HelperWindow))
        Me.helpText = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'helpText
        '
        Me.helpText.BackColor = System.Drawing.Color.White
        Me.helpText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.helpText.Lines = New String() {"File: Library, Open, Open Playlist, Get Info and Exit.", "View: Playback in a separate window or in full screen, Full Screen and Mini Mode.", "Controls: Play, Next, Previous, Fast Forward, Rewind, Volume, Speed, Shuffle and Repeat.", "Tools: Open Stream, Get Artwork, Get Track Details, Get Artist Details and Preferences.", "Help: Check for Updates, Provide Feedback and About Yookoo Player.", "The buttons on the main window play or pause, rewind, fast forward and show the playlist."}
        Me.helpText.Location = New System.Drawing.Point(0, 0)
        Me.helpText.Multiline = True
        Me.helpText.Name = "helpText"
        Me.helpText.ReadOnly = True
        Me.helpText.Size = New System.Drawing.Size(420, 180)
        Me.helpText.TabIndex = 0
        '
        'HelperWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 180)
        Me.Controls.Add(Me.helpText)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "HelperWindow"
        Me.Text = "Yookoo Help"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents helpText As System.Windows.Forms.TextBox
End Class
