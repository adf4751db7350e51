Imports GalroRo
Imports System.IO

Partial Public Class frmNewItem
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmNewItem))
        Me.txtAutoAdjustFile = New GalroRo.MFilePath
        Me.chkAutoAdjustFileReserveOldCopy = New System.Windows.Forms.CheckBox
        Me.cmdUseSourceName = New System.Windows.Forms.Button
        Me.lblAutoAdjustFile = New System.Windows.Forms.Label
        Me.lblCreateTime = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.cbActionType = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtDestination = New GalroRo.MFilePath
        Me.cmdSource = New System.Windows.Forms.Button
        Me.txtSource = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.chkDynamicDestination = New System.Windows.Forms.CheckBox
        Me.chkDynamicSource = New System.Windows.Forms.CheckBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtCopies = New System.Windows.Forms.TextBox
        Me.chkOverWrite = New System.Windows.Forms.CheckBox
        Me.chkStartBackup = New System.Windows.Forms.CheckBox
        Me.chkIncludeSub = New System.Windows.Forms.CheckBox
        Me.chkKeepPath = New System.Windows.Forms.CheckBox
        Me.chkEnable = New System.Windows.Forms.CheckBox
        Me.chkHidden = New System.Windows.Forms.CheckBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.cbFreqWeek = New System.Windows.Forms.ComboBox
        Me.txtHour = New System.Windows.Forms.TextBox
        Me.txtMinute = New System.Windows.Forms.TextBox
        Me.cmdTimeAdd = New System.Windows.Forms.Button
        Me.cmdTimeOut = New System.Windows.Forms.Button
        Me.lstDate = New System.Windows.Forms.CheckedListBox
        Me.lstTime = New System.Windows.Forms.ListBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblFormatHelp = New System.Windows.Forms.Label
        Me.cmdRemoveDenyList = New System.Windows.Forms.Button
        Me.cmdAddDenyList = New System.Windows.Forms.Button
        Me.cmdRemoveGrandList = New System.Windows.Forms.Button
        Me.cmdAddGrandList = New System.Windows.Forms.Button
        Me.lstDeny = New System.Windows.Forms.ListBox
        Me.lstAllow = New System.Windows.Forms.ListBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtFormat = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.cmdDenuByStr = New System.Windows.Forms.Button
        Me.txtMaxFileLenToDeny = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.chkParent = New System.Windows.Forms.CheckBox
        Me.cmdClearAll = New System.Windows.Forms.Button
        Me.lstDenyFolder = New System.Windows.Forms.CheckedListBox
        Me.lblDenyFolder = New System.Windows.Forms.Label
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.pNormal = New System.Windows.Forms.Panel
        Me.cmdExit = New System.Windows.Forms.Button
        Me.pAdvancedDeny = New System.Windows.Forms.Panel
        Me.pAdvanced = New System.Windows.Forms.Panel
        Me.pNewSchedule = New System.Windows.Forms.Panel
        Me.pFileFormat = New System.Windows.Forms.Panel
        Me.cmdNormal = New System.Windows.Forms.Button
        Me.cmdAdvanced = New System.Windows.Forms.Button
        Me.cmdFileFormat = New System.Windows.Forms.Button
        Me.cmdNewSchedule = New System.Windows.Forms.Button
        Me.cmdAdvancedDeny = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.pNormal.SuspendLayout()
        Me.pAdvancedDeny.SuspendLayout()
        Me.pAdvanced.SuspendLayout()
        Me.pNewSchedule.SuspendLayout()
        Me.pFileFormat.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtAutoAdjustFile
        '
        Me.txtAutoAdjustFile.AccessibleDescription = resources.GetString("txtAutoAdjustFile.AccessibleDescription")
        Me.txtAutoAdjustFile.AccessibleName = resources.GetString("txtAutoAdjustFile.AccessibleName")
        Me.txtAutoAdjustFile.Anchor = CType(resources.GetObject("txtAutoAdjustFile.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtAutoAdjustFile.AutoLoad = True
        Me.txtAutoAdjustFile.AutoSave = True
        Me.txtAutoAdjustFile.AutoScroll = CType(resources.GetObject("txtAutoAdjustFile.AutoScroll"), Boolean)
        Me.txtAutoAdjustFile.AutoScrollMargin = CType(resources.GetObject("txtAutoAdjustFile.AutoScrollMargin"), System.Drawing.Size)
        Me.txtAutoAdjustFile.AutoScrollMinSize = CType(resources.GetObject("txtAutoAdjustFile.AutoScrollMinSize"), System.Drawing.Size)
        Me.txtAutoAdjustFile.BackgroundImage = CType(resources.GetObject("txtAutoAdjustFile.BackgroundImage"), System.Drawing.Image)
        Me.txtAutoAdjustFile.ButtonBackColor = System.Drawing.SystemColors.Control
        Me.txtAutoAdjustFile.ButtonFlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.txtAutoAdjustFile.ButtonFont = New System.Drawing.Font("Arial", 9.75!)
        Me.txtAutoAdjustFile.ButtonForeColor = System.Drawing.SystemColors.ControlText
        Me.txtAutoAdjustFile.ButtonImage = Nothing
        Me.txtAutoAdjustFile.Dock = CType(resources.GetObject("txtAutoAdjustFile.Dock"), System.Windows.Forms.DockStyle)
        Me.txtAutoAdjustFile.Enabled = CType(resources.GetObject("txtAutoAdjustFile.Enabled"), Boolean)
        Me.txtAutoAdjustFile.FileOrFolder = GalroRo.MFilePath.eFileOrFolder.File
        Me.txtAutoAdjustFile.FilePath = ""
        Me.txtAutoAdjustFile.Font = CType(resources.GetObject("txtAutoAdjustFile.Font"), System.Drawing.Font)
        Me.txtAutoAdjustFile.ImeMode = CType(resources.GetObject("txtAutoAdjustFile.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtAutoAdjustFile.InitialPath = ""
        Me.txtAutoAdjustFile.IsReadOnly = False
        Me.txtAutoAdjustFile.Location = CType(resources.GetObject("txtAutoAdjustFile.Location"), System.Drawing.Point)
        Me.txtAutoAdjustFile.Name = "txtAutoAdjustFile"
        Me.txtAutoAdjustFile.RightToLeft = CType(resources.GetObject("txtAutoAdjustFile.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtAutoAdjustFile.RootDir = System.Environment.SpecialFolder.MyComputer
        Me.txtAutoAdjustFile.ShowEditBox = False
        Me.txtAutoAdjustFile.Size = CType(resources.GetObject("txtAutoAdjustFile.Size"), System.Drawing.Size)
        Me.txtAutoAdjustFile.StartDir = System.Environment.SpecialFolder.Desktop
        Me.txtAutoAdjustFile.TabIndex = CType(resources.GetObject("txtAutoAdjustFile.TabIndex"), Integer)
        Me.txtAutoAdjustFile.TextBorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtAutoAdjustFile.TextFont = New System.Drawing.Font("Arial", 9.75!)
        Me.txtAutoAdjustFile.ToolTip = "Please select a compared file to adjust."
        Me.txtAutoAdjustFile.UseNewUI = True
        Me.txtAutoAdjustFile.Visible = CType(resources.GetObject("txtAutoAdjustFile.Visible"), Boolean)
        '
        'chkAutoAdjustFileReserveOldCopy
        '
        Me.chkAutoAdjustFileReserveOldCopy.AccessibleDescription = resources.GetString("chkAutoAdjustFileReserveOldCopy.AccessibleDescription")
        Me.chkAutoAdjustFileReserveOldCopy.AccessibleName = resources.GetString("chkAutoAdjustFileReserveOldCopy.AccessibleName")
        Me.chkAutoAdjustFileReserveOldCopy.Anchor = CType(resources.GetObject("chkAutoAdjustFileReserveOldCopy.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkAutoAdjustFileReserveOldCopy.Appearance = CType(resources.GetObject("chkAutoAdjustFileReserveOldCopy.Appearance"), System.Windows.Forms.Appearance)
        Me.chkAutoAdjustFileReserveOldCopy.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkAutoAdjustFileReserveOldCopy.BackgroundImage = CType(resources.GetObject("chkAutoAdjustFileReserveOldCopy.BackgroundImage"), System.Drawing.Image)
        Me.chkAutoAdjustFileReserveOldCopy.CheckAlign = CType(resources.GetObject("chkAutoAdjustFileReserveOldCopy.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkAutoAdjustFileReserveOldCopy.Checked = True
        Me.chkAutoAdjustFileReserveOldCopy.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAutoAdjustFileReserveOldCopy.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkAutoAdjustFileReserveOldCopy.Dock = CType(resources.GetObject("chkAutoAdjustFileReserveOldCopy.Dock"), System.Windows.Forms.DockStyle)
        Me.chkAutoAdjustFileReserveOldCopy.Enabled = CType(resources.GetObject("chkAutoAdjustFileReserveOldCopy.Enabled"), Boolean)
        Me.chkAutoAdjustFileReserveOldCopy.FlatStyle = CType(resources.GetObject("chkAutoAdjustFileReserveOldCopy.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkAutoAdjustFileReserveOldCopy.Font = CType(resources.GetObject("chkAutoAdjustFileReserveOldCopy.Font"), System.Drawing.Font)
        Me.chkAutoAdjustFileReserveOldCopy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAutoAdjustFileReserveOldCopy.Image = CType(resources.GetObject("chkAutoAdjustFileReserveOldCopy.Image"), System.Drawing.Image)
        Me.chkAutoAdjustFileReserveOldCopy.ImageAlign = CType(resources.GetObject("chkAutoAdjustFileReserveOldCopy.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkAutoAdjustFileReserveOldCopy.ImageIndex = CType(resources.GetObject("chkAutoAdjustFileReserveOldCopy.ImageIndex"), Integer)
        Me.chkAutoAdjustFileReserveOldCopy.ImeMode = CType(resources.GetObject("chkAutoAdjustFileReserveOldCopy.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkAutoAdjustFileReserveOldCopy.Location = CType(resources.GetObject("chkAutoAdjustFileReserveOldCopy.Location"), System.Drawing.Point)
        Me.chkAutoAdjustFileReserveOldCopy.Name = "chkAutoAdjustFileReserveOldCopy"
        Me.chkAutoAdjustFileReserveOldCopy.RightToLeft = CType(resources.GetObject("chkAutoAdjustFileReserveOldCopy.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkAutoAdjustFileReserveOldCopy.Size = CType(resources.GetObject("chkAutoAdjustFileReserveOldCopy.Size"), System.Drawing.Size)
        Me.chkAutoAdjustFileReserveOldCopy.TabIndex = CType(resources.GetObject("chkAutoAdjustFileReserveOldCopy.TabIndex"), Integer)
        Me.chkAutoAdjustFileReserveOldCopy.Text = resources.GetString("chkAutoAdjustFileReserveOldCopy.Text")
        Me.chkAutoAdjustFileReserveOldCopy.TextAlign = CType(resources.GetObject("chkAutoAdjustFileReserveOldCopy.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkAutoAdjustFileReserveOldCopy.Visible = CType(resources.GetObject("chkAutoAdjustFileReserveOldCopy.Visible"), Boolean)
        '
        'cmdUseSourceName
        '
        Me.cmdUseSourceName.AccessibleDescription = resources.GetString("cmdUseSourceName.AccessibleDescription")
        Me.cmdUseSourceName.AccessibleName = resources.GetString("cmdUseSourceName.AccessibleName")
        Me.cmdUseSourceName.Anchor = CType(resources.GetObject("cmdUseSourceName.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdUseSourceName.BackgroundImage = CType(resources.GetObject("cmdUseSourceName.BackgroundImage"), System.Drawing.Image)
        Me.cmdUseSourceName.Dock = CType(resources.GetObject("cmdUseSourceName.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdUseSourceName.Enabled = CType(resources.GetObject("cmdUseSourceName.Enabled"), Boolean)
        Me.cmdUseSourceName.FlatStyle = CType(resources.GetObject("cmdUseSourceName.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdUseSourceName.Font = CType(resources.GetObject("cmdUseSourceName.Font"), System.Drawing.Font)
        Me.cmdUseSourceName.Image = CType(resources.GetObject("cmdUseSourceName.Image"), System.Drawing.Image)
        Me.cmdUseSourceName.ImageAlign = CType(resources.GetObject("cmdUseSourceName.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdUseSourceName.ImageIndex = CType(resources.GetObject("cmdUseSourceName.ImageIndex"), Integer)
        Me.cmdUseSourceName.ImeMode = CType(resources.GetObject("cmdUseSourceName.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdUseSourceName.Location = CType(resources.GetObject("cmdUseSourceName.Location"), System.Drawing.Point)
        Me.cmdUseSourceName.Name = "cmdUseSourceName"
        Me.cmdUseSourceName.RightToLeft = CType(resources.GetObject("cmdUseSourceName.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdUseSourceName.Size = CType(resources.GetObject("cmdUseSourceName.Size"), System.Drawing.Size)
        Me.cmdUseSourceName.TabIndex = CType(resources.GetObject("cmdUseSourceName.TabIndex"), Integer)
        Me.cmdUseSourceName.Text = resources.GetString("cmdUseSourceName.Text")
        Me.cmdUseSourceName.TextAlign = CType(resources.GetObject("cmdUseSourceName.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdUseSourceName.Visible = CType(resources.GetObject("cmdUseSourceName.Visible"), Boolean)
        '
        'lblAutoAdjustFile
        '
        Me.lblAutoAdjustFile.AccessibleDescription = resources.GetString("lblAutoAdjustFile.AccessibleDescription")
        Me.lblAutoAdjustFile.AccessibleName = resources.GetString("lblAutoAdjustFile.AccessibleName")
        Me.lblAutoAdjustFile.Anchor = CType(resources.GetObject("lblAutoAdjustFile.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblAutoAdjustFile.AutoSize = CType(resources.GetObject("lblAutoAdjustFile.AutoSize"), Boolean)
        Me.lblAutoAdjustFile.Dock = CType(resources.GetObject("lblAutoAdjustFile.Dock"), System.Windows.Forms.DockStyle)
        Me.lblAutoAdjustFile.Enabled = CType(resources.GetObject("lblAutoAdjustFile.Enabled"), Boolean)
        Me.lblAutoAdjustFile.Font = CType(resources.GetObject("lblAutoAdjustFile.Font"), System.Drawing.Font)
        Me.lblAutoAdjustFile.Image = CType(resources.GetObject("lblAutoAdjustFile.Image"), System.Drawing.Image)
        Me.lblAutoAdjustFile.ImageAlign = CType(resources.GetObject("lblAutoAdjustFile.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblAutoAdjustFile.ImageIndex = CType(resources.GetObject("lblAutoAdjustFile.ImageIndex"), Integer)
        Me.lblAutoAdjustFile.ImeMode = CType(resources.GetObject("lblAutoAdjustFile.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblAutoAdjustFile.Location = CType(resources.GetObject("lblAutoAdjustFile.Location"), System.Drawing.Point)
        Me.lblAutoAdjustFile.Name = "lblAutoAdjustFile"
        Me.lblAutoAdjustFile.RightToLeft = CType(resources.GetObject("lblAutoAdjustFile.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblAutoAdjustFile.Size = CType(resources.GetObject("lblAutoAdjustFile.Size"), System.Drawing.Size)
        Me.lblAutoAdjustFile.TabIndex = CType(resources.GetObject("lblAutoAdjustFile.TabIndex"), Integer)
        Me.lblAutoAdjustFile.Text = resources.GetString("lblAutoAdjustFile.Text")
        Me.lblAutoAdjustFile.TextAlign = CType(resources.GetObject("lblAutoAdjustFile.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblAutoAdjustFile.Visible = CType(resources.GetObject("lblAutoAdjustFile.Visible"), Boolean)
        '
        'lblCreateTime
        '
        Me.lblCreateTime.AccessibleDescription = resources.GetString("lblCreateTime.AccessibleDescription")
        Me.lblCreateTime.AccessibleName = resources.GetString("lblCreateTime.AccessibleName")
        Me.lblCreateTime.Anchor = CType(resources.GetObject("lblCreateTime.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblCreateTime.AutoSize = CType(resources.GetObject("lblCreateTime.AutoSize"), Boolean)
        Me.lblCreateTime.Dock = CType(resources.GetObject("lblCreateTime.Dock"), System.Windows.Forms.DockStyle)
        Me.lblCreateTime.Enabled = CType(resources.GetObject("lblCreateTime.Enabled"), Boolean)
        Me.lblCreateTime.Font = CType(resources.GetObject("lblCreateTime.Font"), System.Drawing.Font)
        Me.lblCreateTime.Image = CType(resources.GetObject("lblCreateTime.Image"), System.Drawing.Image)
        Me.lblCreateTime.ImageAlign = CType(resources.GetObject("lblCreateTime.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblCreateTime.ImageIndex = CType(resources.GetObject("lblCreateTime.ImageIndex"), Integer)
        Me.lblCreateTime.ImeMode = CType(resources.GetObject("lblCreateTime.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblCreateTime.Location = CType(resources.GetObject("lblCreateTime.Location"), System.Drawing.Point)
        Me.lblCreateTime.Name = "lblCreateTime"
        Me.lblCreateTime.RightToLeft = CType(resources.GetObject("lblCreateTime.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblCreateTime.Size = CType(resources.GetObject("lblCreateTime.Size"), System.Drawing.Size)
        Me.lblCreateTime.TabIndex = CType(resources.GetObject("lblCreateTime.TabIndex"), Integer)
        Me.lblCreateTime.Text = resources.GetString("lblCreateTime.Text")
        Me.lblCreateTime.TextAlign = CType(resources.GetObject("lblCreateTime.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblCreateTime.Visible = CType(resources.GetObject("lblCreateTime.Visible"), Boolean)
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = resources.GetString("Label5.AccessibleDescription")
        Me.Label5.AccessibleName = resources.GetString("Label5.AccessibleName")
        Me.Label5.Anchor = CType(resources.GetObject("Label5.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = CType(resources.GetObject("Label5.AutoSize"), Boolean)
        Me.Label5.Dock = CType(resources.GetObject("Label5.Dock"), System.Windows.Forms.DockStyle)
        Me.Label5.Enabled = CType(resources.GetObject("Label5.Enabled"), Boolean)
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
        Me.Label5.Visible = CType(resources.GetObject("Label5.Visible"), Boolean)
        '
        'cbActionType
        '
        Me.cbActionType.AccessibleDescription = resources.GetString("cbActionType.AccessibleDescription")
        Me.cbActionType.AccessibleName = resources.GetString("cbActionType.AccessibleName")
        Me.cbActionType.Anchor = CType(resources.GetObject("cbActionType.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cbActionType.BackColor = System.Drawing.Color.White
        Me.cbActionType.BackgroundImage = CType(resources.GetObject("cbActionType.BackgroundImage"), System.Drawing.Image)
        Me.cbActionType.Dock = CType(resources.GetObject("cbActionType.Dock"), System.Windows.Forms.DockStyle)
        Me.cbActionType.Enabled = CType(resources.GetObject("cbActionType.Enabled"), Boolean)
        Me.cbActionType.Font = CType(resources.GetObject("cbActionType.Font"), System.Drawing.Font)
        Me.cbActionType.ImeMode = CType(resources.GetObject("cbActionType.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cbActionType.IntegralHeight = CType(resources.GetObject("cbActionType.IntegralHeight"), Boolean)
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
        Me.cbActionType.Visible = CType(resources.GetObject("cbActionType.Visible"), Boolean)
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = resources.GetString("Label4.AccessibleDescription")
        Me.Label4.AccessibleName = resources.GetString("Label4.AccessibleName")
        Me.Label4.Anchor = CType(resources.GetObject("Label4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = CType(resources.GetObject("Label4.AutoSize"), Boolean)
        Me.Label4.Dock = CType(resources.GetObject("Label4.Dock"), System.Windows.Forms.DockStyle)
        Me.Label4.Enabled = CType(resources.GetObject("Label4.Enabled"), Boolean)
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
        Me.Label4.Visible = CType(resources.GetObject("Label4.Visible"), Boolean)
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = resources.GetString("GroupBox1.AccessibleDescription")
        Me.GroupBox1.AccessibleName = resources.GetString("GroupBox1.AccessibleName")
        Me.GroupBox1.Anchor = CType(resources.GetObject("GroupBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox1.Controls.Add(Me.txtDestination)
        Me.GroupBox1.Controls.Add(Me.cmdSource)
        Me.GroupBox1.Controls.Add(Me.txtSource)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Dock = CType(resources.GetObject("GroupBox1.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox1.Enabled = CType(resources.GetObject("GroupBox1.Enabled"), Boolean)
        Me.GroupBox1.Font = CType(resources.GetObject("GroupBox1.Font"), System.Drawing.Font)
        Me.GroupBox1.ImeMode = CType(resources.GetObject("GroupBox1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox1.Location = CType(resources.GetObject("GroupBox1.Location"), System.Drawing.Point)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = CType(resources.GetObject("GroupBox1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox1.Size = CType(resources.GetObject("GroupBox1.Size"), System.Drawing.Size)
        Me.GroupBox1.TabIndex = CType(resources.GetObject("GroupBox1.TabIndex"), Integer)
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = resources.GetString("GroupBox1.Text")
        Me.GroupBox1.Visible = CType(resources.GetObject("GroupBox1.Visible"), Boolean)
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
        Me.txtDestination.ButtonFont = New System.Drawing.Font("Arial", 9.75!)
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
        Me.txtDestination.StartDir = System.Environment.SpecialFolder.MyComputer
        Me.txtDestination.TabIndex = CType(resources.GetObject("txtDestination.TabIndex"), Integer)
        Me.txtDestination.TextBorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtDestination.TextFont = New System.Drawing.Font("Arial", 9.75!)
        Me.txtDestination.ToolTip = "Please select the destination of this item."
        Me.txtDestination.UseNewUI = True
        Me.txtDestination.Visible = CType(resources.GetObject("txtDestination.Visible"), Boolean)
        '
        'cmdSource
        '
        Me.cmdSource.AccessibleDescription = resources.GetString("cmdSource.AccessibleDescription")
        Me.cmdSource.AccessibleName = resources.GetString("cmdSource.AccessibleName")
        Me.cmdSource.Anchor = CType(resources.GetObject("cmdSource.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdSource.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSource.BackgroundImage = CType(resources.GetObject("cmdSource.BackgroundImage"), System.Drawing.Image)
        Me.cmdSource.Dock = CType(resources.GetObject("cmdSource.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdSource.Enabled = CType(resources.GetObject("cmdSource.Enabled"), Boolean)
        Me.cmdSource.FlatStyle = CType(resources.GetObject("cmdSource.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdSource.Font = CType(resources.GetObject("cmdSource.Font"), System.Drawing.Font)
        Me.cmdSource.Image = CType(resources.GetObject("cmdSource.Image"), System.Drawing.Image)
        Me.cmdSource.ImageAlign = CType(resources.GetObject("cmdSource.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdSource.ImageIndex = CType(resources.GetObject("cmdSource.ImageIndex"), Integer)
        Me.cmdSource.ImeMode = CType(resources.GetObject("cmdSource.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdSource.Location = CType(resources.GetObject("cmdSource.Location"), System.Drawing.Point)
        Me.cmdSource.Name = "cmdSource"
        Me.cmdSource.RightToLeft = CType(resources.GetObject("cmdSource.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdSource.Size = CType(resources.GetObject("cmdSource.Size"), System.Drawing.Size)
        Me.cmdSource.TabIndex = CType(resources.GetObject("cmdSource.TabIndex"), Integer)
        Me.cmdSource.Text = resources.GetString("cmdSource.Text")
        Me.cmdSource.TextAlign = CType(resources.GetObject("cmdSource.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdSource.Visible = CType(resources.GetObject("cmdSource.Visible"), Boolean)
        '
        'txtSource
        '
        Me.txtSource.AccessibleDescription = resources.GetString("txtSource.AccessibleDescription")
        Me.txtSource.AccessibleName = resources.GetString("txtSource.AccessibleName")
        Me.txtSource.Anchor = CType(resources.GetObject("txtSource.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtSource.AutoSize = CType(resources.GetObject("txtSource.AutoSize"), Boolean)
        Me.txtSource.BackColor = System.Drawing.Color.White
        Me.txtSource.BackgroundImage = CType(resources.GetObject("txtSource.BackgroundImage"), System.Drawing.Image)
        Me.txtSource.Dock = CType(resources.GetObject("txtSource.Dock"), System.Windows.Forms.DockStyle)
        Me.txtSource.Enabled = CType(resources.GetObject("txtSource.Enabled"), Boolean)
        Me.txtSource.Font = CType(resources.GetObject("txtSource.Font"), System.Drawing.Font)
        Me.txtSource.ImeMode = CType(resources.GetObject("txtSource.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtSource.Location = CType(resources.GetObject("txtSource.Location"), System.Drawing.Point)
        Me.txtSource.MaxLength = CType(resources.GetObject("txtSource.MaxLength"), Integer)
        Me.txtSource.Multiline = CType(resources.GetObject("txtSource.Multiline"), Boolean)
        Me.txtSource.Name = "txtSource"
        Me.txtSource.PasswordChar = CType(resources.GetObject("txtSource.PasswordChar"), Char)
        Me.txtSource.RightToLeft = CType(resources.GetObject("txtSource.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtSource.ScrollBars = CType(resources.GetObject("txtSource.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtSource.Size = CType(resources.GetObject("txtSource.Size"), System.Drawing.Size)
        Me.txtSource.TabIndex = CType(resources.GetObject("txtSource.TabIndex"), Integer)
        Me.txtSource.Text = resources.GetString("txtSource.Text")
        Me.txtSource.TextAlign = CType(resources.GetObject("txtSource.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtSource.Visible = CType(resources.GetObject("txtSource.Visible"), Boolean)
        Me.txtSource.WordWrap = CType(resources.GetObject("txtSource.WordWrap"), Boolean)
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = resources.GetString("Label3.AccessibleDescription")
        Me.Label3.AccessibleName = resources.GetString("Label3.AccessibleName")
        Me.Label3.Anchor = CType(resources.GetObject("Label3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = CType(resources.GetObject("Label3.AutoSize"), Boolean)
        Me.Label3.Dock = CType(resources.GetObject("Label3.Dock"), System.Windows.Forms.DockStyle)
        Me.Label3.Enabled = CType(resources.GetObject("Label3.Enabled"), Boolean)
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
        Me.Label3.Visible = CType(resources.GetObject("Label3.Visible"), Boolean)
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = resources.GetString("Label2.AccessibleDescription")
        Me.Label2.AccessibleName = resources.GetString("Label2.AccessibleName")
        Me.Label2.Anchor = CType(resources.GetObject("Label2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = CType(resources.GetObject("Label2.AutoSize"), Boolean)
        Me.Label2.Dock = CType(resources.GetObject("Label2.Dock"), System.Windows.Forms.DockStyle)
        Me.Label2.Enabled = CType(resources.GetObject("Label2.Enabled"), Boolean)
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
        Me.Label2.Visible = CType(resources.GetObject("Label2.Visible"), Boolean)
        '
        'txtName
        '
        Me.txtName.AccessibleDescription = resources.GetString("txtName.AccessibleDescription")
        Me.txtName.AccessibleName = resources.GetString("txtName.AccessibleName")
        Me.txtName.Anchor = CType(resources.GetObject("txtName.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtName.AutoSize = CType(resources.GetObject("txtName.AutoSize"), Boolean)
        Me.txtName.BackColor = System.Drawing.Color.White
        Me.txtName.BackgroundImage = CType(resources.GetObject("txtName.BackgroundImage"), System.Drawing.Image)
        Me.txtName.Dock = CType(resources.GetObject("txtName.Dock"), System.Windows.Forms.DockStyle)
        Me.txtName.Enabled = CType(resources.GetObject("txtName.Enabled"), Boolean)
        Me.txtName.Font = CType(resources.GetObject("txtName.Font"), System.Drawing.Font)
        Me.txtName.ImeMode = CType(resources.GetObject("txtName.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtName.Location = CType(resources.GetObject("txtName.Location"), System.Drawing.Point)
        Me.txtName.MaxLength = CType(resources.GetObject("txtName.MaxLength"), Integer)
        Me.txtName.Multiline = CType(resources.GetObject("txtName.Multiline"), Boolean)
        Me.txtName.Name = "txtName"
        Me.txtName.PasswordChar = CType(resources.GetObject("txtName.PasswordChar"), Char)
        Me.txtName.RightToLeft = CType(resources.GetObject("txtName.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtName.ScrollBars = CType(resources.GetObject("txtName.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtName.Size = CType(resources.GetObject("txtName.Size"), System.Drawing.Size)
        Me.txtName.TabIndex = CType(resources.GetObject("txtName.TabIndex"), Integer)
        Me.txtName.Text = resources.GetString("txtName.Text")
        Me.txtName.TextAlign = CType(resources.GetObject("txtName.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtName.Visible = CType(resources.GetObject("txtName.Visible"), Boolean)
        Me.txtName.WordWrap = CType(resources.GetObject("txtName.WordWrap"), Boolean)
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = resources.GetString("Label1.AccessibleDescription")
        Me.Label1.AccessibleName = resources.GetString("Label1.AccessibleName")
        Me.Label1.Anchor = CType(resources.GetObject("Label1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = CType(resources.GetObject("Label1.AutoSize"), Boolean)
        Me.Label1.Dock = CType(resources.GetObject("Label1.Dock"), System.Windows.Forms.DockStyle)
        Me.Label1.Enabled = CType(resources.GetObject("Label1.Enabled"), Boolean)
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
        Me.Label1.Visible = CType(resources.GetObject("Label1.Visible"), Boolean)
        '
        'GroupBox2
        '
        Me.GroupBox2.AccessibleDescription = resources.GetString("GroupBox2.AccessibleDescription")
        Me.GroupBox2.AccessibleName = resources.GetString("GroupBox2.AccessibleName")
        Call Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Call Me.InitializeComponentPart5()

    End Sub

End Class
