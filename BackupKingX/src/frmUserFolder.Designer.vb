<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserFolder
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents cbUserFolder As System.Windows.Forms.ComboBox
    Friend WithEvents txtUserFolder As GalroRo.MFilePath
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdDefault As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmUserFolder))
        Me.cbUserFolder = New System.Windows.Forms.ComboBox
        Me.txtUserFolder = New GalroRo.MFilePath
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdDefault = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'cbUserFolder
        '
        Me.cbUserFolder.AccessibleDescription = resources.GetString("cbUserFolder.AccessibleDescription")
        Me.cbUserFolder.AccessibleName = resources.GetString("cbUserFolder.AccessibleName")
        Me.cbUserFolder.Anchor = CType(resources.GetObject("cbUserFolder.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cbUserFolder.BackgroundImage = CType(resources.GetObject("cbUserFolder.BackgroundImage"), System.Drawing.Image)
        Me.cbUserFolder.Dock = CType(resources.GetObject("cbUserFolder.Dock"), System.Windows.Forms.DockStyle)
        Me.cbUserFolder.Enabled = CType(resources.GetObject("cbUserFolder.Enabled"), Boolean)
        Me.cbUserFolder.Font = CType(resources.GetObject("cbUserFolder.Font"), System.Drawing.Font)
        Me.cbUserFolder.ImeMode = CType(resources.GetObject("cbUserFolder.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cbUserFolder.IntegralHeight = CType(resources.GetObject("cbUserFolder.IntegralHeight"), Boolean)
        Me.cbUserFolder.ItemHeight = CType(resources.GetObject("cbUserFolder.ItemHeight"), Integer)
        Me.cbUserFolder.Location = CType(resources.GetObject("cbUserFolder.Location"), System.Drawing.Point)
        Me.cbUserFolder.MaxDropDownItems = CType(resources.GetObject("cbUserFolder.MaxDropDownItems"), Integer)
        Me.cbUserFolder.MaxLength = CType(resources.GetObject("cbUserFolder.MaxLength"), Integer)
        Me.cbUserFolder.Name = "cbUserFolder"
        Me.cbUserFolder.RightToLeft = CType(resources.GetObject("cbUserFolder.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cbUserFolder.Size = CType(resources.GetObject("cbUserFolder.Size"), System.Drawing.Size)
        Me.cbUserFolder.Sorted = True
        Me.cbUserFolder.TabIndex = CType(resources.GetObject("cbUserFolder.TabIndex"), Integer)
        Me.cbUserFolder.Text = resources.GetString("cbUserFolder.Text")
        Me.cbUserFolder.Visible = CType(resources.GetObject("cbUserFolder.Visible"), Boolean)
        '
        'txtUserFolder
        '
        Me.txtUserFolder.AccessibleDescription = resources.GetString("txtUserFolder.AccessibleDescription")
        Me.txtUserFolder.AccessibleName = resources.GetString("txtUserFolder.AccessibleName")
        Me.txtUserFolder.Anchor = CType(resources.GetObject("txtUserFolder.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtUserFolder.AutoSave = True
        Me.txtUserFolder.AutoScroll = CType(resources.GetObject("txtUserFolder.AutoScroll"), Boolean)
        Me.txtUserFolder.AutoScrollMargin = CType(resources.GetObject("txtUserFolder.AutoScrollMargin"), System.Drawing.Size)
        Me.txtUserFolder.AutoScrollMinSize = CType(resources.GetObject("txtUserFolder.AutoScrollMinSize"), System.Drawing.Size)
        Me.txtUserFolder.BackgroundImage = CType(resources.GetObject("txtUserFolder.BackgroundImage"), System.Drawing.Image)
        Me.txtUserFolder.ButtonBackColor = System.Drawing.SystemColors.Control
        Me.txtUserFolder.ButtonFlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.txtUserFolder.ButtonFont = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.txtUserFolder.ButtonForeColor = System.Drawing.SystemColors.ControlText
        Me.txtUserFolder.ButtonImage = Nothing
        Me.txtUserFolder.Dock = CType(resources.GetObject("txtUserFolder.Dock"), System.Windows.Forms.DockStyle)
        Me.txtUserFolder.Enabled = CType(resources.GetObject("txtUserFolder.Enabled"), Boolean)
        Me.txtUserFolder.FileOrFolder = GalroRo.MFilePath.eFileOrFolder.Folder
        Me.txtUserFolder.FilePath = ""
        Me.txtUserFolder.Font = CType(resources.GetObject("txtUserFolder.Font"), System.Drawing.Font)
        Me.txtUserFolder.ImeMode = CType(resources.GetObject("txtUserFolder.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtUserFolder.InitialPath = ""
        Me.txtUserFolder.IsReadOnly = False
        Me.txtUserFolder.Location = CType(resources.GetObject("txtUserFolder.Location"), System.Drawing.Point)
        Me.txtUserFolder.Name = "txtUserFolder"
        Me.txtUserFolder.RightToLeft = CType(resources.GetObject("txtUserFolder.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtUserFolder.Size = CType(resources.GetObject("txtUserFolder.Size"), System.Drawing.Size)
        Me.txtUserFolder.TabIndex = CType(resources.GetObject("txtUserFolder.TabIndex"), Integer)
        Me.txtUserFolder.TextBorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtUserFolder.TextFont = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.txtUserFolder.ToolTip = "請選擇資料夾路徑!"
        Me.txtUserFolder.Visible = CType(resources.GetObject("txtUserFolder.Visible"), Boolean)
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
        'cmdCancel
        '
        Me.cmdCancel.AccessibleDescription = resources.GetString("cmdCancel.AccessibleDescription")
        Me.cmdCancel.AccessibleName = resources.GetString("cmdCancel.AccessibleName")
        Me.cmdCancel.Anchor = CType(resources.GetObject("cmdCancel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.BackgroundImage = CType(resources.GetObject("cmdCancel.BackgroundImage"), System.Drawing.Image)
        Me.cmdCancel.Dock = CType(resources.GetObject("cmdCancel.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdCancel.Enabled = CType(resources.GetObject("cmdCancel.Enabled"), Boolean)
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
        Me.cmdCancel.Visible = CType(resources.GetObject("cmdCancel.Visible"), Boolean)
        '
        'cmdOK
        '
        Me.cmdOK.AccessibleDescription = resources.GetString("cmdOK.AccessibleDescription")
        Me.cmdOK.AccessibleName = resources.GetString("cmdOK.AccessibleName")
        Me.cmdOK.Anchor = CType(resources.GetObject("cmdOK.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.BackgroundImage = CType(resources.GetObject("cmdOK.BackgroundImage"), System.Drawing.Image)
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
        'cmdDefault
        '
        Me.cmdDefault.AccessibleDescription = resources.GetString("cmdDefault.AccessibleDescription")
        Me.cmdDefault.AccessibleName = resources.GetString("cmdDefault.AccessibleName")
        Me.cmdDefault.Anchor = CType(resources.GetObject("cmdDefault.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdDefault.BackgroundImage = CType(resources.GetObject("cmdDefault.BackgroundImage"), System.Drawing.Image)
        Me.cmdDefault.Dock = CType(resources.GetObject("cmdDefault.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdDefault.Enabled = CType(resources.GetObject("cmdDefault.Enabled"), Boolean)
        Me.cmdDefault.FlatStyle = CType(resources.GetObject("cmdDefault.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdDefault.Font = CType(resources.GetObject("cmdDefault.Font"), System.Drawing.Font)
        Me.cmdDefault.Image = CType(resources.GetObject("cmdDefault.Image"), System.Drawing.Image)
        Me.cmdDefault.ImageAlign = CType(resources.GetObject("cmdDefault.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdDefault.ImageIndex = CType(resources.GetObject("cmdDefault.ImageIndex"), Integer)
        Me.cmdDefault.ImeMode = CType(resources.GetObject("cmdDefault.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdDefault.Location = CType(resources.GetObject("cmdDefault.Location"), System.Drawing.Point)
        Me.cmdDefault.Name = "cmdDefault"
        Me.cmdDefault.RightToLeft = CType(resources.GetObject("cmdDefault.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdDefault.Size = CType(resources.GetObject("cmdDefault.Size"), System.Drawing.Size)
        Me.cmdDefault.TabIndex = CType(resources.GetObject("cmdDefault.TabIndex"), Integer)
        Me.cmdDefault.Text = resources.GetString("cmdDefault.Text")
        Me.cmdDefault.TextAlign = CType(resources.GetObject("cmdDefault.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdDefault.Visible = CType(resources.GetObject("cmdDefault.Visible"), Boolean)
        '
        'frmUserFolder
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.cmdDefault)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtUserFolder)
        Me.Controls.Add(Me.cbUserFolder)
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
        Me.Name = "frmUserFolder"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ResumeLayout(False)

    End Sub

End Class
