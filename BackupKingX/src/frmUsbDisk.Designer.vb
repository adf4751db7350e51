Partial Class frmUsbDisk
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Friend WithEvents lbSelected As System.Windows.Forms.ListBox
	Friend WithEvents lbExistItem As System.Windows.Forms.ListBox
	Friend WithEvents cmdAdd As System.Windows.Forms.Button
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents cmdRemove As System.Windows.Forms.Button
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents tmrDiskSignal As System.Windows.Forms.Timer
	Friend WithEvents cmdAddAll As System.Windows.Forms.Button
	Friend WithEvents cmdRemoveAll As System.Windows.Forms.Button
	Friend WithEvents cmdCancel As System.Windows.Forms.Button
	Friend WithEvents cmdOK As System.Windows.Forms.Button
	Friend WithEvents cmdExit As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmUsbDisk))
		Me.lbSelected = New System.Windows.Forms.ListBox
		Me.lbExistItem = New System.Windows.Forms.ListBox
		Me.cmdAdd = New System.Windows.Forms.Button
		Me.Label1 = New System.Windows.Forms.Label
		Me.cmdRemove = New System.Windows.Forms.Button
		Me.Label2 = New System.Windows.Forms.Label
		Me.tmrDiskSignal = New System.Windows.Forms.Timer(Me.components)
		Me.cmdAddAll = New System.Windows.Forms.Button
		Me.cmdRemoveAll = New System.Windows.Forms.Button
		Me.cmdCancel = New System.Windows.Forms.Button
		Me.cmdOK = New System.Windows.Forms.Button
		Me.cmdExit = New System.Windows.Forms.Button
		Me.SuspendLayout()
		'
		'lbSelected
		'
		Me.lbSelected.AccessibleDescription = resources.GetString("lbSelected.AccessibleDescription")
		Me.lbSelected.AccessibleName = resources.GetString("lbSelected.AccessibleName")
		Me.lbSelected.Anchor = CType(resources.GetObject("lbSelected.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.lbSelected.BackgroundImage = CType(resources.GetObject("lbSelected.BackgroundImage"), System.Drawing.Image)
		Me.lbSelected.ColumnWidth = CType(resources.GetObject("lbSelected.ColumnWidth"), Integer)
		Me.lbSelected.Dock = CType(resources.GetObject("lbSelected.Dock"), System.Windows.Forms.DockStyle)
		Me.lbSelected.Enabled = CType(resources.GetObject("lbSelected.Enabled"), Boolean)
		Me.lbSelected.Font = CType(resources.GetObject("lbSelected.Font"), System.Drawing.Font)
		Me.lbSelected.HorizontalExtent = CType(resources.GetObject("lbSelected.HorizontalExtent"), Integer)
		Me.lbSelected.HorizontalScrollbar = CType(resources.GetObject("lbSelected.HorizontalScrollbar"), Boolean)
		Me.lbSelected.ImeMode = CType(resources.GetObject("lbSelected.ImeMode"), System.Windows.Forms.ImeMode)
		Me.lbSelected.IntegralHeight = CType(resources.GetObject("lbSelected.IntegralHeight"), Boolean)
		Me.lbSelected.ItemHeight = CType(resources.GetObject("lbSelected.ItemHeight"), Integer)
		Me.lbSelected.Location = CType(resources.GetObject("lbSelected.Location"), System.Drawing.Point)
		Me.lbSelected.Name = "lbSelected"
		Me.lbSelected.RightToLeft = CType(resources.GetObject("lbSelected.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.lbSelected.ScrollAlwaysVisible = CType(resources.GetObject("lbSelected.ScrollAlwaysVisible"), Boolean)
		Me.lbSelected.Size = CType(resources.GetObject("lbSelected.Size"), System.Drawing.Size)
		Me.lbSelected.TabIndex = CType(resources.GetObject("lbSelected.TabIndex"), Integer)
		Me.lbSelected.Visible = CType(resources.GetObject("lbSelected.Visible"), Boolean)
		'
		'lbExistItem
		'
		Me.lbExistItem.AccessibleDescription = resources.GetString("lbExistItem.AccessibleDescription")
		Me.lbExistItem.AccessibleName = resources.GetString("lbExistItem.AccessibleName")
		Me.lbExistItem.Anchor = CType(resources.GetObject("lbExistItem.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.lbExistItem.BackgroundImage = CType(resources.GetObject("lbExistItem.BackgroundImage"), System.Drawing.Image)
		Me.lbExistItem.ColumnWidth = CType(resources.GetObject("lbExistItem.ColumnWidth"), Integer)
		Me.lbExistItem.Dock = CType(resources.GetObject("lbExistItem.Dock"), System.Windows.Forms.DockStyle)
		Me.lbExistItem.Enabled = CType(resources.GetObject("lbExistItem.Enabled"), Boolean)
		Me.lbExistItem.Font = CType(resources.GetObject("lbExistItem.Font"), System.Drawing.Font)
		Me.lbExistItem.HorizontalExtent = CType(resources.GetObject("lbExistItem.HorizontalExtent"), Integer)
		Me.lbExistItem.HorizontalScrollbar = CType(resources.GetObject("lbExistItem.HorizontalScrollbar"), Boolean)
		Me.lbExistItem.ImeMode = CType(resources.GetObject("lbExistItem.ImeMode"), System.Windows.Forms.ImeMode)
		Me.lbExistItem.IntegralHeight = CType(resources.GetObject("lbExistItem.IntegralHeight"), Boolean)
		Me.lbExistItem.ItemHeight = CType(resources.GetObject("lbExistItem.ItemHeight"), Integer)
		Me.lbExistItem.Location = CType(resources.GetObject("lbExistItem.Location"), System.Drawing.Point)
		Me.lbExistItem.Name = "lbExistItem"
		Me.lbExistItem.RightToLeft = CType(resources.GetObject("lbExistItem.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.lbExistItem.ScrollAlwaysVisible = CType(resources.GetObject("lbExistItem.ScrollAlwaysVisible"), Boolean)
		Me.lbExistItem.Size = CType(resources.GetObject("lbExistItem.Size"), System.Drawing.Size)
		Me.lbExistItem.TabIndex = CType(resources.GetObject("lbExistItem.TabIndex"), Integer)
		Me.lbExistItem.Visible = CType(resources.GetObject("lbExistItem.Visible"), Boolean)
		'
		'cmdAdd
		'
		Me.cmdAdd.AccessibleDescription = resources.GetString("cmdAdd.AccessibleDescription")
		Me.cmdAdd.AccessibleName = resources.GetString("cmdAdd.AccessibleName")
		Me.cmdAdd.Anchor = CType(resources.GetObject("cmdAdd.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.cmdAdd.BackgroundImage = CType(resources.GetObject("cmdAdd.BackgroundImage"), System.Drawing.Image)
		Me.cmdAdd.Dock = CType(resources.GetObject("cmdAdd.Dock"), System.Windows.Forms.DockStyle)
		Me.cmdAdd.Enabled = CType(resources.GetObject("cmdAdd.Enabled"), Boolean)
		Me.cmdAdd.FlatStyle = CType(resources.GetObject("cmdAdd.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.cmdAdd.Font = CType(resources.GetObject("cmdAdd.Font"), System.Drawing.Font)
		Me.cmdAdd.Image = CType(resources.GetObject("cmdAdd.Image"), System.Drawing.Image)
		Me.cmdAdd.ImageAlign = CType(resources.GetObject("cmdAdd.ImageAlign"), System.Drawing.ContentAlignment)
		Me.cmdAdd.ImageIndex = CType(resources.GetObject("cmdAdd.ImageIndex"), Integer)
		Me.cmdAdd.ImeMode = CType(resources.GetObject("cmdAdd.ImeMode"), System.Windows.Forms.ImeMode)
		Me.cmdAdd.Location = CType(resources.GetObject("cmdAdd.Location"), System.Drawing.Point)
		Me.cmdAdd.Name = "cmdAdd"
		Me.cmdAdd.RightToLeft = CType(resources.GetObject("cmdAdd.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.cmdAdd.Size = CType(resources.GetObject("cmdAdd.Size"), System.Drawing.Size)
		Me.cmdAdd.TabIndex = CType(resources.GetObject("cmdAdd.TabIndex"), Integer)
		Me.cmdAdd.Text = resources.GetString("cmdAdd.Text")
		Me.cmdAdd.TextAlign = CType(resources.GetObject("cmdAdd.TextAlign"), System.Drawing.ContentAlignment)
		Me.cmdAdd.Visible = CType(resources.GetObject("cmdAdd.Visible"), Boolean)
		'
		'Label1
		'
		Me.Label1.AccessibleDescription = resources.GetString("Label1.AccessibleDescription")
		Me.Label1.AccessibleName = resources.GetString("Label1.AccessibleName")
		Me.Label1.Anchor = CType(resources.GetObject("Label1.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.Label1.AutoSize = CType(resources.GetObject("Label1.AutoSize"), Boolean)
		Me.Label1.BackColor = System.Drawing.Color.Gainsboro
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
		'cmdRemove
		'
		Me.cmdRemove.AccessibleDescription = resources.GetString("cmdRemove.AccessibleDescription")
		Me.cmdRemove.AccessibleName = resources.GetString("cmdRemove.AccessibleName")
		Me.cmdRemove.Anchor = CType(resources.GetObject("cmdRemove.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.cmdRemove.BackgroundImage = CType(resources.GetObject("cmdRemove.BackgroundImage"), System.Drawing.Image)
		Me.cmdRemove.Dock = CType(resources.GetObject("cmdRemove.Dock"), System.Windows.Forms.DockStyle)
		Me.cmdRemove.Enabled = CType(resources.GetObject("cmdRemove.Enabled"), Boolean)
		Me.cmdRemove.FlatStyle = CType(resources.GetObject("cmdRemove.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.cmdRemove.Font = CType(resources.GetObject("cmdRemove.Font"), System.Drawing.Font)
		Me.cmdRemove.Image = CType(resources.GetObject("cmdRemove.Image"), System.Drawing.Image)
		Me.cmdRemove.ImageAlign = CType(resources.GetObject("cmdRemove.ImageAlign"), System.Drawing.ContentAlignment)
		Me.cmdRemove.ImageIndex = CType(resources.GetObject("cmdRemove.ImageIndex"), Integer)
		Me.cmdRemove.ImeMode = CType(resources.GetObject("cmdRemove.ImeMode"), System.Windows.Forms.ImeMode)
		Me.cmdRemove.Location = CType(resources.GetObject("cmdRemove.Location"), System.Drawing.Point)
		Me.cmdRemove.Name = "cmdRemove"
		Me.cmdRemove.RightToLeft = CType(resources.GetObject("cmdRemove.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.cmdRemove.Size = CType(resources.GetObject("cmdRemove.Size"), System.Drawing.Size)
		Me.cmdRemove.TabIndex = CType(resources.GetObject("cmdRemove.TabIndex"), Integer)
		Me.cmdRemove.Text = resources.GetString("cmdRemove.Text")
		Me.cmdRemove.TextAlign = CType(resources.GetObject("cmdRemove.TextAlign"), System.Drawing.ContentAlignment)
		Me.cmdRemove.Visible = CType(resources.GetObject("cmdRemove.Visible"), Boolean)
		'
		'Label2
		'
		Me.Label2.AccessibleDescription = resources.GetString("Label2.AccessibleDescription")
		Me.Label2.AccessibleName = resources.GetString("Label2.AccessibleName")
		Me.Label2.Anchor = CType(resources.GetObject("Label2.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.Label2.AutoSize = CType(resources.GetObject("Label2.AutoSize"), Boolean)
		Me.Label2.BackColor = System.Drawing.Color.Gainsboro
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
		'tmrDiskSignal
		'
		Me.tmrDiskSignal.Interval = 500
		'
		'cmdAddAll
		'
		Me.cmdAddAll.AccessibleDescription = resources.GetString("cmdAddAll.AccessibleDescription")
		Me.cmdAddAll.AccessibleName = resources.GetString("cmdAddAll.AccessibleName")
		Me.cmdAddAll.Anchor = CType(resources.GetObject("cmdAddAll.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.cmdAddAll.BackgroundImage = CType(resources.GetObject("cmdAddAll.BackgroundImage"), System.Drawing.Image)
		Me.cmdAddAll.Dock = CType(resources.GetObject("cmdAddAll.Dock"), System.Windows.Forms.DockStyle)
		Me.cmdAddAll.Enabled = CType(resources.GetObject("cmdAddAll.Enabled"), Boolean)
		Me.cmdAddAll.FlatStyle = CType(resources.GetObject("cmdAddAll.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.cmdAddAll.Font = CType(resources.GetObject("cmdAddAll.Font"), System.Drawing.Font)
		Me.cmdAddAll.Image = CType(resources.GetObject("cmdAddAll.Image"), System.Drawing.Image)
		Me.cmdAddAll.ImageAlign = CType(resources.GetObject("cmdAddAll.ImageAlign"), System.Drawing.ContentAlignment)
		Me.cmdAddAll.ImageIndex = CType(resources.GetObject("cmdAddAll.ImageIndex"), Integer)
		Me.cmdAddAll.ImeMode = CType(resources.GetObject("cmdAddAll.ImeMode"), System.Windows.Forms.ImeMode)
		Me.cmdAddAll.Location = CType(resources.GetObject("cmdAddAll.Location"), System.Drawing.Point)
		Me.cmdAddAll.Name = "cmdAddAll"
		Me.cmdAddAll.RightToLeft = CType(resources.GetObject("cmdAddAll.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.cmdAddAll.Size = CType(resources.GetObject("cmdAddAll.Size"), System.Drawing.Size)
		Me.cmdAddAll.TabIndex = CType(resources.GetObject("cmdAddAll.TabIndex"), Integer)
		Me.cmdAddAll.Text = resources.GetString("cmdAddAll.Text")
		Me.cmdAddAll.TextAlign = CType(resources.GetObject("cmdAddAll.TextAlign"), System.Drawing.ContentAlignment)
		Me.cmdAddAll.Visible = CType(resources.GetObject("cmdAddAll.Visible"), Boolean)
		'
		'cmdRemoveAll
		'
		Me.cmdRemoveAll.AccessibleDescription = resources.GetString("cmdRemoveAll.AccessibleDescription")
		Me.cmdRemoveAll.AccessibleName = resources.GetString("cmdRemoveAll.AccessibleName")
		Me.cmdRemoveAll.Anchor = CType(resources.GetObject("cmdRemoveAll.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.cmdRemoveAll.BackgroundImage = CType(resources.GetObject("cmdRemoveAll.BackgroundImage"), System.Drawing.Image)
		Me.cmdRemoveAll.Dock = CType(resources.GetObject("cmdRemoveAll.Dock"), System.Windows.Forms.DockStyle)
		Me.cmdRemoveAll.Enabled = CType(resources.GetObject("cmdRemoveAll.Enabled"), Boolean)
		Me.cmdRemoveAll.FlatStyle = CType(resources.GetObject("cmdRemoveAll.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.cmdRemoveAll.Font = CType(resources.GetObject("cmdRemoveAll.Font"), System.Drawing.Font)
		Me.cmdRemoveAll.Image = CType(resources.GetObject("cmdRemoveAll.Image"), System.Drawing.Image)
		Me.cmdRemoveAll.ImageAlign = CType(resources.GetObject("cmdRemoveAll.ImageAlign"), System.Drawing.ContentAlignment)
		Me.cmdRemoveAll.ImageIndex = CType(resources.GetObject("cmdRemoveAll.ImageIndex"), Integer)
		Me.cmdRemoveAll.ImeMode = CType(resources.GetObject("cmdRemoveAll.ImeMode"), System.Windows.Forms.ImeMode)
		Me.cmdRemoveAll.Location = CType(resources.GetObject("cmdRemoveAll.Location"), System.Drawing.Point)
		Me.cmdRemoveAll.Name = "cmdRemoveAll"
		Me.cmdRemoveAll.RightToLeft = CType(resources.GetObject("cmdRemoveAll.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.cmdRemoveAll.Size = CType(resources.GetObject("cmdRemoveAll.Size"), System.Drawing.Size)
		Me.cmdRemoveAll.TabIndex = CType(resources.GetObject("cmdRemoveAll.TabIndex"), Integer)
		Me.cmdRemoveAll.Text = resources.GetString("cmdRemoveAll.Text")
		Me.cmdRemoveAll.TextAlign = CType(resources.GetObject("cmdRemoveAll.TextAlign"), System.Drawing.ContentAlignment)
		Me.cmdRemoveAll.Visible = CType(resources.GetObject("cmdRemoveAll.Visible"), Boolean)
		'
		'cmdCancel
		'
		Me.cmdCancel.AccessibleDescription = resources.GetString("cmdCancel.AccessibleDescription")
		Me.cmdCancel.AccessibleName = resources.GetString("cmdCancel.AccessibleName")
		Me.cmdCancel.Anchor = CType(resources.GetObject("cmdCancel.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.cmdCancel.BackgroundImage = CType(resources.GetObject("cmdCancel.BackgroundImage"), System.Drawing.Image)
		Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdCancel.Dock = CType(resources.GetObject("cmdCancel.Dock"), System.Windows.Forms.DockStyle)
		Me.cmdCancel.Enabled = CType(resources.GetObject("cmdCancel.Enabled"), Boolean)
		Me.cmdCancel.FlatStyle = CType(resources.GetObject("cmdCancel.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.cmdCancel.Font = CType(resources.GetObject("cmdCancel.Font"), System.Drawing.Font)
		Me.cmdCancel.ForeColor = System.Drawing.Color.White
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
		Me.cmdCancel.Visible = CType(resources.GetObject("cmdCancel.Visible"), Boolean)
		'
		'cmdOK
		'
		Me.cmdOK.AccessibleDescription = resources.GetString("cmdOK.AccessibleDescription")
		Me.cmdOK.AccessibleName = resources.GetString("cmdOK.AccessibleName")
		Me.cmdOK.Anchor = CType(resources.GetObject("cmdOK.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.cmdOK.BackgroundImage = CType(resources.GetObject("cmdOK.BackgroundImage"), System.Drawing.Image)
		Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
		Me.cmdOK.Dock = CType(resources.GetObject("cmdOK.Dock"), System.Windows.Forms.DockStyle)
		Me.cmdOK.Enabled = CType(resources.GetObject("cmdOK.Enabled"), Boolean)
		Me.cmdOK.FlatStyle = CType(resources.GetObject("cmdOK.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.cmdOK.Font = CType(resources.GetObject("cmdOK.Font"), System.Drawing.Font)
		Me.cmdOK.ForeColor = System.Drawing.Color.White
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
		Me.cmdOK.Visible = CType(resources.GetObject("cmdOK.Visible"), Boolean)
		'
		'cmdExit
		'
		Me.cmdExit.AccessibleDescription = resources.GetString("cmdExit.AccessibleDescription")
		Me.cmdExit.AccessibleName = resources.GetString("cmdExit.AccessibleName")
		Me.cmdExit.Anchor = CType(resources.GetObject("cmdExit.Anchor"), System.Windows.Forms.AnchorStyles)
		Me.cmdExit.BackgroundImage = CType(resources.GetObject("cmdExit.BackgroundImage"), System.Drawing.Image)
		Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdExit.Dock = CType(resources.GetObject("cmdExit.Dock"), System.Windows.Forms.DockStyle)
		Me.cmdExit.Enabled = CType(resources.GetObject("cmdExit.Enabled"), Boolean)
		Me.cmdExit.FlatStyle = CType(resources.GetObject("cmdExit.FlatStyle"), System.Windows.Forms.FlatStyle)
		Me.cmdExit.Font = CType(resources.GetObject("cmdExit.Font"), System.Drawing.Font)
		Me.cmdExit.ForeColor = System.Drawing.Color.White
		Me.cmdExit.Image = CType(resources.GetObject("cmdExit.Image"), System.Drawing.Image)
		Me.cmdExit.ImageAlign = CType(resources.GetObject("cmdExit.ImageAlign"), System.Drawing.ContentAlignment)
		Me.cmdExit.ImageIndex = CType(resources.GetObject("cmdExit.ImageIndex"), Integer)
		Me.cmdExit.ImeMode = CType(resources.GetObject("cmdExit.ImeMode"), System.Windows.Forms.ImeMode)
		Me.cmdExit.Location = CType(resources.GetObject("cmdExit.Location"), System.Drawing.Point)
		Me.cmdExit.Name = "cmdExit"
		Me.cmdExit.RightToLeft = CType(resources.GetObject("cmdExit.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.cmdExit.Size = CType(resources.GetObject("cmdExit.Size"), System.Drawing.Size)
		Me.cmdExit.TabIndex = CType(resources.GetObject("cmdExit.TabIndex"), Integer)
		Me.cmdExit.Text = resources.GetString("cmdExit.Text")
		Me.cmdExit.TextAlign = CType(resources.GetObject("cmdExit.TextAlign"), System.Drawing.ContentAlignment)
		Me.cmdExit.Visible = CType(resources.GetObject("cmdExit.Visible"), Boolean)
		'
		'frmUsbDisk
		'
		Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
		Me.AccessibleName = resources.GetString("$this.AccessibleName")
		Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
		Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
		Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
		Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
		Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
		Me.CancelButton = Me.cmdCancel
		Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
		Me.Controls.Add(Me.cmdExit)
		Me.Controls.Add(Me.cmdCancel)
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.cmdRemoveAll)
		Me.Controls.Add(Me.cmdAddAll)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.cmdRemove)
		Me.Controls.Add(Me.cmdAdd)
		Me.Controls.Add(Me.lbExistItem)
		Me.Controls.Add(Me.lbSelected)
		Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
		Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
		Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
		Me.MaximizeBox = False
		Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
		Me.MinimizeBox = False
		Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
		Me.Name = "frmUsbDisk"
		Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
		Me.ShowInTaskbar = False
		Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
		Me.Text = resources.GetString("$this.Text")
		Me.ResumeLayout(False)

	End Sub
#End Region
End Class
