<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class t_playlist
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(t_playlist))
        Me.songnamelist = New System.Windows.Forms.ListBox()
        Me.playlist_1 = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'songnamelist
        '
        Me.songnamelist.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.songnamelist.Dock = System.Windows.Forms.DockStyle.Fill
        Me.songnamelist.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.songnamelist.FormattingEnabled = True
        Me.songnamelist.IntegralHeight = False
        Me.songnamelist.ItemHeight = 15
        Me.songnamelist.Location = New System.Drawing.Point(0, 0)
        Me.songnamelist.Name = "songnamelist"
        Me.songnamelist.Size = New System.Drawing.Size(284, 362)
        Me.songnamelist.TabIndex = 0
        '
        'playlist_1
        '
        Me.playlist_1.FormattingEnabled = True
        Me.playlist_1.Location = New System.Drawing.Point(0, 0)
        Me.playlist_1.Name = "playlist_1"
        Me.playlist_1.Size = New System.Drawing.Size(120, 95)
        Me.playlist_1.TabIndex = 1
        Me.playlist_1.Visible = False
        '
        't_playlist
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(284, 362)
        Me.Controls.Add(Me.songnamelist)
        Me.Controls.Add(Me.playlist_1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "t_playlist"
        Me.Text = "Yookoo Playlist"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents songnamelist As System.Windows.Forms.ListBox
    Friend WithEvents playlist_1 As System.Windows.Forms.ListBox
End Class
