Partial Class frmRegSoftware

    'Form 覆寫 Dispose 以清除元件清單。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

#Region "Windows 窗體設計工具產生的程式碼 "

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmRegSoftware))
		Me.tvRegistry = New GalroRo.MRegistryTree
		Me.mnuMain = New System.Windows.Forms.MainMenu
		Me.mnuAction = New System.Windows.Forms.MenuItem
		Me.mnuRecover = New System.Windows.Forms.MenuItem
		Me.mnuAddKeyToRegItem = New System.Windows.Forms.MenuItem
		Me.gbBackup = New System.Windows.Forms.GroupBox
		Me.cmdStartCreate = New System.Windows.Forms.Button
		Me.chkOverwrite = New System.Windows.Forms.CheckBox
		Me.txtDestination = New GalroRo.MFilePath
		Me.chkQuiet = New System.Windows.Forms.CheckBox
		Me.gbBackup.SuspendLayout()
		Me.SuspendLayout()
		'
		'tvRegistry
		'
		Me.tvRegistry.AccessibleDescription = resources.GetString("tvRegistry.AccessibleDescription")
		Me.tvRegistry.AccessibleName = resources.GetString("tvRegistry.AccessibleName")
		Me.tvRegistry.Anchor = CType(resources.GetObject("tvRegistry.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.tvRegistry.AutoScroll = CType(resources.GetObject("tvRegistry.AutoScroll"), Boolean)
		Me.tvRegistry.AutoScrollMargin = CType(resources.GetObject("tvRegistry.AutoScrollMargin"), System.Drawing.Size)
		Me.tvRegistry.AutoScrollMinSize = CType(resources.GetObject("tvRegistry.AutoScrollMinSize"), System.Drawing.Size)
		Me.tvRegistry.BackgroundImage = CType(resources.GetObject("tvRegistry.BackgroundImage"), System.Drawing.Image)
		Me.tvRegistry.Dock = CType(resources.GetObject("tvRegistry.Dock"), System.Windows.Forms.DockStyle)
		Me.tvRegistry.Enabled = CType(resources.GetObject("tvRegistry.Enabled"), Boolean)
		Me.tvRegistry.Font = CType(resources.GetObject("tvRegistry.Font"), System.Drawing.Font)
		Me.tvRegistry.ImeMode = CType(resources.GetObject("tvRegistry.ImeMode"), System.Windows.Forms.ImeMode)
		Me.tvRegistry.Location = CType(resources.GetObject("tvRegistry.Location"), System.Drawing.Point)
		Me.tvRegistry.Name = "tvRegistry"
		Me.tvRegistry.RightToLeft = CType(resources.GetObject("tvRegistry.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.tvRegistry.Size = CType(resources.GetObject("tvRegistry.Size"), System.Drawing.Size)
		Me.tvRegistry.TabIndex = CType(resources.GetObject("tvRegistry.TabIndex"), Integer)
		Me.tvRegistry.Visible = CType(resources.GetObject("tvRegistry.Visible"), Boolean)
		'
		'mnuMain
		'
		Me.mnuMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAction})
		Me.mnuMain.RightToLeft = CType(resources.GetObject("mnuMain.RightToLeft"), System.Windows.Forms.RightToLeft)
		'
		'mnuAction
		'
		Me.mnuAction.Enabled = CType(resources.GetObject("mnuAction.Enabled"), Boolean)
		Me.mnuAction.Index = 0
		Me.mnuAction.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuRecover, Me.mnuAddKeyToRegItem})
		Me.mnuAction.Shortcut = CType(resources.GetObject("mnuAction.Shortcut"), System.Windows.Forms.Shortcut)
		Me.mnuAction.ShowShortcut = CType(resources.GetObject("mnuAction.ShowShortcut"), Boolean)
		Me.mnuAction.Text = resources.GetString("mnuAction.Text")
		Me.mnuAction.Visible = CType(resources.GetObject("mnuAction.Visible"), Boolean)
		'
		'mnuRecover
		'
		Me.mnuRecover.Enabled = CType(resources.GetObject("mnuRecover.Enabled"), Boolean)
		Me.mnuRecover.Index = 0
		Me.mnuRecover.Shortcut = CType(resources.GetObject("mnuRecover.Shortcut"), System.Windows.Forms.Shortcut)
		Me.mnuRecover.ShowShortcut = CType(resources.GetObject("mnuRecover.ShowShortcut"), Boolean)
		Me.mnuRecover.Text = resources.GetString("mnuRecover.Text")
		Me.mnuRecover.Visible = CType(resources.GetObject("mnuRecover.Visible"), Boolean)
		'
		'mnuAddKeyToRegItem
		'
		Me.mnuAddKeyToRegItem.Enabled = CType(resources.GetObject("mnuAddKeyToRegItem.Enabled"), Boolean)
		Me.mnuAddKeyToRegItem.Index = 1
		Me.mnuAddKeyToRegItem.Shortcut = CType(resources.GetObject("mnuAddKeyToRegItem.Shortcut"), System.Windows.Forms.Shortcut)
		Me.mnuAddKeyToRegItem.ShowShortcut = CType(resources.GetObject("mnuAddKeyToRegItem.ShowShortcut"), Boolean)
		Me.mnuAddKeyToRegItem.Text = resources.GetString("mnuAddKeyToRegItem.Text")
		Me.mnuAddKeyToRegItem.Visible = CType(resources.GetObject("mnuAddKeyToRegItem.Visible"), Boolean)
		'
		'gbBackup
		'
		Me.gbBackup.AccessibleDescription = resources.GetString("gbBackup.AccessibleDescription")
		Me.gbBackup.AccessibleName = resources.GetString("gbBackup.AccessibleName")
		Me.gbBackup.Anchor = CType(resources.GetObject("gbBackup.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.gbBackup.BackgroundImage = CType(resources.GetObject("gbBackup.BackgroundImage"), System.Drawing.Image)
		Me.gbBackup.Controls.Add(Me.cmdStartCreate)
		Me.gbBackup.Controls.Add(Me.chkOverwrite)
		Me.gbBackup.Controls.Add(Me.txtDestination)
		Me.gbBackup.Controls.Add(Me.chkQuiet)
		Me.gbBackup.Dock = CType(resources.GetObject("gbBackup.Dock"), System.Windows.Forms.DockStyle)
		Me.gbBackup.Enabled = CType(resources.GetObject("gbBackup.Enabled"), Boolean)
		Me.gbBackup.Font = CType(resources.GetObject("gbBackup.Font"), System.Drawing.Font)
		Me.gbBackup.ImeMode = CType(resources.GetObject("gbBackup.ImeMode"), System.Windows.Forms.ImeMode)
		Me.gbBackup.Location = CType(resources.GetObject("gbBackup.Location"), System.Drawing.Point)
		Me.gbBackup.Name = "gbBackup"
		Me.gbBackup.RightToLeft = CType(resources.GetObject("gbBackup.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.gbBackup.Size = CType(resources.GetObject("gbBackup.Size"), System.Drawing.Size)
		Me.gbBackup.TabIndex = CType(resources.GetObject("gbBackup.TabIndex"), Integer)
		Me.gbBackup.TabStop = False
		Me.gbBackup.Text = resources.GetString("gbBackup.Text")
		Me.gbBackup.Visible = CType(resources.GetObject("gbBackup.Visible"), Boolean)
		'
		'cmdStartCreate
		'
		Me.cmdStartCreate.AccessibleDescription = resources.GetString("cmdStartCreate.AccessibleDescription")
		Me.cmdStartCreate.AccessibleName = resources.GetString("cmdStartCreate.AccessibleName")
		Me.cmdStartCreate.Anchor = CType(resources.GetObject("cmdStartCreate.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.cmdStartCreate.BackgroundImage = CType(resources.GetObject("cmdStartCreate.BackgroundImage"), System.Drawing.Image)
		Me.cmdStartCreate.Dock = CType(resources.GetObject("cmdStartCreate.Dock"), System.Windows.Forms.DockStyle)
		Me.cmdStartCreate.Enabled = CType(resources.GetObject("cmdStartCreate.Enabled"), Boolean)
		Me.cmdStartCreate.FlatStyle = CType(resources.GetObject("cmdStartCreate.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.cmdStartCreate.Font = CType(resources.GetObject("cmdStartCreate.Font"), System.Drawing.Font)
		Me.cmdStartCreate.Image = CType(resources.GetObject("cmdStartCreate.Image"), System.Drawing.Image)
		Me.cmdStartCreate.ImageAlign = CType(resources.GetObject("cmdStartCreate.ImageAlign"), System.Drawing.ContentAlignment)
		Me.cmdStartCreate.ImageIndex = CType(resources.GetObject("cmdStartCreate.ImageIndex"), Integer)
		Me.cmdStartCreate.ImeMode = CType(resources.GetObject("cmdStartCreate.ImeMode"), System.Windows.Forms.ImeMode)
		Me.cmdStartCreate.Location = CType(resources.GetObject("cmdStartCreate.Location"), System.Drawing.Point)
		Me.cmdStartCreate.Name = "cmdStartCreate"
		Me.cmdStartCreate.RightToLeft = CType(resources.GetObject("cmdStartCreate.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.cmdStartCreate.Size = CType(resources.GetObject("cmdStartCreate.Size"), System.Drawing.Size)
		Me.cmdStartCreate.TabIndex = CType(resources.GetObject("cmdStartCreate.TabIndex"), Integer)
		Me.cmdStartCreate.Text = resources.GetString("cmdStartCreate.Text")
		Me.cmdStartCreate.TextAlign = CType(resources.GetObject("cmdStartCreate.TextAlign"), System.Drawing.ContentAlignment)
		Me.cmdStartCreate.Visible = CType(resources.GetObject("cmdStartCreate.Visible"), Boolean)
		'
		'chkOverwrite
		'
		Me.chkOverwrite.AccessibleDescription = resources.GetString("chkOverwrite.AccessibleDescription")
		Me.chkOverwrite.AccessibleName = resources.GetString("chkOverwrite.AccessibleName")
		Me.chkOverwrite.Anchor = CType(resources.GetObject("chkOverwrite.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.chkOverwrite.Appearance = CType(resources.GetObject("chkOverwrite.Appearance"), System.Windows.Forms.Appearance)
		Me.chkOverwrite.BackgroundImage = CType(resources.GetObject("chkOverwrite.BackgroundImage"), System.Drawing.Image)
		Me.chkOverwrite.CheckAlign = CType(resources.GetObject("chkOverwrite.CheckAlign"), System.Drawing.ContentAlignment)
		Me.chkOverwrite.Dock = CType(resources.GetObject("chkOverwrite.Dock"), System.Windows.Forms.DockStyle)
		Me.chkOverwrite.Enabled = CType(resources.GetObject("chkOverwrite.Enabled"), Boolean)
		Me.chkOverwrite.FlatStyle = CType(resources.GetObject("chkOverwrite.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.chkOverwrite.Font = CType(resources.GetObject("chkOverwrite.Font"), System.Drawing.Font)
		Me.chkOverwrite.Image = CType(resources.GetObject("chkOverwrite.Image"), System.Drawing.Image)
		Me.chkOverwrite.ImageAlign = CType(resources.GetObject("chkOverwrite.ImageAlign"), System.Drawing.ContentAlignment)
		Me.chkOverwrite.ImageIndex = CType(resources.GetObject("chkOverwrite.ImageIndex"), Integer)
		Me.chkOverwrite.ImeMode = CType(resources.GetObject("chkOverwrite.ImeMode"), System.Windows.Forms.ImeMode)
		Me.chkOverwrite.Location = CType(resources.GetObject("chkOverwrite.Location"), System.Drawing.Point)
		Me.chkOverwrite.Name = "chkOverwrite"
		Me.chkOverwrite.RightToLeft = CType(resources.GetObject("chkOverwrite.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.chkOverwrite.Size = CType(resources.GetObject("chkOverwrite.Size"), System.Drawing.Size)
		Me.chkOverwrite.TabIndex = CType(resources.GetObject("chkOverwrite.TabIndex"), Integer)
		Me.chkOverwrite.Text = resources.GetString("chkOverwrite.Text")
		Me.chkOverwrite.TextAlign = CType(resources.GetObject("chkOverwrite.TextAlign"), System.Drawing.ContentAlignment)
		Me.chkOverwrite.Visible = CType(resources.GetObject("chkOverwrite.Visible"), Boolean)
		'
		'txtDestination
		'
		Me.txtDestination.AccessibleDescription = resources.GetString("txtDestination.AccessibleDescription")
		Me.txtDestination.AccessibleName = resources.GetString("txtDestination.AccessibleName")
		Me.txtDestination.Anchor = CType(resources.GetObject("txtDestination.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.txtDestination.AutoLoad = True
		Me.txtDestination.AutoSave = True
		Me.txtDestination.AutoScroll = CType(resources.GetObject("txtDestination.AutoScroll"), Boolean)
		Me.txtDestination.AutoScrollMargin = CType(resources.GetObject("txtDestination.AutoScrollMargin"), System.Drawing.Size)
		Me.txtDestination.AutoScrollMinSize = CType(resources.GetObject("txtDestination.AutoScrollMinSize"), System.Drawing.Size)
		Me.txtDestination.BackgroundImage = CType(resources.GetObject("txtDestination.BackgroundImage"), System.Drawing.Image)
		Me.txtDestination.ButtonBackColor = System.Drawing.SystemColors.Control
		Me.txtDestination.ButtonFlatStyle = System.Windows.Forms.FlatStyle.Standard
		Me.txtDestination.ButtonFont = New System.Drawing.Font("MS Mincho", 12.0!)
		Me.txtDestination.ButtonForeColor = System.Drawing.SystemColors.ControlText
		Me.txtDestination.ButtonImage = Nothing
		Me.txtDestination.Dock = CType(resources.GetObject("txtDestination.Dock"), System.Windows.Forms.DockStyle)
		Me.txtDestination.Enabled = CType(resources.GetObject("txtDestination.Enabled"), Boolean)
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
		Me.txtDestination.StartDir = System.Environment.SpecialFolder.Desktop
		Me.txtDestination.TabIndex = CType(resources.GetObject("txtDestination.TabIndex"), Integer)
		Me.txtDestination.TextBorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.txtDestination.TextFont = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
		Me.txtDestination.ToolTip = "請選擇資料夾路徑!"
		Me.txtDestination.UseNewUI = True
		Me.txtDestination.Visible = CType(resources.GetObject("txtDestination.Visible"), Boolean)
		'
		'chkQuiet
		'
		Me.chkQuiet.AccessibleDescription = resources.GetString("chkQuiet.AccessibleDescription")
		Me.chkQuiet.AccessibleName = resources.GetString("chkQuiet.AccessibleName")
		Me.chkQuiet.Anchor = CType(resources.GetObject("chkQuiet.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.chkQuiet.Appearance = CType(resources.GetObject("chkQuiet.Appearance"), System.Windows.Forms.Appearance)
		Me.chkQuiet.BackgroundImage = CType(resources.GetObject("chkQuiet.BackgroundImage"), System.Drawing.Image)
		Me.chkQuiet.CheckAlign = CType(resources.GetObject("chkQuiet.CheckAlign"), System.Drawing.ContentAlignment)
		Me.chkQuiet.Dock = CType(resources.GetObject("chkQuiet.Dock"), System.Windows.Forms.DockStyle)
		Me.chkQuiet.Enabled = CType(resources.GetObject("chkQuiet.Enabled"), Boolean)
		Me.chkQuiet.FlatStyle = CType(resources.GetObject("chkQuiet.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.chkQuiet.Font = CType(resources.GetObject("chkQuiet.Font"), System.Drawing.Font)
		Me.chkQuiet.Image = CType(resources.GetObject("chkQuiet.Image"), System.Drawing.Image)
		Me.chkQuiet.ImageAlign = CType(resources.GetObject("chkQuiet.ImageAlign"), System.Drawing.ContentAlignment)
		Me.chkQuiet.ImageIndex = CType(resources.GetObject("chkQuiet.ImageIndex"), Integer)
		Me.chkQuiet.ImeMode = CType(resources.GetObject("chkQuiet.ImeMode"), System.Windows.Forms.ImeMode)
		Me.chkQuiet.Location = CType(resources.GetObject("chkQuiet.Location"), System.Drawing.Point)
		Me.chkQuiet.Name = "chkQuiet"
		Me.chkQuiet.RightToLeft = CType(resources.GetObject("chkQuiet.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.chkQuiet.Size = CType(resources.GetObject("chkQuiet.Size"), System.Drawing.Size)
		Me.chkQuiet.TabIndex = CType(resources.GetObject("chkQuiet.TabIndex"), Integer)
		Me.chkQuiet.Text = resources.GetString("chkQuiet.Text")
		Me.chkQuiet.TextAlign = CType(resources.GetObject("chkQuiet.TextAlign"), System.Drawing.ContentAlignment)
		Me.chkQuiet.Visible = CType(resources.GetObject("chkQuiet.Visible"), Boolean)
		'
		'frmRegSoftware
		'
		Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
		Me.AccessibleName = resources.GetString("$this.AccessibleName")
		Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
		Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
		Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
		Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
		Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
		Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
		Me.Controls.Add(Me.gbBackup)
		Me.Controls.Add(Me.tvRegistry)
		Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
		Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
		Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
		Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
		Me.Menu = Me.mnuMain
		Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
		Me.Name = "frmRegSoftware"
		Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
		Me.Text = resources.GetString("$this.Text")
		Me.gbBackup.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub

#End Region

    Friend WithEvents chkQuiet As System.Windows.Forms.CheckBox
    Friend WithEvents tvRegistry As GalroRo.MRegistryTree
    Friend WithEvents cmdStartCreate As System.Windows.Forms.Button
    Friend WithEvents gbBackup As System.Windows.Forms.GroupBox
    Friend WithEvents mnuMain As System.Windows.Forms.MainMenu
    Friend WithEvents mnuAction As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRecover As System.Windows.Forms.MenuItem
    Friend WithEvents txtDestination As GalroRo.MFilePath
    Friend WithEvents chkOverwrite As System.Windows.Forms.CheckBox
    Friend WithEvents mnuAddKeyToRegItem As System.Windows.Forms.MenuItem
End Class
