Partial Class frmProgress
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblProgress As System.Windows.Forms.Label
    Friend WithEvents ttProgressBar As System.Windows.Forms.ToolTip
    Friend WithEvents lblHide As System.Windows.Forms.Label
    Friend WithEvents pbProgress As ColorProgressBar.ColorProgressBar

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmProgress))
        Me.lblProgress = New System.Windows.Forms.Label
        Me.ttProgressBar = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblHide = New System.Windows.Forms.Label
        Me.pbProgress = New ColorProgressBar.ColorProgressBar
        Me.SuspendLayout()
        '
        'lblProgress
        '
        Me.lblProgress.AccessibleDescription = resources.GetString("lblProgress.AccessibleDescription")
        Me.lblProgress.AccessibleName = resources.GetString("lblProgress.AccessibleName")
        Me.lblProgress.Anchor = CType(resources.GetObject("lblProgress.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblProgress.AutoSize = CType(resources.GetObject("lblProgress.AutoSize"), Boolean)
        Me.lblProgress.BackColor = System.Drawing.Color.Lavender
        Me.lblProgress.Cursor = System.Windows.Forms.Cursors.NoMove2D
        Me.lblProgress.Dock = CType(resources.GetObject("lblProgress.Dock"), System.Windows.Forms.DockStyle)
        Me.lblProgress.Enabled = CType(resources.GetObject("lblProgress.Enabled"), Boolean)
        Me.lblProgress.Font = CType(resources.GetObject("lblProgress.Font"), System.Drawing.Font)
        Me.lblProgress.Image = CType(resources.GetObject("lblProgress.Image"), System.Drawing.Image)
        Me.lblProgress.ImageAlign = CType(resources.GetObject("lblProgress.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblProgress.ImageIndex = CType(resources.GetObject("lblProgress.ImageIndex"), Integer)
        Me.lblProgress.ImeMode = CType(resources.GetObject("lblProgress.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblProgress.Location = CType(resources.GetObject("lblProgress.Location"), System.Drawing.Point)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.RightToLeft = CType(resources.GetObject("lblProgress.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblProgress.Size = CType(resources.GetObject("lblProgress.Size"), System.Drawing.Size)
        Me.lblProgress.TabIndex = CType(resources.GetObject("lblProgress.TabIndex"), Integer)
        Me.lblProgress.Text = resources.GetString("lblProgress.Text")
        Me.lblProgress.TextAlign = CType(resources.GetObject("lblProgress.TextAlign"), System.Drawing.ContentAlignment)
        Me.ttProgressBar.SetToolTip(Me.lblProgress, resources.GetString("lblProgress.ToolTip"))
        Me.lblProgress.Visible = CType(resources.GetObject("lblProgress.Visible"), Boolean)
        '
        'lblHide
        '
        Me.lblHide.AccessibleDescription = resources.GetString("lblHide.AccessibleDescription")
        Me.lblHide.AccessibleName = resources.GetString("lblHide.AccessibleName")
        Me.lblHide.Anchor = CType(resources.GetObject("lblHide.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblHide.AutoSize = CType(resources.GetObject("lblHide.AutoSize"), Boolean)
        Me.lblHide.BackColor = System.Drawing.Color.Lavender
        Me.lblHide.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblHide.Dock = CType(resources.GetObject("lblHide.Dock"), System.Windows.Forms.DockStyle)
        Me.lblHide.Enabled = CType(resources.GetObject("lblHide.Enabled"), Boolean)
        Me.lblHide.Font = CType(resources.GetObject("lblHide.Font"), System.Drawing.Font)
        Me.lblHide.Image = CType(resources.GetObject("lblHide.Image"), System.Drawing.Image)
        Me.lblHide.ImageAlign = CType(resources.GetObject("lblHide.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblHide.ImageIndex = CType(resources.GetObject("lblHide.ImageIndex"), Integer)
        Me.lblHide.ImeMode = CType(resources.GetObject("lblHide.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblHide.Location = CType(resources.GetObject("lblHide.Location"), System.Drawing.Point)
        Me.lblHide.Name = "lblHide"
        Me.lblHide.RightToLeft = CType(resources.GetObject("lblHide.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblHide.Size = CType(resources.GetObject("lblHide.Size"), System.Drawing.Size)
        Me.lblHide.TabIndex = CType(resources.GetObject("lblHide.TabIndex"), Integer)
        Me.lblHide.Text = resources.GetString("lblHide.Text")
        Me.lblHide.TextAlign = CType(resources.GetObject("lblHide.TextAlign"), System.Drawing.ContentAlignment)
        Me.ttProgressBar.SetToolTip(Me.lblHide, resources.GetString("lblHide.ToolTip"))
        Me.lblHide.Visible = CType(resources.GetObject("lblHide.Visible"), Boolean)
        '
        'pbProgress
        '
        Me.pbProgress.AccessibleDescription = resources.GetString("pbProgress.AccessibleDescription")
        Me.pbProgress.AccessibleName = resources.GetString("pbProgress.AccessibleName")
        Me.pbProgress.Anchor = CType(resources.GetObject("pbProgress.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pbProgress.BarColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(255, Byte), CType(255, Byte))
        Me.pbProgress.BorderColor = System.Drawing.Color.Black
        Me.pbProgress.Dock = CType(resources.GetObject("pbProgress.Dock"), System.Windows.Forms.DockStyle)
        Me.pbProgress.Enabled = CType(resources.GetObject("pbProgress.Enabled"), Boolean)
        Me.pbProgress.FillStyle = ColorProgressBar.ColorProgressBar.FillStyles.Solid
        Me.pbProgress.Font = CType(resources.GetObject("pbProgress.Font"), System.Drawing.Font)
        Me.pbProgress.ImeMode = CType(resources.GetObject("pbProgress.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pbProgress.Location = CType(resources.GetObject("pbProgress.Location"), System.Drawing.Point)
        Me.pbProgress.Maximum = 100
        Me.pbProgress.Minimum = 0
        Me.pbProgress.Name = "pbProgress"
        Me.pbProgress.RightToLeft = CType(resources.GetObject("pbProgress.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pbProgress.Size = CType(resources.GetObject("pbProgress.Size"), System.Drawing.Size)
        Me.pbProgress.Step = 10
        Me.pbProgress.TabIndex = CType(resources.GetObject("pbProgress.TabIndex"), Integer)
        Me.ttProgressBar.SetToolTip(Me.pbProgress, resources.GetString("pbProgress.ToolTip"))
        Me.pbProgress.Value = 50
        Me.pbProgress.Visible = CType(resources.GetObject("pbProgress.Visible"), Boolean)
        '
        'frmProgress
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackColor = System.Drawing.Color.Lavender
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.pbProgress)
        Me.Controls.Add(Me.lblHide)
        Me.Controls.Add(Me.lblProgress)
        Me.Cursor = System.Windows.Forms.Cursors.NoMove2D
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "frmProgress"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ttProgressBar.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

End Class
