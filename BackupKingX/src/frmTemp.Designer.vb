<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTemp
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lvLanguage As System.Windows.Forms.ListView

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmTemp))
        Me.lvLanguage = New System.Windows.Forms.ListView
        Me.SuspendLayout()
        '
        'lvLanguage
        '
        Me.lvLanguage.AccessibleDescription = resources.GetString("lvLanguage.AccessibleDescription")
        Me.lvLanguage.AccessibleName = resources.GetString("lvLanguage.AccessibleName")
        Me.lvLanguage.Alignment = CType(resources.GetObject("lvLanguage.Alignment"), System.Windows.Forms.ListViewAlignment)
        Me.lvLanguage.Anchor = CType(resources.GetObject("lvLanguage.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lvLanguage.BackgroundImage = CType(resources.GetObject("lvLanguage.BackgroundImage"), System.Drawing.Image)
        Me.lvLanguage.Dock = CType(resources.GetObject("lvLanguage.Dock"), System.Windows.Forms.DockStyle)
        Me.lvLanguage.Enabled = CType(resources.GetObject("lvLanguage.Enabled"), Boolean)
        Me.lvLanguage.Font = CType(resources.GetObject("lvLanguage.Font"), System.Drawing.Font)
        Me.lvLanguage.HideSelection = False
        Me.lvLanguage.HoverSelection = True
        Me.lvLanguage.ImeMode = CType(resources.GetObject("lvLanguage.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lvLanguage.Items.AddRange(New System.Windows.Forms.ListViewItem() {CType(resources.GetObject("lvLanguage.Items"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("lvLanguage.Items1"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("lvLanguage.Items2"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("lvLanguage.Items3"), System.Windows.Forms.ListViewItem)})
        Me.lvLanguage.LabelWrap = CType(resources.GetObject("lvLanguage.LabelWrap"), Boolean)
        Me.lvLanguage.Location = CType(resources.GetObject("lvLanguage.Location"), System.Drawing.Point)
        Me.lvLanguage.MultiSelect = False
        Me.lvLanguage.Name = "lvLanguage"
        Me.lvLanguage.RightToLeft = CType(resources.GetObject("lvLanguage.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lvLanguage.Size = CType(resources.GetObject("lvLanguage.Size"), System.Drawing.Size)
        Me.lvLanguage.TabIndex = CType(resources.GetObject("lvLanguage.TabIndex"), Integer)
        Me.lvLanguage.Text = resources.GetString("lvLanguage.Text")
        Me.lvLanguage.View = System.Windows.Forms.View.List
        Me.lvLanguage.Visible = CType(resources.GetObject("lvLanguage.Visible"), Boolean)
        '
        'frmTemp
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.lvLanguage)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "frmTemp"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ResumeLayout(False)

    End Sub
End Class
