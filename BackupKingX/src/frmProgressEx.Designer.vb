Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProgressEx
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblProgress As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As IContainer
    Friend WithEvents ttProgressBar As System.Windows.Forms.ToolTip
    Friend WithEvents lblHide As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents picProgress As System.Windows.Forms.PictureBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmProgressEx))
        Me.lblProgress = New System.Windows.Forms.Label
        Me.ttProgressBar = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblHide = New System.Windows.Forms.Label
        Me.picProgress = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'lblProgress
        '
        Me.lblProgress.AccessibleDescription = resources.GetString("lblProgress.AccessibleDescription")
        Me.lblProgress.AccessibleName = resources.GetString("lblProgress.AccessibleName")
        Me.lblProgress.Anchor = CType(resources.GetObject("lblProgress.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblProgress.AutoSize = CType(resources.GetObject("lblProgress.AutoSize"), Boolean)
        Me.lblProgress.BackColor = System.Drawing.Color.Navy
        Me.lblProgress.Cursor = System.Windows.Forms.Cursors.NoMove2D
        Me.lblProgress.Dock = CType(resources.GetObject("lblProgress.Dock"), System.Windows.Forms.DockStyle)
        Me.lblProgress.Enabled = CType(resources.GetObject("lblProgress.Enabled"), Boolean)
        Me.lblProgress.Font = CType(resources.GetObject("lblProgress.Font"), System.Drawing.Font)
        Me.lblProgress.ForeColor = System.Drawing.Color.White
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
        Me.lblHide.BackColor = System.Drawing.Color.Navy
        Me.lblHide.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblHide.Dock = CType(resources.GetObject("lblHide.Dock"), System.Windows.Forms.DockStyle)
        Me.lblHide.Enabled = CType(resources.GetObject("lblHide.Enabled"), Boolean)
        Me.lblHide.Font = CType(resources.GetObject("lblHide.Font"), System.Drawing.Font)
        Me.lblHide.ForeColor = System.Drawing.Color.White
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
        'picProgress
        '
        Me.picProgress.AccessibleDescription = resources.GetString("picProgress.AccessibleDescription")
        Me.picProgress.AccessibleName = resources.GetString("picProgress.AccessibleName")
        Me.picProgress.Anchor = CType(resources.GetObject("picProgress.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.picProgress.BackColor = System.Drawing.Color.Navy
        Me.picProgress.BackgroundImage = CType(resources.GetObject("picProgress.BackgroundImage"), System.Drawing.Image)
        Me.picProgress.Dock = CType(resources.GetObject("picProgress.Dock"), System.Windows.Forms.DockStyle)
        Me.picProgress.Enabled = CType(resources.GetObject("picProgress.Enabled"), Boolean)
        Me.picProgress.Font = CType(resources.GetObject("picProgress.Font"), System.Drawing.Font)
        Me.picProgress.Image = CType(resources.GetObject("picProgress.Image"), System.Drawing.Image)
        Me.picProgress.ImeMode = CType(resources.GetObject("picProgress.ImeMode"), System.Windows.Forms.ImeMode)
        Me.picProgress.Location = CType(resources.GetObject("picProgress.Location"), System.Drawing.Point)
        Me.picProgress.Name = "picProgress"
        Me.picProgress.RightToLeft = CType(resources.GetObject("picProgress.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.picProgress.Size = CType(resources.GetObject("picProgress.Size"), System.Drawing.Size)
        Me.picProgress.SizeMode = CType(resources.GetObject("picProgress.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.picProgress.TabIndex = CType(resources.GetObject("picProgress.TabIndex"), Integer)
        Me.picProgress.TabStop = False
        Me.picProgress.Text = resources.GetString("picProgress.Text")
        Me.ttProgressBar.SetToolTip(Me.picProgress, resources.GetString("picProgress.ToolTip"))
        Me.picProgress.Visible = CType(resources.GetObject("picProgress.Visible"), Boolean)
        '
        'frmProgressEx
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
        Me.Controls.Add(Me.picProgress)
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
        Me.Name = "frmProgressEx"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ttProgressBar.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

End Class
