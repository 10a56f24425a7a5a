Imports DevComponents, DevComponents.DotNetBar, DevComponents.DotNetBar.Controls, DevComponents.DotNetBar.Rendering

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mainform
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mainform))
        Me.ui = New DevComponents.DotNetBar.PanelEx()
        Me.volbar = New DevComponents.DotNetBar.Controls.Slider()
        Me.playlistShow = New System.Windows.Forms.Button()
        Me.rw = New System.Windows.Forms.Button()
        Me.ff = New System.Windows.Forms.Button()
        Me.playpause = New System.Windows.Forms.Button()
        Me.lcd = New DevComponents.DotNetBar.PanelEx()
        Me.progessloader = New DevComponents.DotNetBar.Controls.CircularProgress()
        Me.lblDuration = New System.Windows.Forms.Label()
        Me.lblCurrent = New System.Windows.Forms.Label()
        Me.artistname = New System.Windows.Forms.Label()
        Me.tit_media_progressionbar = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.songname = New System.Windows.Forms.Label()
        Me.menustrip = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LibraryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenPlaylistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.GetInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RatingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EqualiserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.PlaybackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InSeparateWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InFullScreenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InThisWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.FullScreenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SwitchToMiniModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ControlsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PreviousToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.FastForwardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RewindToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.VolumeUpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Volume50ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VolumeDownToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.SpeedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.XToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.XToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.XToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.XToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.XToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.XToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.XToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.XToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ShuffleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RepeatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdvancedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenStreamToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SharingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.GetArtworkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetTrackDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetArtistDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.PreferencesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YookooHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YookooTurtorialsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KeyboardShortcutsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CyraTorSupportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.DiagnosticsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckForUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.ProvideFeedbackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutYookooPlayerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DebugToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GracenoteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.ForceExceptionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.playlistbarctl = New System.Windows.Forms.Timer(Me.components)
        Me.tit_media_dur = New System.Windows.Forms.Timer(Me.components)
        Me.tit_media_ticker = New System.Windows.Forms.Timer(Me.components)
        Me.namecontroller = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFile = New System.Windows.Forms.OpenFileDialog()
        Me.tit = New AxWMPLib.AxWindowsMediaPlayer()
        Me.PlayBar = New System.Windows.Forms.HScrollBar()
        Me.TrackBar = New System.Windows.Forms.HScrollBar()
        Me.volcontrols = New System.Windows.Forms.Timer(Me.components)
        Me.playontr = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.ui.SuspendLayout()
        Me.lcd.SuspendLayout()
        Me.menustrip.SuspendLayout()
        CType(Me.tit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ui
        '
        Me.ui.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.ui.Controls.Add(Me.volbar)
        Me.ui.Controls.Add(Me.playlistShow)
        Me.ui.Controls.Add(Me.rw)
        Me.ui.Controls.Add(Me.ff)
        Me.ui.Controls.Add(Me.playpause)
        Me.ui.Controls.Add(Me.lcd)
        Me.ui.Controls.Add(Me.menustrip)
        Me.ui.Dock = System.Windows.Forms.DockStyle.Top
        Me.ui.Location = New System.Drawing.Point(0, 0)
        Me.ui.Name = "ui"
        Me.ui.Size = New System.Drawing.Size(799, 107)
        '
        '
        '
        Me.ui.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ui.Style.BackColor1.Color = System.Drawing.Color.Transparent
        Me.ui.Style.BackColor2.Color = System.Drawing.Color.Transparent
        Me.ui.Style.BackgroundImage = My.Resources.Resources.alsazo_uibg
        Me.ui.Style.BorderColor.Color = System.Drawing.Color.Transparent
        Me.ui.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.None
        Me.ui.Style.BorderWidth = 0
        Me.ui.Style.CornerDiameter = 15
        Me.ui.Style.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ui.Style.ForeColor.Color = System.Drawing.Color.Black
        Me.ui.Style.GradientAngle = 90
        Me.ui.Style.WordWrap = True
        Me.ui.TabIndex = 0
        '
        'volbar
        '
        Me.volbar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.volbar.BackgroundStyle.Class = ""
        Me.volbar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.volbar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.volbar.FocusCuesEnabled = False
        Me.volbar.LabelVisible = False
        Me.volbar.Location = New System.Drawing.Point(615, 46)
        Me.volbar.Name = "volbar"
        Me.volbar.Size = New System.Drawing.Size(117, 41)
        Me.volbar.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.volbar.TabIndex = 6
        '
        'playlistShow
        '
        Me.playlistShow.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.playlistShow.BackgroundImage = My.Resources.Resources._1351883785_layers
        Me.playlistShow.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.playlistShow.Cursor = System.Windows.Forms.Cursors.Hand
        Me.playlistShow.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.playlistShow.FlatAppearance.BorderSize = 0
        Me.playlistShow.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.playlistShow.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.playlistShow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.playlistShow.Location = New System.Drawing.Point(749, 49)
        Me.playlistShow.Name = "playlistShow"
        Me.playlistShow.Size = New System.Drawing.Size(35, 35)
        Me.playlistShow.TabIndex = 5
        Me.playlistShow.UseVisualStyleBackColor = True
        '
        'rw
        '
        Me.rw.BackgroundImage = My.Resources.Resources._1351883742_media_fast_backward
        Me.rw.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.rw.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rw.FlatAppearance.BorderSize = 0
        Me.rw.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.rw.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.rw.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.rw.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rw.Location = New System.Drawing.Point(19, 49)
        Me.rw.Name = "rw"
        Me.rw.Size = New System.Drawing.Size(35, 35)
        Me.rw.TabIndex = 4
        Me.rw.UseVisualStyleBackColor = True
        '
        'ff
        '
        Me.ff.BackgroundImage = My.Resources.Resources._1351883720_media_fast_forward
        Me.ff.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ff.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ff.FlatAppearance.BorderSize = 0
        Me.ff.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.ff.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ff.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ff.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ff.Location = New System.Drawing.Point(148, 49)
        Me.ff.Name = "ff"
        Me.ff.Size = New System.Drawing.Size(35, 35)
        Me.ff.TabIndex = 3
        Me.ff.UseVisualStyleBackColor = True
        '
        'playpause
        '
        Me.playpause.BackgroundImage = My.Resources.Resources._1351883752_media_play
        Me.playpause.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.playpause.Cursor = System.Windows.Forms.Cursors.Hand
        Me.playpause.FlatAppearance.BorderSize = 0
        Me.playpause.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.playpause.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.playpause.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.playpause.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.playpause.Location = New System.Drawing.Point(66, 31)
        Me.playpause.Name = "playpause"
        Me.playpause.Size = New System.Drawing.Size(70, 70)
        Me.playpause.TabIndex = 2
        Me.playpause.UseVisualStyleBackColor = True
        '
        'lcd
        '
        Me.lcd.AllowDrop = True
        Me.lcd.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lcd.CanvasColor = System.Drawing.Color.Transparent
        Me.lcd.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.lcd.Controls.Add(Me.progessloader)
        Me.lcd.Controls.Add(Me.lblDuration)
        Me.lcd.Controls.Add(Me.lblCurrent)
        Me.lcd.Controls.Add(Me.artistname)
        Me.lcd.Controls.Add(Me.tit_media_progressionbar)
        Me.lcd.Controls.Add(Me.songname)
        Me.lcd.Location = New System.Drawing.Point(202, 30)
        Me.lcd.Name = "lcd"
        Me.lcd.Size = New System.Drawing.Size(395, 72)
        '
        '
        '
        Me.lcd.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.lcd.Style.BackColor1.Color = System.Drawing.Color.Transparent
        Me.lcd.Style.BackColor2.Color = System.Drawing.Color.Transparent
        Me.lcd.Style.BackgroundImage = My.Resources.Resources._00025
        Me.lcd.Style.BorderColor.Color = System.Drawing.Color.Transparent
        Me.lcd.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.None
        Me.lcd.Style.BorderWidth = 0
        Me.lcd.Style.CornerDiameter = 5
        Me.lcd.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.lcd.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.TabItemText
        Me.lcd.Style.WordWrap = True
        Me.lcd.TabIndex = 0
        '
        'progessloader
        '
        Me.progessloader.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.progessloader.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.progessloader.BackgroundStyle.Class = ""
        Me.progessloader.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.progessloader.Location = New System.Drawing.Point(323, 45)
        Me.progessloader.Name = "progessloader"
        Me.progessloader.PieBorderDark = System.Drawing.Color.White
        Me.progessloader.PieBorderLight = System.Drawing.Color.White
        Me.progessloader.ProgressBarType = DevComponents.DotNetBar.eCircularProgressType.Donut
        Me.progessloader.ProgressColor = System.Drawing.Color.White
        Me.progessloader.Size = New System.Drawing.Size(15, 15)
        Me.progessloader.SpokeBorderDark = System.Drawing.Color.White
        Me.progessloader.SpokeBorderLight = System.Drawing.Color.White
        Me.progessloader.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
        Me.progessloader.TabIndex = 4
        '
        'lblDuration
        '
        Me.lblDuration.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDuration.AutoSize = True
        Me.lblDuration.Location = New System.Drawing.Point(357, 46)
        Me.lblDuration.Name = "lblDuration"
        Me.lblDuration.Size = New System.Drawing.Size(34, 13)
        Me.lblDuration.TabIndex = 4
        Me.lblDuration.Text = "00:00"
        Me.lblDuration.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCurrent
        '
        Me.lblCurrent.AutoSize = True
        Me.lblCurrent.Location = New System.Drawing.Point(4, 46)
        Me.lblCurrent.Name = "lblCurrent"
        Me.lblCurrent.Size = New System.Drawing.Size(34, 13)
        Me.lblCurrent.TabIndex = 3
        Me.lblCurrent.Text = "00:00"
        Me.lblCurrent.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'artistname
        '
        Me.artistname.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.artistname.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.artistname.Location = New System.Drawing.Point(8, 27)
        Me.artistname.Name = "artistname"
        Me.artistname.Size = New System.Drawing.Size(378, 18)
        Me.artistname.TabIndex = 2
        Me.artistname.Text = "CyraTor"
        Me.artistname.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tit_media_progressionbar
        '
        Me.tit_media_progressionbar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.tit_media_progressionbar.BackgroundStyle.Class = ""
        Me.tit_media_progressionbar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tit_media_progressionbar.ChunkColor = System.Drawing.Color.OrangeRed
        Me.tit_media_progressionbar.ChunkColor2 = System.Drawing.Color.Orange
        Me.tit_media_progressionbar.ChunkGradientAngle = 20
        Me.tit_media_progressionbar.FocusCuesEnabled = False
        Me.tit_media_progressionbar.Location = New System.Drawing.Point(-2, 63)
        Me.tit_media_progressionbar.Name = "tit_media_progressionbar"
        Me.tit_media_progressionbar.Size = New System.Drawing.Size(399, 11)
        Me.tit_media_progressionbar.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2000
        Me.tit_media_progressionbar.TabIndex = 1
        '
        'songname
        '
        Me.songname.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.songname.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.songname.Location = New System.Drawing.Point(8, 6)
        Me.songname.Name = "songname"
        Me.songname.Size = New System.Drawing.Size(378, 18)
        Me.songname.TabIndex = 0
        Me.songname.Text = "Yookoo Player"
        Me.songname.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'menustrip
        '
        Me.menustrip.BackColor = System.Drawing.Color.Transparent
        Me.menustrip.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.menustrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ViewToolStripMenuItem, Me.ControlsToolStripMenuItem, Me.AdvancedToolStripMenuItem, Me.HelpToolStripMenuItem, Me.DebugToolStripMenuItem})
        Me.menustrip.Location = New System.Drawing.Point(0, 0)
        Me.menustrip.Name = "menustrip"
        Me.menustrip.Size = New System.Drawing.Size(799, 24)
        Me.menustrip.TabIndex = 1
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.BackColor = System.Drawing.Color.Transparent
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LibraryToolStripMenuItem, Me.ToolStripSeparator3, Me.OpenToolStripMenuItem, Me.OpenPlaylistToolStripMenuItem, Me.ToolStripSeparator1, Me.GetInfoToolStripMenuItem, Me.RatingToolStripMenuItem, Me.ToolStripSeparator2, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'LibraryToolStripMenuItem
        '
        Me.LibraryToolStripMenuItem.Name = "LibraryToolStripMenuItem"
        Me.LibraryToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.LibraryToolStripMenuItem.Text = "Library"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(149, 6)
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.OpenToolStripMenuItem.Text = "Open..."
        '
        'OpenPlaylistToolStripMenuItem
        '
        Me.OpenPlaylistToolStripMenuItem.Name = "OpenPlaylistToolStripMenuItem"
        Me.OpenPlaylistToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.OpenPlaylistToolStripMenuItem.Text = "Open Playlist"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(149, 6)
        '
        'GetInfoToolStripMenuItem
        '
        Me.GetInfoToolStripMenuItem.Name = "GetInfoToolStripMenuItem"
        Me.GetInfoToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.GetInfoToolStripMenuItem.Text = "Get Info"
        '
        'RatingToolStripMenuItem
        '
        Me.RatingToolStripMenuItem.Enabled = False
        Me.RatingToolStripMenuItem.Name = "RatingToolStripMenuItem"
        Me.RatingToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.RatingToolStripMenuItem.Text = "Rating"
        Me.RatingToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(149, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EqualiserToolStripMenuItem, Me.ToolStripSeparator5, Me.PlaybackToolStripMenuItem, Me.ToolStripSeparator4, Me.FullScreenToolStripMenuItem, Me.SwitchToMiniModeToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ViewToolStripMenuItem.Text = "View"
        '
        'EqualiserToolStripMenuItem
        '
        Me.EqualiserToolStripMenuItem.Name = "EqualiserToolStripMenuItem"
        Me.EqualiserToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.EqualiserToolStripMenuItem.Text = "Equaliser"
        Me.EqualiserToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(181, 6)
        Me.ToolStripSeparator5.Visible = False
        '
        'PlaybackToolStripMenuItem
        '
        Me.PlaybackToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InSeparateWindowToolStripMenuItem, Me.InFullScreenToolStripMenuItem, Me.InThisWindowToolStripMenuItem})
        Me.PlaybackToolStripMenuItem.Name = "PlaybackToolStripMenuItem"
        Me.PlaybackToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.PlaybackToolStripMenuItem.Text = "Playback"
        '
        'InSeparateWindowToolStripMenuItem
        '
        Me.InSeparateWindowToolStripMenuItem.Name = "InSeparateWindowToolStripMenuItem"
        Me.InSeparateWindowToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.InSeparateWindowToolStripMenuItem.Text = "... in separate window"
        '
        'InFullScreenToolStripMenuItem
        '
        Me.InFullScreenToolStripMenuItem.Name = "InFullScreenToolStripMenuItem"
        Me.InFullScreenToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.InFullScreenToolStripMenuItem.Text = "... in full screen"
        '
        'InThisWindowToolStripMenuItem
        '
        Me.InThisWindowToolStripMenuItem.Name = "InThisWindowToolStripMenuItem"
        Me.InThisWindowToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.InThisWindowToolStripMenuItem.Text = "... in this window"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(181, 6)
        '
        'FullScreenToolStripMenuItem
        '
        Me.FullScreenToolStripMenuItem.Name = "FullScreenToolStripMenuItem"
        Me.FullScreenToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.FullScreenToolStripMenuItem.Text = "Full Screen"
        '
        'SwitchToMiniModeToolStripMenuItem
        '
        Me.SwitchToMiniModeToolStripMenuItem.Name = "SwitchToMiniModeToolStripMenuItem"
        Me.SwitchToMiniModeToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.SwitchToMiniModeToolStripMenuItem.Text = "Switch to Mini Mode"
        '
        'ControlsToolStripMenuItem
        '
        Me.ControlsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PlayToolStripMenuItem, Me.NextToolStripMenuItem, Me.PreviousToolStripMenuItem, Me.ToolStripSeparator6, Me.FastForwardToolStripMenuItem, Me.RewindToolStripMenuItem, Me.ToolStripSeparator7, Me.VolumeUpToolStripMenuItem, Me.Volume50ToolStripMenuItem, Me.VolumeDownToolStripMenuItem, Me.ToolStripSeparator8, Me.SpeedToolStripMenuItem, Me.ToolStripSeparator12, Me.ShuffleToolStripMenuItem, Me.RepeatToolStripMenuItem})
        Me.ControlsToolStripMenuItem.Name = "ControlsToolStripMenuItem"
        Me.ControlsToolStripMenuItem.Size = New System.Drawing.Size(64, 20)
        Me.ControlsToolStripMenuItem.Text = "Controls"
        '
        'PlayToolStripMenuItem
        '
        Me.PlayToolStripMenuItem.Name = "PlayToolStripMenuItem"
        Me.PlayToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.PlayToolStripMenuItem.Text = "Play"
        '
        'NextToolStripMenuItem
        '
        Me.NextToolStripMenuItem.Enabled = False
        Me.NextToolStripMenuItem.Name = "NextToolStripMenuItem"
        Me.NextToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.NextToolStripMenuItem.Text = "Next"
        '
        'PreviousToolStripMenuItem
        '
        Me.PreviousToolStripMenuItem.Enabled = False
        Me.PreviousToolStripMenuItem.Name = "PreviousToolStripMenuItem"
        Me.PreviousToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.PreviousToolStripMenuItem.Text = "Previous"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(171, 6)
        '
        'FastForwardToolStripMenuItem
        '
        Me.FastForwardToolStripMenuItem.Name = "FastForwardToolStripMenuItem"
        Me.FastForwardToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.FastForwardToolStripMenuItem.Text = "Fast Forward"
        '
        'RewindToolStripMenuItem
        '
        Me.RewindToolStripMenuItem.Name = "RewindToolStripMenuItem"
        Me.RewindToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.RewindToolStripMenuItem.Text = "Rewind"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(171, 6)
        '
        'VolumeUpToolStripMenuItem
        '
        Me.VolumeUpToolStripMenuItem.Name = "VolumeUpToolStripMenuItem"
        Me.VolumeUpToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.VolumeUpToolStripMenuItem.Text = "Volume Up"
        '
        'Volume50ToolStripMenuItem
        '
        Me.Volume50ToolStripMenuItem.Name = "Volume50ToolStripMenuItem"
        Me.Volume50ToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.Volume50ToolStripMenuItem.Text = "Volume 50%"
        '
        'VolumeDownToolStripMenuItem
        '
        Me.VolumeDownToolStripMenuItem.Name = "VolumeDownToolStripMenuItem"
        Me.VolumeDownToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.VolumeDownToolStripMenuItem.Text = "Volume Down"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(171, 6)
        '
        'SpeedToolStripMenuItem
        '
        Me.SpeedToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.XToolStripMenuItem7, Me.ToolStripSeparator14, Me.XToolStripMenuItem, Me.ToolStripSeparator15, Me.XToolStripMenuItem1, Me.XToolStripMenuItem2, Me.XToolStripMenuItem3, Me.XToolStripMenuItem4, Me.XToolStripMenuItem5, Me.XToolStripMenuItem6})
        Me.SpeedToolStripMenuItem.Name = "SpeedToolStripMenuItem"
        Me.SpeedToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.SpeedToolStripMenuItem.Text = "Playback Speed"
        '
        'XToolStripMenuItem7
        '
        Me.XToolStripMenuItem7.Name = "XToolStripMenuItem7"
        Me.XToolStripMenuItem7.Size = New System.Drawing.Size(152, 22)
        Me.XToolStripMenuItem7.Text = "0.5x"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(149, 6)
        '
        'XToolStripMenuItem
        '
        Me.XToolStripMenuItem.Name = "XToolStripMenuItem"
        Me.XToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.XToolStripMenuItem.Text = "1x"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(149, 6)
        '
        'XToolStripMenuItem1
        '
        Me.XToolStripMenuItem1.Name = "XToolStripMenuItem1"
        Me.XToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.XToolStripMenuItem1.Text = "2x"
        '
        'XToolStripMenuItem2
        '
        Me.XToolStripMenuItem2.Name = "XToolStripMenuItem2"
        Me.XToolStripMenuItem2.Size = New System.Drawing.Size(152, 22)
        Me.XToolStripMenuItem2.Text = "3x"
        '
        'XToolStripMenuItem3
        '
        Me.XToolStripMenuItem3.Name = "XToolStripMenuItem3"
        Me.XToolStripMenuItem3.Size = New System.Drawing.Size(152, 22)
        Me.XToolStripMenuItem3.Text = "5x"
        '
        'XToolStripMenuItem4
        '
        Me.XToolStripMenuItem4.Name = "XToolStripMenuItem4"
        Me.XToolStripMenuItem4.Size = New System.Drawing.Size(152, 22)
        Me.XToolStripMenuItem4.Text = "10x"
        '
        'XToolStripMenuItem5
        '
        Me.XToolStripMenuItem5.Name = "XToolStripMenuItem5"
        Me.XToolStripMenuItem5.Size = New System.Drawing.Size(152, 22)
        Me.XToolStripMenuItem5.Text = "25x"
        '
        'XToolStripMenuItem6
        '
        Me.XToolStripMenuItem6.Name = "XToolStripMenuItem6"
        Me.XToolStripMenuItem6.Size = New System.Drawing.Size(152, 22)
        Me.XToolStripMenuItem6.Text = "50x"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(171, 6)
        '
        'ShuffleToolStripMenuItem
        '
        Me.ShuffleToolStripMenuItem.CheckOnClick = True
        Me.ShuffleToolStripMenuItem.Name = "ShuffleToolStripMenuItem"
        Me.ShuffleToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.ShuffleToolStripMenuItem.Text = "Play Random Song"
        '
        'RepeatToolStripMenuItem
        '
        Me.RepeatToolStripMenuItem.CheckOnClick = True
        Me.RepeatToolStripMenuItem.Name = "RepeatToolStripMenuItem"
        Me.RepeatToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.RepeatToolStripMenuItem.Text = "Repeat"
        '
        'AdvancedToolStripMenuItem
        '
        Me.AdvancedToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenStreamToolStripMenuItem, Me.SharingToolStripMenuItem, Me.ToolStripSeparator9, Me.GetArtworkToolStripMenuItem, Me.GetTrackDetailsToolStripMenuItem, Me.GetArtistDetailsToolStripMenuItem, Me.ToolStripSeparator10, Me.PreferencesToolStripMenuItem})
        Me.AdvancedToolStripMenuItem.Name = "AdvancedToolStripMenuItem"
        Me.AdvancedToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.AdvancedToolStripMenuItem.Text = "Tools"
        '
        'OpenStreamToolStripMenuItem
        '
        Me.OpenStreamToolStripMenuItem.Name = "OpenStreamToolStripMenuItem"
        Me.OpenStreamToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.OpenStreamToolStripMenuItem.Text = "Open Stream...."
        '
        'SharingToolStripMenuItem
        '
        Me.SharingToolStripMenuItem.Name = "SharingToolStripMenuItem"
        Me.SharingToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.SharingToolStripMenuItem.Text = "Sharing"
        Me.SharingToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(159, 6)
        '
        'GetArtworkToolStripMenuItem
        '
        Me.GetArtworkToolStripMenuItem.Name = "GetArtworkToolStripMenuItem"
        Me.GetArtworkToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.GetArtworkToolStripMenuItem.Text = "Get Artwork"
        '
        'GetTrackDetailsToolStripMenuItem
        '
        Me.GetTrackDetailsToolStripMenuItem.Name = "GetTrackDetailsToolStripMenuItem"
        Me.GetTrackDetailsToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.GetTrackDetailsToolStripMenuItem.Text = "Get Track Details"
        '
        'GetArtistDetailsToolStripMenuItem
        '
        Me.GetArtistDetailsToolStripMenuItem.Name = "GetArtistDetailsToolStripMenuItem"
        Me.GetArtistDetailsToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.GetArtistDetailsToolStripMenuItem.Text = "Get Artist Details"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(159, 6)
        '
        'PreferencesToolStripMenuItem
        '
        Me.PreferencesToolStripMenuItem.Name = "PreferencesToolStripMenuItem"
        Me.PreferencesToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.PreferencesToolStripMenuItem.Text = "Preferences"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.YookooHelpToolStripMenuItem, Me.YookooTurtorialsToolStripMenuItem, Me.KeyboardShortcutsToolStripMenuItem, Me.CyraTorSupportToolStripMenuItem, Me.ToolStripSeparator11, Me.DiagnosticsToolStripMenuItem, Me.ToolStripSeparator13, Me.CheckForUpdatesToolStripMenuItem, Me.ToolStripSeparator16, Me.ProvideFeedbackToolStripMenuItem, Me.AboutYookooPlayerToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'YookooHelpToolStripMenuItem
        '
        Me.YookooHelpToolStripMenuItem.Name = "YookooHelpToolStripMenuItem"
        Me.YookooHelpToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.YookooHelpToolStripMenuItem.Text = "Yookoo Help"
        Me.YookooHelpToolStripMenuItem.Visible = False
        '
        'YookooTurtorialsToolStripMenuItem
        '
        Me.YookooTurtorialsToolStripMenuItem.Name = "YookooTurtorialsToolStripMenuItem"
        Me.YookooTurtorialsToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.YookooTurtorialsToolStripMenuItem.Text = "Yookoo Tutorials"
        Me.YookooTurtorialsToolStripMenuItem.Visible = False
        '
        'KeyboardShortcutsToolStripMenuItem
        '
        Me.KeyboardShortcutsToolStripMenuItem.Name = "KeyboardShortcutsToolStripMenuItem"
        Me.KeyboardShortcutsToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.KeyboardShortcutsToolStripMenuItem.Text = "Keyboard Shortcuts"
        Me.KeyboardShortcutsToolStripMenuItem.Visible = False
        '
        'CyraTorSupportToolStripMenuItem
        '
        Me.CyraTorSupportToolStripMenuItem.Name = "CyraTorSupportToolStripMenuItem"
        Me.CyraTorSupportToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.CyraTorSupportToolStripMenuItem.Text = "CyraTor Support"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(201, 6)
        Me.ToolStripSeparator11.Visible = False
        '
        'DiagnosticsToolStripMenuItem
        '
        Me.DiagnosticsToolStripMenuItem.Name = "DiagnosticsToolStripMenuItem"
        Me.DiagnosticsToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.DiagnosticsToolStripMenuItem.Text = "Diagnostics"
        Me.DiagnosticsToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(201, 6)
        '
        'CheckForUpdatesToolStripMenuItem
        '
        Me.CheckForUpdatesToolStripMenuItem.Name = "CheckForUpdatesToolStripMenuItem"
        Me.CheckForUpdatesToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.CheckForUpdatesToolStripMenuItem.Text = "Check for Updates"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(201, 6)
        '
        'ProvideFeedbackToolStripMenuItem
        '
        Me.ProvideFeedbackToolStripMenuItem.Name = "ProvideFeedbackToolStripMenuItem"
        Me.ProvideFeedbackToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.ProvideFeedbackToolStripMenuItem.Text = "Provide Feedback"
        '
        'AboutYookooPlayerToolStripMenuItem
        '
        Me.AboutYookooPlayerToolStripMenuItem.Name = "AboutYookooPlayerToolStripMenuItem"
        Me.AboutYookooPlayerToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.AboutYookooPlayerToolStripMenuItem.Text = "About Yookoo Player"
        '
        'DebugToolStripMenuItem
        '
        Me.DebugToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GracenoteToolStripMenuItem, Me.TVToolStripMenuItem, Me.ToolStripSeparator17, Me.ForceExceptionToolStripMenuItem})
        Me.DebugToolStripMenuItem.Name = "DebugToolStripMenuItem"
        Me.DebugToolStripMenuItem.Size = New System.Drawing.Size(54, 20)
        Me.DebugToolStripMenuItem.Text = "Debug"
        Me.DebugToolStripMenuItem.Visible = False
        '
        'GracenoteToolStripMenuItem
        '
        Me.GracenoteToolStripMenuItem.Name = "GracenoteToolStripMenuItem"
        Me.GracenoteToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.GracenoteToolStripMenuItem.Text = "Gracenote"
        '
        'TVToolStripMenuItem
        '
        Me.TVToolStripMenuItem.Name = "TVToolStripMenuItem"
        Me.TVToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.TVToolStripMenuItem.Text = "TV"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(154, 6)
        '
        'ForceExceptionToolStripMenuItem
        '
        Me.ForceExceptionToolStripMenuItem.Name = "ForceExceptionToolStripMenuItem"
        Me.ForceExceptionToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.ForceExceptionToolStripMenuItem.Text = "Force Exception"
        '
        'playlistbarctl
        '
        '
        'tit_media_dur
        '
        '
        'tit_media_ticker
        '
        '
        'namecontroller
        '
        '
        'OpenFile
        '
        Me.OpenFile.InitialDirectory = "C:\...\Videos"
        Me.OpenFile.RestoreDirectory = True
        Me.OpenFile.Title = "Open a Video File"
        '
        'tit
        '
        Me.tit.AllowDrop = True
        Me.tit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tit.Enabled = True
        Me.tit.Location = New System.Drawing.Point(0, 107)
        Me.tit.Name = "tit"
        Me.tit.OcxState = CType(resources.GetObject("tit.OcxState"), System.Windows.Forms.AxHost.State)
        Me.tit.Size = New System.Drawing.Size(799, 357)
        Me.tit.TabIndex = 1
        '
        'PlayBar
        '
        Me.PlayBar.Location = New System.Drawing.Point(650, 125)
        Me.PlayBar.Name = "PlayBar"
        Me.PlayBar.Size = New System.Drawing.Size(114, 60)
        Me.PlayBar.TabIndex = 2
        Me.PlayBar.Visible = False
        '
        'TrackBar
        '
        Me.TrackBar.Location = New System.Drawing.Point(650, 185)
        Me.TrackBar.Name = "TrackBar"
        Me.TrackBar.Size = New System.Drawing.Size(114, 60)
        Me.TrackBar.TabIndex = 3
        Me.TrackBar.Visible = False
        '
        'volcontrols
        '
        '
        'playontr
        '
        '
        'Timer1
        '
        '
        'Timer2
        '
        '
        'mainform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(799, 464)
        Me.Controls.Add(Me.TrackBar)
        Me.Controls.Add(Me.PlayBar)
        Me.Controls.Add(Me.tit)
        Me.Controls.Add(Me.ui)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.menustrip
        Me.MinimumSize = New System.Drawing.Size(799, 464)
        Me.Name = "mainform"
        Me.Text = "Yookoo"
        Me.ui.ResumeLayout(False)
        Me.ui.PerformLayout()
        Me.lcd.ResumeLayout(False)
        Me.lcd.PerformLayout()
        Me.menustrip.ResumeLayout(False)
        Me.menustrip.PerformLayout()
        CType(Me.tit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ui As DevComponents.DotNetBar.PanelEx
    Friend WithEvents tit As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents lcd As DevComponents.DotNetBar.PanelEx
    Friend WithEvents menustrip As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenPlaylistToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GetInfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RatingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EqualiserToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FullScreenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SwitchToMiniModeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlaybackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents InSeparateWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InFullScreenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InThisWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ControlsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NextToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreviousToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FastForwardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RewindToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents VolumeUpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Volume50ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VolumeDownToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ShuffleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RepeatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdvancedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenStreamToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SharingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GetArtworkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetTrackDetailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetArtistDetailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PreferencesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YookooHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YookooTurtorialsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KeyboardShortcutsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CyraTorSupportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DiagnosticsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ProvideFeedbackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutYookooPlayerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents playlistbarctl As System.Windows.Forms.Timer
    Friend WithEvents tit_media_dur As System.Windows.Forms.Timer
    Friend WithEvents tit_media_ticker As System.Windows.Forms.Timer
    Friend WithEvents namecontroller As System.Windows.Forms.Timer
    Friend WithEvents OpenFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents playpause As System.Windows.Forms.Button
    Friend WithEvents rw As System.Windows.Forms.Button
    Friend WithEvents ff As System.Windows.Forms.Button
    Friend WithEvents playlistShow As System.Windows.Forms.Button
    Friend WithEvents songname As System.Windows.Forms.Label
    Friend WithEvents tit_media_progressionbar As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents artistname As System.Windows.Forms.Label
    Friend WithEvents lblDuration As System.Windows.Forms.Label
    Friend WithEvents lblCurrent As System.Windows.Forms.Label
    Friend WithEvents volbar As DevComponents.DotNetBar.Controls.Slider
    Friend WithEvents PlayBar As System.Windows.Forms.HScrollBar
    Friend WithEvents TrackBar As System.Windows.Forms.HScrollBar
    Friend WithEvents volcontrols As System.Windows.Forms.Timer
    Friend WithEvents playontr As System.Windows.Forms.Timer
    Friend WithEvents SpeedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents XToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents XToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents progessloader As DevComponents.DotNetBar.Controls.CircularProgress
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents LibraryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CheckForUpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DebugToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GracenoteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TVToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ForceExceptionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
