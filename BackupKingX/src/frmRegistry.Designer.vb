<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegistry
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents txtRegistryKey As System.Windows.Forms.TextBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblRegistryKey As System.Windows.Forms.Label
    Friend WithEvents txtRegistryID As System.Windows.Forms.TextBox
    Friend WithEvents lblRegistryID As System.Windows.Forms.Label
    Friend WithEvents cmdReg As System.Windows.Forms.Button
    Friend WithEvents cmdRegistry As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents lblRegistryHTML As System.Windows.Forms.LinkLabel
    Friend WithEvents lblRegistryMAIL As System.Windows.Forms.LinkLabel
    Friend WithEvents cmdCopy As System.Windows.Forms.Button
    Friend WithEvents GBFirst As System.Windows.Forms.GroupBox
    Friend WithEvents GBSecond As System.Windows.Forms.GroupBox
    Friend WithEvents GBThird As System.Windows.Forms.GroupBox
    Friend WithEvents cmdPaste As System.Windows.Forms.Button
    '注意: 以下為 Windows Form 設計工具所需的程序
    '可使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmRegistry))
        Me.txtName = New System.Windows.Forms.TextBox
        Me.txtRegistryKey = New System.Windows.Forms.TextBox
        Me.lblName = New System.Windows.Forms.Label
        Me.lblRegistryKey = New System.Windows.Forms.Label
        Me.txtRegistryID = New System.Windows.Forms.TextBox
        Me.lblRegistryID = New System.Windows.Forms.Label
        Me.cmdReg = New System.Windows.Forms.Button
        Me.cmdRegistry = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.GBFirst = New System.Windows.Forms.GroupBox
        Me.GBSecond = New System.Windows.Forms.GroupBox
        Me.cmdCopy = New System.Windows.Forms.Button
        Me.lblRegistryMAIL = New System.Windows.Forms.LinkLabel
        Me.lblRegistryHTML = New System.Windows.Forms.LinkLabel
        Me.GBThird = New System.Windows.Forms.GroupBox
        Me.cmdPaste = New System.Windows.Forms.Button
        Me.GBFirst.SuspendLayout()
        Me.GBSecond.SuspendLayout()
        Me.GBThird.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtName
        '
        Me.txtName.AccessibleDescription = resources.GetString("txtName.AccessibleDescription")
        Me.txtName.AccessibleName = resources.GetString("txtName.AccessibleName")
        Me.txtName.Anchor = CType(resources.GetObject("txtName.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtName.AutoSize = CType(resources.GetObject("txtName.AutoSize"), Boolean)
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
        'txtRegistryKey
        '
        Me.txtRegistryKey.AccessibleDescription = resources.GetString("txtRegistryKey.AccessibleDescription")
        Me.txtRegistryKey.AccessibleName = resources.GetString("txtRegistryKey.AccessibleName")
        Me.txtRegistryKey.Anchor = CType(resources.GetObject("txtRegistryKey.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtRegistryKey.AutoSize = CType(resources.GetObject("txtRegistryKey.AutoSize"), Boolean)
        Me.txtRegistryKey.BackgroundImage = CType(resources.GetObject("txtRegistryKey.BackgroundImage"), System.Drawing.Image)
        Me.txtRegistryKey.Dock = CType(resources.GetObject("txtRegistryKey.Dock"), System.Windows.Forms.DockStyle)
        Me.txtRegistryKey.Enabled = CType(resources.GetObject("txtRegistryKey.Enabled"), Boolean)
        Me.txtRegistryKey.Font = CType(resources.GetObject("txtRegistryKey.Font"), System.Drawing.Font)
        Me.txtRegistryKey.ImeMode = CType(resources.GetObject("txtRegistryKey.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtRegistryKey.Location = CType(resources.GetObject("txtRegistryKey.Location"), System.Drawing.Point)
        Me.txtRegistryKey.MaxLength = CType(resources.GetObject("txtRegistryKey.MaxLength"), Integer)
        Me.txtRegistryKey.Multiline = CType(resources.GetObject("txtRegistryKey.Multiline"), Boolean)
        Me.txtRegistryKey.Name = "txtRegistryKey"
        Me.txtRegistryKey.PasswordChar = CType(resources.GetObject("txtRegistryKey.PasswordChar"), Char)
        Me.txtRegistryKey.RightToLeft = CType(resources.GetObject("txtRegistryKey.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtRegistryKey.ScrollBars = CType(resources.GetObject("txtRegistryKey.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtRegistryKey.Size = CType(resources.GetObject("txtRegistryKey.Size"), System.Drawing.Size)
        Me.txtRegistryKey.TabIndex = CType(resources.GetObject("txtRegistryKey.TabIndex"), Integer)
        Me.txtRegistryKey.Text = resources.GetString("txtRegistryKey.Text")
        Me.txtRegistryKey.TextAlign = CType(resources.GetObject("txtRegistryKey.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtRegistryKey.Visible = CType(resources.GetObject("txtRegistryKey.Visible"), Boolean)
        Me.txtRegistryKey.WordWrap = CType(resources.GetObject("txtRegistryKey.WordWrap"), Boolean)
        '
        'lblName
        '
        Me.lblName.AccessibleDescription = resources.GetString("lblName.AccessibleDescription")
        Me.lblName.AccessibleName = resources.GetString("lblName.AccessibleName")
        Me.lblName.Anchor = CType(resources.GetObject("lblName.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblName.AutoSize = CType(resources.GetObject("lblName.AutoSize"), Boolean)
        Me.lblName.Dock = CType(resources.GetObject("lblName.Dock"), System.Windows.Forms.DockStyle)
        Me.lblName.Enabled = CType(resources.GetObject("lblName.Enabled"), Boolean)
        Me.lblName.Font = CType(resources.GetObject("lblName.Font"), System.Drawing.Font)
        Me.lblName.Image = CType(resources.GetObject("lblName.Image"), System.Drawing.Image)
        Me.lblName.ImageAlign = CType(resources.GetObject("lblName.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblName.ImageIndex = CType(resources.GetObject("lblName.ImageIndex"), Integer)
        Me.lblName.ImeMode = CType(resources.GetObject("lblName.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblName.Location = CType(resources.GetObject("lblName.Location"), System.Drawing.Point)
        Me.lblName.Name = "lblName"
        Me.lblName.RightToLeft = CType(resources.GetObject("lblName.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblName.Size = CType(resources.GetObject("lblName.Size"), System.Drawing.Size)
        Me.lblName.TabIndex = CType(resources.GetObject("lblName.TabIndex"), Integer)
        Me.lblName.Text = resources.GetString("lblName.Text")
        Me.lblName.TextAlign = CType(resources.GetObject("lblName.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblName.Visible = CType(resources.GetObject("lblName.Visible"), Boolean)
        '
        'lblRegistryKey
        '
        Me.lblRegistryKey.AccessibleDescription = resources.GetString("lblRegistryKey.AccessibleDescription")
        Me.lblRegistryKey.AccessibleName = resources.GetString("lblRegistryKey.AccessibleName")
        Me.lblRegistryKey.Anchor = CType(resources.GetObject("lblRegistryKey.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblRegistryKey.AutoSize = CType(resources.GetObject("lblRegistryKey.AutoSize"), Boolean)
        Me.lblRegistryKey.Dock = CType(resources.GetObject("lblRegistryKey.Dock"), System.Windows.Forms.DockStyle)
        Me.lblRegistryKey.Enabled = CType(resources.GetObject("lblRegistryKey.Enabled"), Boolean)
        Me.lblRegistryKey.Font = CType(resources.GetObject("lblRegistryKey.Font"), System.Drawing.Font)
        Me.lblRegistryKey.Image = CType(resources.GetObject("lblRegistryKey.Image"), System.Drawing.Image)
        Me.lblRegistryKey.ImageAlign = CType(resources.GetObject("lblRegistryKey.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblRegistryKey.ImageIndex = CType(resources.GetObject("lblRegistryKey.ImageIndex"), Integer)
        Me.lblRegistryKey.ImeMode = CType(resources.GetObject("lblRegistryKey.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblRegistryKey.Location = CType(resources.GetObject("lblRegistryKey.Location"), System.Drawing.Point)
        Me.lblRegistryKey.Name = "lblRegistryKey"
        Me.lblRegistryKey.RightToLeft = CType(resources.GetObject("lblRegistryKey.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblRegistryKey.Size = CType(resources.GetObject("lblRegistryKey.Size"), System.Drawing.Size)
        Me.lblRegistryKey.TabIndex = CType(resources.GetObject("lblRegistryKey.TabIndex"), Integer)
        Me.lblRegistryKey.Text = resources.GetString("lblRegistryKey.Text")
        Me.lblRegistryKey.TextAlign = CType(resources.GetObject("lblRegistryKey.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblRegistryKey.Visible = CType(resources.GetObject("lblRegistryKey.Visible"), Boolean)
        '
        'txtRegistryID
        '
        Me.txtRegistryID.AccessibleDescription = resources.GetString("txtRegistryID.AccessibleDescription")
        Me.txtRegistryID.AccessibleName = resources.GetString("txtRegistryID.AccessibleName")
        Me.txtRegistryID.Anchor = CType(resources.GetObject("txtRegistryID.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtRegistryID.AutoSize = CType(resources.GetObject("txtRegistryID.AutoSize"), Boolean)
        Me.txtRegistryID.BackgroundImage = CType(resources.GetObject("txtRegistryID.BackgroundImage"), System.Drawing.Image)
        Me.txtRegistryID.Dock = CType(resources.GetObject("txtRegistryID.Dock"), System.Windows.Forms.DockStyle)
        Me.txtRegistryID.Enabled = CType(resources.GetObject("txtRegistryID.Enabled"), Boolean)
        Me.txtRegistryID.Font = CType(resources.GetObject("txtRegistryID.Font"), System.Drawing.Font)
        Me.txtRegistryID.ImeMode = CType(resources.GetObject("txtRegistryID.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtRegistryID.Location = CType(resources.GetObject("txtRegistryID.Location"), System.Drawing.Point)
        Me.txtRegistryID.MaxLength = CType(resources.GetObject("txtRegistryID.MaxLength"), Integer)
        Me.txtRegistryID.Multiline = CType(resources.GetObject("txtRegistryID.Multiline"), Boolean)
        Me.txtRegistryID.Name = "txtRegistryID"
        Me.txtRegistryID.PasswordChar = CType(resources.GetObject("txtRegistryID.PasswordChar"), Char)
        Me.txtRegistryID.RightToLeft = CType(resources.GetObject("txtRegistryID.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtRegistryID.ScrollBars = CType(resources.GetObject("txtRegistryID.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtRegistryID.Size = CType(resources.GetObject("txtRegistryID.Size"), System.Drawing.Size)
        Me.txtRegistryID.TabIndex = CType(resources.GetObject("txtRegistryID.TabIndex"), Integer)
        Me.txtRegistryID.Text = resources.GetString("txtRegistryID.Text")
        Me.txtRegistryID.TextAlign = CType(resources.GetObject("txtRegistryID.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtRegistryID.Visible = CType(resources.GetObject("txtRegistryID.Visible"), Boolean)
        Me.txtRegistryID.WordWrap = CType(resources.GetObject("txtRegistryID.WordWrap"), Boolean)
        '
        'lblRegistryID
        '
        Me.lblRegistryID.AccessibleDescription = resources.GetString("lblRegistryID.AccessibleDescription")
        Me.lblRegistryID.AccessibleName = resources.GetString("lblRegistryID.AccessibleName")
        Me.lblRegistryID.Anchor = CType(resources.GetObject("lblRegistryID.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblRegistryID.AutoSize = CType(resources.GetObject("lblRegistryID.AutoSize"), Boolean)
        Me.lblRegistryID.Dock = CType(resources.GetObject("lblRegistryID.Dock"), System.Windows.Forms.DockStyle)
        Me.lblRegistryID.Enabled = CType(resources.GetObject("lblRegistryID.Enabled"), Boolean)
        Me.lblRegistryID.Font = CType(resources.GetObject("lblRegistryID.Font"), System.Drawing.Font)
        Me.lblRegistryID.Image = CType(resources.GetObject("lblRegistryID.Image"), System.Drawing.Image)
        Me.lblRegistryID.ImageAlign = CType(resources.GetObject("lblRegistryID.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblRegistryID.ImageIndex = CType(resources.GetObject("lblRegistryID.ImageIndex"), Integer)
        Me.lblRegistryID.ImeMode = CType(resources.GetObject("lblRegistryID.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblRegistryID.Location = CType(resources.GetObject("lblRegistryID.Location"), System.Drawing.Point)
        Me.lblRegistryID.Name = "lblRegistryID"
        Me.lblRegistryID.RightToLeft = CType(resources.GetObject("lblRegistryID.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblRegistryID.Size = CType(resources.GetObject("lblRegistryID.Size"), System.Drawing.Size)
        Me.lblRegistryID.TabIndex = CType(resources.GetObject("lblRegistryID.TabIndex"), Integer)
        Me.lblRegistryID.Text = resources.GetString("lblRegistryID.Text")
        Me.lblRegistryID.TextAlign = CType(resources.GetObject("lblRegistryID.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblRegistryID.Visible = CType(resources.GetObject("lblRegistryID.Visible"), Boolean)
        '
        'cmdReg
        '
        Me.cmdReg.AccessibleDescription = resources.GetString("cmdReg.AccessibleDescription")
        Me.cmdReg.AccessibleName = resources.GetString("cmdReg.AccessibleName")
        Me.cmdReg.Anchor = CType(resources.GetObject("cmdReg.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdReg.BackgroundImage = CType(resources.GetObject("cmdReg.BackgroundImage"), System.Drawing.Image)
        Me.cmdReg.Dock = CType(resources.GetObject("cmdReg.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdReg.Enabled = CType(resources.GetObject("cmdReg.Enabled"), Boolean)
        Me.cmdReg.FlatStyle = CType(resources.GetObject("cmdReg.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdReg.Font = CType(resources.GetObject("cmdReg.Font"), System.Drawing.Font)
        Me.cmdReg.Image = CType(resources.GetObject("cmdReg.Image"), System.Drawing.Image)
        Me.cmdReg.ImageAlign = CType(resources.GetObject("cmdReg.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdReg.ImageIndex = CType(resources.GetObject("cmdReg.ImageIndex"), Integer)
        Me.cmdReg.ImeMode = CType(resources.GetObject("cmdReg.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdReg.Location = CType(resources.GetObject("cmdReg.Location"), System.Drawing.Point)
        Me.cmdReg.Name = "cmdReg"
        Me.cmdReg.RightToLeft = CType(resources.GetObject("cmdReg.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdReg.Size = CType(resources.GetObject("cmdReg.Size"), System.Drawing.Size)
        Me.cmdReg.TabIndex = CType(resources.GetObject("cmdReg.TabIndex"), Integer)
        Me.cmdReg.Text = resources.GetString("cmdReg.Text")
        Me.cmdReg.TextAlign = CType(resources.GetObject("cmdReg.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdReg.Visible = CType(resources.GetObject("cmdReg.Visible"), Boolean)
        '
        'cmdRegistry
        '
        Me.cmdRegistry.AccessibleDescription = resources.GetString("cmdRegistry.AccessibleDescription")
        Me.cmdRegistry.AccessibleName = resources.GetString("cmdRegistry.AccessibleName")
        Me.cmdRegistry.Anchor = CType(resources.GetObject("cmdRegistry.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdRegistry.BackgroundImage = CType(resources.GetObject("cmdRegistry.BackgroundImage"), System.Drawing.Image)
        Me.cmdRegistry.Dock = CType(resources.GetObject("cmdRegistry.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdRegistry.Enabled = CType(resources.GetObject("cmdRegistry.Enabled"), Boolean)
        Me.cmdRegistry.FlatStyle = CType(resources.GetObject("cmdRegistry.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdRegistry.Font = CType(resources.GetObject("cmdRegistry.Font"), System.Drawing.Font)
        Me.cmdRegistry.Image = CType(resources.GetObject("cmdRegistry.Image"), System.Drawing.Image)
        Me.cmdRegistry.ImageAlign = CType(resources.GetObject("cmdRegistry.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdRegistry.ImageIndex = CType(resources.GetObject("cmdRegistry.ImageIndex"), Integer)
        Me.cmdRegistry.ImeMode = CType(resources.GetObject("cmdRegistry.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdRegistry.Location = CType(resources.GetObject("cmdRegistry.Location"), System.Drawing.Point)
        Me.cmdRegistry.Name = "cmdRegistry"
        Me.cmdRegistry.RightToLeft = CType(resources.GetObject("cmdRegistry.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdRegistry.Size = CType(resources.GetObject("cmdRegistry.Size"), System.Drawing.Size)
        Me.cmdRegistry.TabIndex = CType(resources.GetObject("cmdRegistry.TabIndex"), Integer)
        Me.cmdRegistry.Text = resources.GetString("cmdRegistry.Text")
        Me.cmdRegistry.TextAlign = CType(resources.GetObject("cmdRegistry.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdRegistry.Visible = CType(resources.GetObject("cmdRegistry.Visible"), Boolean)
        '
        'cmdOK
        '
        Me.cmdOK.AccessibleDescription = resources.GetString("cmdOK.AccessibleDescription")
        Me.cmdOK.AccessibleName = resources.GetString("cmdOK.AccessibleName")
        Me.cmdOK.Anchor = CType(resources.GetObject("cmdOK.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.BackgroundImage = CType(resources.GetObject("cmdOK.BackgroundImage"), System.Drawing.Image)
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdOK.Dock = CType(resources.GetObject("cmdOK.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdOK.Enabled = CType(resources.GetObject("cmdOK.Enabled"), Boolean)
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
        Me.cmdOK.Visible = CType(resources.GetObject("cmdOK.Visible"), Boolean)
        '
        'GBFirst
        '
        Me.GBFirst.AccessibleDescription = resources.GetString("GBFirst.AccessibleDescription")
        Me.GBFirst.AccessibleName = resources.GetString("GBFirst.AccessibleName")
        Me.GBFirst.Anchor = CType(resources.GetObject("GBFirst.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GBFirst.BackgroundImage = CType(resources.GetObject("GBFirst.BackgroundImage"), System.Drawing.Image)
        Me.GBFirst.Controls.Add(Me.txtName)
        Me.GBFirst.Controls.Add(Me.lblName)
        Me.GBFirst.Dock = CType(resources.GetObject("GBFirst.Dock"), System.Windows.Forms.DockStyle)
        Me.GBFirst.Enabled = CType(resources.GetObject("GBFirst.Enabled"), Boolean)
        Me.GBFirst.Font = CType(resources.GetObject("GBFirst.Font"), System.Drawing.Font)
        Me.GBFirst.ImeMode = CType(resources.GetObject("GBFirst.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GBFirst.Location = CType(resources.GetObject("GBFirst.Location"), System.Drawing.Point)
        Me.GBFirst.Name = "GBFirst"
        Me.GBFirst.RightToLeft = CType(resources.GetObject("GBFirst.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GBFirst.Size = CType(resources.GetObject("GBFirst.Size"), System.Drawing.Size)
        Me.GBFirst.TabIndex = CType(resources.GetObject("GBFirst.TabIndex"), Integer)
        Me.GBFirst.TabStop = False
        Me.GBFirst.Text = resources.GetString("GBFirst.Text")
        Me.GBFirst.Visible = CType(resources.GetObject("GBFirst.Visible"), Boolean)
        '
        'GBSecond
        '
        Me.GBSecond.AccessibleDescription = resources.GetString("GBSecond.AccessibleDescription")
        Me.GBSecond.AccessibleName = resources.GetString("GBSecond.AccessibleName")
        Me.GBSecond.Anchor = CType(resources.GetObject("GBSecond.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GBSecond.BackgroundImage = CType(resources.GetObject("GBSecond.BackgroundImage"), System.Drawing.Image)
        Me.GBSecond.Controls.Add(Me.cmdCopy)
        Me.GBSecond.Controls.Add(Me.lblRegistryMAIL)
        Me.GBSecond.Controls.Add(Me.lblRegistryHTML)
        Me.GBSecond.Controls.Add(Me.txtRegistryID)
        Me.GBSecond.Controls.Add(Me.lblRegistryID)
        Me.GBSecond.Dock = CType(resources.GetObject("GBSecond.Dock"), System.Windows.Forms.DockStyle)
        Me.GBSecond.Enabled = CType(resources.GetObject("GBSecond.Enabled"), Boolean)
        Me.GBSecond.Font = CType(resources.GetObject("GBSecond.Font"), System.Drawing.Font)
        Me.GBSecond.ImeMode = CType(resources.GetObject("GBSecond.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GBSecond.Location = CType(resources.GetObject("GBSecond.Location"), System.Drawing.Point)
        Me.GBSecond.Name = "GBSecond"
        Me.GBSecond.RightToLeft = CType(resources.GetObject("GBSecond.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GBSecond.Size = CType(resources.GetObject("GBSecond.Size"), System.Drawing.Size)
        Me.GBSecond.TabIndex = CType(resources.GetObject("GBSecond.TabIndex"), Integer)
        Me.GBSecond.TabStop = False
        Me.GBSecond.Text = resources.GetString("GBSecond.Text")
        Me.GBSecond.Visible = CType(resources.GetObject("GBSecond.Visible"), Boolean)
        '
        'cmdCopy
        '
        Me.cmdCopy.AccessibleDescription = resources.GetString("cmdCopy.AccessibleDescription")
        Me.cmdCopy.AccessibleName = resources.GetString("cmdCopy.AccessibleName")
        Me.cmdCopy.Anchor = CType(resources.GetObject("cmdCopy.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdCopy.BackgroundImage = CType(resources.GetObject("cmdCopy.BackgroundImage"), System.Drawing.Image)
        Me.cmdCopy.Dock = CType(resources.GetObject("cmdCopy.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdCopy.Enabled = CType(resources.GetObject("cmdCopy.Enabled"), Boolean)
        Me.cmdCopy.FlatStyle = CType(resources.GetObject("cmdCopy.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdCopy.Font = CType(resources.GetObject("cmdCopy.Font"), System.Drawing.Font)
        Me.cmdCopy.Image = CType(resources.GetObject("cmdCopy.Image"), System.Drawing.Image)
        Me.cmdCopy.ImageAlign = CType(resources.GetObject("cmdCopy.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdCopy.ImageIndex = CType(resources.GetObject("cmdCopy.ImageIndex"), Integer)
        Me.cmdCopy.ImeMode = CType(resources.GetObject("cmdCopy.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdCopy.Location = CType(resources.GetObject("cmdCopy.Location"), System.Drawing.Point)
        Me.cmdCopy.Name = "cmdCopy"
        Me.cmdCopy.RightToLeft = CType(resources.GetObject("cmdCopy.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdCopy.Size = CType(resources.GetObject("cmdCopy.Size"), System.Drawing.Size)
        Me.cmdCopy.TabIndex = CType(resources.GetObject("cmdCopy.TabIndex"), Integer)
        Me.cmdCopy.Text = resources.GetString("cmdCopy.Text")
        Me.cmdCopy.TextAlign = CType(resources.GetObject("cmdCopy.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdCopy.Visible = CType(resources.GetObject("cmdCopy.Visible"), Boolean)
        '
        'lblRegistryMAIL
        '
        Me.lblRegistryMAIL.AccessibleDescription = resources.GetString("lblRegistryMAIL.AccessibleDescription")
        Me.lblRegistryMAIL.AccessibleName = resources.GetString("lblRegistryMAIL.AccessibleName")
        Me.lblRegistryMAIL.Anchor = CType(resources.GetObject("lblRegistryMAIL.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblRegistryMAIL.AutoSize = CType(resources.GetObject("lblRegistryMAIL.AutoSize"), Boolean)
        Me.lblRegistryMAIL.Dock = CType(resources.GetObject("lblRegistryMAIL.Dock"), System.Windows.Forms.DockStyle)
        Me.lblRegistryMAIL.Enabled = CType(resources.GetObject("lblRegistryMAIL.Enabled"), Boolean)
        Me.lblRegistryMAIL.Font = CType(resources.GetObject("lblRegistryMAIL.Font"), System.Drawing.Font)
        Me.lblRegistryMAIL.Image = CType(resources.GetObject("lblRegistryMAIL.Image"), System.Drawing.Image)
        Me.lblRegistryMAIL.ImageAlign = CType(resources.GetObject("lblRegistryMAIL.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblRegistryMAIL.ImageIndex = CType(resources.GetObject("lblRegistryMAIL.ImageIndex"), Integer)
        Me.lblRegistryMAIL.ImeMode = CType(resources.GetObject("lblRegistryMAIL.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblRegistryMAIL.LinkArea = CType(resources.GetObject("lblRegistryMAIL.LinkArea"), System.Windows.Forms.LinkArea)
        Me.lblRegistryMAIL.Location = CType(resources.GetObject("lblRegistryMAIL.Location"), System.Drawing.Point)
        Me.lblRegistryMAIL.Name = "lblRegistryMAIL"
        Me.lblRegistryMAIL.RightToLeft = CType(resources.GetObject("lblRegistryMAIL.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblRegistryMAIL.Size = CType(resources.GetObject("lblRegistryMAIL.Size"), System.Drawing.Size)
        Me.lblRegistryMAIL.TabIndex = CType(resources.GetObject("lblRegistryMAIL.TabIndex"), Integer)
        Me.lblRegistryMAIL.TabStop = True
        Me.lblRegistryMAIL.Text = resources.GetString("lblRegistryMAIL.Text")
        Me.lblRegistryMAIL.TextAlign = CType(resources.GetObject("lblRegistryMAIL.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblRegistryMAIL.Visible = CType(resources.GetObject("lblRegistryMAIL.Visible"), Boolean)
        '
        'lblRegistryHTML
        '
        Me.lblRegistryHTML.AccessibleDescription = resources.GetString("lblRegistryHTML.AccessibleDescription")
        Me.lblRegistryHTML.AccessibleName = resources.GetString("lblRegistryHTML.AccessibleName")
        Me.lblRegistryHTML.Anchor = CType(resources.GetObject("lblRegistryHTML.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblRegistryHTML.AutoSize = CType(resources.GetObject("lblRegistryHTML.AutoSize"), Boolean)
        Me.lblRegistryHTML.Dock = CType(resources.GetObject("lblRegistryHTML.Dock"), System.Windows.Forms.DockStyle)
        Me.lblRegistryHTML.Enabled = CType(resources.GetObject("lblRegistryHTML.Enabled"), Boolean)
        Me.lblRegistryHTML.Font = CType(resources.GetObject("lblRegistryHTML.Font"), System.Drawing.Font)
        Me.lblRegistryHTML.Image = CType(resources.GetObject("lblRegistryHTML.Image"), System.Drawing.Image)
        Me.lblRegistryHTML.ImageAlign = CType(resources.GetObject("lblRegistryHTML.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblRegistryHTML.ImageIndex = CType(resources.GetObject("lblRegistryHTML.ImageIndex"), Integer)
        Me.lblRegistryHTML.ImeMode = CType(resources.GetObject("lblRegistryHTML.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblRegistryHTML.LinkArea = CType(resources.GetObject("lblRegistryHTML.LinkArea"), System.Windows.Forms.LinkArea)
        Me.lblRegistryHTML.Location = CType(resources.GetObject("lblRegistryHTML.Location"), System.Drawing.Point)
        Me.lblRegistryHTML.Name = "lblRegistryHTML"
        Me.lblRegistryHTML.RightToLeft = CType(resources.GetObject("lblRegistryHTML.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblRegistryHTML.Size = CType(resources.GetObject("lblRegistryHTML.Size"), System.Drawing.Size)
        Me.lblRegistryHTML.TabIndex = CType(resources.GetObject("lblRegistryHTML.TabIndex"), Integer)
        Me.lblRegistryHTML.TabStop = True
        Me.lblRegistryHTML.Text = resources.GetString("lblRegistryHTML.Text")
        Me.lblRegistryHTML.TextAlign = CType(resources.GetObject("lblRegistryHTML.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblRegistryHTML.Visible = CType(resources.GetObject("lblRegistryHTML.Visible"), Boolean)
        '
        'GBThird
        '
        Me.GBThird.AccessibleDescription = resources.GetString("GBThird.AccessibleDescription")
        Me.GBThird.AccessibleName = resources.GetString("GBThird.AccessibleName")
        Me.GBThird.Anchor = CType(resources.GetObject("GBThird.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GBThird.BackColor = System.Drawing.SystemColors.Control
        Me.GBThird.BackgroundImage = CType(resources.GetObject("GBThird.BackgroundImage"), System.Drawing.Image)
        Me.GBThird.Controls.Add(Me.cmdPaste)
        Me.GBThird.Controls.Add(Me.lblRegistryKey)
        Me.GBThird.Controls.Add(Me.txtRegistryKey)
        Me.GBThird.Dock = CType(resources.GetObject("GBThird.Dock"), System.Windows.Forms.DockStyle)
        Me.GBThird.Enabled = CType(resources.GetObject("GBThird.Enabled"), Boolean)
        Me.GBThird.Font = CType(resources.GetObject("GBThird.Font"), System.Drawing.Font)
        Me.GBThird.ImeMode = CType(resources.GetObject("GBThird.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GBThird.Location = CType(resources.GetObject("GBThird.Location"), System.Drawing.Point)
        Me.GBThird.Name = "GBThird"
        Me.GBThird.RightToLeft = CType(resources.GetObject("GBThird.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GBThird.Size = CType(resources.GetObject("GBThird.Size"), System.Drawing.Size)
        Me.GBThird.TabIndex = CType(resources.GetObject("GBThird.TabIndex"), Integer)
        Me.GBThird.TabStop = False
        Me.GBThird.Text = resources.GetString("GBThird.Text")
        Me.GBThird.Visible = CType(resources.GetObject("GBThird.Visible"), Boolean)
        '
        'cmdPaste
        '
        Me.cmdPaste.AccessibleDescription = resources.GetString("cmdPaste.AccessibleDescription")
        Me.cmdPaste.AccessibleName = resources.GetString("cmdPaste.AccessibleName")
        Me.cmdPaste.Anchor = CType(resources.GetObject("cmdPaste.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdPaste.BackgroundImage = CType(resources.GetObject("cmdPaste.BackgroundImage"), System.Drawing.Image)
        Me.cmdPaste.Dock = CType(resources.GetObject("cmdPaste.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdPaste.Enabled = CType(resources.GetObject("cmdPaste.Enabled"), Boolean)
        Me.cmdPaste.FlatStyle = CType(resources.GetObject("cmdPaste.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdPaste.Font = CType(resources.GetObject("cmdPaste.Font"), System.Drawing.Font)
        Me.cmdPaste.Image = CType(resources.GetObject("cmdPaste.Image"), System.Drawing.Image)
        Me.cmdPaste.ImageAlign = CType(resources.GetObject("cmdPaste.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdPaste.ImageIndex = CType(resources.GetObject("cmdPaste.ImageIndex"), Integer)
        Me.cmdPaste.ImeMode = CType(resources.GetObject("cmdPaste.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdPaste.Location = CType(resources.GetObject("cmdPaste.Location"), System.Drawing.Point)
        Me.cmdPaste.Name = "cmdPaste"
        Me.cmdPaste.RightToLeft = CType(resources.GetObject("cmdPaste.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdPaste.Size = CType(resources.GetObject("cmdPaste.Size"), System.Drawing.Size)
        Me.cmdPaste.TabIndex = CType(resources.GetObject("cmdPaste.TabIndex"), Integer)
        Me.cmdPaste.Text = resources.GetString("cmdPaste.Text")
        Me.cmdPaste.TextAlign = CType(resources.GetObject("cmdPaste.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdPaste.Visible = CType(resources.GetObject("cmdPaste.Visible"), Boolean)
        '
        'frmRegistry
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.cmdOK
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.GBThird)
        Me.Controls.Add(Me.GBSecond)
        Me.Controls.Add(Me.GBFirst)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdReg)
        Me.Controls.Add(Me.cmdRegistry)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimizeBox = False
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "frmRegistry"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.GBFirst.ResumeLayout(False)
        Me.GBSecond.ResumeLayout(False)
        Me.GBThird.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
