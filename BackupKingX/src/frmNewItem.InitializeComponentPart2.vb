Partial Public Class frmNewItem
    Inherits System.Windows.Forms.Form

#Region " Windows 窗体设计器生成的代码 "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmNewItem))
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(resources.GetObject("GroupBox2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackgroundImage = CType(resources.GetObject("GroupBox2.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox2.Controls.Add(Me.chkDynamicDestination)
        Me.GroupBox2.Controls.Add(Me.chkDynamicSource)
        Me.GroupBox2.Dock = CType(resources.GetObject("GroupBox2.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox2.Enabled = CType(resources.GetObject("GroupBox2.Enabled"), Boolean)
        Me.GroupBox2.Font = CType(resources.GetObject("GroupBox2.Font"), System.Drawing.Font)
        Me.GroupBox2.ImeMode = CType(resources.GetObject("GroupBox2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox2.Location = CType(resources.GetObject("GroupBox2.Location"), System.Drawing.Point)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.RightToLeft = CType(resources.GetObject("GroupBox2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox2.Size = CType(resources.GetObject("GroupBox2.Size"), System.Drawing.Size)
        Me.GroupBox2.TabIndex = CType(resources.GetObject("GroupBox2.TabIndex"), Integer)
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = resources.GetString("GroupBox2.Text")
        Me.GroupBox2.Visible = CType(resources.GetObject("GroupBox2.Visible"), Boolean)
        '
        'chkDynamicDestination
        '
        Me.chkDynamicDestination.AccessibleDescription = resources.GetString("chkDynamicDestination.AccessibleDescription")
        Me.chkDynamicDestination.AccessibleName = resources.GetString("chkDynamicDestination.AccessibleName")
        Me.chkDynamicDestination.Anchor = CType(resources.GetObject("chkDynamicDestination.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkDynamicDestination.Appearance = CType(resources.GetObject("chkDynamicDestination.Appearance"), System.Windows.Forms.Appearance)
        Me.chkDynamicDestination.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
        Me.chkDynamicDestination.BackgroundImage = CType(resources.GetObject("chkDynamicDestination.BackgroundImage"), System.Drawing.Image)
        Me.chkDynamicDestination.CheckAlign = CType(resources.GetObject("chkDynamicDestination.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkDynamicDestination.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDynamicDestination.Dock = CType(resources.GetObject("chkDynamicDestination.Dock"), System.Windows.Forms.DockStyle)
        Me.chkDynamicDestination.Enabled = CType(resources.GetObject("chkDynamicDestination.Enabled"), Boolean)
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
        Me.chkDynamicDestination.Visible = CType(resources.GetObject("chkDynamicDestination.Visible"), Boolean)
        '
        'chkDynamicSource
        '
        Me.chkDynamicSource.AccessibleDescription = resources.GetString("chkDynamicSource.AccessibleDescription")
        Me.chkDynamicSource.AccessibleName = resources.GetString("chkDynamicSource.AccessibleName")
        Me.chkDynamicSource.Anchor = CType(resources.GetObject("chkDynamicSource.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkDynamicSource.Appearance = CType(resources.GetObject("chkDynamicSource.Appearance"), System.Windows.Forms.Appearance)
        Me.chkDynamicSource.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
        Me.chkDynamicSource.BackgroundImage = CType(resources.GetObject("chkDynamicSource.BackgroundImage"), System.Drawing.Image)
        Me.chkDynamicSource.CheckAlign = CType(resources.GetObject("chkDynamicSource.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkDynamicSource.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDynamicSource.Dock = CType(resources.GetObject("chkDynamicSource.Dock"), System.Windows.Forms.DockStyle)
        Me.chkDynamicSource.Enabled = CType(resources.GetObject("chkDynamicSource.Enabled"), Boolean)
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
        Me.chkDynamicSource.Visible = CType(resources.GetObject("chkDynamicSource.Visible"), Boolean)
        '
        'Label12
        '
        Me.Label12.AccessibleDescription = resources.GetString("Label12.AccessibleDescription")
        Me.Label12.AccessibleName = resources.GetString("Label12.AccessibleName")
        Me.Label12.Anchor = CType(resources.GetObject("Label12.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = CType(resources.GetObject("Label12.AutoSize"), Boolean)
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Dock = CType(resources.GetObject("Label12.Dock"), System.Windows.Forms.DockStyle)
        Me.Label12.Enabled = CType(resources.GetObject("Label12.Enabled"), Boolean)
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
        Me.Label12.Visible = CType(resources.GetObject("Label12.Visible"), Boolean)
        '
        'txtCopies
        '
        Me.txtCopies.AccessibleDescription = resources.GetString("txtCopies.AccessibleDescription")
        Me.txtCopies.AccessibleName = resources.GetString("txtCopies.AccessibleName")
        Me.txtCopies.Anchor = CType(resources.GetObject("txtCopies.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtCopies.AutoSize = CType(resources.GetObject("txtCopies.AutoSize"), Boolean)
        Me.txtCopies.BackgroundImage = CType(resources.GetObject("txtCopies.BackgroundImage"), System.Drawing.Image)
        Me.txtCopies.Dock = CType(resources.GetObject("txtCopies.Dock"), System.Windows.Forms.DockStyle)
        Me.txtCopies.Enabled = CType(resources.GetObject("txtCopies.Enabled"), Boolean)
        Me.txtCopies.Font = CType(resources.GetObject("txtCopies.Font"), System.Drawing.Font)
        Me.txtCopies.ImeMode = CType(resources.GetObject("txtCopies.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtCopies.Location = CType(resources.GetObject("txtCopies.Location"), System.Drawing.Point)
        Me.txtCopies.MaxLength = CType(resources.GetObject("txtCopies.MaxLength"), Integer)
        Me.txtCopies.Multiline = CType(resources.GetObject("txtCopies.Multiline"), Boolean)
        Me.txtCopies.Name = "txtCopies"
        Me.txtCopies.PasswordChar = CType(resources.GetObject("txtCopies.PasswordChar"), Char)
        Me.txtCopies.RightToLeft = CType(resources.GetObject("txtCopies.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtCopies.ScrollBars = CType(resources.GetObject("txtCopies.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtCopies.Size = CType(resources.GetObject("txtCopies.Size"), System.Drawing.Size)
        Me.txtCopies.TabIndex = CType(resources.GetObject("txtCopies.TabIndex"), Integer)
        Me.txtCopies.Text = resources.GetString("txtCopies.Text")
        Me.txtCopies.TextAlign = CType(resources.GetObject("txtCopies.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtCopies.Visible = CType(resources.GetObject("txtCopies.Visible"), Boolean)
        Me.txtCopies.WordWrap = CType(resources.GetObject("txtCopies.WordWrap"), Boolean)
        '
        'chkOverWrite
        '
        Me.chkOverWrite.AccessibleDescription = resources.GetString("chkOverWrite.AccessibleDescription")
        Me.chkOverWrite.AccessibleName = resources.GetString("chkOverWrite.AccessibleName")
        Me.chkOverWrite.Anchor = CType(resources.GetObject("chkOverWrite.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkOverWrite.Appearance = CType(resources.GetObject("chkOverWrite.Appearance"), System.Windows.Forms.Appearance)
        Me.chkOverWrite.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
        Me.chkOverWrite.BackgroundImage = CType(resources.GetObject("chkOverWrite.BackgroundImage"), System.Drawing.Image)
        Me.chkOverWrite.CheckAlign = CType(resources.GetObject("chkOverWrite.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkOverWrite.Checked = True
        Me.chkOverWrite.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOverWrite.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkOverWrite.Dock = CType(resources.GetObject("chkOverWrite.Dock"), System.Windows.Forms.DockStyle)
        Me.chkOverWrite.Enabled = CType(resources.GetObject("chkOverWrite.Enabled"), Boolean)
        Me.chkOverWrite.FlatStyle = CType(resources.GetObject("chkOverWrite.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkOverWrite.Font = CType(resources.GetObject("chkOverWrite.Font"), System.Drawing.Font)
        Me.chkOverWrite.ForeColor = System.Drawing.SystemColors.ControlText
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
        Me.chkOverWrite.Visible = CType(resources.GetObject("chkOverWrite.Visible"), Boolean)
        '
        'chkStartBackup
        '
        Me.chkStartBackup.AccessibleDescription = resources.GetString("chkStartBackup.AccessibleDescription")
        Me.chkStartBackup.AccessibleName = resources.GetString("chkStartBackup.AccessibleName")
        Me.chkStartBackup.Anchor = CType(resources.GetObject("chkStartBackup.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkStartBackup.Appearance = CType(resources.GetObject("chkStartBackup.Appearance"), System.Windows.Forms.Appearance)
        Me.chkStartBackup.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
        Me.chkStartBackup.BackgroundImage = CType(resources.GetObject("chkStartBackup.BackgroundImage"), System.Drawing.Image)
        Me.chkStartBackup.CheckAlign = CType(resources.GetObject("chkStartBackup.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkStartBackup.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkStartBackup.Dock = CType(resources.GetObject("chkStartBackup.Dock"), System.Windows.Forms.DockStyle)
        Me.chkStartBackup.Enabled = CType(resources.GetObject("chkStartBackup.Enabled"), Boolean)
        Me.chkStartBackup.FlatStyle = CType(resources.GetObject("chkStartBackup.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkStartBackup.Font = CType(resources.GetObject("chkStartBackup.Font"), System.Drawing.Font)
        Me.chkStartBackup.ForeColor = System.Drawing.SystemColors.ControlText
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
        Me.chkStartBackup.Visible = CType(resources.GetObject("chkStartBackup.Visible"), Boolean)
        '
        'chkIncludeSub
        '
        Me.chkIncludeSub.AccessibleDescription = resources.GetString("chkIncludeSub.AccessibleDescription")
        Me.chkIncludeSub.AccessibleName = resources.GetString("chkIncludeSub.AccessibleName")
        Me.chkIncludeSub.Anchor = CType(resources.GetObject("chkIncludeSub.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkIncludeSub.Appearance = CType(resources.GetObject("chkIncludeSub.Appearance"), System.Windows.Forms.Appearance)
        Me.chkIncludeSub.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
        Me.chkIncludeSub.BackgroundImage = CType(resources.GetObject("chkIncludeSub.BackgroundImage"), System.Drawing.Image)
        Me.chkIncludeSub.CheckAlign = CType(resources.GetObject("chkIncludeSub.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkIncludeSub.Checked = True
        Me.chkIncludeSub.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIncludeSub.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkIncludeSub.Dock = CType(resources.GetObject("chkIncludeSub.Dock"), System.Windows.Forms.DockStyle)
        Me.chkIncludeSub.Enabled = CType(resources.GetObject("chkIncludeSub.Enabled"), Boolean)
        Me.chkIncludeSub.FlatStyle = CType(resources.GetObject("chkIncludeSub.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkIncludeSub.Font = CType(resources.GetObject("chkIncludeSub.Font"), System.Drawing.Font)
        Me.chkIncludeSub.ForeColor = System.Drawing.SystemColors.ControlText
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
        Me.chkIncludeSub.Visible = CType(resources.GetObject("chkIncludeSub.Visible"), Boolean)
        '
        'chkKeepPath
        '
        Me.chkKeepPath.AccessibleDescription = resources.GetString("chkKeepPath.AccessibleDescription")
        Me.chkKeepPath.AccessibleName = resources.GetString("chkKeepPath.AccessibleName")
        Me.chkKeepPath.Anchor = CType(resources.GetObject("chkKeepPath.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkKeepPath.Appearance = CType(resources.GetObject("chkKeepPath.Appearance"), System.Windows.Forms.Appearance)
        Me.chkKeepPath.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
        Me.chkKeepPath.BackgroundImage = CType(resources.GetObject("chkKeepPath.BackgroundImage"), System.Drawing.Image)
        Me.chkKeepPath.CheckAlign = CType(resources.GetObject("chkKeepPath.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkKeepPath.Checked = True
        Me.chkKeepPath.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkKeepPath.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkKeepPath.Dock = CType(resources.GetObject("chkKeepPath.Dock"), System.Windows.Forms.DockStyle)
        Me.chkKeepPath.Enabled = CType(resources.GetObject("chkKeepPath.Enabled"), Boolean)
        Me.chkKeepPath.FlatStyle = CType(resources.GetObject("chkKeepPath.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkKeepPath.Font = CType(resources.GetObject("chkKeepPath.Font"), System.Drawing.Font)
        Me.chkKeepPath.ForeColor = System.Drawing.SystemColors.ControlText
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
        Me.chkKeepPath.Visible = CType(resources.GetObject("chkKeepPath.Visible"), Boolean)
        '
        'chkEnable
        '
        Me.chkEnable.AccessibleDescription = resources.GetString("chkEnable.AccessibleDescription")
        Me.chkEnable.AccessibleName = resources.GetString("chkEnable.AccessibleName")
        Me.chkEnable.Anchor = CType(resources.GetObject("chkEnable.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkEnable.Appearance = CType(resources.GetObject("chkEnable.Appearance"), System.Windows.Forms.Appearance)
        Me.chkEnable.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
        Me.chkEnable.BackgroundImage = CType(resources.GetObject("chkEnable.BackgroundImage"), System.Drawing.Image)
        Me.chkEnable.CheckAlign = CType(resources.GetObject("chkEnable.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkEnable.Checked = True
        Me.chkEnable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEnable.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkEnable.Dock = CType(resources.GetObject("chkEnable.Dock"), System.Windows.Forms.DockStyle)
        Me.chkEnable.Enabled = CType(resources.GetObject("chkEnable.Enabled"), Boolean)
        Me.chkEnable.FlatStyle = CType(resources.GetObject("chkEnable.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkEnable.Font = CType(resources.GetObject("chkEnable.Font"), System.Drawing.Font)
        Me.chkEnable.ForeColor = System.Drawing.SystemColors.ControlText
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
        Me.chkEnable.Visible = CType(resources.GetObject("chkEnable.Visible"), Boolean)
        '
        'chkHidden
        '
        Me.chkHidden.AccessibleDescription = resources.GetString("chkHidden.AccessibleDescription")
        Me.chkHidden.AccessibleName = resources.GetString("chkHidden.AccessibleName")
        Me.chkHidden.Anchor = CType(resources.GetObject("chkHidden.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkHidden.Appearance = CType(resources.GetObject("chkHidden.Appearance"), System.Windows.Forms.Appearance)
        Me.chkHidden.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
        Me.chkHidden.BackgroundImage = CType(resources.GetObject("chkHidden.BackgroundImage"), System.Drawing.Image)
        Me.chkHidden.CheckAlign = CType(resources.GetObject("chkHidden.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkHidden.Checked = True
        Me.chkHidden.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkHidden.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkHidden.Dock = CType(resources.GetObject("chkHidden.Dock"), System.Windows.Forms.DockStyle)
        Me.chkHidden.Enabled = CType(resources.GetObject("chkHidden.Enabled"), Boolean)
        Me.chkHidden.FlatStyle = CType(resources.GetObject("chkHidden.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkHidden.Font = CType(resources.GetObject("chkHidden.Font"), System.Drawing.Font)
        Me.chkHidden.ForeColor = System.Drawing.SystemColors.ControlText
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
        Me.chkHidden.Visible = CType(resources.GetObject("chkHidden.Visible"), Boolean)
        '
        'Label11
        '
        Me.Label11.AccessibleDescription = resources.GetString("Label11.AccessibleDescription")
        Me.Label11.AccessibleName = resources.GetString("Label11.AccessibleName")
        Me.Label11.Anchor = CType(resources.GetObject("Label11.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = CType(resources.GetObject("Label11.AutoSize"), Boolean)
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Dock = CType(resources.GetObject("Label11.Dock"), System.Windows.Forms.DockStyle)
        Me.Label11.Enabled = CType(resources.GetObject("Label11.Enabled"), Boolean)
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
        Me.Label11.Visible = CType(resources.GetObject("Label11.Visible"), Boolean)
        '
        'Label15
        '
        Me.Label15.AccessibleDescription = resources.GetString("Label15.AccessibleDescription")
        Me.Label15.AccessibleName = resources.GetString("Label15.AccessibleName")
        Me.Label15.Anchor = CType(resources.GetObject("Label15.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = CType(resources.GetObject("Label15.AutoSize"), Boolean)
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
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
        Me.cbFreqWeek.BackColor = System.Drawing.Color.White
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
        Me.txtHour.BackColor = System.Drawing.Color.White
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
        Me.txtMinute.BackColor = System.Drawing.Color.White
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
    End Sub

#End Region

End Class
