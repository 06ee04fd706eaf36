Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.lvMain = New System.Windows.Forms.ListView
        Me.chdrTime = New System.Windows.Forms.ColumnHeader
        Me.cmnuMain = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenOutputFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.trstrMain = New System.Windows.Forms.ToolStrip
        Me.tstrbtnAddfiles = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel
        Me.tstrcboFiletype = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator
        Me.tstrbtnEncode = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tstrbtnStop = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.tstrbtnOpenoutputfolder = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.tstrlblSize = New System.Windows.Forms.ToolStripLabel
        Me.tstrcboVideoSize = New System.Windows.Forms.ToolStripComboBox
        Me.tstrlblFramerate = New System.Windows.Forms.ToolStripLabel
        Me.tstrcboVideoFramerate = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.tstrlblVideoBitrate = New System.Windows.Forms.ToolStripLabel
        Me.tstrcboVideoBitrate = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.tstrlblStartsec = New System.Windows.Forms.ToolStripLabel
        Me.tstrtxtVideoStartsec = New System.Windows.Forms.ToolStripTextBox
        Me.tstrlblEndsec = New System.Windows.Forms.ToolStripLabel
        Me.tstrtxtVideoEndsec = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.tstrddbtnVideoInterlace = New System.Windows.Forms.ToolStripDropDownButton
        Me.tstrmnuDeinterlace = New System.Windows.Forms.ToolStripMenuItem
        Me.tstrmnuInterlace = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripDropDownButton4 = New System.Windows.Forms.ToolStripLabel
        Me.tstrtxtVideoPaddingleft = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripDropDownButton5 = New System.Windows.Forms.ToolStripLabel
        Me.tstrtxtVideoPaddingright = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel
        Me.tstrtxtVideoPaddingtop = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel
        Me.tstrtxtVideoPaddingbottom = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.tstrtxtVideoCropleft = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel
        Me.tstrtxtVideoCropright = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel
        Me.tstrtxtVideoCroptop = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel
        Me.tstrtxtVideoCropbottom = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripDropDownButton6 = New System.Windows.Forms.ToolStripLabel
        Me.tstrcboAudioSamplingrate = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.tstrlblAudiobitrate = New System.Windows.Forms.ToolStripLabel
        Me.tstrcboAudioBitrate = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.tstrlblChannels = New System.Windows.Forms.ToolStripLabel
        Me.tstrddbtnAudioChannels = New System.Windows.Forms.ToolStripDropDownButton
        Me.tstrmnuStereo = New System.Windows.Forms.ToolStripMenuItem
        Me.tstrmnuMono = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.tstrmnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.tstrmnuAddfiles = New System.Windows.Forms.ToolStripMenuItem
        Me.tstrmnuEncode = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.tstrmnuOutputfolder = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.tstrmnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.tstrmnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.tstrmnuAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.ReportProblemsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator
        Me.tstrmnuPurchase = New System.Windows.Forms.ToolStripMenuItem
        Me.tstrmnuRate = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.tstrslblMain = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.chdrInputvideo = New System.Windows.Forms.ColumnHeader
        Me.chdrInputSize = New System.Windows.Forms.ColumnHeader
        Me.chdrTargetfile = New System.Windows.Forms.ColumnHeader
        Me.chdrOutputSize = New System.Windows.Forms.ColumnHeader
        Me.chdrResult = New System.Windows.Forms.ColumnHeader
        Me.cmnuMain.SuspendLayout()
        Me.trstrMain.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        'lvMain
        Me.lvMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvMain.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chdrInputvideo, Me.chdrInputSize, Me.chdrTargetfile, Me.chdrOutputSize, Me.chdrResult, Me.chdrTime})
        Me.lvMain.ContextMenuStrip = Me.cmnuMain
        Me.lvMain.FullRowSelect = True
        Me.lvMain.Location = New System.Drawing.Point(0, 154)
        Me.lvMain.Name = "lvMain"
        Me.lvMain.Size = New System.Drawing.Size(850, 319)
        Me.lvMain.TabIndex = 88
        Me.lvMain.UseCompatibleStateImageBehavior = False
        Me.lvMain.View = System.Windows.Forms.View.Details
        'chdrTime
        Me.chdrTime.Text = " "
        Me.chdrTime.Width = My.MySettings.Default.Timecolumnwidth
        'cmnuMain
        Me.cmnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenOutputFolderToolStripMenuItem, Me.ToolStripSeparator17, Me.DeleteToolStripMenuItem})
        Me.cmnuMain.Name = "cmnuMain"
        Me.cmnuMain.Size = New System.Drawing.Size(145, 54)
        'OpenOutputFolderToolStripMenuItem
        Me.OpenOutputFolderToolStripMenuItem.Image = CType(resources.GetObject("OpenOutputFolderToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenOutputFolderToolStripMenuItem.Name = "OpenOutputFolderToolStripMenuItem"
        Me.OpenOutputFolderToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.OpenOutputFolderToolStripMenuItem.Text = "Open Folder"
        'ToolStripSeparator17
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(141, 6)
        Me.ToolStripSeparator17.Visible = False
        'DeleteToolStripMenuItem
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        Me.DeleteToolStripMenuItem.Visible = False
        'trstrMain
        Me.trstrMain.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.trstrMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tstrbtnAddfiles, Me.ToolStripSeparator1, Me.ToolStripLabel7, Me.tstrcboFiletype, Me.ToolStripSeparator21, Me.tstrbtnEncode, Me.ToolStripSeparator2, Me.tstrbtnStop, Me.ToolStripSeparator18, Me.tstrbtnOpenoutputfolder, Me.ToolStripSeparator14})
        Me.trstrMain.Location = New System.Drawing.Point(0, 24)
        Me.trstrMain.Name = "trstrMain"
        Me.trstrMain.Size = New System.Drawing.Size(850, 52)
        Me.trstrMain.TabIndex = 95
        Me.trstrMain.Text = "ToolStrip1"
        'tstrbtnAddfiles
        Me.tstrbtnAddfiles.Image = CType(resources.GetObject("tstrbtnAddfiles.Image"), System.Drawing.Image)
        Me.tstrbtnAddfiles.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tstrbtnAddfiles.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tstrbtnAddfiles.Name = "tstrbtnAddfiles"
        Me.tstrbtnAddfiles.Size = New System.Drawing.Size(78, 49)
        Me.tstrbtnAddfiles.Text = "    Add Files    "
        Me.tstrbtnAddfiles.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        'ToolStripSeparator1
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 52)
        'ToolStripLabel7
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Size = New System.Drawing.Size(43, 49)
        Me.ToolStripLabel7.Text = "Target:"
        'tstrcboFiletype
        Me.tstrcboFiletype.Items.AddRange(New Object() {"FLV - Flash Video File", "Ac3 DVD - Stereo", "AVI - Microsoft compatible", "AVI - XVID Fullscreen", "AVI - XVID Widescreen", "AVI - XVID Widescreen Anamorphic", "Blackberry Music", "Blackberry Video Fullscreen", "Blackberry Video Widescreen", "DV for NTSC Fullscreen", "DV for PAL Fullscreen", "DVD - NTSC Normal Quality Fullscreen", "DVD - NTSC Normal Quality Widescreen", "DVD - NTSC High Quality Fullscreen", "DVD - NTSC High Quality Widescreen", "DVD - PAL Normal Quality Fullscreen", "DVD - PAL Normal Quality Widescreen", "DVD - PAL High Quality Fullscreen", "DVD - PAL High Quality Widescreen", "iPod Small Fullscreen", "iPod Small Widescreen", "iPod Small Widescreen Anamorphic", "iPod TV Out Fullscreen", "iPod TV Out Widescreen", "iPod TV Out Widescreen Anamorphic", "Microsoft Zune", "Microsoft Xbox 360", "Microsoft Powerpoint", "Mobile Phones - CDMA Phone Audio (3g2)", "Mobile Phones - MP3 (Mono)", "MOV - Apple QuickTime", "MP3 - MP3 Audio", "MP4 Fullscreen", "MP4 Widescreen", "MPEG4 Audio", "OGG Vorbis", "Palm Fullscreen", "Palm Widescreen", "PS3 (720P) Fullscreen MPEG-4 (*.mp4)", "PS3 (720P) Widescreen MPEG-4 (*.mp4)", "PSP Fullscreen", "PSP Widescreen", "RM - RealMedia Files", "VCD - NTSC VCD High Quality", "VCD - PAL VCD High Quality", "Wav - CDs", "WMA - Microsoft Windows Media Audio", "WMV - Microsoft Windows Metafile", "WMV2 Generic - Microsoft Windows Metafile", "Zen Fullscreen", "Zen Widescreen"})
        Me.tstrcboFiletype.MaxDropDownItems = 40
        Me.tstrcboFiletype.Name = "tstrcboFiletype"
        Me.tstrcboFiletype.Size = New System.Drawing.Size(230, 52)
        Me.tstrcboFiletype.Text = "FLV - Flash Video File"
        'ToolStripSeparator21
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(6, 52)
        'tstrbtnEncode
        Me.tstrbtnEncode.Image = CType(resources.GetObject("tstrbtnEncode.Image"), System.Drawing.Image)
        Me.tstrbtnEncode.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tstrbtnEncode.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tstrbtnEncode.Name = "tstrbtnEncode"
        Me.tstrbtnEncode.Size = New System.Drawing.Size(79, 49)
        Me.tstrbtnEncode.Text = "      Encode     "
        Me.tstrbtnEncode.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tstrbtnEncode.ToolTipText = "Encode"
        'ToolStripSeparator2
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 52)
        'tstrbtnStop
        Me.tstrbtnStop.AutoSize = False
        Me.tstrbtnStop.Image = My.Resources.Resources.Stop32x32
        Me.tstrbtnStop.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tstrbtnStop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tstrbtnStop.Name = "tstrbtnStop"
        Me.tstrbtnStop.Size = New System.Drawing.Size(79, 49)
        Me.tstrbtnStop.Text = "Stop"
        Me.tstrbtnStop.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tstrbtnStop.Visible = False
        'ToolStripSeparator18
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(6, 52)
        Me.ToolStripSeparator18.Visible = False
        'tstrbtnOpenoutputfolder
        Me.tstrbtnOpenoutputfolder.Image = CType(resources.GetObject("tstrbtnOpenoutputfolder.Image"), System.Drawing.Image)
        Me.tstrbtnOpenoutputfolder.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tstrbtnOpenoutputfolder.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tstrbtnOpenoutputfolder.Name = "tstrbtnOpenoutputfolder"
        Me.tstrbtnOpenoutputfolder.Size = New System.Drawing.Size(79, 49)
        Me.tstrbtnOpenoutputfolder.Text = "       Open       "
        Me.tstrbtnOpenoutputfolder.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tstrbtnOpenoutputfolder.ToolTipText = "Open Folder"
        'ToolStripSeparator14
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 52)
        'ToolStrip1
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton3, Me.ToolStripSeparator3, Me.tstrlblSize, Me.tstrcboVideoSize, Me.tstrlblFramerate, Me.tstrcboVideoFramerate, Me.ToolStripSeparator4, Me.tstrlblVideoBitrate, Me.tstrcboVideoBitrate, Me.ToolStripSeparator5, Me.tstrlblStartsec, Me.tstrtxtVideoStartsec, Me.tstrlblEndsec, Me.tstrtxtVideoEndsec, Me.ToolStripSeparator6, Me.tstrddbtnVideoInterlace, Me.ToolStripSeparator9})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 76)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(850, 25)
        Me.ToolStrip1.TabIndex = 96
        Me.ToolStrip1.Text = "ToolStrip1"
        'ToolStripButton3
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(41, 22)
        Me.ToolStripButton3.Text = "Video:"
        'ToolStripSeparator3
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        'tstrlblSize
        Me.tstrlblSize.Name = "tstrlblSize"
        Me.tstrlblSize.Size = New System.Drawing.Size(26, 22)
        Me.tstrlblSize.Text = "Size"
        'tstrcboVideoSize
        Me.tstrcboVideoSize.Items.AddRange(New Object() {"160x120", "240x180", "320x240", "400x300", "480x360", "512x384", "640x480", "720x576", "768x576", "800x600"})
        Me.tstrcboVideoSize.Name = "tstrcboVideoSize"
        Me.tstrcboVideoSize.Size = New System.Drawing.Size(76, 25)
        Me.tstrcboVideoSize.Text = "480x360"
        Me.tstrcboVideoSize.ToolTipText = "Set frame size. The format is wxh (default = 160x128)"
        'tstrlblFramerate
        Me.tstrlblFramerate.Name = "tstrlblFramerate"
        Me.tstrlblFramerate.Size = New System.Drawing.Size(57, 22)
        Me.tstrlblFramerate.Text = "Framerate"
        'tstrcboVideoFramerate
        Me.tstrcboVideoFramerate.Items.AddRange(New Object() {"1", "5", "6", "7.5", "8", "10", "12", "12.5", "15", "24", "25", "29.97", "30"})
        Me.tstrcboVideoFramerate.Name = "tstrcboVideoFramerate"
        Me.tstrcboVideoFramerate.Size = New System.Drawing.Size(76, 25)
        Me.tstrcboVideoFramerate.Text = "25"
        Me.tstrcboVideoFramerate.ToolTipText = "Set frame rate (default = 25)"
        'ToolStripSeparator4
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        'tstrlblVideoBitrate
        Me.tstrlblVideoBitrate.Name = "tstrlblVideoBitrate"
        Me.tstrlblVideoBitrate.Size = New System.Drawing.Size(39, 22)
        Me.tstrlblVideoBitrate.Text = "Bitrate"
        'tstrcboVideoBitrate
        Me.tstrcboVideoBitrate.Items.AddRange(New Object() {"48", "96", "160", "200", "360", "768", "1000", "1600"})
        Me.tstrcboVideoBitrate.Name = "tstrcboVideoBitrate"
        Me.tstrcboVideoBitrate.Size = New System.Drawing.Size(76, 25)
        Me.tstrcboVideoBitrate.Text = "200"
        Me.tstrcboVideoBitrate.ToolTipText = "Set the video bitrate in kbit/s (default = 200 kb/s)"
        'ToolStripSeparator5
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        'tstrlblStartsec
        Me.tstrlblStartsec.Name = "tstrlblStartsec"
        Me.tstrlblStartsec.Size = New System.Drawing.Size(50, 22)
        Me.tstrlblStartsec.Text = "Start sec"
        'tstrtxtVideoStartsec
        Me.tstrtxtVideoStartsec.Name = "tstrtxtVideoStartsec"
        Me.tstrtxtVideoStartsec.Size = New System.Drawing.Size(76, 25)
        Me.tstrtxtVideoStartsec.Text = "0"
        Me.tstrtxtVideoStartsec.ToolTipText = "Seek to given time position in seconds"
        'tstrlblEndsec
        Me.tstrlblEndsec.Name = "tstrlblEndsec"
        Me.tstrlblEndsec.Size = New System.Drawing.Size(44, 22)
        Me.tstrlblEndsec.Text = "End sec"
        'tstrtxtVideoEndsec
        Me.tstrtxtVideoEndsec.Name = "tstrtxtVideoEndsec"
        Me.tstrtxtVideoEndsec.Size = New System.Drawing.Size(76, 25)
        'ToolStripSeparator6
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        'tstrddbtnVideoInterlace
        Me.tstrddbtnVideoInterlace.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tstrddbtnVideoInterlace.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tstrmnuDeinterlace, Me.tstrmnuInterlace})
        Me.tstrddbtnVideoInterlace.Image = CType(resources.GetObject("tstrddbtnVideoInterlace.Image"), System.Drawing.Image)
        Me.tstrddbtnVideoInterlace.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tstrddbtnVideoInterlace.Name = "tstrddbtnVideoInterlace"
        Me.tstrddbtnVideoInterlace.Size = New System.Drawing.Size(74, 22)
        Me.tstrddbtnVideoInterlace.Text = "Deinterlace"
        'tstrmnuDeinterlace
        Me.tstrmnuDeinterlace.Name = "tstrmnuDeinterlace"
        Me.tstrmnuDeinterlace.Size = New System.Drawing.Size(139, 22)
        Me.tstrmnuDeinterlace.Text = "Deinterlace"
        'tstrmnuInterlace
        Me.tstrmnuInterlace.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tstrmnuInterlace.Name = "tstrmnuInterlace"
        Me.tstrmnuInterlace.Size = New System.Drawing.Size(139, 22)
        Me.tstrmnuInterlace.Text = "Interlace"
        'ToolStripSeparator9
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        'ToolStrip2
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton4, Me.ToolStripSeparator7, Me.ToolStripDropDownButton4, Me.tstrtxtVideoPaddingleft, Me.ToolStripDropDownButton5, Me.tstrtxtVideoPaddingright, Me.ToolStripLabel5, Me.tstrtxtVideoPaddingtop, Me.ToolStripLabel6, Me.tstrtxtVideoPaddingbottom, Me.ToolStripSeparator10, Me.ToolStripLabel1, Me.tstrtxtVideoCropleft, Me.ToolStripLabel2, Me.tstrtxtVideoCropright, Me.ToolStripLabel3, Me.tstrtxtVideoCroptop, Me.ToolStripLabel4, Me.tstrtxtVideoCropbottom})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 101)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(850, 25)
        Me.ToolStrip2.TabIndex = 97
        Me.ToolStrip2.Text = "ToolStrip2"
        'ToolStripButton4
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(41, 22)
        Me.ToolStripButton4.Text = "Video:"
        'ToolStripSeparator7
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        'ToolStripDropDownButton4
        Me.ToolStripDropDownButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton4.Image = CType(resources.GetObject("ToolStripDropDownButton4.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton4.Name = "ToolStripDropDownButton4"
        Me.ToolStripDropDownButton4.Size = New System.Drawing.Size(105, 22)
        Me.ToolStripDropDownButton4.Text = "Padding in pixels left"
        'tstrtxtVideoPaddingleft
        Me.tstrtxtVideoPaddingleft.Name = "tstrtxtVideoPaddingleft"
        Me.tstrtxtVideoPaddingleft.Size = New System.Drawing.Size(50, 25)
        Me.tstrtxtVideoPaddingleft.Text = "0"
        Me.tstrtxtVideoPaddingleft.ToolTipText = "Set left crop band size (in pixels)"
        'ToolStripDropDownButton5
        Me.ToolStripDropDownButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton5.Image = CType(resources.GetObject("ToolStripDropDownButton5.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripDropDownButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton5.Name = "ToolStripDropDownButton5"
        Me.ToolStripDropDownButton5.Size = New System.Drawing.Size(29, 22)
        Me.ToolStripDropDownButton5.Text = "right"
        'tstrtxtVideoPaddingright
        Me.tstrtxtVideoPaddingright.Name = "tstrtxtVideoPaddingright"
        Me.tstrtxtVideoPaddingright.Size = New System.Drawing.Size(50, 25)
        Me.tstrtxtVideoPaddingright.Text = "0"
        Me.tstrtxtVideoPaddingright.ToolTipText = "Set right crop band size (in pixels)"
        'ToolStripLabel5
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripLabel5.Text = "top"
        'tstrtxtVideoPaddingtop
        Me.tstrtxtVideoPaddingtop.Name = "tstrtxtVideoPaddingtop"
        Me.tstrtxtVideoPaddingtop.Size = New System.Drawing.Size(50, 25)
        Me.tstrtxtVideoPaddingtop.Text = "0"
        Me.tstrtxtVideoPaddingtop.ToolTipText = "Set top crop band size (in pixels)"
        'ToolStripLabel6
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(41, 22)
        Me.ToolStripLabel6.Text = "bottom"
        'tstrtxtVideoPaddingbottom
        Me.tstrtxtVideoPaddingbottom.Name = "tstrtxtVideoPaddingbottom"
        Me.tstrtxtVideoPaddingbottom.Size = New System.Drawing.Size(50, 25)
        Me.tstrtxtVideoPaddingbottom.Text = "0"
        Me.tstrtxtVideoPaddingbottom.ToolTipText = "Set bottom crop band size (in pixels)"
        'ToolStripSeparator10
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 25)
        'ToolStripLabel1
        Me.ToolStripLabel1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripLabel1.Image = CType(resources.GetObject("ToolStripLabel1.Image"), System.Drawing.Image)
        Me.ToolStripLabel1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(49, 22)
        Me.ToolStripLabel1.Text = "Crop left"
        'tstrtxtVideoCropleft
        Me.tstrtxtVideoCropleft.Name = "tstrtxtVideoCropleft"
        Me.tstrtxtVideoCropleft.Size = New System.Drawing.Size(50, 25)
        Me.tstrtxtVideoCropleft.Text = "0"
        Me.tstrtxtVideoCropleft.ToolTipText = "Set left crop band size (in pixels)"
        'ToolStripLabel2
        Me.ToolStripLabel2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripLabel2.Image = CType(resources.GetObject("ToolStripLabel2.Image"), System.Drawing.Image)
        Me.ToolStripLabel2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripLabel2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(29, 22)
        Me.ToolStripLabel2.Text = "right"
        'tstrtxtVideoCropright
        Me.tstrtxtVideoCropright.Name = "tstrtxtVideoCropright"
        Me.tstrtxtVideoCropright.Size = New System.Drawing.Size(50, 25)
        Me.tstrtxtVideoCropright.Text = "0"
        Me.tstrtxtVideoCropright.ToolTipText = "Set right crop band size (in pixels)"
        'ToolStripLabel3
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripLabel3.Text = "top"
        'tstrtxtVideoCroptop
        Me.tstrtxtVideoCroptop.Name = "tstrtxtVideoCroptop"
        Me.tstrtxtVideoCroptop.Size = New System.Drawing.Size(50, 25)
        Me.tstrtxtVideoCroptop.Text = "0"
        Me.tstrtxtVideoCroptop.ToolTipText = "Set top crop band size (in pixels)"
        'ToolStripLabel4
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(41, 22)
        Me.ToolStripLabel4.Text = "bottom"
        'tstrtxtVideoCropbottom
        Me.tstrtxtVideoCropbottom.Name = "tstrtxtVideoCropbottom"
        Me.tstrtxtVideoCropbottom.Size = New System.Drawing.Size(50, 25)
        Me.tstrtxtVideoCropbottom.Text = "0"
        Me.tstrtxtVideoCropbottom.ToolTipText = "Set bottom crop band size (in pixels)"
        'ToolStrip3
        Me.ToolStrip3.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton5, Me.ToolStripSeparator11, Me.ToolStripDropDownButton6, Me.tstrcboAudioSamplingrate, Me.ToolStripSeparator12, Me.tstrlblAudiobitrate, Me.tstrcboAudioBitrate, Me.ToolStripSeparator13, Me.tstrlblChannels, Me.tstrddbtnAudioChannels, Me.ToolStripSeparator8})
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 126)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(850, 25)
        Me.ToolStrip3.TabIndex = 98
        Me.ToolStrip3.Text = "ToolStrip3"
        'ToolStripButton5
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(42, 22)
        Me.ToolStripButton5.Text = "Audio:"
        'ToolStripSeparator11
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 25)
        'ToolStripDropDownButton6
        Me.ToolStripDropDownButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton6.Image = CType(resources.GetObject("ToolStripDropDownButton6.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton6.Name = "ToolStripDropDownButton6"
        Me.ToolStripDropDownButton6.Size = New System.Drawing.Size(72, 22)
        Me.ToolStripDropDownButton6.Text = "Sampling rate"
        'tstrcboAudioSamplingrate
        Me.tstrcboAudioSamplingrate.Items.AddRange(New Object() {"11025", "22050", "44100"})
        Me.tstrcboAudioSamplingrate.Name = "tstrcboAudioSamplingrate"
        Me.tstrcboAudioSamplingrate.Size = New System.Drawing.Size(76, 25)
        Me.tstrcboAudioSamplingrate.Text = "22050"
        Me.tstrcboAudioSamplingrate.ToolTipText = "Set the audio sampling frequency (default = 44100 Hz)"
        'ToolStripSeparator12
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 25)
        'tstrlblAudiobitrate
        Me.tstrlblAudiobitrate.Name = "tstrlblAudiobitrate"
        Me.tstrlblAudiobitrate.Size = New System.Drawing.Size(39, 22)
        Me.tstrlblAudiobitrate.Text = "Bitrate"
        'tstrcboAudioBitrate
        Me.tstrcboAudioBitrate.Items.AddRange(New Object() {"16", "20", "24", "32", "48", "56", "64", "80", "112"})
        Me.tstrcboAudioBitrate.Name = "tstrcboAudioBitrate"
        Me.tstrcboAudioBitrate.Size = New System.Drawing.Size(76, 25)
        Me.tstrcboAudioBitrate.Text = "56"
        Me.tstrcboAudioBitrate.ToolTipText = "Set the audio bitrate in kbit/s (default = 64)"
        'ToolStripSeparator13
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 25)
        'tstrlblChannels
        Me.tstrlblChannels.Name = "tstrlblChannels"
        Me.tstrlblChannels.Size = New System.Drawing.Size(51, 22)
        Me.tstrlblChannels.Text = "Channels"
        'tstrddbtnAudioChannels
        Me.tstrddbtnAudioChannels.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tstrddbtnAudioChannels.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tstrmnuStereo, Me.tstrmnuMono})
        Me.tstrddbtnAudioChannels.Image = CType(resources.GetObject("tstrddbtnAudioChannels.Image"), System.Drawing.Image)
        Me.tstrddbtnAudioChannels.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tstrddbtnAudioChannels.Name = "tstrddbtnAudioChannels"
        Me.tstrddbtnAudioChannels.Size = New System.Drawing.Size(52, 22)
        Me.tstrddbtnAudioChannels.Text = "Stereo"
        'tstrmnuStereo
        Me.tstrmnuStereo.Name = "tstrmnuStereo"
        Me.tstrmnuStereo.Size = New System.Drawing.Size(117, 22)
        Me.tstrmnuStereo.Text = "Stereo"
        'tstrmnuMono
        Me.tstrmnuMono.Name = "tstrmnuMono"
        Me.tstrmnuMono.Size = New System.Drawing.Size(117, 22)
        Me.tstrmnuMono.Text = "Mono"
        'ToolStripSeparator8
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        'MenuStrip1
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tstrmnuFile, Me.tstrmnuHelp, Me.ToolsToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(850, 24)
        Me.MenuStrip1.TabIndex = 99
        Me.MenuStrip1.Text = "MenuStrip1"
        'tstrmnuFile
        Me.tstrmnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tstrmnuAddfiles, Me.tstrmnuEncode, Me.ToolStripSeparator15, Me.tstrmnuOutputfolder, Me.ToolStripSeparator16, Me.tstrmnuExit})
        Me.tstrmnuFile.Name = "tstrmnuFile"
        Me.tstrmnuFile.Size = New System.Drawing.Size(35, 20)
        Me.tstrmnuFile.Text = "File"
        'tstrmnuAddfiles
        Me.tstrmnuAddfiles.Name = "tstrmnuAddfiles"
        Me.tstrmnuAddfiles.Size = New System.Drawing.Size(171, 22)
        Me.tstrmnuAddfiles.Text = "Add Files"
        'tstrmnuEncode
        Me.tstrmnuEncode.Name = "tstrmnuEncode"
        Me.tstrmnuEncode.Size = New System.Drawing.Size(171, 22)
        Me.tstrmnuEncode.Text = "Encode"
        'ToolStripSeparator15
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(168, 6)
        'tstrmnuOutputfolder
        Me.tstrmnuOutputfolder.Name = "tstrmnuOutputfolder"
        Me.tstrmnuOutputfolder.Size = New System.Drawing.Size(171, 22)
        Me.tstrmnuOutputfolder.Text = "Set Output Folder"
        Me.tstrmnuOutputfolder.Visible = False
        'ToolStripSeparator16
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(168, 6)
        Me.ToolStripSeparator16.Visible = False
        'tstrmnuExit
        Me.tstrmnuExit.Name = "tstrmnuExit"
        Me.tstrmnuExit.Size = New System.Drawing.Size(171, 22)
        Me.tstrmnuExit.Text = "Exit"
        'tstrmnuHelp
        Me.tstrmnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReportProblemsToolStripMenuItem, Me.tstrmnuPurchase, Me.ToolStripSeparator19, Me.tstrmnuAbout, Me.tstrmnuRate})
        Me.tstrmnuHelp.Name = "tstrmnuHelp"
        Me.tstrmnuHelp.Size = New System.Drawing.Size(40, 20)
        Me.tstrmnuHelp.Text = "Help"
        'tstrmnuAbout
        Me.tstrmnuAbout.Name = "tstrmnuAbout"
        Me.tstrmnuAbout.Size = New System.Drawing.Size(181, 22)
        Me.tstrmnuAbout.Text = "About"
        'ReportProblemsToolStripMenuItem
        Me.ReportProblemsToolStripMenuItem.Name = "ReportProblemsToolStripMenuItem"
        Me.ReportProblemsToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.ReportProblemsToolStripMenuItem.Text = "Report Problems"
        'ToolStripSeparator19
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(178, 6)
        'tstrmnuPurchase
        Me.tstrmnuPurchase.Name = "tstrmnuPurchase"
        Me.tstrmnuPurchase.Size = New System.Drawing.Size(181, 22)
        Me.tstrmnuPurchase.Text = "Purchase"
        'tstrmnuRate
        Me.tstrmnuRate.Name = "tstrmnuRate"
        Me.tstrmnuRate.Size = New System.Drawing.Size(181, 22)
        Me.tstrmnuRate.Text = "Rate the application"
        Me.tstrmnuRate.Visible = False
        'ToolsToolStripMenuItem
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ToolsToolStripMenuItem.Text = "Tools"
        Me.ToolsToolStripMenuItem.Visible = False
        'OptionsToolStripMenuItem
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.OptionsToolStripMenuItem.Text = "Options"
        'StatusStrip1
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tstrslblMain, Me.ToolStripStatusLabel1, Me.ToolStripProgressBar1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 477)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(850, 22)
        Me.StatusStrip1.TabIndex = 100
        Me.StatusStrip1.Text = "StatusStrip1"
        'tstrslblMain
        Me.tstrslblMain.Name = "tstrslblMain"
        Me.tstrslblMain.Size = New System.Drawing.Size(85, 17)
        Me.tstrslblMain.Text = "                          "
        'ToolStripStatusLabel1
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(750, 17)
        Me.ToolStripStatusLabel1.Spring = True
        Me.ToolStripStatusLabel1.Text = "   "
        'ToolStripProgressBar1
        Me.ToolStripProgressBar1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(100, 16)
        Me.ToolStripProgressBar1.Step = 5
        Me.ToolStripProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ToolStripProgressBar1.Visible = False
        'BackgroundWorker1
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        'OpenFileDialog1
        Me.OpenFileDialog1.InitialDirectory = "c:\"
        Me.OpenFileDialog1.Multiselect = True
        Me.OpenFileDialog1.RestoreDirectory = True
        'chdrInputvideo
        Me.chdrInputvideo.Text = "Input Filename"
        Me.chdrInputvideo.Width = My.MySettings.Default.Inputfilenamecolumnwidth
        'chdrInputSize
        Me.chdrInputSize.Text = "Size"
        Me.chdrInputSize.Width = My.MySettings.Default.Inputsizecolumnwidth
        'chdrTargetfile
        Me.chdrTargetfile.Text = "Target Filename"
        Me.chdrTargetfile.Width = My.MySettings.Default.Outputfilenamecolumnwidth
        'chdrOutputSize
        Me.chdrOutputSize.Text = "Size"
        Me.chdrOutputSize.Width = My.MySettings.Default.Outputsizecolumnwidth
        'chdrResult
        Me.chdrResult.Text = "Result"
        Me.chdrResult.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chdrResult.Width = My.MySettings.Default.Resultcolumnwidth
        'frmMain
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(850, 499)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip3)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.trstrMain)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.lvMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.Text = "Calsavo FLV Converter"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.cmnuMain.ResumeLayout(False)
        Me.trstrMain.ResumeLayout(False)
        Me.trstrMain.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
