Partial Class frmOptions
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmOptions))
        Me.tcOptions = New System.Windows.Forms.TabControl
        Me.tpNormal = New System.Windows.Forms.TabPage
        Me.lblCopyBuffer = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.tbCopyBuffer = New System.Windows.Forms.TrackBar
        Me.txtRegDestination = New GalroRo.MFilePath
        Me.Label13 = New System.Windows.Forms.Label
        Me.cmdDefaultSetting = New System.Windows.Forms.Button
        Me.txtLogFolder = New GalroRo.MFilePath
        Me.txtRegFolder = New GalroRo.MFilePath
        Me.txtBackupItemFolder = New GalroRo.MFilePath
        Me.chkRightMenu = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtMaxLogLength = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.chkGenLog = New System.Windows.Forms.CheckBox
        Me.chkAutoRun = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.tpDefault = New System.Windows.Forms.TabPage
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtCopies = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.chkDynamicDestination = New System.Windows.Forms.CheckBox
        Me.chkDynamicSource = New System.Windows.Forms.CheckBox
        Me.txtDestination = New GalroRo.MFilePath
        Me.cbActionType = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.chkKeepPath = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.chkHidden = New System.Windows.Forms.CheckBox
        Me.chkEnable = New System.Windows.Forms.CheckBox
        Me.chkOverWrite = New System.Windows.Forms.CheckBox
        Me.chkIncludeSub = New System.Windows.Forms.CheckBox
        Me.chkStartBackup = New System.Windows.Forms.CheckBox
        Me.tpRegistry = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtRegDeadline = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.chkRegEnable = New System.Windows.Forms.CheckBox
        Me.chkRegOverWrite = New System.Windows.Forms.CheckBox
        Me.chkRegStartBackup = New System.Windows.Forms.CheckBox
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.tcOptions.SuspendLayout()
        Me.tpNormal.SuspendLayout()
        CType(Me.tbCopyBuffer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpDefault.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.tpRegistry.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tcOptions
        '
        Me.tcOptions.AccessibleDescription = resources.GetString("tcOptions.AccessibleDescription")
        Me.tcOptions.AccessibleName = resources.GetString("tcOptions.AccessibleName")
        Me.tcOptions.Alignment = CType(resources.GetObject("tcOptions.Alignment"), System.Windows.Forms.TabAlignment)
        Me.tcOptions.Anchor = CType(resources.GetObject("tcOptions.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tcOptions.Appearance = CType(resources.GetObject("tcOptions.Appearance"), System.Windows.Forms.TabAppearance)
        Me.tcOptions.BackgroundImage = CType(resources.GetObject("tcOptions.BackgroundImage"), System.Drawing.Image)
        Me.tcOptions.Controls.Add(Me.tpNormal)
        Me.tcOptions.Controls.Add(Me.tpDefault)
        Me.tcOptions.Controls.Add(Me.tpRegistry)
        Me.tcOptions.Dock = CType(resources.GetObject("tcOptions.Dock"), System.Windows.Forms.DockStyle)
        Me.tcOptions.Enabled = CBool(resources.GetObject("tcOptions.Enabled"))
        Me.tcOptions.Font = CType(resources.GetObject("tcOptions.Font"), System.Drawing.Font)
        Me.tcOptions.ImeMode = CType(resources.GetObject("tcOptions.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tcOptions.ItemSize = CType(resources.GetObject("tcOptions.ItemSize"), System.Drawing.Size)
        Me.tcOptions.Location = CType(resources.GetObject("tcOptions.Location"), System.Drawing.Point)
        Me.tcOptions.Name = "tcOptions"
        Me.tcOptions.Padding = CType(resources.GetObject("tcOptions.Padding"), System.Drawing.Point)
        Me.tcOptions.RightToLeft = CType(resources.GetObject("tcOptions.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tcOptions.SelectedIndex = 0
        Me.tcOptions.ShowToolTips = CBool(resources.GetObject("tcOptions.ShowToolTips"))
        Me.tcOptions.Size = CType(resources.GetObject("tcOptions.Size"), System.Drawing.Size)
        Me.tcOptions.TabIndex = CType(resources.GetObject("tcOptions.TabIndex"), Integer)
        Me.tcOptions.Text = resources.GetString("tcOptions.Text")
        Me.tcOptions.Visible = CBool(resources.GetObject("tcOptions.Visible"))
        '
        'tpNormal
        '
        Me.tpNormal.AccessibleDescription = resources.GetString("tpNormal.AccessibleDescription")
        Me.tpNormal.AccessibleName = resources.GetString("tpNormal.AccessibleName")
        Me.tpNormal.Anchor = CType(resources.GetObject("tpNormal.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tpNormal.AutoScroll = CBool(resources.GetObject("tpNormal.AutoScroll"))
        Me.tpNormal.AutoScrollMargin = CType(resources.GetObject("tpNormal.AutoScrollMargin"), System.Drawing.Size)
        Me.tpNormal.AutoScrollMinSize = CType(resources.GetObject("tpNormal.AutoScrollMinSize"), System.Drawing.Size)
        Me.tpNormal.BackgroundImage = CType(resources.GetObject("tpNormal.BackgroundImage"), System.Drawing.Image)
        Me.tpNormal.Controls.Add(Me.lblCopyBuffer)
        Me.tpNormal.Controls.Add(Me.Label14)
        Me.tpNormal.Controls.Add(Me.tbCopyBuffer)
        Me.tpNormal.Controls.Add(Me.txtRegDestination)
        Me.tpNormal.Controls.Add(Me.Label13)
        Me.tpNormal.Controls.Add(Me.cmdDefaultSetting)
        Me.tpNormal.Controls.Add(Me.txtLogFolder)
        Me.tpNormal.Controls.Add(Me.txtRegFolder)
        Me.tpNormal.Controls.Add(Me.txtBackupItemFolder)
        Me.tpNormal.Controls.Add(Me.chkRightMenu)
        Me.tpNormal.Controls.Add(Me.Label6)
        Me.tpNormal.Controls.Add(Me.txtMaxLogLength)
        Me.tpNormal.Controls.Add(Me.Label5)
        Me.tpNormal.Controls.Add(Me.chkGenLog)
        Me.tpNormal.Controls.Add(Me.chkAutoRun)
        Me.tpNormal.Controls.Add(Me.Label4)
        Me.tpNormal.Controls.Add(Me.Label3)
        Me.tpNormal.Controls.Add(Me.Label1)
        Me.tpNormal.Dock = CType(resources.GetObject("tpNormal.Dock"), System.Windows.Forms.DockStyle)
        Me.tpNormal.Enabled = CBool(resources.GetObject("tpNormal.Enabled"))
        Me.tpNormal.Font = CType(resources.GetObject("tpNormal.Font"), System.Drawing.Font)
        Me.tpNormal.ImageIndex = CType(resources.GetObject("tpNormal.ImageIndex"), Integer)
        Me.tpNormal.ImeMode = CType(resources.GetObject("tpNormal.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tpNormal.Location = CType(resources.GetObject("tpNormal.Location"), System.Drawing.Point)
        Me.tpNormal.Name = "tpNormal"
        Me.tpNormal.RightToLeft = CType(resources.GetObject("tpNormal.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tpNormal.Size = CType(resources.GetObject("tpNormal.Size"), System.Drawing.Size)
        Me.tpNormal.TabIndex = CType(resources.GetObject("tpNormal.TabIndex"), Integer)
        Me.tpNormal.Text = resources.GetString("tpNormal.Text")
        Me.tpNormal.ToolTipText = resources.GetString("tpNormal.ToolTipText")
        Me.tpNormal.Visible = CBool(resources.GetObject("tpNormal.Visible"))
        '
        'lblCopyBuffer
        '
        Me.lblCopyBuffer.AccessibleDescription = resources.GetString("lblCopyBuffer.AccessibleDescription")
        Me.lblCopyBuffer.AccessibleName = resources.GetString("lblCopyBuffer.AccessibleName")
        Me.lblCopyBuffer.Anchor = CType(resources.GetObject("lblCopyBuffer.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblCopyBuffer.AutoSize = CBool(resources.GetObject("lblCopyBuffer.AutoSize"))
        Me.lblCopyBuffer.Dock = CType(resources.GetObject("lblCopyBuffer.Dock"), System.Windows.Forms.DockStyle)
        Me.lblCopyBuffer.Enabled = CBool(resources.GetObject("lblCopyBuffer.Enabled"))
        Me.lblCopyBuffer.Font = CType(resources.GetObject("lblCopyBuffer.Font"), System.Drawing.Font)
        Me.lblCopyBuffer.Image = CType(resources.GetObject("lblCopyBuffer.Image"), System.Drawing.Image)
        Me.lblCopyBuffer.ImageAlign = CType(resources.GetObject("lblCopyBuffer.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblCopyBuffer.ImageIndex = CType(resources.GetObject("lblCopyBuffer.ImageIndex"), Integer)
        Me.lblCopyBuffer.ImeMode = CType(resources.GetObject("lblCopyBuffer.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblCopyBuffer.Location = CType(resources.GetObject("lblCopyBuffer.Location"), System.Drawing.Point)
        Me.lblCopyBuffer.Name = "lblCopyBuffer"
        Me.lblCopyBuffer.RightToLeft = CType(resources.GetObject("lblCopyBuffer.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblCopyBuffer.Size = CType(resources.GetObject("lblCopyBuffer.Size"), System.Drawing.Size)
        Me.lblCopyBuffer.TabIndex = CType(resources.GetObject("lblCopyBuffer.TabIndex"), Integer)
        Me.lblCopyBuffer.Text = resources.GetString("lblCopyBuffer.Text")
        Me.lblCopyBuffer.TextAlign = CType(resources.GetObject("lblCopyBuffer.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblCopyBuffer.Visible = CBool(resources.GetObject("lblCopyBuffer.Visible"))
        '
        'Label14
        '
        Me.Label14.AccessibleDescription = resources.GetString("Label14.AccessibleDescription")
        Me.Label14.AccessibleName = resources.GetString("Label14.AccessibleName")
        Me.Label14.Anchor = CType(resources.GetObject("Label14.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = CBool(resources.GetObject("Label14.AutoSize"))
        Me.Label14.Dock = CType(resources.GetObject("Label14.Dock"), System.Windows.Forms.DockStyle)
        Me.Label14.Enabled = CBool(resources.GetObject("Label14.Enabled"))
        Me.Label14.Font = CType(resources.GetObject("Label14.Font"), System.Drawing.Font)
        Me.Label14.Image = CType(resources.GetObject("Label14.Image"), System.Drawing.Image)
        Me.Label14.ImageAlign = CType(resources.GetObject("Label14.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label14.ImageIndex = CType(resources.GetObject("Label14.ImageIndex"), Integer)
        Me.Label14.ImeMode = CType(resources.GetObject("Label14.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label14.Location = CType(resources.GetObject("Label14.Location"), System.Drawing.Point)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = CType(resources.GetObject("Label14.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label14.Size = CType(resources.GetObject("Label14.Size"), System.Drawing.Size)
        Me.Label14.TabIndex = CType(resources.GetObject("Label14.TabIndex"), Integer)
        Me.Label14.Text = resources.GetString("Label14.Text")
        Me.Label14.TextAlign = CType(resources.GetObject("Label14.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label14.Visible = CBool(resources.GetObject("Label14.Visible"))
        '
        'tbCopyBuffer
        '
        Me.tbCopyBuffer.AccessibleDescription = resources.GetString("tbCopyBuffer.AccessibleDescription")
        Me.tbCopyBuffer.AccessibleName = resources.GetString("tbCopyBuffer.AccessibleName")
        Me.tbCopyBuffer.Anchor = CType(resources.GetObject("tbCopyBuffer.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbCopyBuffer.BackgroundImage = CType(resources.GetObject("tbCopyBuffer.BackgroundImage"), System.Drawing.Image)
        Me.tbCopyBuffer.Dock = CType(resources.GetObject("tbCopyBuffer.Dock"), System.Windows.Forms.DockStyle)
        Me.tbCopyBuffer.Enabled = CBool(resources.GetObject("tbCopyBuffer.Enabled"))
        Me.tbCopyBuffer.Font = CType(resources.GetObject("tbCopyBuffer.Font"), System.Drawing.Font)
        Me.tbCopyBuffer.ImeMode = CType(resources.GetObject("tbCopyBuffer.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbCopyBuffer.LargeChange = 1000
        Me.tbCopyBuffer.Location = CType(resources.GetObject("tbCopyBuffer.Location"), System.Drawing.Point)
        Me.tbCopyBuffer.Maximum = 4096
        Me.tbCopyBuffer.Minimum = 500
        Me.tbCopyBuffer.Name = "tbCopyBuffer"
        Me.tbCopyBuffer.Orientation = CType(resources.GetObject("tbCopyBuffer.Orientation"), System.Windows.Forms.Orientation)
        Me.tbCopyBuffer.RightToLeft = CType(resources.GetObject("tbCopyBuffer.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbCopyBuffer.Size = CType(resources.GetObject("tbCopyBuffer.Size"), System.Drawing.Size)
        Me.tbCopyBuffer.SmallChange = 100
        Me.tbCopyBuffer.TabIndex = CType(resources.GetObject("tbCopyBuffer.TabIndex"), Integer)
        Me.tbCopyBuffer.Text = resources.GetString("tbCopyBuffer.Text")
        Me.tbCopyBuffer.TickFrequency = 100
        Me.tbCopyBuffer.Value = 4096
        Me.tbCopyBuffer.Visible = CBool(resources.GetObject("tbCopyBuffer.Visible"))
        '
        'txtRegDestination
        '
        Me.txtRegDestination.AccessibleDescription = resources.GetString("txtRegDestination.AccessibleDescription")
        Me.txtRegDestination.AccessibleName = resources.GetString("txtRegDestination.AccessibleName")
        Me.txtRegDestination.Anchor = CType(resources.GetObject("txtRegDestination.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtRegDestination.AutoLoad = True
        Me.txtRegDestination.AutoSave = True
        Me.txtRegDestination.AutoScroll = CBool(resources.GetObject("txtRegDestination.AutoScroll"))
        Me.txtRegDestination.AutoScrollMargin = CType(resources.GetObject("txtRegDestination.AutoScrollMargin"), System.Drawing.Size)
        Me.txtRegDestination.AutoScrollMinSize = CType(resources.GetObject("txtRegDestination.AutoScrollMinSize"), System.Drawing.Size)
        Me.txtRegDestination.BackgroundImage = CType(resources.GetObject("txtRegDestination.BackgroundImage"), System.Drawing.Image)
        Me.txtRegDestination.ButtonBackColor = System.Drawing.SystemColors.Control
        Me.txtRegDestination.ButtonFlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.txtRegDestination.ButtonFont = New System.Drawing.Font("MS Mincho", 12.0!)
        Me.txtRegDestination.ButtonForeColor = System.Drawing.SystemColors.ControlText
        Me.txtRegDestination.ButtonImage = Nothing
        Me.txtRegDestination.Dock = CType(resources.GetObject("txtRegDestination.Dock"), System.Windows.Forms.DockStyle)
        Me.txtRegDestination.Enabled = CBool(resources.GetObject("txtRegDestination.Enabled"))
        Me.txtRegDestination.FileOrFolder = GalroRo.MFilePath.eFileOrFolder.Folder
        Me.txtRegDestination.FilePath = ""
        Me.txtRegDestination.Font = CType(resources.GetObject("txtRegDestination.Font"), System.Drawing.Font)
        Me.txtRegDestination.ImeMode = CType(resources.GetObject("txtRegDestination.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtRegDestination.InitialPath = ""
        Me.txtRegDestination.IsReadOnly = False
        Me.txtRegDestination.Location = CType(resources.GetObject("txtRegDestination.Location"), System.Drawing.Point)
        Me.txtRegDestination.Name = "txtRegDestination"
        Me.txtRegDestination.RightToLeft = CType(resources.GetObject("txtRegDestination.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtRegDestination.RootDir = System.Environment.SpecialFolder.MyComputer
        Me.txtRegDestination.ShowEditBox = False
        Me.txtRegDestination.Size = CType(resources.GetObject("txtRegDestination.Size"), System.Drawing.Size)
        Me.txtRegDestination.StartDir = System.Environment.SpecialFolder.Desktop
        Me.txtRegDestination.TabIndex = CType(resources.GetObject("txtRegDestination.TabIndex"), Integer)
        Me.txtRegDestination.TextBorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtRegDestination.TextFont = New System.Drawing.Font("MS Mincho", 12.0!)
        Me.txtRegDestination.ToolTip = "Please select the Registry Backup Directory."
        Me.txtRegDestination.UseNewUI = True
        Me.txtRegDestination.Visible = CBool(resources.GetObject("txtRegDestination.Visible"))
        '
        'Label13
        '
        Me.Label13.AccessibleDescription = resources.GetString("Label13.AccessibleDescription")
        Me.Label13.AccessibleName = resources.GetString("Label13.AccessibleName")
        Me.Label13.Anchor = CType(resources.GetObject("Label13.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = CBool(resources.GetObject("Label13.AutoSize"))
        Me.Label13.Dock = CType(resources.GetObject("Label13.Dock"), System.Windows.Forms.DockStyle)
        Me.Label13.Enabled = CBool(resources.GetObject("Label13.Enabled"))
        Me.Label13.Font = CType(resources.GetObject("Label13.Font"), System.Drawing.Font)
        Me.Label13.Image = CType(resources.GetObject("Label13.Image"), System.Drawing.Image)
        Me.Label13.ImageAlign = CType(resources.GetObject("Label13.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label13.ImageIndex = CType(resources.GetObject("Label13.ImageIndex"), Integer)
        Me.Label13.ImeMode = CType(resources.GetObject("Label13.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label13.Location = CType(resources.GetObject("Label13.Location"), System.Drawing.Point)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = CType(resources.GetObject("Label13.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label13.Size = CType(resources.GetObject("Label13.Size"), System.Drawing.Size)
        Me.Label13.TabIndex = CType(resources.GetObject("Label13.TabIndex"), Integer)
        Me.Label13.Text = resources.GetString("Label13.Text")
        Me.Label13.TextAlign = CType(resources.GetObject("Label13.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label13.Visible = CBool(resources.GetObject("Label13.Visible"))
        '
        'cmdDefaultSetting
        '
        Me.cmdDefaultSetting.AccessibleDescription = resources.GetString("cmdDefaultSetting.AccessibleDescription")
        Me.cmdDefaultSetting.AccessibleName = resources.GetString("cmdDefaultSetting.AccessibleName")
        Me.cmdDefaultSetting.Anchor = CType(resources.GetObject("cmdDefaultSetting.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdDefaultSetting.BackgroundImage = CType(resources.GetObject("cmdDefaultSetting.BackgroundImage"), System.Drawing.Image)
        Me.cmdDefaultSetting.Dock = CType(resources.GetObject("cmdDefaultSetting.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdDefaultSetting.Enabled = CBool(resources.GetObject("cmdDefaultSetting.Enabled"))
        Me.cmdDefaultSetting.FlatStyle = CType(resources.GetObject("cmdDefaultSetting.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdDefaultSetting.Font = CType(resources.GetObject("cmdDefaultSetting.Font"), System.Drawing.Font)
        Me.cmdDefaultSetting.Image = CType(resources.GetObject("cmdDefaultSetting.Image"), System.Drawing.Image)
        Me.cmdDefaultSetting.ImageAlign = CType(resources.GetObject("cmdDefaultSetting.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdDefaultSetting.ImageIndex = CType(resources.GetObject("cmdDefaultSetting.ImageIndex"), Integer)
        Me.cmdDefaultSetting.ImeMode = CType(resources.GetObject("cmdDefaultSetting.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdDefaultSetting.Location = CType(resources.GetObject("cmdDefaultSetting.Location"), System.Drawing.Point)
        Me.cmdDefaultSetting.Name = "cmdDefaultSetting"
        Me.cmdDefaultSetting.RightToLeft = CType(resources.GetObject("cmdDefaultSetting.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdDefaultSetting.Size = CType(resources.GetObject("cmdDefaultSetting.Size"), System.Drawing.Size)
        Me.cmdDefaultSetting.TabIndex = CType(resources.GetObject("cmdDefaultSetting.TabIndex"), Integer)
        Me.cmdDefaultSetting.Text = resources.GetString("cmdDefaultSetting.Text")
        Me.cmdDefaultSetting.TextAlign = CType(resources.GetObject("cmdDefaultSetting.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdDefaultSetting.Visible = CBool(resources.GetObject("cmdDefaultSetting.Visible"))
        '
        'txtLogFolder
        '
        Me.txtLogFolder.AccessibleDescription = resources.GetString("txtLogFolder.AccessibleDescription")
        Me.txtLogFolder.AccessibleName = resources.GetString("txtLogFolder.AccessibleName")
        Me.txtLogFolder.Anchor = CType(resources.GetObject("txtLogFolder.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtLogFolder.AutoLoad = True
        Me.txtLogFolder.AutoSave = True
        Me.txtLogFolder.AutoScroll = CBool(resources.GetObject("txtLogFolder.AutoScroll"))
        Me.txtLogFolder.AutoScrollMargin = CType(resources.GetObject("txtLogFolder.AutoScrollMargin"), System.Drawing.Size)
        Me.txtLogFolder.AutoScrollMinSize = CType(resources.GetObject("txtLogFolder.AutoScrollMinSize"), System.Drawing.Size)
        Me.txtLogFolder.BackgroundImage = CType(resources.GetObject("txtLogFolder.BackgroundImage"), System.Drawing.Image)
        Me.txtLogFolder.ButtonBackColor = System.Drawing.SystemColors.Control
        Me.txtLogFolder.ButtonFlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.txtLogFolder.ButtonFont = New System.Drawing.Font("MS Mincho", 12.0!)
        Me.txtLogFolder.ButtonForeColor = System.Drawing.SystemColors.ControlText
        Me.txtLogFolder.ButtonImage = Nothing
        Me.txtLogFolder.Dock = CType(resources.GetObject("txtLogFolder.Dock"), System.Windows.Forms.DockStyle)
        Me.txtLogFolder.Enabled = CBool(resources.GetObject("txtLogFolder.Enabled"))
        Me.txtLogFolder.FileOrFolder = GalroRo.MFilePath.eFileOrFolder.Folder
        Me.txtLogFolder.FilePath = ""
        Me.txtLogFolder.Font = CType(resources.GetObject("txtLogFolder.Font"), System.Drawing.Font)
        Me.txtLogFolder.ImeMode = CType(resources.GetObject("txtLogFolder.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtLogFolder.InitialPath = ""
        Me.txtLogFolder.IsReadOnly = False
        Me.txtLogFolder.Location = CType(resources.GetObject("txtLogFolder.Location"), System.Drawing.Point)
        Me.txtLogFolder.Name = "txtLogFolder"
        Me.txtLogFolder.RightToLeft = CType(resources.GetObject("txtLogFolder.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtLogFolder.RootDir = System.Environment.SpecialFolder.MyComputer
        Me.txtLogFolder.ShowEditBox = False
        Me.txtLogFolder.Size = CType(resources.GetObject("txtLogFolder.Size"), System.Drawing.Size)
        Me.txtLogFolder.StartDir = System.Environment.SpecialFolder.Desktop
        Me.txtLogFolder.TabIndex = CType(resources.GetObject("txtLogFolder.TabIndex"), Integer)
        Me.txtLogFolder.TextBorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtLogFolder.TextFont = New System.Drawing.Font("MS Mincho", 12.0!)
        Me.txtLogFolder.ToolTip = "Please select the Log Directory."
        Me.txtLogFolder.UseNewUI = True
        Me.txtLogFolder.Visible = CBool(resources.GetObject("txtLogFolder.Visible"))
        '
        'txtRegFolder
        '
        Me.txtRegFolder.AccessibleDescription = resources.GetString("txtRegFolder.AccessibleDescription")
        Me.txtRegFolder.AccessibleName = resources.GetString("txtRegFolder.AccessibleName")
        Me.txtRegFolder.Anchor = CType(resources.GetObject("txtRegFolder.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtRegFolder.AutoLoad = True
        Me.txtRegFolder.AutoSave = True
        Me.txtRegFolder.AutoScroll = CBool(resources.GetObject("txtRegFolder.AutoScroll"))
        Me.txtRegFolder.AutoScrollMargin = CType(resources.GetObject("txtRegFolder.AutoScrollMargin"), System.Drawing.Size)
        Me.txtRegFolder.AutoScrollMinSize = CType(resources.GetObject("txtRegFolder.AutoScrollMinSize"), System.Drawing.Size)
        Me.txtRegFolder.BackgroundImage = CType(resources.GetObject("txtRegFolder.BackgroundImage"), System.Drawing.Image)
        Me.txtRegFolder.ButtonBackColor = System.Drawing.SystemColors.Control
        Me.txtRegFolder.ButtonFlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.txtRegFolder.ButtonFont = New System.Drawing.Font("MS Mincho", 12.0!)
        Me.txtRegFolder.ButtonForeColor = System.Drawing.SystemColors.ControlText
        Me.txtRegFolder.ButtonImage = Nothing
        Me.txtRegFolder.Dock = CType(resources.GetObject("txtRegFolder.Dock"), System.Windows.Forms.DockStyle)
        Me.txtRegFolder.Enabled = CBool(resources.GetObject("txtRegFolder.Enabled"))
        Me.txtRegFolder.FileOrFolder = GalroRo.MFilePath.eFileOrFolder.Folder
        Me.txtRegFolder.FilePath = ""
        Me.txtRegFolder.Font = CType(resources.GetObject("txtRegFolder.Font"), System.Drawing.Font)
        Me.txtRegFolder.ImeMode = CType(resources.GetObject("txtRegFolder.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtRegFolder.InitialPath = ""
        Me.txtRegFolder.IsReadOnly = False
        Me.txtRegFolder.Location = CType(resources.GetObject("txtRegFolder.Location"), System.Drawing.Point)
        Me.txtRegFolder.Name = "txtRegFolder"
        Me.txtRegFolder.RightToLeft = CType(resources.GetObject("txtRegFolder.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtRegFolder.RootDir = System.Environment.SpecialFolder.MyComputer
        Me.txtRegFolder.ShowEditBox = False
        Me.txtRegFolder.Size = CType(resources.GetObject("txtRegFolder.Size"), System.Drawing.Size)
        Me.txtRegFolder.StartDir = System.Environment.SpecialFolder.Desktop
        Me.txtRegFolder.TabIndex = CType(resources.GetObject("txtRegFolder.TabIndex"), Integer)
        Me.txtRegFolder.TextBorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtRegFolder.TextFont = New System.Drawing.Font("MS Mincho", 12.0!)
        Me.txtRegFolder.ToolTip = "Please select the RegItem Directory."
        Me.txtRegFolder.UseNewUI = True
        Me.txtRegFolder.Visible = CBool(resources.GetObject("txtRegFolder.Visible"))
        '
        'txtBackupItemFolder
        '
        Me.txtBackupItemFolder.AccessibleDescription = resources.GetString("txtBackupItemFolder.AccessibleDescription")
        Me.txtBackupItemFolder.AccessibleName = resources.GetString("txtBackupItemFolder.AccessibleName")
        Me.txtBackupItemFolder.Anchor = CType(resources.GetObject("txtBackupItemFolder.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtBackupItemFolder.AutoLoad = True
        Me.txtBackupItemFolder.AutoSave = True
        Me.txtBackupItemFolder.AutoScroll = CBool(resources.GetObject("txtBackupItemFolder.AutoScroll"))
        Me.txtBackupItemFolder.AutoScrollMargin = CType(resources.GetObject("txtBackupItemFolder.AutoScrollMargin"), System.Drawing.Size)
        Me.txtBackupItemFolder.AutoScrollMinSize = CType(resources.GetObject("txtBackupItemFolder.AutoScrollMinSize"), System.Drawing.Size)
        Me.txtBackupItemFolder.BackgroundImage = CType(resources.GetObject("txtBackupItemFolder.BackgroundImage"), System.Drawing.Image)
        Me.txtBackupItemFolder.ButtonBackColor = System.Drawing.SystemColors.Control
        Me.txtBackupItemFolder.ButtonFlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.txtBackupItemFolder.ButtonFont = New System.Drawing.Font("MS Mincho", 12.0!)
        Me.txtBackupItemFolder.ButtonForeColor = System.Drawing.SystemColors.ControlText
        Me.txtBackupItemFolder.ButtonImage = Nothing
        Me.txtBackupItemFolder.Dock = CType(resources.GetObject("txtBackupItemFolder.Dock"), System.Windows.Forms.DockStyle)
        Me.txtBackupItemFolder.Enabled = CBool(resources.GetObject("txtBackupItemFolder.Enabled"))
        Me.txtBackupItemFolder.FileOrFolder = GalroRo.MFilePath.eFileOrFolder.Folder
        Me.txtBackupItemFolder.FilePath = ""
        Me.txtBackupItemFolder.Font = CType(resources.GetObject("txtBackupItemFolder.Font"), System.Drawing.Font)
        Me.txtBackupItemFolder.ImeMode = CType(resources.GetObject("txtBackupItemFolder.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtBackupItemFolder.InitialPath = ""
        Me.txtBackupItemFolder.IsReadOnly = False
        Me.txtBackupItemFolder.Location = CType(resources.GetObject("txtBackupItemFolder.Location"), System.Drawing.Point)
        Me.txtBackupItemFolder.Name = "txtBackupItemFolder"
        Me.txtBackupItemFolder.RightToLeft = CType(resources.GetObject("txtBackupItemFolder.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtBackupItemFolder.RootDir = System.Environment.SpecialFolder.MyComputer
        Me.txtBackupItemFolder.ShowEditBox = False
        Me.txtBackupItemFolder.Size = CType(resources.GetObject("txtBackupItemFolder.Size"), System.Drawing.Size)
        Me.txtBackupItemFolder.StartDir = System.Environment.SpecialFolder.Desktop
        Me.txtBackupItemFolder.TabIndex = CType(resources.GetObject("txtBackupItemFolder.TabIndex"), Integer)
        Me.txtBackupItemFolder.TextBorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtBackupItemFolder.TextFont = New System.Drawing.Font("MS Mincho", 12.0!)
        Me.txtBackupItemFolder.ToolTip = "Please select the BackupItem Directory."
        Me.txtBackupItemFolder.UseNewUI = True
        Me.txtBackupItemFolder.Visible = CBool(resources.GetObject("txtBackupItemFolder.Visible"))
        '
        'chkRightMenu
        '
        Me.chkRightMenu.AccessibleDescription = resources.GetString("chkRightMenu.AccessibleDescription")
        Me.chkRightMenu.AccessibleName = resources.GetString("chkRightMenu.AccessibleName")
        Me.chkRightMenu.Anchor = CType(resources.GetObject("chkRightMenu.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkRightMenu.Appearance = CType(resources.GetObject("chkRightMenu.Appearance"), System.Windows.Forms.Appearance)
        Me.chkRightMenu.BackgroundImage = CType(resources.GetObject("chkRightMenu.BackgroundImage"), System.Drawing.Image)
        Me.chkRightMenu.CheckAlign = CType(resources.GetObject("chkRightMenu.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkRightMenu.Dock = CType(resources.GetObject("chkRightMenu.Dock"), System.Windows.Forms.DockStyle)
        Me.chkRightMenu.Enabled = CBool(resources.GetObject("chkRightMenu.Enabled"))
        Me.chkRightMenu.FlatStyle = CType(resources.GetObject("chkRightMenu.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkRightMenu.Font = CType(resources.GetObject("chkRightMenu.Font"), System.Drawing.Font)
        Me.chkRightMenu.Image = CType(resources.GetObject("chkRightMenu.Image"), System.Drawing.Image)
        Me.chkRightMenu.ImageAlign = CType(resources.GetObject("chkRightMenu.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkRightMenu.ImageIndex = CType(resources.GetObject("chkRightMenu.ImageIndex"), Integer)
        Me.chkRightMenu.ImeMode = CType(resources.GetObject("chkRightMenu.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkRightMenu.Location = CType(resources.GetObject("chkRightMenu.Location"), System.Drawing.Point)
        Me.chkRightMenu.Name = "chkRightMenu"
        Me.chkRightMenu.RightToLeft = CType(resources.GetObject("chkRightMenu.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkRightMenu.Size = CType(resources.GetObject("chkRightMenu.Size"), System.Drawing.Size)
        Me.chkRightMenu.TabIndex = CType(resources.GetObject("chkRightMenu.TabIndex"), Integer)
        Me.chkRightMenu.Text = resources.GetString("chkRightMenu.Text")
        Me.chkRightMenu.TextAlign = CType(resources.GetObject("chkRightMenu.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkRightMenu.Visible = CBool(resources.GetObject("chkRightMenu.Visible"))
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = resources.GetString("Label6.AccessibleDescription")
        Me.Label6.AccessibleName = resources.GetString("Label6.AccessibleName")
        Me.Label6.Anchor = CType(resources.GetObject("Label6.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = CBool(resources.GetObject("Label6.AutoSize"))
        Me.Label6.Dock = CType(resources.GetObject("Label6.Dock"), System.Windows.Forms.DockStyle)
        Me.Label6.Enabled = CBool(resources.GetObject("Label6.Enabled"))
        Me.Label6.Font = CType(resources.GetObject("Label6.Font"), System.Drawing.Font)
        Me.Label6.Image = CType(resources.GetObject("Label6.Image"), System.Drawing.Image)
        Me.Label6.ImageAlign = CType(resources.GetObject("Label6.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label6.ImageIndex = CType(resources.GetObject("Label6.ImageIndex"), Integer)
        Me.Label6.ImeMode = CType(resources.GetObject("Label6.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label6.Location = CType(resources.GetObject("Label6.Location"), System.Drawing.Point)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = CType(resources.GetObject("Label6.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label6.Size = CType(resources.GetObject("Label6.Size"), System.Drawing.Size)
        Me.Label6.TabIndex = CType(resources.GetObject("Label6.TabIndex"), Integer)
        Me.Label6.Text = resources.GetString("Label6.Text")
        Me.Label6.TextAlign = CType(resources.GetObject("Label6.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label6.Visible = CBool(resources.GetObject("Label6.Visible"))
        '
        'txtMaxLogLength
        '
        Me.txtMaxLogLength.AccessibleDescription = resources.GetString("txtMaxLogLength.AccessibleDescription")
        Me.txtMaxLogLength.AccessibleName = resources.GetString("txtMaxLogLength.AccessibleName")
        Me.txtMaxLogLength.Anchor = CType(resources.GetObject("txtMaxLogLength.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtMaxLogLength.AutoSize = CBool(resources.GetObject("txtMaxLogLength.AutoSize"))
        Me.txtMaxLogLength.BackgroundImage = CType(resources.GetObject("txtMaxLogLength.BackgroundImage"), System.Drawing.Image)
        Me.txtMaxLogLength.Dock = CType(resources.GetObject("txtMaxLogLength.Dock"), System.Windows.Forms.DockStyle)
        Me.txtMaxLogLength.Enabled = CBool(resources.GetObject("txtMaxLogLength.Enabled"))
        Me.txtMaxLogLength.Font = CType(resources.GetObject("txtMaxLogLength.Font"), System.Drawing.Font)
        Me.txtMaxLogLength.ImeMode = CType(resources.GetObject("txtMaxLogLength.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtMaxLogLength.Location = CType(resources.GetObject("txtMaxLogLength.Location"), System.Drawing.Point)
        Me.txtMaxLogLength.MaxLength = CType(resources.GetObject("txtMaxLogLength.MaxLength"), Integer)
        Me.txtMaxLogLength.Multiline = CBool(resources.GetObject("txtMaxLogLength.Multiline"))
        Me.txtMaxLogLength.Name = "txtMaxLogLength"
        Me.txtMaxLogLength.PasswordChar = CType(resources.GetObject("txtMaxLogLength.PasswordChar"), Char)
        Me.txtMaxLogLength.RightToLeft = CType(resources.GetObject("txtMaxLogLength.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtMaxLogLength.ScrollBars = CType(resources.GetObject("txtMaxLogLength.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtMaxLogLength.Size = CType(resources.GetObject("txtMaxLogLength.Size"), System.Drawing.Size)
        Me.txtMaxLogLength.TabIndex = CType(resources.GetObject("txtMaxLogLength.TabIndex"), Integer)
        Me.txtMaxLogLength.Text = resources.GetString("txtMaxLogLength.Text")
        Me.txtMaxLogLength.TextAlign = CType(resources.GetObject("txtMaxLogLength.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtMaxLogLength.Visible = CBool(resources.GetObject("txtMaxLogLength.Visible"))
        Me.txtMaxLogLength.WordWrap = CBool(resources.GetObject("txtMaxLogLength.WordWrap"))
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = resources.GetString("Label5.AccessibleDescription")
        Me.Label5.AccessibleName = resources.GetString("Label5.AccessibleName")
        Me.Label5.Anchor = CType(resources.GetObject("Label5.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = CBool(resources.GetObject("Label5.AutoSize"))
        Me.Label5.Dock = CType(resources.GetObject("Label5.Dock"), System.Windows.Forms.DockStyle)
        Me.Label5.Enabled = CBool(resources.GetObject("Label5.Enabled"))
        Me.Label5.Font = CType(resources.GetObject("Label5.Font"), System.Drawing.Font)
        Me.Label5.Image = CType(resources.GetObject("Label5.Image"), System.Drawing.Image)
        Me.Label5.ImageAlign = CType(resources.GetObject("Label5.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label5.ImageIndex = CType(resources.GetObject("Label5.ImageIndex"), Integer)
        Me.Label5.ImeMode = CType(resources.GetObject("Label5.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.Point)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = CType(resources.GetObject("Label5.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label5.Size = CType(resources.GetObject("Label5.Size"), System.Drawing.Size)
        Me.Label5.TabIndex = CType(resources.GetObject("Label5.TabIndex"), Integer)
        Me.Label5.Text = resources.GetString("Label5.Text")
        Me.Label5.TextAlign = CType(resources.GetObject("Label5.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label5.Visible = CBool(resources.GetObject("Label5.Visible"))
        '
        'chkGenLog
        '
        Me.chkGenLog.AccessibleDescription = resources.GetString("chkGenLog.AccessibleDescription")
        Me.chkGenLog.AccessibleName = resources.GetString("chkGenLog.AccessibleName")
        Me.chkGenLog.Anchor = CType(resources.GetObject("chkGenLog.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkGenLog.Appearance = CType(resources.GetObject("chkGenLog.Appearance"), System.Windows.Forms.Appearance)
        Me.chkGenLog.BackgroundImage = CType(resources.GetObject("chkGenLog.BackgroundImage"), System.Drawing.Image)
        Me.chkGenLog.CheckAlign = CType(resources.GetObject("chkGenLog.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkGenLog.Dock = CType(resources.GetObject("chkGenLog.Dock"), System.Windows.Forms.DockStyle)
        Me.chkGenLog.Enabled = CBool(resources.GetObject("chkGenLog.Enabled"))
        Me.chkGenLog.FlatStyle = CType(resources.GetObject("chkGenLog.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkGenLog.Font = CType(resources.GetObject("chkGenLog.Font"), System.Drawing.Font)
        Me.chkGenLog.Image = CType(resources.GetObject("chkGenLog.Image"), System.Drawing.Image)
        Me.chkGenLog.ImageAlign = CType(resources.GetObject("chkGenLog.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkGenLog.ImageIndex = CType(resources.GetObject("chkGenLog.ImageIndex"), Integer)
        Me.chkGenLog.ImeMode = CType(resources.GetObject("chkGenLog.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkGenLog.Location = CType(resources.GetObject("chkGenLog.Location"), System.Drawing.Point)
        Me.chkGenLog.Name = "chkGenLog"
        Me.chkGenLog.RightToLeft = CType(resources.GetObject("chkGenLog.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkGenLog.Size = CType(resources.GetObject("chkGenLog.Size"), System.Drawing.Size)
        Me.chkGenLog.TabIndex = CType(resources.GetObject("chkGenLog.TabIndex"), Integer)
        Me.chkGenLog.Text = resources.GetString("chkGenLog.Text")
        Me.chkGenLog.TextAlign = CType(resources.GetObject("chkGenLog.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkGenLog.Visible = CBool(resources.GetObject("chkGenLog.Visible"))
        '
        'chkAutoRun
        '
        Me.chkAutoRun.AccessibleDescription = resources.GetString("chkAutoRun.AccessibleDescription")
        Me.chkAutoRun.AccessibleName = resources.GetString("chkAutoRun.AccessibleName")
        Me.chkAutoRun.Anchor = CType(resources.GetObject("chkAutoRun.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkAutoRun.Appearance = CType(resources.GetObject("chkAutoRun.Appearance"), System.Windows.Forms.Appearance)
        Me.chkAutoRun.BackgroundImage = CType(resources.GetObject("chkAutoRun.BackgroundImage"), System.Drawing.Image)
        Me.chkAutoRun.CheckAlign = CType(resources.GetObject("chkAutoRun.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkAutoRun.Checked = True
        Me.chkAutoRun.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAutoRun.Dock = CType(resources.GetObject("chkAutoRun.Dock"), System.Windows.Forms.DockStyle)
        Me.chkAutoRun.Enabled = CBool(resources.GetObject("chkAutoRun.Enabled"))
        Me.chkAutoRun.FlatStyle = CType(resources.GetObject("chkAutoRun.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkAutoRun.Font = CType(resources.GetObject("chkAutoRun.Font"), System.Drawing.Font)
        Me.chkAutoRun.Image = CType(resources.GetObject("chkAutoRun.Image"), System.Drawing.Image)
        Me.chkAutoRun.ImageAlign = CType(resources.GetObject("chkAutoRun.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkAutoRun.ImageIndex = CType(resources.GetObject("chkAutoRun.ImageIndex"), Integer)
        Me.chkAutoRun.ImeMode = CType(resources.GetObject("chkAutoRun.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkAutoRun.Location = CType(resources.GetObject("chkAutoRun.Location"), System.Drawing.Point)
        Me.chkAutoRun.Name = "chkAutoRun"
        Me.chkAutoRun.RightToLeft = CType(resources.GetObject("chkAutoRun.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkAutoRun.Size = CType(resources.GetObject("chkAutoRun.Size"), System.Drawing.Size)
        Me.chkAutoRun.TabIndex = CType(resources.GetObject("chkAutoRun.TabIndex"), Integer)
        Me.chkAutoRun.Text = resources.GetString("chkAutoRun.Text")
        Me.chkAutoRun.TextAlign = CType(resources.GetObject("chkAutoRun.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkAutoRun.Visible = CBool(resources.GetObject("chkAutoRun.Visible"))
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = resources.GetString("Label4.AccessibleDescription")
        Me.Label4.AccessibleName = resources.GetString("Label4.AccessibleName")
        Me.Label4.Anchor = CType(resources.GetObject("Label4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = CBool(resources.GetObject("Label4.AutoSize"))
        Me.Label4.Dock = CType(resources.GetObject("Label4.Dock"), System.Windows.Forms.DockStyle)
        Me.Label4.Enabled = CBool(resources.GetObject("Label4.Enabled"))
        Me.Label4.Font = CType(resources.GetObject("Label4.Font"), System.Drawing.Font)
        Me.Label4.Image = CType(resources.GetObject("Label4.Image"), System.Drawing.Image)
        Me.Label4.ImageAlign = CType(resources.GetObject("Label4.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label4.ImageIndex = CType(resources.GetObject("Label4.ImageIndex"), Integer)
        Me.Label4.ImeMode = CType(resources.GetObject("Label4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.Point)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = CType(resources.GetObject("Label4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label4.Size = CType(resources.GetObject("Label4.Size"), System.Drawing.Size)
        Me.Label4.TabIndex = CType(resources.GetObject("Label4.TabIndex"), Integer)
        Me.Label4.Text = resources.GetString("Label4.Text")
        Me.Label4.TextAlign = CType(resources.GetObject("Label4.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label4.Visible = CBool(resources.GetObject("Label4.Visible"))
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = resources.GetString("Label3.AccessibleDescription")
        Me.Label3.AccessibleName = resources.GetString("Label3.AccessibleName")
        Me.Label3.Anchor = CType(resources.GetObject("Label3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = CBool(resources.GetObject("Label3.AutoSize"))
        Me.Label3.Dock = CType(resources.GetObject("Label3.Dock"), System.Windows.Forms.DockStyle)
        Me.Label3.Enabled = CBool(resources.GetObject("Label3.Enabled"))
        Me.Label3.Font = CType(resources.GetObject("Label3.Font"), System.Drawing.Font)
        Me.Label3.Image = CType(resources.GetObject("Label3.Image"), System.Drawing.Image)
        Me.Label3.ImageAlign = CType(resources.GetObject("Label3.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label3.ImageIndex = CType(resources.GetObject("Label3.ImageIndex"), Integer)
        Me.Label3.ImeMode = CType(resources.GetObject("Label3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.Point)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = CType(resources.GetObject("Label3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label3.Size = CType(resources.GetObject("Label3.Size"), System.Drawing.Size)
        Me.Label3.TabIndex = CType(resources.GetObject("Label3.TabIndex"), Integer)
        Me.Label3.Text = resources.GetString("Label3.Text")
        Me.Label3.TextAlign = CType(resources.GetObject("Label3.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label3.Visible = CBool(resources.GetObject("Label3.Visible"))
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = resources.GetString("Label1.AccessibleDescription")
        Me.Label1.AccessibleName = resources.GetString("Label1.AccessibleName")
        Me.Label1.Anchor = CType(resources.GetObject("Label1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = CBool(resources.GetObject("Label1.AutoSize"))
        Me.Label1.Dock = CType(resources.GetObject("Label1.Dock"), System.Windows.Forms.DockStyle)
        Me.Label1.Enabled = CBool(resources.GetObject("Label1.Enabled"))
        Me.Label1.Font = CType(resources.GetObject("Label1.Font"), System.Drawing.Font)
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.ImageAlign = CType(resources.GetObject("Label1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label1.ImageIndex = CType(resources.GetObject("Label1.ImageIndex"), Integer)
        Me.Label1.ImeMode = CType(resources.GetObject("Label1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.Point)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = CType(resources.GetObject("Label1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label1.Size = CType(resources.GetObject("Label1.Size"), System.Drawing.Size)
        Me.Label1.TabIndex = CType(resources.GetObject("Label1.TabIndex"), Integer)
        Me.Label1.Text = resources.GetString("Label1.Text")
        Me.Label1.TextAlign = CType(resources.GetObject("Label1.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label1.Visible = CBool(resources.GetObject("Label1.Visible"))
        '
        'tpDefault
        '
        Me.tpDefault.AccessibleDescription = resources.GetString("tpDefault.AccessibleDescription")
        Me.tpDefault.AccessibleName = resources.GetString("tpDefault.AccessibleName")
        Me.tpDefault.Anchor = CType(resources.GetObject("tpDefault.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tpDefault.AutoScroll = CBool(resources.GetObject("tpDefault.AutoScroll"))
        Me.tpDefault.AutoScrollMargin = CType(resources.GetObject("tpDefault.AutoScrollMargin"), System.Drawing.Size)
        Me.tpDefault.AutoScrollMinSize = CType(resources.GetObject("tpDefault.AutoScrollMinSize"), System.Drawing.Size)
        Me.tpDefault.BackgroundImage = CType(resources.GetObject("tpDefault.BackgroundImage"), System.Drawing.Image)
        Me.tpDefault.Controls.Add(Me.Label12)
        Me.tpDefault.Controls.Add(Me.txtCopies)
        Me.tpDefault.Controls.Add(Me.Label11)
        Me.tpDefault.Controls.Add(Me.GroupBox2)
        Me.tpDefault.Controls.Add(Me.txtDestination)
        Me.tpDefault.Controls.Add(Me.cbActionType)
        Me.tpDefault.Controls.Add(Me.Label8)
        Me.tpDefault.Controls.Add(Me.chkKeepPath)
        Me.tpDefault.Controls.Add(Me.Label2)
        Me.tpDefault.Controls.Add(Me.chkHidden)
        Me.tpDefault.Controls.Add(Me.chkEnable)
        Me.tpDefault.Controls.Add(Me.chkOverWrite)
        Me.tpDefault.Controls.Add(Me.chkIncludeSub)
        Me.tpDefault.Controls.Add(Me.chkStartBackup)
        Me.tpDefault.Dock = CType(resources.GetObject("tpDefault.Dock"), System.Windows.Forms.DockStyle)
        Me.tpDefault.Enabled = CBool(resources.GetObject("tpDefault.Enabled"))
        Me.tpDefault.Font = CType(resources.GetObject("tpDefault.Font"), System.Drawing.Font)
        Me.tpDefault.ImageIndex = CType(resources.GetObject("tpDefault.ImageIndex"), Integer)
        Me.tpDefault.ImeMode = CType(resources.GetObject("tpDefault.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tpDefault.Location = CType(resources.GetObject("tpDefault.Location"), System.Drawing.Point)
        Me.tpDefault.Name = "tpDefault"
        Me.tpDefault.RightToLeft = CType(resources.GetObject("tpDefault.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tpDefault.Size = CType(resources.GetObject("tpDefault.Size"), System.Drawing.Size)
        Me.tpDefault.TabIndex = CType(resources.GetObject("tpDefault.TabIndex"), Integer)
        Me.tpDefault.Text = resources.GetString("tpDefault.Text")
        Me.tpDefault.ToolTipText = resources.GetString("tpDefault.ToolTipText")
        Me.tpDefault.Visible = CBool(resources.GetObject("tpDefault.Visible"))
        '
        'Label12
        '
        Me.Label12.AccessibleDescription = resources.GetString("Label12.AccessibleDescription")
        Me.Label12.AccessibleName = resources.GetString("Label12.AccessibleName")
        Me.Label12.Anchor = CType(resources.GetObject("Label12.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = CBool(resources.GetObject("Label12.AutoSize"))
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Dock = CType(resources.GetObject("Label12.Dock"), System.Windows.Forms.DockStyle)
        Me.Label12.Enabled = CBool(resources.GetObject("Label12.Enabled"))
        Me.Label12.Font = CType(resources.GetObject("Label12.Font"), System.Drawing.Font)
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Image = CType(resources.GetObject("Label12.Image"), System.Drawing.Image)
        Me.Label12.ImageAlign = CType(resources.GetObject("Label12.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label12.ImageIndex = CType(resources.GetObject("Label12.ImageIndex"), Integer)
        Me.Label12.ImeMode = CType(resources.GetObject("Label12.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label12.Location = CType(resources.GetObject("Label12.Location"), System.Drawing.Point)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = CType(resources.GetObject("Label12.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label12.Size = CType(resources.GetObject("Label12.Size"), System.Drawing.Size)
        Me.Label12.TabIndex = CType(resources.GetObject("Label12.TabIndex"), Integer)
        Me.Label12.Text = resources.GetString("Label12.Text")
        Me.Label12.TextAlign = CType(resources.GetObject("Label12.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label12.Visible = CBool(resources.GetObject("Label12.Visible"))
        '
        'txtCopies
        '
        Me.txtCopies.AccessibleDescription = resources.GetString("txtCopies.AccessibleDescription")
        Me.txtCopies.AccessibleName = resources.GetString("txtCopies.AccessibleName")
        Me.txtCopies.Anchor = CType(resources.GetObject("txtCopies.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtCopies.AutoSize = CBool(resources.GetObject("txtCopies.AutoSize"))
        Me.txtCopies.BackgroundImage = CType(resources.GetObject("txtCopies.BackgroundImage"), System.Drawing.Image)
        Me.txtCopies.Dock = CType(resources.GetObject("txtCopies.Dock"), System.Windows.Forms.DockStyle)
        Me.txtCopies.Enabled = CBool(resources.GetObject("txtCopies.Enabled"))
        Me.txtCopies.Font = CType(resources.GetObject("txtCopies.Font"), System.Drawing.Font)
        Me.txtCopies.ImeMode = CType(resources.GetObject("txtCopies.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtCopies.Location = CType(resources.GetObject("txtCopies.Location"), System.Drawing.Point)
        Me.txtCopies.MaxLength = CType(resources.GetObject("txtCopies.MaxLength"), Integer)
        Me.txtCopies.Multiline = CBool(resources.GetObject("txtCopies.Multiline"))
        Me.txtCopies.Name = "txtCopies"
        Me.txtCopies.PasswordChar = CType(resources.GetObject("txtCopies.PasswordChar"), Char)
        Me.txtCopies.RightToLeft = CType(resources.GetObject("txtCopies.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtCopies.ScrollBars = CType(resources.GetObject("txtCopies.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtCopies.Size = CType(resources.GetObject("txtCopies.Size"), System.Drawing.Size)
        Me.txtCopies.TabIndex = CType(resources.GetObject("txtCopies.TabIndex"), Integer)
        Me.txtCopies.Text = resources.GetString("txtCopies.Text")
        Me.txtCopies.TextAlign = CType(resources.GetObject("txtCopies.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtCopies.Visible = CBool(resources.GetObject("txtCopies.Visible"))
        Me.txtCopies.WordWrap = CBool(resources.GetObject("txtCopies.WordWrap"))
        '
        'Label11
        '
        Me.Label11.AccessibleDescription = resources.GetString("Label11.AccessibleDescription")
        Me.Label11.AccessibleName = resources.GetString("Label11.AccessibleName")
        Me.Label11.Anchor = CType(resources.GetObject("Label11.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = CBool(resources.GetObject("Label11.AutoSize"))
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Dock = CType(resources.GetObject("Label11.Dock"), System.Windows.Forms.DockStyle)
        Me.Label11.Enabled = CBool(resources.GetObject("Label11.Enabled"))
        Me.Label11.Font = CType(resources.GetObject("Label11.Font"), System.Drawing.Font)
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Image = CType(resources.GetObject("Label11.Image"), System.Drawing.Image)
        Me.Label11.ImageAlign = CType(resources.GetObject("Label11.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label11.ImageIndex = CType(resources.GetObject("Label11.ImageIndex"), Integer)
        Me.Label11.ImeMode = CType(resources.GetObject("Label11.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label11.Location = CType(resources.GetObject("Label11.Location"), System.Drawing.Point)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = CType(resources.GetObject("Label11.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label11.Size = CType(resources.GetObject("Label11.Size"), System.Drawing.Size)
        Me.Label11.TabIndex = CType(resources.GetObject("Label11.TabIndex"), Integer)
        Me.Label11.Text = resources.GetString("Label11.Text")
        Me.Label11.TextAlign = CType(resources.GetObject("Label11.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label11.Visible = CBool(resources.GetObject("Label11.Visible"))
        '
        'GroupBox2
        '
        Me.GroupBox2.AccessibleDescription = resources.GetString("GroupBox2.AccessibleDescription")
        Me.GroupBox2.AccessibleName = resources.GetString("GroupBox2.AccessibleName")
        Me.GroupBox2.Anchor = CType(resources.GetObject("GroupBox2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackgroundImage = CType(resources.GetObject("GroupBox2.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox2.Controls.Add(Me.chkDynamicDestination)
        Me.GroupBox2.Controls.Add(Me.chkDynamicSource)
        Me.GroupBox2.Dock = CType(resources.GetObject("GroupBox2.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox2.Enabled = CBool(resources.GetObject("GroupBox2.Enabled"))
        Me.GroupBox2.Font = CType(resources.GetObject("GroupBox2.Font"), System.Drawing.Font)
        Me.GroupBox2.ImeMode = CType(resources.GetObject("GroupBox2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox2.Location = CType(resources.GetObject("GroupBox2.Location"), System.Drawing.Point)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.RightToLeft = CType(resources.GetObject("GroupBox2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox2.Size = CType(resources.GetObject("GroupBox2.Size"), System.Drawing.Size)
        Me.GroupBox2.TabIndex = CType(resources.GetObject("GroupBox2.TabIndex"), Integer)
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = resources.GetString("GroupBox2.Text")
        Me.GroupBox2.Visible = CBool(resources.GetObject("GroupBox2.Visible"))
        '
        'chkDynamicDestination
        '
        Me.chkDynamicDestination.AccessibleDescription = resources.GetString("chkDynamicDestination.AccessibleDescription")
        Me.chkDynamicDestination.AccessibleName = resources.GetString("chkDynamicDestination.AccessibleName")
        Me.chkDynamicDestination.Anchor = CType(resources.GetObject("chkDynamicDestination.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkDynamicDestination.Appearance = CType(resources.GetObject("chkDynamicDestination.Appearance"), System.Windows.Forms.Appearance)
        Me.chkDynamicDestination.BackColor = System.Drawing.SystemColors.Control
        Me.chkDynamicDestination.BackgroundImage = CType(resources.GetObject("chkDynamicDestination.BackgroundImage"), System.Drawing.Image)
        Me.chkDynamicDestination.CheckAlign = CType(resources.GetObject("chkDynamicDestination.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkDynamicDestination.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDynamicDestination.Dock = CType(resources.GetObject("chkDynamicDestination.Dock"), System.Windows.Forms.DockStyle)
        Me.chkDynamicDestination.Enabled = CBool(resources.GetObject("chkDynamicDestination.Enabled"))
        Me.chkDynamicDestination.FlatStyle = CType(resources.GetObject("chkDynamicDestination.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkDynamicDestination.Font = CType(resources.GetObject("chkDynamicDestination.Font"), System.Drawing.Font)
        Me.chkDynamicDestination.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDynamicDestination.Image = CType(resources.GetObject("chkDynamicDestination.Image"), System.Drawing.Image)
        Me.chkDynamicDestination.ImageAlign = CType(resources.GetObject("chkDynamicDestination.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkDynamicDestination.ImageIndex = CType(resources.GetObject("chkDynamicDestination.ImageIndex"), Integer)
        Me.chkDynamicDestination.ImeMode = CType(resources.GetObject("chkDynamicDestination.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkDynamicDestination.Location = CType(resources.GetObject("chkDynamicDestination.Location"), System.Drawing.Point)
        Me.chkDynamicDestination.Name = "chkDynamicDestination"
        Me.chkDynamicDestination.RightToLeft = CType(resources.GetObject("chkDynamicDestination.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkDynamicDestination.Size = CType(resources.GetObject("chkDynamicDestination.Size"), System.Drawing.Size)
        Me.chkDynamicDestination.TabIndex = CType(resources.GetObject("chkDynamicDestination.TabIndex"), Integer)
        Me.chkDynamicDestination.Text = resources.GetString("chkDynamicDestination.Text")
        Me.chkDynamicDestination.TextAlign = CType(resources.GetObject("chkDynamicDestination.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkDynamicDestination.Visible = CBool(resources.GetObject("chkDynamicDestination.Visible"))
        '
        'chkDynamicSource
        '
        Me.chkDynamicSource.AccessibleDescription = resources.GetString("chkDynamicSource.AccessibleDescription")
        Me.chkDynamicSource.AccessibleName = resources.GetString("chkDynamicSource.AccessibleName")
        Me.chkDynamicSource.Anchor = CType(resources.GetObject("chkDynamicSource.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkDynamicSource.Appearance = CType(resources.GetObject("chkDynamicSource.Appearance"), System.Windows.Forms.Appearance)
        Me.chkDynamicSource.BackColor = System.Drawing.SystemColors.Control
        Me.chkDynamicSource.BackgroundImage = CType(resources.GetObject("chkDynamicSource.BackgroundImage"), System.Drawing.Image)
        Me.chkDynamicSource.CheckAlign = CType(resources.GetObject("chkDynamicSource.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkDynamicSource.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDynamicSource.Dock = CType(resources.GetObject("chkDynamicSource.Dock"), System.Windows.Forms.DockStyle)
        Me.chkDynamicSource.Enabled = CBool(resources.GetObject("chkDynamicSource.Enabled"))
        Me.chkDynamicSource.FlatStyle = CType(resources.GetObject("chkDynamicSource.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkDynamicSource.Font = CType(resources.GetObject("chkDynamicSource.Font"), System.Drawing.Font)
        Me.chkDynamicSource.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDynamicSource.Image = CType(resources.GetObject("chkDynamicSource.Image"), System.Drawing.Image)
        Me.chkDynamicSource.ImageAlign = CType(resources.GetObject("chkDynamicSource.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkDynamicSource.ImageIndex = CType(resources.GetObject("chkDynamicSource.ImageIndex"), Integer)
        Me.chkDynamicSource.ImeMode = CType(resources.GetObject("chkDynamicSource.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkDynamicSource.Location = CType(resources.GetObject("chkDynamicSource.Location"), System.Drawing.Point)
        Me.chkDynamicSource.Name = "chkDynamicSource"
        Me.chkDynamicSource.RightToLeft = CType(resources.GetObject("chkDynamicSource.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkDynamicSource.Size = CType(resources.GetObject("chkDynamicSource.Size"), System.Drawing.Size)
        Me.chkDynamicSource.TabIndex = CType(resources.GetObject("chkDynamicSource.TabIndex"), Integer)
        Me.chkDynamicSource.Text = resources.GetString("chkDynamicSource.Text")
        Me.chkDynamicSource.TextAlign = CType(resources.GetObject("chkDynamicSource.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkDynamicSource.Visible = CBool(resources.GetObject("chkDynamicSource.Visible"))
        '
        'txtDestination
        '
        Me.txtDestination.AccessibleDescription = resources.GetString("txtDestination.AccessibleDescription")
        Me.txtDestination.AccessibleName = resources.GetString("txtDestination.AccessibleName")
        Me.txtDestination.Anchor = CType(resources.GetObject("txtDestination.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtDestination.AutoLoad = True
        Me.txtDestination.AutoSave = True
        Me.txtDestination.AutoScroll = CBool(resources.GetObject("txtDestination.AutoScroll"))
        Me.txtDestination.AutoScrollMargin = CType(resources.GetObject("txtDestination.AutoScrollMargin"), System.Drawing.Size)
        Me.txtDestination.AutoScrollMinSize = CType(resources.GetObject("txtDestination.AutoScrollMinSize"), System.Drawing.Size)
        Me.txtDestination.BackgroundImage = CType(resources.GetObject("txtDestination.BackgroundImage"), System.Drawing.Image)
        Me.txtDestination.ButtonBackColor = System.Drawing.SystemColors.Control
        Me.txtDestination.ButtonFlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.txtDestination.ButtonFont = New System.Drawing.Font("MS Mincho", 12.0!)
        Me.txtDestination.ButtonForeColor = System.Drawing.SystemColors.ControlText
        Me.txtDestination.ButtonImage = Nothing
        Me.txtDestination.Dock = CType(resources.GetObject("txtDestination.Dock"), System.Windows.Forms.DockStyle)
        Me.txtDestination.Enabled = CBool(resources.GetObject("txtDestination.Enabled"))
        Me.txtDestination.FileOrFolder = GalroRo.MFilePath.eFileOrFolder.Folder
        Me.txtDestination.FilePath = ""
        Me.txtDestination.Font = CType(resources.GetObject("txtDestination.Font"), System.Drawing.Font)
        Me.txtDestination.ImeMode = CType(resources.GetObject("txtDestination.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtDestination.InitialPath = ""
        Me.txtDestination.IsReadOnly = False
        Me.txtDestination.Location = CType(resources.GetObject("txtDestination.Location"), System.Drawing.Point)
        Me.txtDestination.Name = "txtDestination"
        Me.txtDestination.RightToLeft = CType(resources.GetObject("txtDestination.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtDestination.RootDir = System.Environment.SpecialFolder.MyComputer
        Me.txtDestination.ShowEditBox = False
        Me.txtDestination.Size = CType(resources.GetObject("txtDestination.Size"), System.Drawing.Size)
        Me.txtDestination.StartDir = System.Environment.SpecialFolder.MyComputer
        Me.txtDestination.TabIndex = CType(resources.GetObject("txtDestination.TabIndex"), Integer)
        Me.txtDestination.TextBorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtDestination.TextFont = New System.Drawing.Font("MS Mincho", 12.0!)
        Me.txtDestination.ToolTip = "Please select the Default BackupItem Destination."
        Me.txtDestination.UseNewUI = True
        Me.txtDestination.Visible = CBool(resources.GetObject("txtDestination.Visible"))
        '
        'cbActionType
        '
        Me.cbActionType.AccessibleDescription = resources.GetString("cbActionType.AccessibleDescription")
        Me.cbActionType.AccessibleName = resources.GetString("cbActionType.AccessibleName")
        Me.cbActionType.Anchor = CType(resources.GetObject("cbActionType.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cbActionType.BackgroundImage = CType(resources.GetObject("cbActionType.BackgroundImage"), System.Drawing.Image)
        Me.cbActionType.DisplayMember = "1"
        Me.cbActionType.Dock = CType(resources.GetObject("cbActionType.Dock"), System.Windows.Forms.DockStyle)
        Me.cbActionType.Enabled = CBool(resources.GetObject("cbActionType.Enabled"))
        Me.cbActionType.Font = CType(resources.GetObject("cbActionType.Font"), System.Drawing.Font)
        Me.cbActionType.ImeMode = CType(resources.GetObject("cbActionType.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cbActionType.IntegralHeight = CBool(resources.GetObject("cbActionType.IntegralHeight"))
        Me.cbActionType.ItemHeight = CType(resources.GetObject("cbActionType.ItemHeight"), Integer)
        Me.cbActionType.Items.AddRange(New Object() {resources.GetString("cbActionType.Items"), resources.GetString("cbActionType.Items1"), resources.GetString("cbActionType.Items2"), resources.GetString("cbActionType.Items3")})
        Me.cbActionType.Location = CType(resources.GetObject("cbActionType.Location"), System.Drawing.Point)
        Me.cbActionType.MaxDropDownItems = CType(resources.GetObject("cbActionType.MaxDropDownItems"), Integer)
        Me.cbActionType.MaxLength = CType(resources.GetObject("cbActionType.MaxLength"), Integer)
        Me.cbActionType.Name = "cbActionType"
        Me.cbActionType.RightToLeft = CType(resources.GetObject("cbActionType.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cbActionType.Size = CType(resources.GetObject("cbActionType.Size"), System.Drawing.Size)
        Me.cbActionType.TabIndex = CType(resources.GetObject("cbActionType.TabIndex"), Integer)
        Me.cbActionType.Text = resources.GetString("cbActionType.Text")
        Me.cbActionType.Visible = CBool(resources.GetObject("cbActionType.Visible"))
        '
        'Label8
        '
        Me.Label8.AccessibleDescription = resources.GetString("Label8.AccessibleDescription")
        Me.Label8.AccessibleName = resources.GetString("Label8.AccessibleName")
        Me.Label8.Anchor = CType(resources.GetObject("Label8.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = CBool(resources.GetObject("Label8.AutoSize"))
        Me.Label8.Dock = CType(resources.GetObject("Label8.Dock"), System.Windows.Forms.DockStyle)
        Me.Label8.Enabled = CBool(resources.GetObject("Label8.Enabled"))
        Me.Label8.Font = CType(resources.GetObject("Label8.Font"), System.Drawing.Font)
        Me.Label8.Image = CType(resources.GetObject("Label8.Image"), System.Drawing.Image)
        Me.Label8.ImageAlign = CType(resources.GetObject("Label8.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label8.ImageIndex = CType(resources.GetObject("Label8.ImageIndex"), Integer)
        Me.Label8.ImeMode = CType(resources.GetObject("Label8.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label8.Location = CType(resources.GetObject("Label8.Location"), System.Drawing.Point)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = CType(resources.GetObject("Label8.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label8.Size = CType(resources.GetObject("Label8.Size"), System.Drawing.Size)
        Me.Label8.TabIndex = CType(resources.GetObject("Label8.TabIndex"), Integer)
        Me.Label8.Text = resources.GetString("Label8.Text")
        Me.Label8.TextAlign = CType(resources.GetObject("Label8.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label8.Visible = CBool(resources.GetObject("Label8.Visible"))
        '
        'chkKeepPath
        '
        Me.chkKeepPath.AccessibleDescription = resources.GetString("chkKeepPath.AccessibleDescription")
        Me.chkKeepPath.AccessibleName = resources.GetString("chkKeepPath.AccessibleName")
        Me.chkKeepPath.Anchor = CType(resources.GetObject("chkKeepPath.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkKeepPath.Appearance = CType(resources.GetObject("chkKeepPath.Appearance"), System.Windows.Forms.Appearance)
        Me.chkKeepPath.BackgroundImage = CType(resources.GetObject("chkKeepPath.BackgroundImage"), System.Drawing.Image)
        Me.chkKeepPath.CheckAlign = CType(resources.GetObject("chkKeepPath.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkKeepPath.Checked = True
        Me.chkKeepPath.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkKeepPath.Dock = CType(resources.GetObject("chkKeepPath.Dock"), System.Windows.Forms.DockStyle)
        Me.chkKeepPath.Enabled = CBool(resources.GetObject("chkKeepPath.Enabled"))
        Me.chkKeepPath.FlatStyle = CType(resources.GetObject("chkKeepPath.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkKeepPath.Font = CType(resources.GetObject("chkKeepPath.Font"), System.Drawing.Font)
        Me.chkKeepPath.Image = CType(resources.GetObject("chkKeepPath.Image"), System.Drawing.Image)
        Me.chkKeepPath.ImageAlign = CType(resources.GetObject("chkKeepPath.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkKeepPath.ImageIndex = CType(resources.GetObject("chkKeepPath.ImageIndex"), Integer)
        Me.chkKeepPath.ImeMode = CType(resources.GetObject("chkKeepPath.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkKeepPath.Location = CType(resources.GetObject("chkKeepPath.Location"), System.Drawing.Point)
        Me.chkKeepPath.Name = "chkKeepPath"
        Me.chkKeepPath.RightToLeft = CType(resources.GetObject("chkKeepPath.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkKeepPath.Size = CType(resources.GetObject("chkKeepPath.Size"), System.Drawing.Size)
        Me.chkKeepPath.TabIndex = CType(resources.GetObject("chkKeepPath.TabIndex"), Integer)
        Me.chkKeepPath.Text = resources.GetString("chkKeepPath.Text")
        Me.chkKeepPath.TextAlign = CType(resources.GetObject("chkKeepPath.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkKeepPath.Visible = CBool(resources.GetObject("chkKeepPath.Visible"))
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = resources.GetString("Label2.AccessibleDescription")
        Me.Label2.AccessibleName = resources.GetString("Label2.AccessibleName")
        Me.Label2.Anchor = CType(resources.GetObject("Label2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = CBool(resources.GetObject("Label2.AutoSize"))
        Me.Label2.Dock = CType(resources.GetObject("Label2.Dock"), System.Windows.Forms.DockStyle)
        Me.Label2.Enabled = CBool(resources.GetObject("Label2.Enabled"))
        Me.Label2.Font = CType(resources.GetObject("Label2.Font"), System.Drawing.Font)
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.ImageAlign = CType(resources.GetObject("Label2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label2.ImageIndex = CType(resources.GetObject("Label2.ImageIndex"), Integer)
        Me.Label2.ImeMode = CType(resources.GetObject("Label2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.Point)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = CType(resources.GetObject("Label2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label2.Size = CType(resources.GetObject("Label2.Size"), System.Drawing.Size)
        Me.Label2.TabIndex = CType(resources.GetObject("Label2.TabIndex"), Integer)
        Me.Label2.Text = resources.GetString("Label2.Text")
        Me.Label2.TextAlign = CType(resources.GetObject("Label2.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label2.Visible = CBool(resources.GetObject("Label2.Visible"))
        '
        'chkHidden
        '
        Me.chkHidden.AccessibleDescription = resources.GetString("chkHidden.AccessibleDescription")
        Me.chkHidden.AccessibleName = resources.GetString("chkHidden.AccessibleName")
        Me.chkHidden.Anchor = CType(resources.GetObject("chkHidden.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkHidden.Appearance = CType(resources.GetObject("chkHidden.Appearance"), System.Windows.Forms.Appearance)
        Me.chkHidden.BackgroundImage = CType(resources.GetObject("chkHidden.BackgroundImage"), System.Drawing.Image)
        Me.chkHidden.CheckAlign = CType(resources.GetObject("chkHidden.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkHidden.Checked = True
        Me.chkHidden.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkHidden.Dock = CType(resources.GetObject("chkHidden.Dock"), System.Windows.Forms.DockStyle)
        Me.chkHidden.Enabled = CBool(resources.GetObject("chkHidden.Enabled"))
        Me.chkHidden.FlatStyle = CType(resources.GetObject("chkHidden.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkHidden.Font = CType(resources.GetObject("chkHidden.Font"), System.Drawing.Font)
        Me.chkHidden.Image = CType(resources.GetObject("chkHidden.Image"), System.Drawing.Image)
        Me.chkHidden.ImageAlign = CType(resources.GetObject("chkHidden.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkHidden.ImageIndex = CType(resources.GetObject("chkHidden.ImageIndex"), Integer)
        Me.chkHidden.ImeMode = CType(resources.GetObject("chkHidden.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkHidden.Location = CType(resources.GetObject("chkHidden.Location"), System.Drawing.Point)
        Me.chkHidden.Name = "chkHidden"
        Me.chkHidden.RightToLeft = CType(resources.GetObject("chkHidden.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkHidden.Size = CType(resources.GetObject("chkHidden.Size"), System.Drawing.Size)
        Me.chkHidden.TabIndex = CType(resources.GetObject("chkHidden.TabIndex"), Integer)
        Me.chkHidden.Text = resources.GetString("chkHidden.Text")
        Me.chkHidden.TextAlign = CType(resources.GetObject("chkHidden.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkHidden.Visible = CBool(resources.GetObject("chkHidden.Visible"))
        '
        'chkEnable
        '
        Me.chkEnable.AccessibleDescription = resources.GetString("chkEnable.AccessibleDescription")
        Me.chkEnable.AccessibleName = resources.GetString("chkEnable.AccessibleName")
        Me.chkEnable.Anchor = CType(resources.GetObject("chkEnable.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkEnable.Appearance = CType(resources.GetObject("chkEnable.Appearance"), System.Windows.Forms.Appearance)
        Me.chkEnable.BackgroundImage = CType(resources.GetObject("chkEnable.BackgroundImage"), System.Drawing.Image)
        Me.chkEnable.CheckAlign = CType(resources.GetObject("chkEnable.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkEnable.Checked = True
        Me.chkEnable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEnable.Dock = CType(resources.GetObject("chkEnable.Dock"), System.Windows.Forms.DockStyle)
        Me.chkEnable.Enabled = CBool(resources.GetObject("chkEnable.Enabled"))
        Me.chkEnable.FlatStyle = CType(resources.GetObject("chkEnable.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkEnable.Font = CType(resources.GetObject("chkEnable.Font"), System.Drawing.Font)
        Me.chkEnable.Image = CType(resources.GetObject("chkEnable.Image"), System.Drawing.Image)
        Me.chkEnable.ImageAlign = CType(resources.GetObject("chkEnable.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkEnable.ImageIndex = CType(resources.GetObject("chkEnable.ImageIndex"), Integer)
        Me.chkEnable.ImeMode = CType(resources.GetObject("chkEnable.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkEnable.Location = CType(resources.GetObject("chkEnable.Location"), System.Drawing.Point)
        Me.chkEnable.Name = "chkEnable"
        Me.chkEnable.RightToLeft = CType(resources.GetObject("chkEnable.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkEnable.Size = CType(resources.GetObject("chkEnable.Size"), System.Drawing.Size)
        Me.chkEnable.TabIndex = CType(resources.GetObject("chkEnable.TabIndex"), Integer)
        Me.chkEnable.Text = resources.GetString("chkEnable.Text")
        Me.chkEnable.TextAlign = CType(resources.GetObject("chkEnable.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkEnable.Visible = CBool(resources.GetObject("chkEnable.Visible"))
        '
        'chkOverWrite
        '
        Me.chkOverWrite.AccessibleDescription = resources.GetString("chkOverWrite.AccessibleDescription")
        Me.chkOverWrite.AccessibleName = resources.GetString("chkOverWrite.AccessibleName")
        Me.chkOverWrite.Anchor = CType(resources.GetObject("chkOverWrite.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkOverWrite.Appearance = CType(resources.GetObject("chkOverWrite.Appearance"), System.Windows.Forms.Appearance)
        Me.chkOverWrite.BackgroundImage = CType(resources.GetObject("chkOverWrite.BackgroundImage"), System.Drawing.Image)
        Me.chkOverWrite.CheckAlign = CType(resources.GetObject("chkOverWrite.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkOverWrite.Checked = True
        Me.chkOverWrite.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOverWrite.Dock = CType(resources.GetObject("chkOverWrite.Dock"), System.Windows.Forms.DockStyle)
        Me.chkOverWrite.Enabled = CBool(resources.GetObject("chkOverWrite.Enabled"))
        Me.chkOverWrite.FlatStyle = CType(resources.GetObject("chkOverWrite.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkOverWrite.Font = CType(resources.GetObject("chkOverWrite.Font"), System.Drawing.Font)
        Me.chkOverWrite.Image = CType(resources.GetObject("chkOverWrite.Image"), System.Drawing.Image)
        Me.chkOverWrite.ImageAlign = CType(resources.GetObject("chkOverWrite.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkOverWrite.ImageIndex = CType(resources.GetObject("chkOverWrite.ImageIndex"), Integer)
        Me.chkOverWrite.ImeMode = CType(resources.GetObject("chkOverWrite.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkOverWrite.Location = CType(resources.GetObject("chkOverWrite.Location"), System.Drawing.Point)
        Me.chkOverWrite.Name = "chkOverWrite"
        Me.chkOverWrite.RightToLeft = CType(resources.GetObject("chkOverWrite.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkOverWrite.Size = CType(resources.GetObject("chkOverWrite.Size"), System.Drawing.Size)
        Me.chkOverWrite.TabIndex = CType(resources.GetObject("chkOverWrite.TabIndex"), Integer)
        Me.chkOverWrite.Text = resources.GetString("chkOverWrite.Text")
        Me.chkOverWrite.TextAlign = CType(resources.GetObject("chkOverWrite.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkOverWrite.Visible = CBool(resources.GetObject("chkOverWrite.Visible"))
        '
        'chkIncludeSub
        '
        Me.chkIncludeSub.AccessibleDescription = resources.GetString("chkIncludeSub.AccessibleDescription")
        Me.chkIncludeSub.AccessibleName = resources.GetString("chkIncludeSub.AccessibleName")
        Me.chkIncludeSub.Anchor = CType(resources.GetObject("chkIncludeSub.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkIncludeSub.Appearance = CType(resources.GetObject("chkIncludeSub.Appearance"), System.Windows.Forms.Appearance)
        Me.chkIncludeSub.BackgroundImage = CType(resources.GetObject("chkIncludeSub.BackgroundImage"), System.Drawing.Image)
        Me.chkIncludeSub.CheckAlign = CType(resources.GetObject("chkIncludeSub.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkIncludeSub.Checked = True
        Me.chkIncludeSub.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIncludeSub.Dock = CType(resources.GetObject("chkIncludeSub.Dock"), System.Windows.Forms.DockStyle)
        Me.chkIncludeSub.Enabled = CBool(resources.GetObject("chkIncludeSub.Enabled"))
        Me.chkIncludeSub.FlatStyle = CType(resources.GetObject("chkIncludeSub.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkIncludeSub.Font = CType(resources.GetObject("chkIncludeSub.Font"), System.Drawing.Font)
        Me.chkIncludeSub.Image = CType(resources.GetObject("chkIncludeSub.Image"), System.Drawing.Image)
        Me.chkIncludeSub.ImageAlign = CType(resources.GetObject("chkIncludeSub.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkIncludeSub.ImageIndex = CType(resources.GetObject("chkIncludeSub.ImageIndex"), Integer)
        Me.chkIncludeSub.ImeMode = CType(resources.GetObject("chkIncludeSub.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkIncludeSub.Location = CType(resources.GetObject("chkIncludeSub.Location"), System.Drawing.Point)
        Me.chkIncludeSub.Name = "chkIncludeSub"
        Me.chkIncludeSub.RightToLeft = CType(resources.GetObject("chkIncludeSub.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkIncludeSub.Size = CType(resources.GetObject("chkIncludeSub.Size"), System.Drawing.Size)
        Me.chkIncludeSub.TabIndex = CType(resources.GetObject("chkIncludeSub.TabIndex"), Integer)
        Me.chkIncludeSub.Text = resources.GetString("chkIncludeSub.Text")
        Me.chkIncludeSub.TextAlign = CType(resources.GetObject("chkIncludeSub.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkIncludeSub.Visible = CBool(resources.GetObject("chkIncludeSub.Visible"))
        '
        'chkStartBackup
        '
        Me.chkStartBackup.AccessibleDescription = resources.GetString("chkStartBackup.AccessibleDescription")
        Me.chkStartBackup.AccessibleName = resources.GetString("chkStartBackup.AccessibleName")
        Me.chkStartBackup.Anchor = CType(resources.GetObject("chkStartBackup.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkStartBackup.Appearance = CType(resources.GetObject("chkStartBackup.Appearance"), System.Windows.Forms.Appearance)
        Me.chkStartBackup.BackgroundImage = CType(resources.GetObject("chkStartBackup.BackgroundImage"), System.Drawing.Image)
        Me.chkStartBackup.CheckAlign = CType(resources.GetObject("chkStartBackup.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkStartBackup.Dock = CType(resources.GetObject("chkStartBackup.Dock"), System.Windows.Forms.DockStyle)
        Me.chkStartBackup.Enabled = CBool(resources.GetObject("chkStartBackup.Enabled"))
        Me.chkStartBackup.FlatStyle = CType(resources.GetObject("chkStartBackup.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkStartBackup.Font = CType(resources.GetObject("chkStartBackup.Font"), System.Drawing.Font)
        Me.chkStartBackup.Image = CType(resources.GetObject("chkStartBackup.Image"), System.Drawing.Image)
        Me.chkStartBackup.ImageAlign = CType(resources.GetObject("chkStartBackup.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkStartBackup.ImageIndex = CType(resources.GetObject("chkStartBackup.ImageIndex"), Integer)
        Me.chkStartBackup.ImeMode = CType(resources.GetObject("chkStartBackup.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkStartBackup.Location = CType(resources.GetObject("chkStartBackup.Location"), System.Drawing.Point)
        Me.chkStartBackup.Name = "chkStartBackup"
        Me.chkStartBackup.RightToLeft = CType(resources.GetObject("chkStartBackup.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkStartBackup.Size = CType(resources.GetObject("chkStartBackup.Size"), System.Drawing.Size)
        Me.chkStartBackup.TabIndex = CType(resources.GetObject("chkStartBackup.TabIndex"), Integer)
        Me.chkStartBackup.Text = resources.GetString("chkStartBackup.Text")
        Me.chkStartBackup.TextAlign = CType(resources.GetObject("chkStartBackup.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkStartBackup.Visible = CBool(resources.GetObject("chkStartBackup.Visible"))
        '
        'tpRegistry
        '
        Me.tpRegistry.AccessibleDescription = resources.GetString("tpRegistry.AccessibleDescription")
        Me.tpRegistry.AccessibleName = resources.GetString("tpRegistry.AccessibleName")
        Me.tpRegistry.Anchor = CType(resources.GetObject("tpRegistry.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tpRegistry.AutoScroll = CBool(resources.GetObject("tpRegistry.AutoScroll"))
        Me.tpRegistry.AutoScrollMargin = CType(resources.GetObject("tpRegistry.AutoScrollMargin"), System.Drawing.Size)
        Me.tpRegistry.AutoScrollMinSize = CType(resources.GetObject("tpRegistry.AutoScrollMinSize"), System.Drawing.Size)
        Me.tpRegistry.BackgroundImage = CType(resources.GetObject("tpRegistry.BackgroundImage"), System.Drawing.Image)
        Me.tpRegistry.Controls.Add(Me.GroupBox1)
        Me.tpRegistry.Controls.Add(Me.Label7)
        Me.tpRegistry.Controls.Add(Me.chkRegEnable)
        Me.tpRegistry.Controls.Add(Me.chkRegOverWrite)
        Me.tpRegistry.Controls.Add(Me.chkRegStartBackup)
        Me.tpRegistry.Dock = CType(resources.GetObject("tpRegistry.Dock"), System.Windows.Forms.DockStyle)
        Me.tpRegistry.Enabled = CBool(resources.GetObject("tpRegistry.Enabled"))
        Me.tpRegistry.Font = CType(resources.GetObject("tpRegistry.Font"), System.Drawing.Font)
        Me.tpRegistry.ImageIndex = CType(resources.GetObject("tpRegistry.ImageIndex"), Integer)
        Me.tpRegistry.ImeMode = CType(resources.GetObject("tpRegistry.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tpRegistry.Location = CType(resources.GetObject("tpRegistry.Location"), System.Drawing.Point)
        Me.tpRegistry.Name = "tpRegistry"
        Me.tpRegistry.RightToLeft = CType(resources.GetObject("tpRegistry.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tpRegistry.Size = CType(resources.GetObject("tpRegistry.Size"), System.Drawing.Size)
        Me.tpRegistry.TabIndex = CType(resources.GetObject("tpRegistry.TabIndex"), Integer)
        Me.tpRegistry.Text = resources.GetString("tpRegistry.Text")
        Me.tpRegistry.ToolTipText = resources.GetString("tpRegistry.ToolTipText")
        Me.tpRegistry.Visible = CBool(resources.GetObject("tpRegistry.Visible"))
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = resources.GetString("GroupBox1.AccessibleDescription")
        Me.GroupBox1.AccessibleName = resources.GetString("GroupBox1.AccessibleName")
        Me.GroupBox1.Anchor = CType(resources.GetObject("GroupBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txtRegDeadline)
        Me.GroupBox1.Dock = CType(resources.GetObject("GroupBox1.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox1.Enabled = CBool(resources.GetObject("GroupBox1.Enabled"))
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Font = CType(resources.GetObject("GroupBox1.Font"), System.Drawing.Font)
        Me.GroupBox1.ImeMode = CType(resources.GetObject("GroupBox1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox1.Location = CType(resources.GetObject("GroupBox1.Location"), System.Drawing.Point)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = CType(resources.GetObject("GroupBox1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox1.Size = CType(resources.GetObject("GroupBox1.Size"), System.Drawing.Size)
        Me.GroupBox1.TabIndex = CType(resources.GetObject("GroupBox1.TabIndex"), Integer)
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = resources.GetString("GroupBox1.Text")
        Me.GroupBox1.Visible = CBool(resources.GetObject("GroupBox1.Visible"))
        '
        'Label10
        '
        Me.Label10.AccessibleDescription = resources.GetString("Label10.AccessibleDescription")
        Me.Label10.AccessibleName = resources.GetString("Label10.AccessibleName")
        Me.Label10.Anchor = CType(resources.GetObject("Label10.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = CBool(resources.GetObject("Label10.AutoSize"))
        Me.Label10.Dock = CType(resources.GetObject("Label10.Dock"), System.Windows.Forms.DockStyle)
        Me.Label10.Enabled = CBool(resources.GetObject("Label10.Enabled"))
        Me.Label10.Font = CType(resources.GetObject("Label10.Font"), System.Drawing.Font)
        Me.Label10.Image = CType(resources.GetObject("Label10.Image"), System.Drawing.Image)
        Me.Label10.ImageAlign = CType(resources.GetObject("Label10.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label10.ImageIndex = CType(resources.GetObject("Label10.ImageIndex"), Integer)
        Me.Label10.ImeMode = CType(resources.GetObject("Label10.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label10.Location = CType(resources.GetObject("Label10.Location"), System.Drawing.Point)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = CType(resources.GetObject("Label10.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label10.Size = CType(resources.GetObject("Label10.Size"), System.Drawing.Size)
        Me.Label10.TabIndex = CType(resources.GetObject("Label10.TabIndex"), Integer)
        Me.Label10.Text = resources.GetString("Label10.Text")
        Me.Label10.TextAlign = CType(resources.GetObject("Label10.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label10.Visible = CBool(resources.GetObject("Label10.Visible"))
        '
        'Label9
        '
        Me.Label9.AccessibleDescription = resources.GetString("Label9.AccessibleDescription")
        Me.Label9.AccessibleName = resources.GetString("Label9.AccessibleName")
        Me.Label9.Anchor = CType(resources.GetObject("Label9.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = CBool(resources.GetObject("Label9.AutoSize"))
        Me.Label9.Dock = CType(resources.GetObject("Label9.Dock"), System.Windows.Forms.DockStyle)
        Me.Label9.Enabled = CBool(resources.GetObject("Label9.Enabled"))
        Me.Label9.Font = CType(resources.GetObject("Label9.Font"), System.Drawing.Font)
        Me.Label9.Image = CType(resources.GetObject("Label9.Image"), System.Drawing.Image)
        Me.Label9.ImageAlign = CType(resources.GetObject("Label9.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label9.ImageIndex = CType(resources.GetObject("Label9.ImageIndex"), Integer)
        Me.Label9.ImeMode = CType(resources.GetObject("Label9.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label9.Location = CType(resources.GetObject("Label9.Location"), System.Drawing.Point)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = CType(resources.GetObject("Label9.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label9.Size = CType(resources.GetObject("Label9.Size"), System.Drawing.Size)
        Me.Label9.TabIndex = CType(resources.GetObject("Label9.TabIndex"), Integer)
        Me.Label9.Text = resources.GetString("Label9.Text")
        Me.Label9.TextAlign = CType(resources.GetObject("Label9.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label9.Visible = CBool(resources.GetObject("Label9.Visible"))
        '
        'txtRegDeadline
        '
        Me.txtRegDeadline.AccessibleDescription = resources.GetString("txtRegDeadline.AccessibleDescription")
        Me.txtRegDeadline.AccessibleName = resources.GetString("txtRegDeadline.AccessibleName")
        Me.txtRegDeadline.Anchor = CType(resources.GetObject("txtRegDeadline.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtRegDeadline.AutoSize = CBool(resources.GetObject("txtRegDeadline.AutoSize"))
        Me.txtRegDeadline.BackgroundImage = CType(resources.GetObject("txtRegDeadline.BackgroundImage"), System.Drawing.Image)
        Me.txtRegDeadline.Dock = CType(resources.GetObject("txtRegDeadline.Dock"), System.Windows.Forms.DockStyle)
        Me.txtRegDeadline.Enabled = CBool(resources.GetObject("txtRegDeadline.Enabled"))
        Me.txtRegDeadline.Font = CType(resources.GetObject("txtRegDeadline.Font"), System.Drawing.Font)
        Me.txtRegDeadline.ImeMode = CType(resources.GetObject("txtRegDeadline.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtRegDeadline.Location = CType(resources.GetObject("txtRegDeadline.Location"), System.Drawing.Point)
        Me.txtRegDeadline.MaxLength = CType(resources.GetObject("txtRegDeadline.MaxLength"), Integer)
        Me.txtRegDeadline.Multiline = CBool(resources.GetObject("txtRegDeadline.Multiline"))
        Me.txtRegDeadline.Name = "txtRegDeadline"
        Me.txtRegDeadline.PasswordChar = CType(resources.GetObject("txtRegDeadline.PasswordChar"), Char)
        Me.txtRegDeadline.RightToLeft = CType(resources.GetObject("txtRegDeadline.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtRegDeadline.ScrollBars = CType(resources.GetObject("txtRegDeadline.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtRegDeadline.Size = CType(resources.GetObject("txtRegDeadline.Size"), System.Drawing.Size)
        Me.txtRegDeadline.TabIndex = CType(resources.GetObject("txtRegDeadline.TabIndex"), Integer)
        Me.txtRegDeadline.Text = resources.GetString("txtRegDeadline.Text")
        Me.txtRegDeadline.TextAlign = CType(resources.GetObject("txtRegDeadline.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtRegDeadline.Visible = CBool(resources.GetObject("txtRegDeadline.Visible"))
        Me.txtRegDeadline.WordWrap = CBool(resources.GetObject("txtRegDeadline.WordWrap"))
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = resources.GetString("Label7.AccessibleDescription")
        Me.Label7.AccessibleName = resources.GetString("Label7.AccessibleName")
        Me.Label7.Anchor = CType(resources.GetObject("Label7.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = CBool(resources.GetObject("Label7.AutoSize"))
        Me.Label7.Dock = CType(resources.GetObject("Label7.Dock"), System.Windows.Forms.DockStyle)
        Me.Label7.Enabled = CBool(resources.GetObject("Label7.Enabled"))
        Me.Label7.Font = CType(resources.GetObject("Label7.Font"), System.Drawing.Font)
        Me.Label7.Image = CType(resources.GetObject("Label7.Image"), System.Drawing.Image)
        Me.Label7.ImageAlign = CType(resources.GetObject("Label7.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label7.ImageIndex = CType(resources.GetObject("Label7.ImageIndex"), Integer)
        Me.Label7.ImeMode = CType(resources.GetObject("Label7.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label7.Location = CType(resources.GetObject("Label7.Location"), System.Drawing.Point)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = CType(resources.GetObject("Label7.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label7.Size = CType(resources.GetObject("Label7.Size"), System.Drawing.Size)
        Me.Label7.TabIndex = CType(resources.GetObject("Label7.TabIndex"), Integer)
        Me.Label7.Text = resources.GetString("Label7.Text")
        Me.Label7.TextAlign = CType(resources.GetObject("Label7.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label7.Visible = CBool(resources.GetObject("Label7.Visible"))
        '
        'chkRegEnable
        '
        Me.chkRegEnable.AccessibleDescription = resources.GetString("chkRegEnable.AccessibleDescription")
        Me.chkRegEnable.AccessibleName = resources.GetString("chkRegEnable.AccessibleName")
        Me.chkRegEnable.Anchor = CType(resources.GetObject("chkRegEnable.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkRegEnable.Appearance = CType(resources.GetObject("chkRegEnable.Appearance"), System.Windows.Forms.Appearance)
        Me.chkRegEnable.BackgroundImage = CType(resources.GetObject("chkRegEnable.BackgroundImage"), System.Drawing.Image)
        Me.chkRegEnable.CheckAlign = CType(resources.GetObject("chkRegEnable.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkRegEnable.Checked = True
        Me.chkRegEnable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRegEnable.Dock = CType(resources.GetObject("chkRegEnable.Dock"), System.Windows.Forms.DockStyle)
        Me.chkRegEnable.Enabled = CBool(resources.GetObject("chkRegEnable.Enabled"))
        Me.chkRegEnable.FlatStyle = CType(resources.GetObject("chkRegEnable.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkRegEnable.Font = CType(resources.GetObject("chkRegEnable.Font"), System.Drawing.Font)
        Me.chkRegEnable.Image = CType(resources.GetObject("chkRegEnable.Image"), System.Drawing.Image)
        Me.chkRegEnable.ImageAlign = CType(resources.GetObject("chkRegEnable.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkRegEnable.ImageIndex = CType(resources.GetObject("chkRegEnable.ImageIndex"), Integer)
        Me.chkRegEnable.ImeMode = CType(resources.GetObject("chkRegEnable.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkRegEnable.Location = CType(resources.GetObject("chkRegEnable.Location"), System.Drawing.Point)
        Me.chkRegEnable.Name = "chkRegEnable"
        Me.chkRegEnable.RightToLeft = CType(resources.GetObject("chkRegEnable.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkRegEnable.Size = CType(resources.GetObject("chkRegEnable.Size"), System.Drawing.Size)
        Me.chkRegEnable.TabIndex = CType(resources.GetObject("chkRegEnable.TabIndex"), Integer)
        Me.chkRegEnable.Text = resources.GetString("chkRegEnable.Text")
        Me.chkRegEnable.TextAlign = CType(resources.GetObject("chkRegEnable.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkRegEnable.Visible = CBool(resources.GetObject("chkRegEnable.Visible"))
        '
        'chkRegOverWrite
        '
        Me.chkRegOverWrite.AccessibleDescription = resources.GetString("chkRegOverWrite.AccessibleDescription")
        Me.chkRegOverWrite.AccessibleName = resources.GetString("chkRegOverWrite.AccessibleName")
        Me.chkRegOverWrite.Anchor = CType(resources.GetObject("chkRegOverWrite.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkRegOverWrite.Appearance = CType(resources.GetObject("chkRegOverWrite.Appearance"), System.Windows.Forms.Appearance)
        Me.chkRegOverWrite.BackgroundImage = CType(resources.GetObject("chkRegOverWrite.BackgroundImage"), System.Drawing.Image)
        Me.chkRegOverWrite.CheckAlign = CType(resources.GetObject("chkRegOverWrite.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkRegOverWrite.Checked = True
        Me.chkRegOverWrite.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRegOverWrite.Dock = CType(resources.GetObject("chkRegOverWrite.Dock"), System.Windows.Forms.DockStyle)
        Me.chkRegOverWrite.Enabled = CBool(resources.GetObject("chkRegOverWrite.Enabled"))
        Me.chkRegOverWrite.FlatStyle = CType(resources.GetObject("chkRegOverWrite.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkRegOverWrite.Font = CType(resources.GetObject("chkRegOverWrite.Font"), System.Drawing.Font)
        Me.chkRegOverWrite.Image = CType(resources.GetObject("chkRegOverWrite.Image"), System.Drawing.Image)
        Me.chkRegOverWrite.ImageAlign = CType(resources.GetObject("chkRegOverWrite.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkRegOverWrite.ImageIndex = CType(resources.GetObject("chkRegOverWrite.ImageIndex"), Integer)
        Me.chkRegOverWrite.ImeMode = CType(resources.GetObject("chkRegOverWrite.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkRegOverWrite.Location = CType(resources.GetObject("chkRegOverWrite.Location"), System.Drawing.Point)
        Me.chkRegOverWrite.Name = "chkRegOverWrite"
        Me.chkRegOverWrite.RightToLeft = CType(resources.GetObject("chkRegOverWrite.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkRegOverWrite.Size = CType(resources.GetObject("chkRegOverWrite.Size"), System.Drawing.Size)
        Me.chkRegOverWrite.TabIndex = CType(resources.GetObject("chkRegOverWrite.TabIndex"), Integer)
        Me.chkRegOverWrite.Text = resources.GetString("chkRegOverWrite.Text")
        Me.chkRegOverWrite.TextAlign = CType(resources.GetObject("chkRegOverWrite.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkRegOverWrite.Visible = CBool(resources.GetObject("chkRegOverWrite.Visible"))
        '
        'chkRegStartBackup
        '
        Me.chkRegStartBackup.AccessibleDescription = resources.GetString("chkRegStartBackup.AccessibleDescription")
        Me.chkRegStartBackup.AccessibleName = resources.GetString("chkRegStartBackup.AccessibleName")
        Me.chkRegStartBackup.Anchor = CType(resources.GetObject("chkRegStartBackup.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkRegStartBackup.Appearance = CType(resources.GetObject("chkRegStartBackup.Appearance"), System.Windows.Forms.Appearance)
        Me.chkRegStartBackup.BackgroundImage = CType(resources.GetObject("chkRegStartBackup.BackgroundImage"), System.Drawing.Image)
        Me.chkRegStartBackup.CheckAlign = CType(resources.GetObject("chkRegStartBackup.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkRegStartBackup.Dock = CType(resources.GetObject("chkRegStartBackup.Dock"), System.Windows.Forms.DockStyle)
        Me.chkRegStartBackup.Enabled = CBool(resources.GetObject("chkRegStartBackup.Enabled"))
        Me.chkRegStartBackup.FlatStyle = CType(resources.GetObject("chkRegStartBackup.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkRegStartBackup.Font = CType(resources.GetObject("chkRegStartBackup.Font"), System.Drawing.Font)
        Me.chkRegStartBackup.Image = CType(resources.GetObject("chkRegStartBackup.Image"), System.Drawing.Image)
        Me.chkRegStartBackup.ImageAlign = CType(resources.GetObject("chkRegStartBackup.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkRegStartBackup.ImageIndex = CType(resources.GetObject("chkRegStartBackup.ImageIndex"), Integer)
        Me.chkRegStartBackup.ImeMode = CType(resources.GetObject("chkRegStartBackup.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkRegStartBackup.Location = CType(resources.GetObject("chkRegStartBackup.Location"), System.Drawing.Point)
        Me.chkRegStartBackup.Name = "chkRegStartBackup"
        Me.chkRegStartBackup.RightToLeft = CType(resources.GetObject("chkRegStartBackup.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkRegStartBackup.Size = CType(resources.GetObject("chkRegStartBackup.Size"), System.Drawing.Size)
        Me.chkRegStartBackup.TabIndex = CType(resources.GetObject("chkRegStartBackup.TabIndex"), Integer)
        Me.chkRegStartBackup.Text = resources.GetString("chkRegStartBackup.Text")
        Me.chkRegStartBackup.TextAlign = CType(resources.GetObject("chkRegStartBackup.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkRegStartBackup.Visible = CBool(resources.GetObject("chkRegStartBackup.Visible"))
        '
        'cmdCancel
        '
        Me.cmdCancel.AccessibleDescription = resources.GetString("cmdCancel.AccessibleDescription")
        Me.cmdCancel.AccessibleName = resources.GetString("cmdCancel.AccessibleName")
        Me.cmdCancel.Anchor = CType(resources.GetObject("cmdCancel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.BackgroundImage = CType(resources.GetObject("cmdCancel.BackgroundImage"), System.Drawing.Image)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Dock = CType(resources.GetObject("cmdCancel.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdCancel.Enabled = CBool(resources.GetObject("cmdCancel.Enabled"))
        Me.cmdCancel.FlatStyle = CType(resources.GetObject("cmdCancel.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdCancel.Font = CType(resources.GetObject("cmdCancel.Font"), System.Drawing.Font)
        Me.cmdCancel.Image = CType(resources.GetObject("cmdCancel.Image"), System.Drawing.Image)
        Me.cmdCancel.ImageAlign = CType(resources.GetObject("cmdCancel.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdCancel.ImageIndex = CType(resources.GetObject("cmdCancel.ImageIndex"), Integer)
        Me.cmdCancel.ImeMode = CType(resources.GetObject("cmdCancel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdCancel.Location = CType(resources.GetObject("cmdCancel.Location"), System.Drawing.Point)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = CType(resources.GetObject("cmdCancel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdCancel.Size = CType(resources.GetObject("cmdCancel.Size"), System.Drawing.Size)
        Me.cmdCancel.TabIndex = CType(resources.GetObject("cmdCancel.TabIndex"), Integer)
        Me.cmdCancel.Text = resources.GetString("cmdCancel.Text")
        Me.cmdCancel.TextAlign = CType(resources.GetObject("cmdCancel.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdCancel.Visible = CBool(resources.GetObject("cmdCancel.Visible"))
        '
        'cmdOK
        '
        Me.cmdOK.AccessibleDescription = resources.GetString("cmdOK.AccessibleDescription")
        Me.cmdOK.AccessibleName = resources.GetString("cmdOK.AccessibleName")
        Me.cmdOK.Anchor = CType(resources.GetObject("cmdOK.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.BackgroundImage = CType(resources.GetObject("cmdOK.BackgroundImage"), System.Drawing.Image)
        Me.cmdOK.Dock = CType(resources.GetObject("cmdOK.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdOK.Enabled = CBool(resources.GetObject("cmdOK.Enabled"))
        Me.cmdOK.FlatStyle = CType(resources.GetObject("cmdOK.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdOK.Font = CType(resources.GetObject("cmdOK.Font"), System.Drawing.Font)
        Me.cmdOK.Image = CType(resources.GetObject("cmdOK.Image"), System.Drawing.Image)
        Me.cmdOK.ImageAlign = CType(resources.GetObject("cmdOK.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdOK.ImageIndex = CType(resources.GetObject("cmdOK.ImageIndex"), Integer)
        Me.cmdOK.ImeMode = CType(resources.GetObject("cmdOK.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdOK.Location = CType(resources.GetObject("cmdOK.Location"), System.Drawing.Point)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = CType(resources.GetObject("cmdOK.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdOK.Size = CType(resources.GetObject("cmdOK.Size"), System.Drawing.Size)
        Me.cmdOK.TabIndex = CType(resources.GetObject("cmdOK.TabIndex"), Integer)
        Me.cmdOK.Text = resources.GetString("cmdOK.Text")
        Me.cmdOK.TextAlign = CType(resources.GetObject("cmdOK.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdOK.Visible = CBool(resources.GetObject("cmdOK.Visible"))
        '
        'frmOptions
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CBool(resources.GetObject("$this.AutoScroll"))
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.tcOptions)
        Me.Enabled = CBool(resources.GetObject("$this.Enabled"))
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimizeBox = False
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "frmOptions"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.tcOptions.ResumeLayout(False)
        Me.tpNormal.ResumeLayout(False)
        CType(Me.tbCopyBuffer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpDefault.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.tpRegistry.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
