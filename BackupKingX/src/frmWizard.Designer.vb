Partial Public Class frmWizard
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmWizard))
        Me.cmdNext = New System.Windows.Forms.Button
        Me.cmdBack = New System.Windows.Forms.Button
        Me.pName = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.pSource = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmdSelectSource = New System.Windows.Forms.Button
        Me.txtSource = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.pExecute = New System.Windows.Forms.Panel
        Me.Label11 = New System.Windows.Forms.Label
        Me.llExecute = New System.Windows.Forms.LinkLabel
        Me.pDestination = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtDestination = New GalroRo.MFilePath
        Me.pActionType = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.cbActionType = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.pSchedule = New System.Windows.Forms.Panel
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
        Me.cmdName = New System.Windows.Forms.Button
        Me.cmdSource = New System.Windows.Forms.Button
        Me.cmdDestination = New System.Windows.Forms.Button
        Me.cmdActionType = New System.Windows.Forms.Button
        Me.cmdSchedule = New System.Windows.Forms.Button
        Me.cmdExecute = New System.Windows.Forms.Button
        Me.cmdExit = New System.Windows.Forms.Button
        Me.pName.SuspendLayout()
        Me.pSource.SuspendLayout()
        Me.pExecute.SuspendLayout()
        Me.pDestination.SuspendLayout()
        Me.pActionType.SuspendLayout()
        Me.pSchedule.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdNext
        '
        Me.cmdNext.AccessibleDescription = resources.GetString("cmdNext.AccessibleDescription")
        Me.cmdNext.AccessibleName = resources.GetString("cmdNext.AccessibleName")
        Me.cmdNext.Anchor = CType(resources.GetObject("cmdNext.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdNext.BackgroundImage = CType(resources.GetObject("cmdNext.BackgroundImage"), System.Drawing.Image)
        Me.cmdNext.Dock = CType(resources.GetObject("cmdNext.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdNext.Enabled = CType(resources.GetObject("cmdNext.Enabled"), Boolean)
        Me.cmdNext.FlatStyle = CType(resources.GetObject("cmdNext.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdNext.Font = CType(resources.GetObject("cmdNext.Font"), System.Drawing.Font)
        Me.cmdNext.ForeColor = System.Drawing.Color.White
        Me.cmdNext.Image = CType(resources.GetObject("cmdNext.Image"), System.Drawing.Image)
        Me.cmdNext.ImageAlign = CType(resources.GetObject("cmdNext.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdNext.ImageIndex = CType(resources.GetObject("cmdNext.ImageIndex"), Integer)
        Me.cmdNext.ImeMode = CType(resources.GetObject("cmdNext.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdNext.Location = CType(resources.GetObject("cmdNext.Location"), System.Drawing.Point)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.RightToLeft = CType(resources.GetObject("cmdNext.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdNext.Size = CType(resources.GetObject("cmdNext.Size"), System.Drawing.Size)
        Me.cmdNext.TabIndex = CType(resources.GetObject("cmdNext.TabIndex"), Integer)
        Me.cmdNext.Text = resources.GetString("cmdNext.Text")
        Me.cmdNext.TextAlign = CType(resources.GetObject("cmdNext.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdNext.Visible = CType(resources.GetObject("cmdNext.Visible"), Boolean)
        '
        'cmdBack
        '
        Me.cmdBack.AccessibleDescription = resources.GetString("cmdBack.AccessibleDescription")
        Me.cmdBack.AccessibleName = resources.GetString("cmdBack.AccessibleName")
        Me.cmdBack.Anchor = CType(resources.GetObject("cmdBack.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdBack.BackgroundImage = CType(resources.GetObject("cmdBack.BackgroundImage"), System.Drawing.Image)
        Me.cmdBack.Dock = CType(resources.GetObject("cmdBack.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdBack.Enabled = CType(resources.GetObject("cmdBack.Enabled"), Boolean)
        Me.cmdBack.FlatStyle = CType(resources.GetObject("cmdBack.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdBack.Font = CType(resources.GetObject("cmdBack.Font"), System.Drawing.Font)
        Me.cmdBack.ForeColor = System.Drawing.Color.White
        Me.cmdBack.Image = CType(resources.GetObject("cmdBack.Image"), System.Drawing.Image)
        Me.cmdBack.ImageAlign = CType(resources.GetObject("cmdBack.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdBack.ImageIndex = CType(resources.GetObject("cmdBack.ImageIndex"), Integer)
        Me.cmdBack.ImeMode = CType(resources.GetObject("cmdBack.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdBack.Location = CType(resources.GetObject("cmdBack.Location"), System.Drawing.Point)
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.RightToLeft = CType(resources.GetObject("cmdBack.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdBack.Size = CType(resources.GetObject("cmdBack.Size"), System.Drawing.Size)
        Me.cmdBack.TabIndex = CType(resources.GetObject("cmdBack.TabIndex"), Integer)
        Me.cmdBack.Text = resources.GetString("cmdBack.Text")
        Me.cmdBack.TextAlign = CType(resources.GetObject("cmdBack.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdBack.Visible = CType(resources.GetObject("cmdBack.Visible"), Boolean)
        '
        'pName
        '
        Me.pName.AccessibleDescription = resources.GetString("pName.AccessibleDescription")
        Me.pName.AccessibleName = resources.GetString("pName.AccessibleName")
        Me.pName.Anchor = CType(resources.GetObject("pName.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pName.AutoScroll = CType(resources.GetObject("pName.AutoScroll"), Boolean)
        Me.pName.AutoScrollMargin = CType(resources.GetObject("pName.AutoScrollMargin"), System.Drawing.Size)
        Me.pName.AutoScrollMinSize = CType(resources.GetObject("pName.AutoScrollMinSize"), System.Drawing.Size)
        Me.pName.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
        Me.pName.BackgroundImage = CType(resources.GetObject("pName.BackgroundImage"), System.Drawing.Image)
        Me.pName.Controls.Add(Me.Label5)
        Me.pName.Controls.Add(Me.txtName)
        Me.pName.Controls.Add(Me.Label1)
        Me.pName.Dock = CType(resources.GetObject("pName.Dock"), System.Windows.Forms.DockStyle)
        Me.pName.Enabled = CType(resources.GetObject("pName.Enabled"), Boolean)
        Me.pName.Font = CType(resources.GetObject("pName.Font"), System.Drawing.Font)
        Me.pName.ImeMode = CType(resources.GetObject("pName.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pName.Location = CType(resources.GetObject("pName.Location"), System.Drawing.Point)
        Me.pName.Name = "pName"
        Me.pName.RightToLeft = CType(resources.GetObject("pName.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pName.Size = CType(resources.GetObject("pName.Size"), System.Drawing.Size)
        Me.pName.TabIndex = CType(resources.GetObject("pName.TabIndex"), Integer)
        Me.pName.Text = resources.GetString("pName.Text")
        Me.pName.Visible = CType(resources.GetObject("pName.Visible"), Boolean)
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
        'pSource
        '
        Me.pSource.AccessibleDescription = resources.GetString("pSource.AccessibleDescription")
        Me.pSource.AccessibleName = resources.GetString("pSource.AccessibleName")
        Me.pSource.Anchor = CType(resources.GetObject("pSource.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pSource.AutoScroll = CType(resources.GetObject("pSource.AutoScroll"), Boolean)
        Me.pSource.AutoScrollMargin = CType(resources.GetObject("pSource.AutoScrollMargin"), System.Drawing.Size)
        Me.pSource.AutoScrollMinSize = CType(resources.GetObject("pSource.AutoScrollMinSize"), System.Drawing.Size)
        Me.pSource.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
        Me.pSource.BackgroundImage = CType(resources.GetObject("pSource.BackgroundImage"), System.Drawing.Image)
        Me.pSource.Controls.Add(Me.Label6)
        Me.pSource.Controls.Add(Me.cmdSelectSource)
        Me.pSource.Controls.Add(Me.txtSource)
        Me.pSource.Controls.Add(Me.Label2)
        Me.pSource.Dock = CType(resources.GetObject("pSource.Dock"), System.Windows.Forms.DockStyle)
        Me.pSource.Enabled = CType(resources.GetObject("pSource.Enabled"), Boolean)
        Me.pSource.Font = CType(resources.GetObject("pSource.Font"), System.Drawing.Font)
        Me.pSource.ImeMode = CType(resources.GetObject("pSource.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pSource.Location = CType(resources.GetObject("pSource.Location"), System.Drawing.Point)
        Me.pSource.Name = "pSource"
        Me.pSource.RightToLeft = CType(resources.GetObject("pSource.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pSource.Size = CType(resources.GetObject("pSource.Size"), System.Drawing.Size)
        Me.pSource.TabIndex = CType(resources.GetObject("pSource.TabIndex"), Integer)
        Me.pSource.Text = resources.GetString("pSource.Text")
        Me.pSource.Visible = CType(resources.GetObject("pSource.Visible"), Boolean)
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = resources.GetString("Label6.AccessibleDescription")
        Me.Label6.AccessibleName = resources.GetString("Label6.AccessibleName")
        Me.Label6.Anchor = CType(resources.GetObject("Label6.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = CType(resources.GetObject("Label6.AutoSize"), Boolean)
        Me.Label6.Dock = CType(resources.GetObject("Label6.Dock"), System.Windows.Forms.DockStyle)
        Me.Label6.Enabled = CType(resources.GetObject("Label6.Enabled"), Boolean)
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
        Me.Label6.Visible = CType(resources.GetObject("Label6.Visible"), Boolean)
        '
        'cmdSelectSource
        '
        Me.cmdSelectSource.AccessibleDescription = resources.GetString("cmdSelectSource.AccessibleDescription")
        Me.cmdSelectSource.AccessibleName = resources.GetString("cmdSelectSource.AccessibleName")
        Me.cmdSelectSource.Anchor = CType(resources.GetObject("cmdSelectSource.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdSelectSource.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelectSource.BackgroundImage = CType(resources.GetObject("cmdSelectSource.BackgroundImage"), System.Drawing.Image)
        Me.cmdSelectSource.Dock = CType(resources.GetObject("cmdSelectSource.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdSelectSource.Enabled = CType(resources.GetObject("cmdSelectSource.Enabled"), Boolean)
        Me.cmdSelectSource.FlatStyle = CType(resources.GetObject("cmdSelectSource.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdSelectSource.Font = CType(resources.GetObject("cmdSelectSource.Font"), System.Drawing.Font)
        Me.cmdSelectSource.Image = CType(resources.GetObject("cmdSelectSource.Image"), System.Drawing.Image)
        Me.cmdSelectSource.ImageAlign = CType(resources.GetObject("cmdSelectSource.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdSelectSource.ImageIndex = CType(resources.GetObject("cmdSelectSource.ImageIndex"), Integer)
        Me.cmdSelectSource.ImeMode = CType(resources.GetObject("cmdSelectSource.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdSelectSource.Location = CType(resources.GetObject("cmdSelectSource.Location"), System.Drawing.Point)
        Me.cmdSelectSource.Name = "cmdSelectSource"
        Me.cmdSelectSource.RightToLeft = CType(resources.GetObject("cmdSelectSource.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdSelectSource.Size = CType(resources.GetObject("cmdSelectSource.Size"), System.Drawing.Size)
        Me.cmdSelectSource.TabIndex = CType(resources.GetObject("cmdSelectSource.TabIndex"), Integer)
        Me.cmdSelectSource.Text = resources.GetString("cmdSelectSource.Text")
        Me.cmdSelectSource.TextAlign = CType(resources.GetObject("cmdSelectSource.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdSelectSource.Visible = CType(resources.GetObject("cmdSelectSource.Visible"), Boolean)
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
        'pExecute
        '
        Me.pExecute.AccessibleDescription = resources.GetString("pExecute.AccessibleDescription")
        Me.pExecute.AccessibleName = resources.GetString("pExecute.AccessibleName")
        Me.pExecute.Anchor = CType(resources.GetObject("pExecute.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pExecute.AutoScroll = CType(resources.GetObject("pExecute.AutoScroll"), Boolean)
        Me.pExecute.AutoScrollMargin = CType(resources.GetObject("pExecute.AutoScrollMargin"), System.Drawing.Size)
        Me.pExecute.AutoScrollMinSize = CType(resources.GetObject("pExecute.AutoScrollMinSize"), System.Drawing.Size)
        Me.pExecute.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
        Me.pExecute.BackgroundImage = CType(resources.GetObject("pExecute.BackgroundImage"), System.Drawing.Image)
        Me.pExecute.Controls.Add(Me.Label11)
        Me.pExecute.Controls.Add(Me.llExecute)
        Me.pExecute.Dock = CType(resources.GetObject("pExecute.Dock"), System.Windows.Forms.DockStyle)
        Me.pExecute.Enabled = CType(resources.GetObject("pExecute.Enabled"), Boolean)
        Me.pExecute.Font = CType(resources.GetObject("pExecute.Font"), System.Drawing.Font)
        Me.pExecute.ImeMode = CType(resources.GetObject("pExecute.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pExecute.Location = CType(resources.GetObject("pExecute.Location"), System.Drawing.Point)
        Me.pExecute.Name = "pExecute"
        Me.pExecute.RightToLeft = CType(resources.GetObject("pExecute.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pExecute.Size = CType(resources.GetObject("pExecute.Size"), System.Drawing.Size)
        Me.pExecute.TabIndex = CType(resources.GetObject("pExecute.TabIndex"), Integer)
        Me.pExecute.Text = resources.GetString("pExecute.Text")
        Me.pExecute.Visible = CType(resources.GetObject("pExecute.Visible"), Boolean)
        '
        'Label11
        '
        Me.Label11.AccessibleDescription = resources.GetString("Label11.AccessibleDescription")
        Me.Label11.AccessibleName = resources.GetString("Label11.AccessibleName")
        Me.Label11.Anchor = CType(resources.GetObject("Label11.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = CType(resources.GetObject("Label11.AutoSize"), Boolean)
        Me.Label11.Dock = CType(resources.GetObject("Label11.Dock"), System.Windows.Forms.DockStyle)
        Me.Label11.Enabled = CType(resources.GetObject("Label11.Enabled"), Boolean)
        Me.Label11.Font = CType(resources.GetObject("Label11.Font"), System.Drawing.Font)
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
        Me.Label11.Visible = CType(resources.GetObject("Label11.Visible"), Boolean)
        '
        'llExecute
        '
        Me.llExecute.AccessibleDescription = resources.GetString("llExecute.AccessibleDescription")
        Me.llExecute.AccessibleName = resources.GetString("llExecute.AccessibleName")
        Me.llExecute.Anchor = CType(resources.GetObject("llExecute.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.llExecute.AutoSize = CType(resources.GetObject("llExecute.AutoSize"), Boolean)
        Me.llExecute.Dock = CType(resources.GetObject("llExecute.Dock"), System.Windows.Forms.DockStyle)
        Me.llExecute.Enabled = CType(resources.GetObject("llExecute.Enabled"), Boolean)
        Me.llExecute.Font = CType(resources.GetObject("llExecute.Font"), System.Drawing.Font)
        Me.llExecute.Image = CType(resources.GetObject("llExecute.Image"), System.Drawing.Image)
        Me.llExecute.ImageAlign = CType(resources.GetObject("llExecute.ImageAlign"), System.Drawing.ContentAlignment)
        Me.llExecute.ImageIndex = CType(resources.GetObject("llExecute.ImageIndex"), Integer)
        Me.llExecute.ImeMode = CType(resources.GetObject("llExecute.ImeMode"), System.Windows.Forms.ImeMode)
        Me.llExecute.LinkArea = CType(resources.GetObject("llExecute.LinkArea"), System.Windows.Forms.LinkArea)
        Me.llExecute.Location = CType(resources.GetObject("llExecute.Location"), System.Drawing.Point)
        Me.llExecute.Name = "llExecute"
        Me.llExecute.RightToLeft = CType(resources.GetObject("llExecute.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.llExecute.Size = CType(resources.GetObject("llExecute.Size"), System.Drawing.Size)
        Me.llExecute.TabIndex = CType(resources.GetObject("llExecute.TabIndex"), Integer)
        Me.llExecute.TabStop = True
        Me.llExecute.Text = resources.GetString("llExecute.Text")
        Me.llExecute.TextAlign = CType(resources.GetObject("llExecute.TextAlign"), System.Drawing.ContentAlignment)
        Me.llExecute.Visible = CType(resources.GetObject("llExecute.Visible"), Boolean)
        '
        'pDestination
        '
        Me.pDestination.AccessibleDescription = resources.GetString("pDestination.AccessibleDescription")
        Me.pDestination.AccessibleName = resources.GetString("pDestination.AccessibleName")
        Me.pDestination.Anchor = CType(resources.GetObject("pDestination.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pDestination.AutoScroll = CType(resources.GetObject("pDestination.AutoScroll"), Boolean)
        Me.pDestination.AutoScrollMargin = CType(resources.GetObject("pDestination.AutoScrollMargin"), System.Drawing.Size)
        Me.pDestination.AutoScrollMinSize = CType(resources.GetObject("pDestination.AutoScrollMinSize"), System.Drawing.Size)
        Me.pDestination.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
        Me.pDestination.BackgroundImage = CType(resources.GetObject("pDestination.BackgroundImage"), System.Drawing.Image)
        Me.pDestination.Controls.Add(Me.Label7)
        Me.pDestination.Controls.Add(Me.Label3)
        Me.pDestination.Controls.Add(Me.txtDestination)
        Me.pDestination.Dock = CType(resources.GetObject("pDestination.Dock"), System.Windows.Forms.DockStyle)
        Me.pDestination.Enabled = CType(resources.GetObject("pDestination.Enabled"), Boolean)
        Me.pDestination.Font = CType(resources.GetObject("pDestination.Font"), System.Drawing.Font)
        Me.pDestination.ImeMode = CType(resources.GetObject("pDestination.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pDestination.Location = CType(resources.GetObject("pDestination.Location"), System.Drawing.Point)
        Me.pDestination.Name = "pDestination"
        Me.pDestination.RightToLeft = CType(resources.GetObject("pDestination.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pDestination.Size = CType(resources.GetObject("pDestination.Size"), System.Drawing.Size)
        Me.pDestination.TabIndex = CType(resources.GetObject("pDestination.TabIndex"), Integer)
        Me.pDestination.Text = resources.GetString("pDestination.Text")
        Me.pDestination.Visible = CType(resources.GetObject("pDestination.Visible"), Boolean)
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = resources.GetString("Label7.AccessibleDescription")
        Me.Label7.AccessibleName = resources.GetString("Label7.AccessibleName")
        Me.Label7.Anchor = CType(resources.GetObject("Label7.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = CType(resources.GetObject("Label7.AutoSize"), Boolean)
        Me.Label7.Dock = CType(resources.GetObject("Label7.Dock"), System.Windows.Forms.DockStyle)
        Me.Label7.Enabled = CType(resources.GetObject("Label7.Enabled"), Boolean)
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
        Me.Label7.Visible = CType(resources.GetObject("Label7.Visible"), Boolean)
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
        Me.txtDestination.StartDir = System.Environment.SpecialFolder.Desktop
        Me.txtDestination.TabIndex = CType(resources.GetObject("txtDestination.TabIndex"), Integer)
        Me.txtDestination.TextBorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtDestination.TextFont = New System.Drawing.Font("Arial", 9.75!)
        Me.txtDestination.ToolTip = "Please select the destination of this item."
        Me.txtDestination.UseNewUI = True
        Me.txtDestination.Visible = CType(resources.GetObject("txtDestination.Visible"), Boolean)
        '
        'pActionType
        '
        Me.pActionType.AccessibleDescription = resources.GetString("pActionType.AccessibleDescription")
        Me.pActionType.AccessibleName = resources.GetString("pActionType.AccessibleName")
        Me.pActionType.Anchor = CType(resources.GetObject("pActionType.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pActionType.AutoScroll = CType(resources.GetObject("pActionType.AutoScroll"), Boolean)
        Me.pActionType.AutoScrollMargin = CType(resources.GetObject("pActionType.AutoScrollMargin"), System.Drawing.Size)
        Me.pActionType.AutoScrollMinSize = CType(resources.GetObject("pActionType.AutoScrollMinSize"), System.Drawing.Size)
        Me.pActionType.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
        Me.pActionType.BackgroundImage = CType(resources.GetObject("pActionType.BackgroundImage"), System.Drawing.Image)
        Me.pActionType.Controls.Add(Me.Label8)
        Me.pActionType.Controls.Add(Me.cbActionType)
        Me.pActionType.Controls.Add(Me.Label4)
        Me.pActionType.Dock = CType(resources.GetObject("pActionType.Dock"), System.Windows.Forms.DockStyle)
        Me.pActionType.Enabled = CType(resources.GetObject("pActionType.Enabled"), Boolean)
        Me.pActionType.Font = CType(resources.GetObject("pActionType.Font"), System.Drawing.Font)
        Me.pActionType.ImeMode = CType(resources.GetObject("pActionType.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pActionType.Location = CType(resources.GetObject("pActionType.Location"), System.Drawing.Point)
        Me.pActionType.Name = "pActionType"
        Me.pActionType.RightToLeft = CType(resources.GetObject("pActionType.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pActionType.Size = CType(resources.GetObject("pActionType.Size"), System.Drawing.Size)
        Me.pActionType.TabIndex = CType(resources.GetObject("pActionType.TabIndex"), Integer)
        Me.pActionType.Text = resources.GetString("pActionType.Text")
        Me.pActionType.Visible = CType(resources.GetObject("pActionType.Visible"), Boolean)
        '
        'Label8
        '
        Me.Label8.AccessibleDescription = resources.GetString("Label8.AccessibleDescription")
        Me.Label8.AccessibleName = resources.GetString("Label8.AccessibleName")
        Me.Label8.Anchor = CType(resources.GetObject("Label8.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = CType(resources.GetObject("Label8.AutoSize"), Boolean)
        Me.Label8.Dock = CType(resources.GetObject("Label8.Dock"), System.Windows.Forms.DockStyle)
        Me.Label8.Enabled = CType(resources.GetObject("Label8.Enabled"), Boolean)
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
        Me.Label8.Visible = CType(resources.GetObject("Label8.Visible"), Boolean)
        '
        'cbActionType
        '
        Me.cbActionType.AccessibleDescription = resources.GetString("cbActionType.AccessibleDescription")
        Me.cbActionType.AccessibleName = resources.GetString("cbActionType.AccessibleName")
        Me.cbActionType.Anchor = CType(resources.GetObject("cbActionType.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cbActionType.BackgroundImage = CType(resources.GetObject("cbActionType.BackgroundImage"), System.Drawing.Image)
        Me.cbActionType.Dock = CType(resources.GetObject("cbActionType.Dock"), System.Windows.Forms.DockStyle)
        Me.cbActionType.Enabled = CType(resources.GetObject("cbActionType.Enabled"), Boolean)
        Me.cbActionType.Font = CType(resources.GetObject("cbActionType.Font"), System.Drawing.Font)
        Me.cbActionType.ImeMode = CType(resources.GetObject("cbActionType.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cbActionType.IntegralHeight = CType(resources.GetObject("cbActionType.IntegralHeight"), Boolean)
        Me.cbActionType.ItemHeight = CType(resources.GetObject("cbActionType.ItemHeight"), Integer)
        Me.cbActionType.Items.AddRange(New Object() {resources.GetString("cbActionType.Items"), resources.GetString("cbActionType.Items1"), resources.GetString("cbActionType.Items2")})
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
        'pSchedule
        '
        Me.pSchedule.AccessibleDescription = resources.GetString("pSchedule.AccessibleDescription")
        Me.pSchedule.AccessibleName = resources.GetString("pSchedule.AccessibleName")
        Me.pSchedule.Anchor = CType(resources.GetObject("pSchedule.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pSchedule.AutoScroll = CType(resources.GetObject("pSchedule.AutoScroll"), Boolean)
        Me.pSchedule.AutoScrollMargin = CType(resources.GetObject("pSchedule.AutoScrollMargin"), System.Drawing.Size)
        Me.pSchedule.AutoScrollMinSize = CType(resources.GetObject("pSchedule.AutoScrollMinSize"), System.Drawing.Size)
        Me.pSchedule.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
        Me.pSchedule.BackgroundImage = CType(resources.GetObject("pSchedule.BackgroundImage"), System.Drawing.Image)
        Me.pSchedule.Controls.Add(Me.Label15)
        Me.pSchedule.Controls.Add(Me.cbFreqWeek)
        Me.pSchedule.Controls.Add(Me.txtHour)
        Me.pSchedule.Controls.Add(Me.txtMinute)
        Me.pSchedule.Controls.Add(Me.cmdTimeAdd)
        Me.pSchedule.Controls.Add(Me.cmdTimeOut)
        Me.pSchedule.Controls.Add(Me.lstDate)
        Me.pSchedule.Controls.Add(Me.lstTime)
        Me.pSchedule.Controls.Add(Me.Label9)
        Me.pSchedule.Controls.Add(Me.Label10)
        Me.pSchedule.Dock = CType(resources.GetObject("pSchedule.Dock"), System.Windows.Forms.DockStyle)
        Me.pSchedule.Enabled = CType(resources.GetObject("pSchedule.Enabled"), Boolean)
        Me.pSchedule.Font = CType(resources.GetObject("pSchedule.Font"), System.Drawing.Font)
        Me.pSchedule.ImeMode = CType(resources.GetObject("pSchedule.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pSchedule.Location = CType(resources.GetObject("pSchedule.Location"), System.Drawing.Point)
        Me.pSchedule.Name = "pSchedule"
        Me.pSchedule.RightToLeft = CType(resources.GetObject("pSchedule.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pSchedule.Size = CType(resources.GetObject("pSchedule.Size"), System.Drawing.Size)
        Me.pSchedule.TabIndex = CType(resources.GetObject("pSchedule.TabIndex"), Integer)
        Me.pSchedule.Text = resources.GetString("pSchedule.Text")
        Me.pSchedule.Visible = CType(resources.GetObject("pSchedule.Visible"), Boolean)
        '
        'Label15
        '
        Me.Label15.AccessibleDescription = resources.GetString("Label15.AccessibleDescription")
        Me.Label15.AccessibleName = resources.GetString("Label15.AccessibleName")
        Me.Label15.Anchor = CType(resources.GetObject("Label15.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = CType(resources.GetObject("Label15.AutoSize"), Boolean)
        Me.Label15.Dock = CType(resources.GetObject("Label15.Dock"), System.Windows.Forms.DockStyle)
        Me.Label15.Enabled = CType(resources.GetObject("Label15.Enabled"), Boolean)
        Me.Label15.Font = CType(resources.GetObject("Label15.Font"), System.Drawing.Font)
        Me.Label15.Image = CType(resources.GetObject("Label15.Image"), System.Drawing.Image)
        Me.Label15.ImageAlign = CType(resources.GetObject("Label15.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label15.ImageIndex = CType(resources.GetObject("Label15.ImageIndex"), Integer)
        Me.Label15.ImeMode = CType(resources.GetObject("Label15.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label15.Location = CType(resources.GetObject("Label15.Location"), System.Drawing.Point)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = CType(resources.GetObject("Label15.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label15.Size = CType(resources.GetObject("Label15.Size"), System.Drawing.Size)
        Me.Label15.TabIndex = CType(resources.GetObject("Label15.TabIndex"), Integer)
        Me.Label15.Text = resources.GetString("Label15.Text")
        Me.Label15.TextAlign = CType(resources.GetObject("Label15.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label15.Visible = CType(resources.GetObject("Label15.Visible"), Boolean)
        '
        'cbFreqWeek
        '
        Me.cbFreqWeek.AccessibleDescription = resources.GetString("cbFreqWeek.AccessibleDescription")
        Me.cbFreqWeek.AccessibleName = resources.GetString("cbFreqWeek.AccessibleName")
        Me.cbFreqWeek.Anchor = CType(resources.GetObject("cbFreqWeek.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cbFreqWeek.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
        Me.cbFreqWeek.BackgroundImage = CType(resources.GetObject("cbFreqWeek.BackgroundImage"), System.Drawing.Image)
        Me.cbFreqWeek.Dock = CType(resources.GetObject("cbFreqWeek.Dock"), System.Windows.Forms.DockStyle)
        Me.cbFreqWeek.Enabled = CType(resources.GetObject("cbFreqWeek.Enabled"), Boolean)
        Me.cbFreqWeek.Font = CType(resources.GetObject("cbFreqWeek.Font"), System.Drawing.Font)
        Me.cbFreqWeek.ImeMode = CType(resources.GetObject("cbFreqWeek.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cbFreqWeek.IntegralHeight = CType(resources.GetObject("cbFreqWeek.IntegralHeight"), Boolean)
        Me.cbFreqWeek.ItemHeight = CType(resources.GetObject("cbFreqWeek.ItemHeight"), Integer)
        Me.cbFreqWeek.Items.AddRange(New Object() {resources.GetString("cbFreqWeek.Items"), resources.GetString("cbFreqWeek.Items1"), resources.GetString("cbFreqWeek.Items2"), resources.GetString("cbFreqWeek.Items3")})
        Me.cbFreqWeek.Location = CType(resources.GetObject("cbFreqWeek.Location"), System.Drawing.Point)
        Me.cbFreqWeek.MaxDropDownItems = CType(resources.GetObject("cbFreqWeek.MaxDropDownItems"), Integer)
        Me.cbFreqWeek.MaxLength = CType(resources.GetObject("cbFreqWeek.MaxLength"), Integer)
        Me.cbFreqWeek.Name = "cbFreqWeek"
        Me.cbFreqWeek.RightToLeft = CType(resources.GetObject("cbFreqWeek.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cbFreqWeek.Size = CType(resources.GetObject("cbFreqWeek.Size"), System.Drawing.Size)
        Me.cbFreqWeek.TabIndex = CType(resources.GetObject("cbFreqWeek.TabIndex"), Integer)
        Me.cbFreqWeek.Text = resources.GetString("cbFreqWeek.Text")
        Me.cbFreqWeek.Visible = CType(resources.GetObject("cbFreqWeek.Visible"), Boolean)
        '
        'txtHour
        '
        Me.txtHour.AcceptsReturn = True
        Me.txtHour.AccessibleDescription = resources.GetString("txtHour.AccessibleDescription")
        Me.txtHour.AccessibleName = resources.GetString("txtHour.AccessibleName")
        Me.txtHour.Anchor = CType(resources.GetObject("txtHour.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtHour.AutoSize = CType(resources.GetObject("txtHour.AutoSize"), Boolean)
        Me.txtHour.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
        Me.txtHour.BackgroundImage = CType(resources.GetObject("txtHour.BackgroundImage"), System.Drawing.Image)
        Me.txtHour.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHour.Dock = CType(resources.GetObject("txtHour.Dock"), System.Windows.Forms.DockStyle)
        Me.txtHour.Enabled = CType(resources.GetObject("txtHour.Enabled"), Boolean)
        Me.txtHour.Font = CType(resources.GetObject("txtHour.Font"), System.Drawing.Font)
        Me.txtHour.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHour.ImeMode = CType(resources.GetObject("txtHour.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtHour.Location = CType(resources.GetObject("txtHour.Location"), System.Drawing.Point)
        Me.txtHour.MaxLength = CType(resources.GetObject("txtHour.MaxLength"), Integer)
        Me.txtHour.Multiline = CType(resources.GetObject("txtHour.Multiline"), Boolean)
        Me.txtHour.Name = "txtHour"
        Me.txtHour.PasswordChar = CType(resources.GetObject("txtHour.PasswordChar"), Char)
        Me.txtHour.RightToLeft = CType(resources.GetObject("txtHour.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtHour.ScrollBars = CType(resources.GetObject("txtHour.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtHour.Size = CType(resources.GetObject("txtHour.Size"), System.Drawing.Size)
        Me.txtHour.TabIndex = CType(resources.GetObject("txtHour.TabIndex"), Integer)
        Me.txtHour.Text = resources.GetString("txtHour.Text")
        Me.txtHour.TextAlign = CType(resources.GetObject("txtHour.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtHour.Visible = CType(resources.GetObject("txtHour.Visible"), Boolean)
        Me.txtHour.WordWrap = CType(resources.GetObject("txtHour.WordWrap"), Boolean)
        '
        'txtMinute
        '
        Me.txtMinute.AcceptsReturn = True
        Me.txtMinute.AccessibleDescription = resources.GetString("txtMinute.AccessibleDescription")
        Me.txtMinute.AccessibleName = resources.GetString("txtMinute.AccessibleName")
        Me.txtMinute.Anchor = CType(resources.GetObject("txtMinute.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtMinute.AutoSize = CType(resources.GetObject("txtMinute.AutoSize"), Boolean)
        Me.txtMinute.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
        Me.txtMinute.BackgroundImage = CType(resources.GetObject("txtMinute.BackgroundImage"), System.Drawing.Image)
        Me.txtMinute.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMinute.Dock = CType(resources.GetObject("txtMinute.Dock"), System.Windows.Forms.DockStyle)
        Me.txtMinute.Enabled = CType(resources.GetObject("txtMinute.Enabled"), Boolean)
        Me.txtMinute.Font = CType(resources.GetObject("txtMinute.Font"), System.Drawing.Font)
        Me.txtMinute.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMinute.ImeMode = CType(resources.GetObject("txtMinute.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtMinute.Location = CType(resources.GetObject("txtMinute.Location"), System.Drawing.Point)
        Me.txtMinute.MaxLength = CType(resources.GetObject("txtMinute.MaxLength"), Integer)
        Me.txtMinute.Multiline = CType(resources.GetObject("txtMinute.Multiline"), Boolean)
        Me.txtMinute.Name = "txtMinute"
        Me.txtMinute.PasswordChar = CType(resources.GetObject("txtMinute.PasswordChar"), Char)
        Me.txtMinute.RightToLeft = CType(resources.GetObject("txtMinute.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtMinute.ScrollBars = CType(resources.GetObject("txtMinute.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtMinute.Size = CType(resources.GetObject("txtMinute.Size"), System.Drawing.Size)
        Me.txtMinute.TabIndex = CType(resources.GetObject("txtMinute.TabIndex"), Integer)
        Me.txtMinute.Text = resources.GetString("txtMinute.Text")
        Me.txtMinute.TextAlign = CType(resources.GetObject("txtMinute.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtMinute.Visible = CType(resources.GetObject("txtMinute.Visible"), Boolean)
        Me.txtMinute.WordWrap = CType(resources.GetObject("txtMinute.WordWrap"), Boolean)
        '
        'cmdTimeAdd
        '
        Me.cmdTimeAdd.AccessibleDescription = resources.GetString("cmdTimeAdd.AccessibleDescription")
        Me.cmdTimeAdd.AccessibleName = resources.GetString("cmdTimeAdd.AccessibleName")
        Me.cmdTimeAdd.Anchor = CType(resources.GetObject("cmdTimeAdd.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdTimeAdd.BackColor = System.Drawing.Color.Gainsboro
        Me.cmdTimeAdd.BackgroundImage = CType(resources.GetObject("cmdTimeAdd.BackgroundImage"), System.Drawing.Image)
        Me.cmdTimeAdd.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdTimeAdd.Dock = CType(resources.GetObject("cmdTimeAdd.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdTimeAdd.Enabled = CType(resources.GetObject("cmdTimeAdd.Enabled"), Boolean)
        Me.cmdTimeAdd.FlatStyle = CType(resources.GetObject("cmdTimeAdd.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdTimeAdd.Font = CType(resources.GetObject("cmdTimeAdd.Font"), System.Drawing.Font)
        Me.cmdTimeAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTimeAdd.Image = CType(resources.GetObject("cmdTimeAdd.Image"), System.Drawing.Image)
        Me.cmdTimeAdd.ImageAlign = CType(resources.GetObject("cmdTimeAdd.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdTimeAdd.ImageIndex = CType(resources.GetObject("cmdTimeAdd.ImageIndex"), Integer)
        Me.cmdTimeAdd.ImeMode = CType(resources.GetObject("cmdTimeAdd.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdTimeAdd.Location = CType(resources.GetObject("cmdTimeAdd.Location"), System.Drawing.Point)
        Me.cmdTimeAdd.Name = "cmdTimeAdd"
        Me.cmdTimeAdd.RightToLeft = CType(resources.GetObject("cmdTimeAdd.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdTimeAdd.Size = CType(resources.GetObject("cmdTimeAdd.Size"), System.Drawing.Size)
        Me.cmdTimeAdd.TabIndex = CType(resources.GetObject("cmdTimeAdd.TabIndex"), Integer)
        Me.cmdTimeAdd.Text = resources.GetString("cmdTimeAdd.Text")
        Me.cmdTimeAdd.TextAlign = CType(resources.GetObject("cmdTimeAdd.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdTimeAdd.Visible = CType(resources.GetObject("cmdTimeAdd.Visible"), Boolean)
        '
        'cmdTimeOut
        '
        Me.cmdTimeOut.AccessibleDescription = resources.GetString("cmdTimeOut.AccessibleDescription")
        Me.cmdTimeOut.AccessibleName = resources.GetString("cmdTimeOut.AccessibleName")
        Me.cmdTimeOut.Anchor = CType(resources.GetObject("cmdTimeOut.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdTimeOut.BackColor = System.Drawing.Color.Gainsboro
        Me.cmdTimeOut.BackgroundImage = CType(resources.GetObject("cmdTimeOut.BackgroundImage"), System.Drawing.Image)
        Me.cmdTimeOut.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdTimeOut.Dock = CType(resources.GetObject("cmdTimeOut.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdTimeOut.Enabled = CType(resources.GetObject("cmdTimeOut.Enabled"), Boolean)
        Me.cmdTimeOut.FlatStyle = CType(resources.GetObject("cmdTimeOut.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdTimeOut.Font = CType(resources.GetObject("cmdTimeOut.Font"), System.Drawing.Font)
        Me.cmdTimeOut.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTimeOut.Image = CType(resources.GetObject("cmdTimeOut.Image"), System.Drawing.Image)
        Me.cmdTimeOut.ImageAlign = CType(resources.GetObject("cmdTimeOut.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdTimeOut.ImageIndex = CType(resources.GetObject("cmdTimeOut.ImageIndex"), Integer)
        Me.cmdTimeOut.ImeMode = CType(resources.GetObject("cmdTimeOut.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdTimeOut.Location = CType(resources.GetObject("cmdTimeOut.Location"), System.Drawing.Point)
        Me.cmdTimeOut.Name = "cmdTimeOut"
        Me.cmdTimeOut.RightToLeft = CType(resources.GetObject("cmdTimeOut.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdTimeOut.Size = CType(resources.GetObject("cmdTimeOut.Size"), System.Drawing.Size)
        Me.cmdTimeOut.TabIndex = CType(resources.GetObject("cmdTimeOut.TabIndex"), Integer)
        Me.cmdTimeOut.Text = resources.GetString("cmdTimeOut.Text")
        Me.cmdTimeOut.TextAlign = CType(resources.GetObject("cmdTimeOut.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdTimeOut.Visible = CType(resources.GetObject("cmdTimeOut.Visible"), Boolean)
        '
        'lstDate
        '
        Me.lstDate.AccessibleDescription = resources.GetString("lstDate.AccessibleDescription")
        Me.lstDate.AccessibleName = resources.GetString("lstDate.AccessibleName")
        Me.lstDate.Anchor = CType(resources.GetObject("lstDate.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstDate.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
        Me.lstDate.BackgroundImage = CType(resources.GetObject("lstDate.BackgroundImage"), System.Drawing.Image)
        Me.lstDate.CheckOnClick = True
        Me.lstDate.ColumnWidth = CType(resources.GetObject("lstDate.ColumnWidth"), Integer)
        Me.lstDate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstDate.Dock = CType(resources.GetObject("lstDate.Dock"), System.Windows.Forms.DockStyle)
        Me.lstDate.Enabled = CType(resources.GetObject("lstDate.Enabled"), Boolean)
        Me.lstDate.Font = CType(resources.GetObject("lstDate.Font"), System.Drawing.Font)
        Me.lstDate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstDate.HorizontalExtent = CType(resources.GetObject("lstDate.HorizontalExtent"), Integer)
        Me.lstDate.HorizontalScrollbar = CType(resources.GetObject("lstDate.HorizontalScrollbar"), Boolean)
        Me.lstDate.ImeMode = CType(resources.GetObject("lstDate.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstDate.IntegralHeight = CType(resources.GetObject("lstDate.IntegralHeight"), Boolean)
        Me.lstDate.Items.AddRange(New Object() {resources.GetString("lstDate.Items"), resources.GetString("lstDate.Items1"), resources.GetString("lstDate.Items2"), resources.GetString("lstDate.Items3"), resources.GetString("lstDate.Items4"), resources.GetString("lstDate.Items5"), resources.GetString("lstDate.Items6"), resources.GetString("lstDate.Items7")})
        Me.lstDate.Location = CType(resources.GetObject("lstDate.Location"), System.Drawing.Point)
        Me.lstDate.Name = "lstDate"
        Me.lstDate.RightToLeft = CType(resources.GetObject("lstDate.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstDate.ScrollAlwaysVisible = CType(resources.GetObject("lstDate.ScrollAlwaysVisible"), Boolean)
        Me.lstDate.Size = CType(resources.GetObject("lstDate.Size"), System.Drawing.Size)
        Me.lstDate.TabIndex = CType(resources.GetObject("lstDate.TabIndex"), Integer)
        Me.lstDate.ThreeDCheckBoxes = True
        Me.lstDate.Visible = CType(resources.GetObject("lstDate.Visible"), Boolean)
        '
        'lstTime
        '
        Me.lstTime.AccessibleDescription = resources.GetString("lstTime.AccessibleDescription")
        Me.lstTime.AccessibleName = resources.GetString("lstTime.AccessibleName")
        Me.lstTime.Anchor = CType(resources.GetObject("lstTime.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstTime.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
        Me.lstTime.BackgroundImage = CType(resources.GetObject("lstTime.BackgroundImage"), System.Drawing.Image)
        Me.lstTime.ColumnWidth = CType(resources.GetObject("lstTime.ColumnWidth"), Integer)
        Me.lstTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstTime.Dock = CType(resources.GetObject("lstTime.Dock"), System.Windows.Forms.DockStyle)
        Me.lstTime.Enabled = CType(resources.GetObject("lstTime.Enabled"), Boolean)
        Me.lstTime.Font = CType(resources.GetObject("lstTime.Font"), System.Drawing.Font)
        Me.lstTime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstTime.HorizontalExtent = CType(resources.GetObject("lstTime.HorizontalExtent"), Integer)
        Me.lstTime.HorizontalScrollbar = CType(resources.GetObject("lstTime.HorizontalScrollbar"), Boolean)
        Me.lstTime.ImeMode = CType(resources.GetObject("lstTime.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstTime.IntegralHeight = CType(resources.GetObject("lstTime.IntegralHeight"), Boolean)
        Me.lstTime.ItemHeight = CType(resources.GetObject("lstTime.ItemHeight"), Integer)
        Me.lstTime.Location = CType(resources.GetObject("lstTime.Location"), System.Drawing.Point)
        Me.lstTime.Name = "lstTime"
        Me.lstTime.RightToLeft = CType(resources.GetObject("lstTime.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstTime.ScrollAlwaysVisible = CType(resources.GetObject("lstTime.ScrollAlwaysVisible"), Boolean)
        Me.lstTime.Size = CType(resources.GetObject("lstTime.Size"), System.Drawing.Size)
        Me.lstTime.Sorted = True
        Me.lstTime.TabIndex = CType(resources.GetObject("lstTime.TabIndex"), Integer)
        Me.lstTime.Visible = CType(resources.GetObject("lstTime.Visible"), Boolean)
        '
        'Label9
        '
        Me.Label9.AccessibleDescription = resources.GetString("Label9.AccessibleDescription")
        Me.Label9.AccessibleName = resources.GetString("Label9.AccessibleName")
        Me.Label9.Anchor = CType(resources.GetObject("Label9.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = CType(resources.GetObject("Label9.AutoSize"), Boolean)
        Me.Label9.BackColor = System.Drawing.Color.Gainsboro
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Dock = CType(resources.GetObject("Label9.Dock"), System.Windows.Forms.DockStyle)
        Me.Label9.Enabled = CType(resources.GetObject("Label9.Enabled"), Boolean)
        Me.Label9.Font = CType(resources.GetObject("Label9.Font"), System.Drawing.Font)
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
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
        Me.Label9.Visible = CType(resources.GetObject("Label9.Visible"), Boolean)
        '
        'Label10
        '
        Me.Label10.AccessibleDescription = resources.GetString("Label10.AccessibleDescription")
        Me.Label10.AccessibleName = resources.GetString("Label10.AccessibleName")
        Me.Label10.Anchor = CType(resources.GetObject("Label10.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = CType(resources.GetObject("Label10.AutoSize"), Boolean)
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Dock = CType(resources.GetObject("Label10.Dock"), System.Windows.Forms.DockStyle)
        Me.Label10.Enabled = CType(resources.GetObject("Label10.Enabled"), Boolean)
        Me.Label10.Font = CType(resources.GetObject("Label10.Font"), System.Drawing.Font)
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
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
        Me.Label10.Visible = CType(resources.GetObject("Label10.Visible"), Boolean)
        '
        'cmdName
        '
        Me.cmdName.AccessibleDescription = resources.GetString("cmdName.AccessibleDescription")
        Me.cmdName.AccessibleName = resources.GetString("cmdName.AccessibleName")
        Me.cmdName.Anchor = CType(resources.GetObject("cmdName.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdName.BackgroundImage = CType(resources.GetObject("cmdName.BackgroundImage"), System.Drawing.Image)
        Me.cmdName.Dock = CType(resources.GetObject("cmdName.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdName.Enabled = CType(resources.GetObject("cmdName.Enabled"), Boolean)
        Me.cmdName.FlatStyle = CType(resources.GetObject("cmdName.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdName.Font = CType(resources.GetObject("cmdName.Font"), System.Drawing.Font)
        Me.cmdName.ForeColor = System.Drawing.Color.White
        Me.cmdName.Image = CType(resources.GetObject("cmdName.Image"), System.Drawing.Image)
        Me.cmdName.ImageAlign = CType(resources.GetObject("cmdName.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdName.ImageIndex = CType(resources.GetObject("cmdName.ImageIndex"), Integer)
        Me.cmdName.ImeMode = CType(resources.GetObject("cmdName.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdName.Location = CType(resources.GetObject("cmdName.Location"), System.Drawing.Point)
        Me.cmdName.Name = "cmdName"
        Me.cmdName.RightToLeft = CType(resources.GetObject("cmdName.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdName.Size = CType(resources.GetObject("cmdName.Size"), System.Drawing.Size)
        Me.cmdName.TabIndex = CType(resources.GetObject("cmdName.TabIndex"), Integer)
        Me.cmdName.Text = resources.GetString("cmdName.Text")
        Me.cmdName.TextAlign = CType(resources.GetObject("cmdName.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdName.Visible = CType(resources.GetObject("cmdName.Visible"), Boolean)
        '
        'cmdSource
        '
        Me.cmdSource.AccessibleDescription = resources.GetString("cmdSource.AccessibleDescription")
        Me.cmdSource.AccessibleName = resources.GetString("cmdSource.AccessibleName")
        Me.cmdSource.Anchor = CType(resources.GetObject("cmdSource.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdSource.BackgroundImage = CType(resources.GetObject("cmdSource.BackgroundImage"), System.Drawing.Image)
        Me.cmdSource.Dock = CType(resources.GetObject("cmdSource.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdSource.Enabled = CType(resources.GetObject("cmdSource.Enabled"), Boolean)
        Me.cmdSource.FlatStyle = CType(resources.GetObject("cmdSource.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdSource.Font = CType(resources.GetObject("cmdSource.Font"), System.Drawing.Font)
        Me.cmdSource.ForeColor = System.Drawing.Color.White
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
        'cmdDestination
        '
        Me.cmdDestination.AccessibleDescription = resources.GetString("cmdDestination.AccessibleDescription")
        Me.cmdDestination.AccessibleName = resources.GetString("cmdDestination.AccessibleName")
        Me.cmdDestination.Anchor = CType(resources.GetObject("cmdDestination.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdDestination.BackgroundImage = CType(resources.GetObject("cmdDestination.BackgroundImage"), System.Drawing.Image)
        Me.cmdDestination.Dock = CType(resources.GetObject("cmdDestination.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdDestination.Enabled = CType(resources.GetObject("cmdDestination.Enabled"), Boolean)
        Me.cmdDestination.FlatStyle = CType(resources.GetObject("cmdDestination.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdDestination.Font = CType(resources.GetObject("cmdDestination.Font"), System.Drawing.Font)
        Me.cmdDestination.ForeColor = System.Drawing.Color.White
        Me.cmdDestination.Image = CType(resources.GetObject("cmdDestination.Image"), System.Drawing.Image)
        Me.cmdDestination.ImageAlign = CType(resources.GetObject("cmdDestination.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdDestination.ImageIndex = CType(resources.GetObject("cmdDestination.ImageIndex"), Integer)
        Me.cmdDestination.ImeMode = CType(resources.GetObject("cmdDestination.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdDestination.Location = CType(resources.GetObject("cmdDestination.Location"), System.Drawing.Point)
        Me.cmdDestination.Name = "cmdDestination"
        Me.cmdDestination.RightToLeft = CType(resources.GetObject("cmdDestination.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdDestination.Size = CType(resources.GetObject("cmdDestination.Size"), System.Drawing.Size)
        Me.cmdDestination.TabIndex = CType(resources.GetObject("cmdDestination.TabIndex"), Integer)
        Me.cmdDestination.Text = resources.GetString("cmdDestination.Text")
        Me.cmdDestination.TextAlign = CType(resources.GetObject("cmdDestination.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdDestination.Visible = CType(resources.GetObject("cmdDestination.Visible"), Boolean)
        '
        'cmdActionType
        '
        Me.cmdActionType.AccessibleDescription = resources.GetString("cmdActionType.AccessibleDescription")
        Me.cmdActionType.AccessibleName = resources.GetString("cmdActionType.AccessibleName")
        Me.cmdActionType.Anchor = CType(resources.GetObject("cmdActionType.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdActionType.BackgroundImage = CType(resources.GetObject("cmdActionType.BackgroundImage"), System.Drawing.Image)
        Me.cmdActionType.Dock = CType(resources.GetObject("cmdActionType.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdActionType.Enabled = CType(resources.GetObject("cmdActionType.Enabled"), Boolean)
        Me.cmdActionType.FlatStyle = CType(resources.GetObject("cmdActionType.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdActionType.Font = CType(resources.GetObject("cmdActionType.Font"), System.Drawing.Font)
        Me.cmdActionType.ForeColor = System.Drawing.Color.White
        Me.cmdActionType.Image = CType(resources.GetObject("cmdActionType.Image"), System.Drawing.Image)
        Me.cmdActionType.ImageAlign = CType(resources.GetObject("cmdActionType.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdActionType.ImageIndex = CType(resources.GetObject("cmdActionType.ImageIndex"), Integer)
        Me.cmdActionType.ImeMode = CType(resources.GetObject("cmdActionType.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdActionType.Location = CType(resources.GetObject("cmdActionType.Location"), System.Drawing.Point)
        Me.cmdActionType.Name = "cmdActionType"
        Me.cmdActionType.RightToLeft = CType(resources.GetObject("cmdActionType.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdActionType.Size = CType(resources.GetObject("cmdActionType.Size"), System.Drawing.Size)
        Me.cmdActionType.TabIndex = CType(resources.GetObject("cmdActionType.TabIndex"), Integer)
        Me.cmdActionType.Text = resources.GetString("cmdActionType.Text")
        Me.cmdActionType.TextAlign = CType(resources.GetObject("cmdActionType.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdActionType.Visible = CType(resources.GetObject("cmdActionType.Visible"), Boolean)
        '
        'cmdSchedule
        '
        Me.cmdSchedule.AccessibleDescription = resources.GetString("cmdSchedule.AccessibleDescription")
        Me.cmdSchedule.AccessibleName = resources.GetString("cmdSchedule.AccessibleName")
        Me.cmdSchedule.Anchor = CType(resources.GetObject("cmdSchedule.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdSchedule.BackgroundImage = CType(resources.GetObject("cmdSchedule.BackgroundImage"), System.Drawing.Image)
        Me.cmdSchedule.Dock = CType(resources.GetObject("cmdSchedule.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdSchedule.Enabled = CType(resources.GetObject("cmdSchedule.Enabled"), Boolean)
        Me.cmdSchedule.FlatStyle = CType(resources.GetObject("cmdSchedule.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdSchedule.Font = CType(resources.GetObject("cmdSchedule.Font"), System.Drawing.Font)
        Me.cmdSchedule.ForeColor = System.Drawing.Color.White
        Me.cmdSchedule.Image = CType(resources.GetObject("cmdSchedule.Image"), System.Drawing.Image)
        Me.cmdSchedule.ImageAlign = CType(resources.GetObject("cmdSchedule.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdSchedule.ImageIndex = CType(resources.GetObject("cmdSchedule.ImageIndex"), Integer)
        Me.cmdSchedule.ImeMode = CType(resources.GetObject("cmdSchedule.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdSchedule.Location = CType(resources.GetObject("cmdSchedule.Location"), System.Drawing.Point)
        Me.cmdSchedule.Name = "cmdSchedule"
        Me.cmdSchedule.RightToLeft = CType(resources.GetObject("cmdSchedule.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdSchedule.Size = CType(resources.GetObject("cmdSchedule.Size"), System.Drawing.Size)
        Me.cmdSchedule.TabIndex = CType(resources.GetObject("cmdSchedule.TabIndex"), Integer)
        Me.cmdSchedule.Text = resources.GetString("cmdSchedule.Text")
        Me.cmdSchedule.TextAlign = CType(resources.GetObject("cmdSchedule.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdSchedule.Visible = CType(resources.GetObject("cmdSchedule.Visible"), Boolean)
        '
        'cmdExecute
        '
        Me.cmdExecute.AccessibleDescription = resources.GetString("cmdExecute.AccessibleDescription")
        Me.cmdExecute.AccessibleName = resources.GetString("cmdExecute.AccessibleName")
        Me.cmdExecute.Anchor = CType(resources.GetObject("cmdExecute.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdExecute.BackgroundImage = CType(resources.GetObject("cmdExecute.BackgroundImage"), System.Drawing.Image)
        Me.cmdExecute.Dock = CType(resources.GetObject("cmdExecute.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdExecute.Enabled = CType(resources.GetObject("cmdExecute.Enabled"), Boolean)
        Me.cmdExecute.FlatStyle = CType(resources.GetObject("cmdExecute.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdExecute.Font = CType(resources.GetObject("cmdExecute.Font"), System.Drawing.Font)
        Me.cmdExecute.ForeColor = System.Drawing.Color.White
        Me.cmdExecute.Image = CType(resources.GetObject("cmdExecute.Image"), System.Drawing.Image)
        Me.cmdExecute.ImageAlign = CType(resources.GetObject("cmdExecute.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdExecute.ImageIndex = CType(resources.GetObject("cmdExecute.ImageIndex"), Integer)
        Me.cmdExecute.ImeMode = CType(resources.GetObject("cmdExecute.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdExecute.Location = CType(resources.GetObject("cmdExecute.Location"), System.Drawing.Point)
        Me.cmdExecute.Name = "cmdExecute"
        Me.cmdExecute.RightToLeft = CType(resources.GetObject("cmdExecute.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdExecute.Size = CType(resources.GetObject("cmdExecute.Size"), System.Drawing.Size)
        Me.cmdExecute.TabIndex = CType(resources.GetObject("cmdExecute.TabIndex"), Integer)
        Me.cmdExecute.Text = resources.GetString("cmdExecute.Text")
        Me.cmdExecute.TextAlign = CType(resources.GetObject("cmdExecute.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdExecute.Visible = CType(resources.GetObject("cmdExecute.Visible"), Boolean)
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleDescription = resources.GetString("cmdExit.AccessibleDescription")
        Me.cmdExit.AccessibleName = resources.GetString("cmdExit.AccessibleName")
        Me.cmdExit.Anchor = CType(resources.GetObject("cmdExit.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.BackgroundImage = CType(resources.GetObject("cmdExit.BackgroundImage"), System.Drawing.Image)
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
        'frmWizard
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.pExecute)
        Me.Controls.Add(Me.pSchedule)
        Me.Controls.Add(Me.pActionType)
        Me.Controls.Add(Me.pName)
        Me.Controls.Add(Me.pDestination)
        Me.Controls.Add(Me.pSource)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdExecute)
        Me.Controls.Add(Me.cmdSchedule)
        Me.Controls.Add(Me.cmdActionType)
        Me.Controls.Add(Me.cmdDestination)
        Me.Controls.Add(Me.cmdSource)
        Me.Controls.Add(Me.cmdName)
        Me.Controls.Add(Me.cmdNext)
        Me.Controls.Add(Me.cmdBack)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.KeyPreview = True
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimizeBox = False
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "frmWizard"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.pName.ResumeLayout(False)
        Me.pSource.ResumeLayout(False)
        Me.pExecute.ResumeLayout(False)
        Me.pDestination.ResumeLayout(False)
        Me.pActionType.ResumeLayout(False)
        Me.pSchedule.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
