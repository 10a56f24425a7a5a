<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class y_library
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(y_library))
        Me.ui = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.playbutton = New System.Windows.Forms.Button()
        Me.sourceList = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.musicItem = New DevComponents.Editors.ComboItem()
        Me.videoItem = New DevComponents.Editors.ComboItem()
        Me.imageItem = New DevComponents.Editors.ComboItem()
        Me.files = New System.Windows.Forms.ListView()
        Me.tname = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.dirName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.sourceFilesController = New System.Windows.Forms.Timer(Me.components)
        Me.ui.SuspendLayout()
        Me.SuspendLayout()
        '
        'ui
        '
        Me.ui.BackgroundImage = My.Resources.Resources.alsazo_uibg
        Me.ui.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ui.Controls.Add(Me.Button2)
        Me.ui.Controls.Add(Me.playbutton)
        Me.ui.Controls.Add(Me.sourceList)
        Me.ui.Dock = System.Windows.Forms.DockStyle.Top
        Me.ui.Location = New System.Drawing.Point(0, 0)
        Me.ui.Name = "ui"
        Me.ui.Size = New System.Drawing.Size(704, 68)
        Me.ui.TabIndex = 0
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Transparent
        Me.Button2.BackgroundImage = My.Resources.Resources._1351883785_layers
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(63, 9)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(50, 50)
        Me.Button2.TabIndex = 4
        Me.Button2.UseVisualStyleBackColor = False
        '
        'playbutton
        '
        Me.playbutton.BackColor = System.Drawing.Color.Transparent
        Me.playbutton.BackgroundImage = My.Resources.Resources._1351883752_media_play
        Me.playbutton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.playbutton.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.playbutton.FlatAppearance.BorderSize = 0
        Me.playbutton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.playbutton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.playbutton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.playbutton.Location = New System.Drawing.Point(7, 9)
        Me.playbutton.Name = "playbutton"
        Me.playbutton.Size = New System.Drawing.Size(50, 50)
        Me.playbutton.TabIndex = 2
        Me.playbutton.UseVisualStyleBackColor = False
        '
        'sourceList
        '
        Me.sourceList.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sourceList.DisplayMember = "Text"
        Me.sourceList.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.sourceList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.sourceList.FocusCuesEnabled = False
        Me.sourceList.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sourceList.FormattingEnabled = True
        Me.sourceList.ItemHeight = 20
        Me.sourceList.Items.AddRange(New Object() {Me.musicItem, Me.videoItem, Me.imageItem})
        Me.sourceList.Location = New System.Drawing.Point(519, 36)
        Me.sourceList.Name = "sourceList"
        Me.sourceList.Size = New System.Drawing.Size(179, 26)
        Me.sourceList.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.sourceList.TabIndex = 1
        Me.sourceList.WatermarkText = "Choose a source..."
        '
        'musicItem
        '
        Me.musicItem.FontSize = 10.0!
        Me.musicItem.Image = My.Resources.Resources.music1
        Me.musicItem.Text = "Music"
        Me.musicItem.TextAlignment = System.Drawing.StringAlignment.Center
        Me.musicItem.TextLineAlignment = System.Drawing.StringAlignment.Center
        '
        'videoItem
        '
        Me.videoItem.FontSize = 10.0!
        Me.videoItem.Image = My.Resources.Resources.video
        Me.videoItem.Text = "Video"
        Me.videoItem.TextAlignment = System.Drawing.StringAlignment.Center
        Me.videoItem.TextLineAlignment = System.Drawing.StringAlignment.Center
        '
        'imageItem
        '
        Me.imageItem.FontSize = 10.0!
        Me.imageItem.Image = My.Resources.Resources.photo
        Me.imageItem.Text = "Photos"
        Me.imageItem.TextAlignment = System.Drawing.StringAlignment.Center
        Me.imageItem.TextLineAlignment = System.Drawing.StringAlignment.Center
        '
        'files
        '
        Me.files.AllowColumnReorder = True
        Me.files.BackColor = System.Drawing.Color.White
        Me.files.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.files.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.tname, Me.dirName})
        Me.files.Dock = System.Windows.Forms.DockStyle.Fill
        Me.files.FullRowSelect = True
        Me.files.GridLines = True
        Me.files.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.files.Location = New System.Drawing.Point(0, 68)
        Me.files.Name = "files"
        Me.files.Size = New System.Drawing.Size(704, 370)
        Me.files.TabIndex = 1
        Me.files.UseCompatibleStateImageBehavior = False
        Me.files.View = System.Windows.Forms.View.Details
        '
        'tname
        '
        Me.tname.Text = "Track Name"
        Me.tname.Width = 387
        '
        'dirName
        '
        Me.dirName.Text = "Location"
        Me.dirName.Width = 317
        '
        'y_library
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(704, 438)
        Me.Controls.Add(Me.files)
        Me.Controls.Add(Me.ui)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "y_library"
        Me.Text = "Yookoo Library"
        Me.ui.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ui As System.Windows.Forms.Panel
    Friend WithEvents sourceList As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents musicItem As DevComponents.Editors.ComboItem
    Friend WithEvents videoItem As DevComponents.Editors.ComboItem
    Friend WithEvents imageItem As DevComponents.Editors.ComboItem
    Friend WithEvents playbutton As System.Windows.Forms.Button
    Friend WithEvents files As System.Windows.Forms.ListView
    Friend WithEvents tname As System.Windows.Forms.ColumnHeader
    Friend WithEvents dirName As System.Windows.Forms.ColumnHeader
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents sourceFilesController As System.Windows.Forms.Timer
End Class
