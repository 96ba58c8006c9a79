<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PlayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SkipFMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.SkipRMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.StopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.SongSelectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenPlayListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SavePlayListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.EXITToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.NowPlaying = New System.Windows.Forms.ToolStripTextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.RepeatOn = New System.Windows.Forms.PictureBox
        Me.RepeatOff = New System.Windows.Forms.PictureBox
        Me.RandomOn = New System.Windows.Forms.PictureBox
        Me.RandomOff = New System.Windows.Forms.PictureBox
        Me.ForwardB = New System.Windows.Forms.PictureBox
        Me.StopB = New System.Windows.Forms.PictureBox
        Me.PauseB = New System.Windows.Forms.PictureBox
        Me.BackB = New System.Windows.Forms.PictureBox
        Me.PlayB = New System.Windows.Forms.PictureBox
        Me.TrackBar1 = New System.Windows.Forms.TrackBar
        Me.PForwardB = New System.Windows.Forms.PictureBox
        Me.PStopB = New System.Windows.Forms.PictureBox
        Me.PPauseB = New System.Windows.Forms.PictureBox
        Me.PBackB = New System.Windows.Forms.PictureBox
        Me.PPlayB = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RemoveSongToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClearListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.DirB = New System.Windows.Forms.PictureBox
        Me.FileB = New System.Windows.Forms.PictureBox
        Me.SaveB = New System.Windows.Forms.PictureBox
        Me.LoadB = New System.Windows.Forms.PictureBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.PlayingT = New System.Windows.Forms.Label
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.VolumeBar = New System.Windows.Forms.HScrollBar
        Me.MuteOff = New System.Windows.Forms.PictureBox
        Me.MuteOn = New System.Windows.Forms.PictureBox
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.Label3 = New System.Windows.Forms.Label
        Me.PlayList = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label2 = New System.Windows.Forms.Label
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.RegNow = New System.Windows.Forms.Label
        Me.lv1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.RepeatOn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepeatOff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RandomOn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RandomOff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ForwardB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StopB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PauseB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BackB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PlayB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PForwardB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PStopB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PPauseB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBackB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PPlayB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DirB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FileB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SaveB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LoadB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MuteOff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MuteOn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.BackColor = System.Drawing.Color.White
        Me.ContextMenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PlayToolStripMenuItem, Me.SkipFMenuItem1, Me.SkipRMenuItem1, Me.StopToolStripMenuItem, Me.ToolStripMenuItem3, Me.ToolStripSeparator2, Me.SongSelectionToolStripMenuItem, Me.OpenPlayListToolStripMenuItem, Me.SavePlayListToolStripMenuItem, Me.ToolStripSeparator1, Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.EXITToolStripMenuItem, Me.ToolStripSeparator3, Me.NowPlaying})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(161, 280)
        '
        'PlayToolStripMenuItem
        '
        Me.PlayToolStripMenuItem.BackColor = System.Drawing.Color.White
        Me.PlayToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.PlayToolStripMenuItem.Image = CType(resources.GetObject("PlayToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PlayToolStripMenuItem.Name = "PlayToolStripMenuItem"
        Me.PlayToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.PlayToolStripMenuItem.Text = "&Play"
        '
        'SkipFMenuItem1
        '
        Me.SkipFMenuItem1.Image = CType(resources.GetObject("SkipFMenuItem1.Image"), System.Drawing.Image)
        Me.SkipFMenuItem1.Name = "SkipFMenuItem1"
        Me.SkipFMenuItem1.Size = New System.Drawing.Size(160, 22)
        Me.SkipFMenuItem1.Text = "&Next Track"
        '
        'SkipRMenuItem1
        '
        Me.SkipRMenuItem1.Image = CType(resources.GetObject("SkipRMenuItem1.Image"), System.Drawing.Image)
        Me.SkipRMenuItem1.Name = "SkipRMenuItem1"
        Me.SkipRMenuItem1.Size = New System.Drawing.Size(160, 22)
        Me.SkipRMenuItem1.Text = "&Previous Track"
        '
        'StopToolStripMenuItem
        '
        Me.StopToolStripMenuItem.BackColor = System.Drawing.Color.White
        Me.StopToolStripMenuItem.Image = CType(resources.GetObject("StopToolStripMenuItem.Image"), System.Drawing.Image)
        Me.StopToolStripMenuItem.Name = "StopToolStripMenuItem"
        Me.StopToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.StopToolStripMenuItem.Text = "&Stop"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Image = CType(resources.GetObject("ToolStripMenuItem3.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItem3.Text = "P&ause"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(157, 6)
        '
        'SongSelectionToolStripMenuItem
        '
        Me.SongSelectionToolStripMenuItem.BackColor = System.Drawing.Color.White
        Me.SongSelectionToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.SongSelectionToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SongSelectionToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.SongSelectionToolStripMenuItem.Image = CType(resources.GetObject("SongSelectionToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SongSelectionToolStripMenuItem.Name = "SongSelectionToolStripMenuItem"
        Me.SongSelectionToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.SongSelectionToolStripMenuItem.Text = "Song Selection"
        '
        'OpenPlayListToolStripMenuItem
        '
        Me.OpenPlayListToolStripMenuItem.BackColor = System.Drawing.Color.White
        Me.OpenPlayListToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.OpenPlayListToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpenPlayListToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.OpenPlayListToolStripMenuItem.Image = CType(resources.GetObject("OpenPlayListToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenPlayListToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.OpenPlayListToolStripMenuItem.Name = "OpenPlayListToolStripMenuItem"
        Me.OpenPlayListToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.OpenPlayListToolStripMenuItem.Text = "Open PlayList"
        '
        'SavePlayListToolStripMenuItem
        '
        Me.SavePlayListToolStripMenuItem.BackColor = System.Drawing.Color.White
        Me.SavePlayListToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.SavePlayListToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SavePlayListToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.SavePlayListToolStripMenuItem.Image = CType(resources.GetObject("SavePlayListToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SavePlayListToolStripMenuItem.Name = "SavePlayListToolStripMenuItem"
        Me.SavePlayListToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.SavePlayListToolStripMenuItem.Text = "Save PlayList"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(157, 6)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Image = CType(resources.GetObject("ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItem1.Text = "Show player"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Image = CType(resources.GetObject("ToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItem2.Text = "About"
        '
        'EXITToolStripMenuItem
        '
        Me.EXITToolStripMenuItem.AutoSize = False
        Me.EXITToolStripMenuItem.BackColor = System.Drawing.Color.White
        Me.EXITToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.EXITToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.EXITToolStripMenuItem.Image = CType(resources.GetObject("EXITToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EXITToolStripMenuItem.Name = "EXITToolStripMenuItem"
        Me.EXITToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.EXITToolStripMenuItem.Text = "EXIT"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(157, 6)
        '
        'NowPlaying
        '
        Me.NowPlaying.AutoToolTip = True
        Me.NowPlaying.BackColor = System.Drawing.Color.White
        Me.NowPlaying.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NowPlaying.Name = "NowPlaying"
        Me.NowPlaying.ReadOnly = True
        Me.NowPlaying.Size = New System.Drawing.Size(100, 14)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(201, 278)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 14)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Search List"
        Me.Label4.Visible = False
        '
        'ListBox1
        '
        Me.ListBox1.BackColor = System.Drawing.Color.White
        Me.ListBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListBox1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ListBox1.ForeColor = System.Drawing.Color.Black
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.HorizontalScrollbar = True
        Me.ListBox1.Location = New System.Drawing.Point(8, 123)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(283, 132)
        Me.ListBox1.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label6.Location = New System.Drawing.Point(201, 107)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Position: 0:00"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label7.Location = New System.Drawing.Point(110, 107)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(76, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Length: 0:00"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "IconMp3"
        Me.NotifyIcon1.Visible = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(17, 113)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 13)
        Me.Label1.TabIndex = 15
        '
        'RepeatOn
        '
        Me.RepeatOn.Image = CType(resources.GetObject("RepeatOn.Image"), System.Drawing.Image)
        Me.RepeatOn.Location = New System.Drawing.Point(260, 84)
        Me.RepeatOn.Name = "RepeatOn"
        Me.RepeatOn.Size = New System.Drawing.Size(28, 16)
        Me.RepeatOn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.RepeatOn.TabIndex = 44
        Me.RepeatOn.TabStop = False
        Me.RepeatOn.Tag = "Repeat on"
        Me.ToolTip1.SetToolTip(Me.RepeatOn, "Turn repeat off")
        Me.RepeatOn.Visible = False
        '
        'RepeatOff
        '
        Me.RepeatOff.Image = CType(resources.GetObject("RepeatOff.Image"), System.Drawing.Image)
        Me.RepeatOff.Location = New System.Drawing.Point(260, 84)
        Me.RepeatOff.Name = "RepeatOff"
        Me.RepeatOff.Size = New System.Drawing.Size(28, 16)
        Me.RepeatOff.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.RepeatOff.TabIndex = 43
        Me.RepeatOff.TabStop = False
        Me.RepeatOff.Tag = "Repeat off"
        Me.ToolTip1.SetToolTip(Me.RepeatOff, "Turn repeat on")
        '
        'RandomOn
        '
        Me.RandomOn.Image = CType(resources.GetObject("RandomOn.Image"), System.Drawing.Image)
        Me.RandomOn.Location = New System.Drawing.Point(213, 84)
        Me.RandomOn.Name = "RandomOn"
        Me.RandomOn.Size = New System.Drawing.Size(47, 16)
        Me.RandomOn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.RandomOn.TabIndex = 42
        Me.RandomOn.TabStop = False
        Me.RandomOn.Tag = "Random on"
        Me.ToolTip1.SetToolTip(Me.RandomOn, "Turn random play off")
        Me.RandomOn.Visible = False
        '
        'RandomOff
        '
        Me.RandomOff.Image = CType(resources.GetObject("RandomOff.Image"), System.Drawing.Image)
        Me.RandomOff.Location = New System.Drawing.Point(213, 84)
        Me.RandomOff.Name = "RandomOff"
        Me.RandomOff.Size = New System.Drawing.Size(47, 16)
        Me.RandomOff.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.RandomOff.TabIndex = 41
        Me.RandomOff.TabStop = False
        Me.RandomOff.Tag = "Random off"
        Me.ToolTip1.SetToolTip(Me.RandomOff, "Turn random play on")
        '
        'ForwardB
        '
        Me.ForwardB.Image = CType(resources.GetObject("ForwardB.Image"), System.Drawing.Image)
        Me.ForwardB.Location = New System.Drawing.Point(105, 84)
        Me.ForwardB.Name = "ForwardB"
        Me.ForwardB.Size = New System.Drawing.Size(22, 18)
        Me.ForwardB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ForwardB.TabIndex = 40
        Me.ForwardB.TabStop = False
        '
        'StopB
        '
        Me.StopB.Image = CType(resources.GetObject("StopB.Image"), System.Drawing.Image)
        Me.StopB.Location = New System.Drawing.Point(82, 84)
        Me.StopB.Name = "StopB"
        Me.StopB.Size = New System.Drawing.Size(23, 18)
        Me.StopB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.StopB.TabIndex = 39
        Me.StopB.TabStop = False
        '
        'PauseB
        '
        Me.PauseB.Image = CType(resources.GetObject("PauseB.Image"), System.Drawing.Image)
        Me.PauseB.Location = New System.Drawing.Point(59, 84)
        Me.PauseB.Name = "PauseB"
        Me.PauseB.Size = New System.Drawing.Size(23, 18)
        Me.PauseB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PauseB.TabIndex = 38
        Me.PauseB.TabStop = False
        '
        'BackB
        '
        Me.BackB.Image = CType(resources.GetObject("BackB.Image"), System.Drawing.Image)
        Me.BackB.Location = New System.Drawing.Point(13, 84)
        Me.BackB.Name = "BackB"
        Me.BackB.Size = New System.Drawing.Size(23, 19)
        Me.BackB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.BackB.TabIndex = 37
        Me.BackB.TabStop = False
        '
        'PlayB
        '
        Me.PlayB.Image = CType(resources.GetObject("PlayB.Image"), System.Drawing.Image)
        Me.PlayB.Location = New System.Drawing.Point(36, 84)
        Me.PlayB.Name = "PlayB"
        Me.PlayB.Size = New System.Drawing.Size(23, 18)
        Me.PlayB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PlayB.TabIndex = 36
        Me.PlayB.TabStop = False
        '
        'TrackBar1
        '
        Me.TrackBar1.AutoSize = False
        Me.TrackBar1.BackColor = System.Drawing.SystemColors.Control
        Me.TrackBar1.Location = New System.Drawing.Point(8, 59)
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(121, 19)
        Me.TrackBar1.TabIndex = 35
        Me.TrackBar1.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'PForwardB
        '
        Me.PForwardB.Image = CType(resources.GetObject("PForwardB.Image"), System.Drawing.Image)
        Me.PForwardB.Location = New System.Drawing.Point(105, 84)
        Me.PForwardB.Name = "PForwardB"
        Me.PForwardB.Size = New System.Drawing.Size(22, 18)
        Me.PForwardB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PForwardB.TabIndex = 49
        Me.PForwardB.TabStop = False
        Me.PForwardB.Visible = False
        '
        'PStopB
        '
        Me.PStopB.Image = CType(resources.GetObject("PStopB.Image"), System.Drawing.Image)
        Me.PStopB.Location = New System.Drawing.Point(82, 84)
        Me.PStopB.Name = "PStopB"
        Me.PStopB.Size = New System.Drawing.Size(23, 18)
        Me.PStopB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PStopB.TabIndex = 48
        Me.PStopB.TabStop = False
        Me.PStopB.Visible = False
        '
        'PPauseB
        '
        Me.PPauseB.Image = CType(resources.GetObject("PPauseB.Image"), System.Drawing.Image)
        Me.PPauseB.Location = New System.Drawing.Point(59, 84)
        Me.PPauseB.Name = "PPauseB"
        Me.PPauseB.Size = New System.Drawing.Size(23, 18)
        Me.PPauseB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PPauseB.TabIndex = 47
        Me.PPauseB.TabStop = False
        Me.PPauseB.Visible = False
        '
        'PBackB
        '
        Me.PBackB.Image = CType(resources.GetObject("PBackB.Image"), System.Drawing.Image)
        Me.PBackB.Location = New System.Drawing.Point(13, 84)
        Me.PBackB.Name = "PBackB"
        Me.PBackB.Size = New System.Drawing.Size(23, 18)
        Me.PBackB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PBackB.TabIndex = 46
        Me.PBackB.TabStop = False
        Me.PBackB.Visible = False
        '
        'PPlayB
        '
        Me.PPlayB.Image = CType(resources.GetObject("PPlayB.Image"), System.Drawing.Image)
        Me.PPlayB.Location = New System.Drawing.Point(36, 84)
        Me.PPlayB.Name = "PPlayB"
        Me.PPlayB.Size = New System.Drawing.Size(23, 18)
        Me.PPlayB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PPlayB.TabIndex = 45
        Me.PPlayB.TabStop = False
        Me.PPlayB.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(13, 277)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(38, 18)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 51
        Me.PictureBox1.TabStop = False
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RemoveSongToolStripMenuItem, Me.ClearListToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(151, 48)
        '
        'RemoveSongToolStripMenuItem
        '
        Me.RemoveSongToolStripMenuItem.Image = CType(resources.GetObject("RemoveSongToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RemoveSongToolStripMenuItem.Name = "RemoveSongToolStripMenuItem"
        Me.RemoveSongToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.RemoveSongToolStripMenuItem.Text = "Remove song"
        '
        'ClearListToolStripMenuItem
        '
        Me.ClearListToolStripMenuItem.Image = CType(resources.GetObject("ClearListToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ClearListToolStripMenuItem.Name = "ClearListToolStripMenuItem"
        Me.ClearListToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.ClearListToolStripMenuItem.Text = "Clear list"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(44, 277)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(35, 18)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 53
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Tag = "Clear playlist"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(76, 277)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(37, 18)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 54
        Me.PictureBox3.TabStop = False
        '
        'DirB
        '
        Me.DirB.Image = CType(resources.GetObject("DirB.Image"), System.Drawing.Image)
        Me.DirB.Location = New System.Drawing.Point(13, 238)
        Me.DirB.Name = "DirB"
        Me.DirB.Size = New System.Drawing.Size(26, 17)
        Me.DirB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.DirB.TabIndex = 55
        Me.DirB.TabStop = False
        Me.DirB.Visible = False
        '
        'FileB
        '
        Me.FileB.Image = CType(resources.GetObject("FileB.Image"), System.Drawing.Image)
        Me.FileB.Location = New System.Drawing.Point(13, 255)
        Me.FileB.Name = "FileB"
        Me.FileB.Size = New System.Drawing.Size(26, 17)
        Me.FileB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.FileB.TabIndex = 56
        Me.FileB.TabStop = False
        Me.FileB.Visible = False
        '
        'SaveB
        '
        Me.SaveB.Image = CType(resources.GetObject("SaveB.Image"), System.Drawing.Image)
        Me.SaveB.Location = New System.Drawing.Point(87, 255)
        Me.SaveB.Name = "SaveB"
        Me.SaveB.Size = New System.Drawing.Size(26, 17)
        Me.SaveB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.SaveB.TabIndex = 57
        Me.SaveB.TabStop = False
        Me.SaveB.Visible = False
        '
        'LoadB
        '
        Me.LoadB.Image = CType(resources.GetObject("LoadB.Image"), System.Drawing.Image)
        Me.LoadB.Location = New System.Drawing.Point(87, 238)
        Me.LoadB.Name = "LoadB"
        Me.LoadB.Size = New System.Drawing.Size(26, 17)
        Me.LoadB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.LoadB.TabIndex = 58
        Me.LoadB.TabStop = False
        Me.LoadB.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.PlayingT)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 24)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(283, 30)
        Me.GroupBox1.TabIndex = 61
        Me.GroupBox1.TabStop = False
        '
        'PlayingT
        '
        Me.PlayingT.AutoSize = True
        Me.PlayingT.BackColor = System.Drawing.Color.Transparent
        Me.PlayingT.Cursor = System.Windows.Forms.Cursors.Default
        Me.PlayingT.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.PlayingT.Location = New System.Drawing.Point(8, 11)
        Me.PlayingT.Name = "PlayingT"
        Me.PlayingT.Size = New System.Drawing.Size(0, 13)
        Me.PlayingT.TabIndex = 61
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(151, 84)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(14, 11)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 62
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.Visible = False
        '
        'VolumeBar
        '
        Me.VolumeBar.LargeChange = 2000
        Me.VolumeBar.Location = New System.Drawing.Point(182, 59)
        Me.VolumeBar.Maximum = 65535
        Me.VolumeBar.Name = "VolumeBar"
        Me.VolumeBar.Size = New System.Drawing.Size(95, 10)
        Me.VolumeBar.SmallChange = 1000
        Me.VolumeBar.TabIndex = 64
        '
        'MuteOff
        '
        Me.MuteOff.Image = CType(resources.GetObject("MuteOff.Image"), System.Drawing.Image)
        Me.MuteOff.Location = New System.Drawing.Point(280, 60)
        Me.MuteOff.Name = "MuteOff"
        Me.MuteOff.Size = New System.Drawing.Size(8, 11)
        Me.MuteOff.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.MuteOff.TabIndex = 65
        Me.MuteOff.TabStop = False
        Me.MuteOff.Tag = "Mute"
        Me.ToolTip1.SetToolTip(Me.MuteOff, "Turn mute on")
        Me.MuteOff.Visible = False
        '
        'MuteOn
        '
        Me.MuteOn.Image = CType(resources.GetObject("MuteOn.Image"), System.Drawing.Image)
        Me.MuteOn.Location = New System.Drawing.Point(280, 60)
        Me.MuteOn.Name = "MuteOn"
        Me.MuteOn.Size = New System.Drawing.Size(8, 11)
        Me.MuteOn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.MuteOn.TabIndex = 66
        Me.MuteOn.TabStop = False
        Me.MuteOn.Tag = "Mute"
        Me.ToolTip1.SetToolTip(Me.MuteOn, "Turn mute off")
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.ShowNewFolderButton = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label3.Location = New System.Drawing.Point(129, 278)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(0, 13)
        Me.Label3.TabIndex = 67
        '
        'PlayList
        '
        Me.PlayList.AutoSize = True
        Me.PlayList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PlayList.ForeColor = System.Drawing.Color.DodgerBlue
        Me.PlayList.Location = New System.Drawing.Point(16, 107)
        Me.PlayList.Name = "PlayList"
        Me.PlayList.Size = New System.Drawing.Size(0, 13)
        Me.PlayList.TabIndex = 68
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(130, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 13)
        Me.Label5.TabIndex = 69
        Me.Label5.Text = "Volume"
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tempus Sans ITC", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(20, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 24)
        Me.Label2.TabIndex = 72
        Me.Label2.Text = "IconMP3 "
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(287, 1)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(12, 12)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox5.TabIndex = 74
        Me.PictureBox5.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(274, 1)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(12, 12)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox8.TabIndex = 73
        Me.PictureBox8.TabStop = False
        '
        'RegNow
        '
        Me.RegNow.AutoSize = True
        Me.RegNow.BackColor = System.Drawing.Color.Transparent
        Me.RegNow.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RegNow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RegNow.ForeColor = System.Drawing.Color.White
        Me.RegNow.Location = New System.Drawing.Point(169, 8)
        Me.RegNow.Name = "RegNow"
        Me.RegNow.Size = New System.Drawing.Size(91, 13)
        Me.RegNow.TabIndex = 76
        Me.RegNow.Text = "REGISTER NOW"
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lv1.ContextMenuStrip = Me.ContextMenuStrip2
        Me.lv1.FullRowSelect = True
        Me.lv1.Location = New System.Drawing.Point(8, 121)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.ShowGroups = False
        Me.lv1.Size = New System.Drawing.Size(283, 147)
        Me.lv1.TabIndex = 77
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Track"
        Me.ColumnHeader1.Width = 193
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Artist"
        Me.ColumnHeader2.Width = 111
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(113, 180)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(136, 21)
        Me.TextBox1.TabIndex = 78
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(146, 207)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(114, 21)
        Me.TextBox2.TabIndex = 79
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(300, 300)
        Me.Controls.Add(Me.SaveB)
        Me.Controls.Add(Me.RegNow)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.VolumeBar)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.PlayList)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.FileB)
        Me.Controls.Add(Me.DirB)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.LoadB)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.RepeatOff)
        Me.Controls.Add(Me.RepeatOn)
        Me.Controls.Add(Me.RandomOff)
        Me.Controls.Add(Me.TrackBar1)
        Me.Controls.Add(Me.MuteOff)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ForwardB)
        Me.Controls.Add(Me.PlayB)
        Me.Controls.Add(Me.StopB)
        Me.Controls.Add(Me.BackB)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.PForwardB)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.PStopB)
        Me.Controls.Add(Me.PBackB)
        Me.Controls.Add(Me.PPlayB)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.MuteOn)
        Me.Controls.Add(Me.RandomOn)
        Me.Controls.Add(Me.PauseB)
        Me.Controls.Add(Me.PPauseB)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.TextBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "IconMP3(Beta)"
        Me.TransparencyKey = System.Drawing.Color.Purple
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ContextMenuStrip1.PerformLayout()
        CType(Me.RepeatOn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepeatOff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RandomOn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RandomOff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ForwardB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StopB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PauseB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BackB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PlayB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PForwardB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PStopB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PPauseB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBackB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PPlayB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DirB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FileB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SaveB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LoadB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MuteOff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MuteOn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OpenPlayListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SavePlayListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SongSelectionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EXITToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents PlayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SkipFMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SkipRMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents NowPlaying As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RepeatOn As System.Windows.Forms.PictureBox
    Friend WithEvents RepeatOff As System.Windows.Forms.PictureBox
    Friend WithEvents RandomOn As System.Windows.Forms.PictureBox
    Friend WithEvents RandomOff As System.Windows.Forms.PictureBox
    Friend WithEvents ForwardB As System.Windows.Forms.PictureBox
    Friend WithEvents StopB As System.Windows.Forms.PictureBox
    Friend WithEvents PauseB As System.Windows.Forms.PictureBox
    Friend WithEvents BackB As System.Windows.Forms.PictureBox
    Friend WithEvents PlayB As System.Windows.Forms.PictureBox
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents PForwardB As System.Windows.Forms.PictureBox
    Friend WithEvents PStopB As System.Windows.Forms.PictureBox
    Friend WithEvents PPauseB As System.Windows.Forms.PictureBox
    Friend WithEvents PBackB As System.Windows.Forms.PictureBox
    Friend WithEvents PPlayB As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents DirB As System.Windows.Forms.PictureBox
    Friend WithEvents FileB As System.Windows.Forms.PictureBox
    Friend WithEvents SaveB As System.Windows.Forms.PictureBox
    Friend WithEvents LoadB As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PlayingT As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents VolumeBar As System.Windows.Forms.HScrollBar
    Friend WithEvents MuteOff As System.Windows.Forms.PictureBox
    Friend WithEvents MuteOn As System.Windows.Forms.PictureBox
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PlayList As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Sub PlayBClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RemoveSongToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents RegNow As System.Windows.Forms.Label
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox

End Class
