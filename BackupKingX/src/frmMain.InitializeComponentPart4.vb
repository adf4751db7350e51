#Region " 引用 "

Imports System.Drawing
Imports System.Windows.Forms
Imports System.Data
Imports System.Data.OleDb

#End Region

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows 窗体设计器生成的代码 "

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        '
        'cmdMyFavoriteBackup
        '
        Me.cmdMyFavoriteBackup.Size = CType(resources.GetObject("cmdMyFavoriteBackup.Size"), System.Drawing.Size)
        Me.cmdMyFavoriteBackup.TabIndex = CType(resources.GetObject("cmdMyFavoriteBackup.TabIndex"), Integer)
        Me.cmdMyFavoriteBackup.Text = resources.GetString("cmdMyFavoriteBackup.Text")
        Me.cmdMyFavoriteBackup.TextAlign = CType(resources.GetObject("cmdMyFavoriteBackup.TextAlign"), System.Drawing.ContentAlignment)
        Me.ttMain.SetToolTip(Me.cmdMyFavoriteBackup, resources.GetString("cmdMyFavoriteBackup.ToolTip"))
        Me.cmdMyFavoriteBackup.Visible = CType(resources.GetObject("cmdMyFavoriteBackup.Visible"), Boolean)
        '
        'cmdMailBackup
        '
        Me.cmdMailBackup.AccessibleDescription = resources.GetString("cmdMailBackup.AccessibleDescription")
        Me.cmdMailBackup.AccessibleName = resources.GetString("cmdMailBackup.AccessibleName")
        Me.cmdMailBackup.Anchor = CType(resources.GetObject("cmdMailBackup.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdMailBackup.BackgroundImage = CType(resources.GetObject("cmdMailBackup.BackgroundImage"), System.Drawing.Image)
        Me.cmdMailBackup.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdMailBackup.Dock = CType(resources.GetObject("cmdMailBackup.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdMailBackup.Enabled = CType(resources.GetObject("cmdMailBackup.Enabled"), Boolean)
        Me.cmdMailBackup.FlatStyle = CType(resources.GetObject("cmdMailBackup.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdMailBackup.Font = CType(resources.GetObject("cmdMailBackup.Font"), System.Drawing.Font)
        Me.cmdMailBackup.ForeColor = System.Drawing.Color.White
        Me.cmdMailBackup.Image = CType(resources.GetObject("cmdMailBackup.Image"), System.Drawing.Image)
        Me.cmdMailBackup.ImageAlign = CType(resources.GetObject("cmdMailBackup.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdMailBackup.ImageIndex = CType(resources.GetObject("cmdMailBackup.ImageIndex"), Integer)
        Me.cmdMailBackup.ImeMode = CType(resources.GetObject("cmdMailBackup.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdMailBackup.Location = CType(resources.GetObject("cmdMailBackup.Location"), System.Drawing.Point)
        Me.cmdMailBackup.Name = "cmdMailBackup"
        Me.cmdMailBackup.RightToLeft = CType(resources.GetObject("cmdMailBackup.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdMailBackup.Size = CType(resources.GetObject("cmdMailBackup.Size"), System.Drawing.Size)
        Me.cmdMailBackup.TabIndex = CType(resources.GetObject("cmdMailBackup.TabIndex"), Integer)
        Me.cmdMailBackup.Text = resources.GetString("cmdMailBackup.Text")
        Me.cmdMailBackup.TextAlign = CType(resources.GetObject("cmdMailBackup.TextAlign"), System.Drawing.ContentAlignment)
        Me.ttMain.SetToolTip(Me.cmdMailBackup, resources.GetString("cmdMailBackup.ToolTip"))
        Me.cmdMailBackup.Visible = CType(resources.GetObject("cmdMailBackup.Visible"), Boolean)
        '
        'cmdCreate
        '
        Me.cmdCreate.AccessibleDescription = resources.GetString("cmdCreate.AccessibleDescription")
        Me.cmdCreate.AccessibleName = resources.GetString("cmdCreate.AccessibleName")
        Me.cmdCreate.Anchor = CType(resources.GetObject("cmdCreate.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdCreate.BackgroundImage = CType(resources.GetObject("cmdCreate.BackgroundImage"), System.Drawing.Image)
        Me.cmdCreate.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCreate.Dock = CType(resources.GetObject("cmdCreate.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdCreate.Enabled = CType(resources.GetObject("cmdCreate.Enabled"), Boolean)
        Me.cmdCreate.FlatStyle = CType(resources.GetObject("cmdCreate.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdCreate.Font = CType(resources.GetObject("cmdCreate.Font"), System.Drawing.Font)
        Me.cmdCreate.Image = CType(resources.GetObject("cmdCreate.Image"), System.Drawing.Image)
        Me.cmdCreate.ImageAlign = CType(resources.GetObject("cmdCreate.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdCreate.ImageIndex = CType(resources.GetObject("cmdCreate.ImageIndex"), Integer)
        Me.cmdCreate.ImeMode = CType(resources.GetObject("cmdCreate.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdCreate.Location = CType(resources.GetObject("cmdCreate.Location"), System.Drawing.Point)
        Me.cmdCreate.Name = "cmdCreate"
        Me.cmdCreate.RightToLeft = CType(resources.GetObject("cmdCreate.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdCreate.Size = CType(resources.GetObject("cmdCreate.Size"), System.Drawing.Size)
        Me.cmdCreate.TabIndex = CType(resources.GetObject("cmdCreate.TabIndex"), Integer)
        Me.cmdCreate.Text = resources.GetString("cmdCreate.Text")
        Me.cmdCreate.TextAlign = CType(resources.GetObject("cmdCreate.TextAlign"), System.Drawing.ContentAlignment)
        Me.ttMain.SetToolTip(Me.cmdCreate, resources.GetString("cmdCreate.ToolTip"))
        Me.cmdCreate.Visible = CType(resources.GetObject("cmdCreate.Visible"), Boolean)
        '
        'cmdModify
        '
        Me.cmdModify.AccessibleDescription = resources.GetString("cmdModify.AccessibleDescription")
        Me.cmdModify.AccessibleName = resources.GetString("cmdModify.AccessibleName")
        Me.cmdModify.Anchor = CType(resources.GetObject("cmdModify.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdModify.BackgroundImage = CType(resources.GetObject("cmdModify.BackgroundImage"), System.Drawing.Image)
        Me.cmdModify.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdModify.Dock = CType(resources.GetObject("cmdModify.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdModify.Enabled = CType(resources.GetObject("cmdModify.Enabled"), Boolean)
        Me.cmdModify.FlatStyle = CType(resources.GetObject("cmdModify.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdModify.Font = CType(resources.GetObject("cmdModify.Font"), System.Drawing.Font)
        Me.cmdModify.Image = CType(resources.GetObject("cmdModify.Image"), System.Drawing.Image)
        Me.cmdModify.ImageAlign = CType(resources.GetObject("cmdModify.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdModify.ImageIndex = CType(resources.GetObject("cmdModify.ImageIndex"), Integer)
        Me.cmdModify.ImeMode = CType(resources.GetObject("cmdModify.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdModify.Location = CType(resources.GetObject("cmdModify.Location"), System.Drawing.Point)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.RightToLeft = CType(resources.GetObject("cmdModify.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdModify.Size = CType(resources.GetObject("cmdModify.Size"), System.Drawing.Size)
        Me.cmdModify.TabIndex = CType(resources.GetObject("cmdModify.TabIndex"), Integer)
        Me.cmdModify.Text = resources.GetString("cmdModify.Text")
        Me.cmdModify.TextAlign = CType(resources.GetObject("cmdModify.TextAlign"), System.Drawing.ContentAlignment)
        Me.ttMain.SetToolTip(Me.cmdModify, resources.GetString("cmdModify.ToolTip"))
        Me.cmdModify.Visible = CType(resources.GetObject("cmdModify.Visible"), Boolean)
        '
        'cmdDelete
        '
        Me.cmdDelete.AccessibleDescription = resources.GetString("cmdDelete.AccessibleDescription")
        Me.cmdDelete.AccessibleName = resources.GetString("cmdDelete.AccessibleName")
        Me.cmdDelete.Anchor = CType(resources.GetObject("cmdDelete.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdDelete.BackgroundImage = CType(resources.GetObject("cmdDelete.BackgroundImage"), System.Drawing.Image)
        Me.cmdDelete.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDelete.Dock = CType(resources.GetObject("cmdDelete.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdDelete.Enabled = CType(resources.GetObject("cmdDelete.Enabled"), Boolean)
        Me.cmdDelete.FlatStyle = CType(resources.GetObject("cmdDelete.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdDelete.Font = CType(resources.GetObject("cmdDelete.Font"), System.Drawing.Font)
        Me.cmdDelete.Image = CType(resources.GetObject("cmdDelete.Image"), System.Drawing.Image)
        Me.cmdDelete.ImageAlign = CType(resources.GetObject("cmdDelete.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdDelete.ImageIndex = CType(resources.GetObject("cmdDelete.ImageIndex"), Integer)
        Me.cmdDelete.ImeMode = CType(resources.GetObject("cmdDelete.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdDelete.Location = CType(resources.GetObject("cmdDelete.Location"), System.Drawing.Point)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.RightToLeft = CType(resources.GetObject("cmdDelete.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdDelete.Size = CType(resources.GetObject("cmdDelete.Size"), System.Drawing.Size)
        Me.cmdDelete.TabIndex = CType(resources.GetObject("cmdDelete.TabIndex"), Integer)
        Me.cmdDelete.Text = resources.GetString("cmdDelete.Text")
        Me.cmdDelete.TextAlign = CType(resources.GetObject("cmdDelete.TextAlign"), System.Drawing.ContentAlignment)
        Me.ttMain.SetToolTip(Me.cmdDelete, resources.GetString("cmdDelete.ToolTip"))
        Me.cmdDelete.Visible = CType(resources.GetObject("cmdDelete.Visible"), Boolean)
        '
        'lblNowPage
        '
        Me.lblNowPage.AccessibleDescription = resources.GetString("lblNowPage.AccessibleDescription")
        Me.lblNowPage.AccessibleName = resources.GetString("lblNowPage.AccessibleName")
        Me.lblNowPage.Anchor = CType(resources.GetObject("lblNowPage.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblNowPage.AutoSize = CType(resources.GetObject("lblNowPage.AutoSize"), Boolean)
        Me.lblNowPage.BackColor = System.Drawing.Color.White
        Me.lblNowPage.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNowPage.Dock = CType(resources.GetObject("lblNowPage.Dock"), System.Windows.Forms.DockStyle)
        Me.lblNowPage.Enabled = CType(resources.GetObject("lblNowPage.Enabled"), Boolean)
        Me.lblNowPage.Font = CType(resources.GetObject("lblNowPage.Font"), System.Drawing.Font)
        Me.lblNowPage.ForeColor = System.Drawing.Color.Navy
        Me.lblNowPage.Image = CType(resources.GetObject("lblNowPage.Image"), System.Drawing.Image)
        Me.lblNowPage.ImageAlign = CType(resources.GetObject("lblNowPage.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblNowPage.ImageIndex = CType(resources.GetObject("lblNowPage.ImageIndex"), Integer)
        Me.lblNowPage.ImeMode = CType(resources.GetObject("lblNowPage.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblNowPage.Location = CType(resources.GetObject("lblNowPage.Location"), System.Drawing.Point)
        Me.lblNowPage.Name = "lblNowPage"
        Me.lblNowPage.RightToLeft = CType(resources.GetObject("lblNowPage.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblNowPage.Size = CType(resources.GetObject("lblNowPage.Size"), System.Drawing.Size)
        Me.lblNowPage.TabIndex = CType(resources.GetObject("lblNowPage.TabIndex"), Integer)
        Me.lblNowPage.Text = resources.GetString("lblNowPage.Text")
        Me.lblNowPage.TextAlign = CType(resources.GetObject("lblNowPage.TextAlign"), System.Drawing.ContentAlignment)
        Me.ttMain.SetToolTip(Me.lblNowPage, resources.GetString("lblNowPage.ToolTip"))
        Me.lblNowPage.Visible = CType(resources.GetObject("lblNowPage.Visible"), Boolean)
        '
        'tbMain
        '
        Me.tbMain.AccessibleDescription = resources.GetString("tbMain.AccessibleDescription")
        Me.tbMain.AccessibleName = resources.GetString("tbMain.AccessibleName")
        Me.tbMain.Anchor = CType(resources.GetObject("tbMain.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbMain.Appearance = CType(resources.GetObject("tbMain.Appearance"), System.Windows.Forms.ToolBarAppearance)
        Me.tbMain.AutoSize = CType(resources.GetObject("tbMain.AutoSize"), Boolean)
        Me.tbMain.BackgroundImage = CType(resources.GetObject("tbMain.BackgroundImage"), System.Drawing.Image)
        Me.tbMain.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbbQuickNewItem, Me.tbbNewItem, Me.tbbDeleteItem, Me.tbbCloneItem, Me.ToolBarButton1, Me.tbbNewRegItem, Me.tbbDeleteRegItem, Me.ToolBarButton2, Me.tbbLanguage, Me.tbbOptions, Me.ToolBarButton3, Me.tbbMailToMe, Me.tbbHelp})
        Me.tbMain.ButtonSize = CType(resources.GetObject("tbMain.ButtonSize"), System.Drawing.Size)
        Me.tbMain.Dock = CType(resources.GetObject("tbMain.Dock"), System.Windows.Forms.DockStyle)
        Me.tbMain.DropDownArrows = CType(resources.GetObject("tbMain.DropDownArrows"), Boolean)
        Me.tbMain.Enabled = CType(resources.GetObject("tbMain.Enabled"), Boolean)
        Me.tbMain.Font = CType(resources.GetObject("tbMain.Font"), System.Drawing.Font)
        Me.tbMain.ImageList = Me.ilTbMain
        Me.tbMain.ImeMode = CType(resources.GetObject("tbMain.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbMain.Location = CType(resources.GetObject("tbMain.Location"), System.Drawing.Point)
        Me.tbMain.Name = "tbMain"
        Me.tbMain.RightToLeft = CType(resources.GetObject("tbMain.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbMain.ShowToolTips = CType(resources.GetObject("tbMain.ShowToolTips"), Boolean)
        Me.tbMain.Size = CType(resources.GetObject("tbMain.Size"), System.Drawing.Size)
        Me.tbMain.TabIndex = CType(resources.GetObject("tbMain.TabIndex"), Integer)
        Me.tbMain.TextAlign = CType(resources.GetObject("tbMain.TextAlign"), System.Windows.Forms.ToolBarTextAlign)
        Me.ttMain.SetToolTip(Me.tbMain, resources.GetString("tbMain.ToolTip"))
        Me.tbMain.Visible = CType(resources.GetObject("tbMain.Visible"), Boolean)
        Me.tbMain.Wrappable = CType(resources.GetObject("tbMain.Wrappable"), Boolean)
        '
        'tbbQuickNewItem
        '
        Me.tbbQuickNewItem.Enabled = CType(resources.GetObject("tbbQuickNewItem.Enabled"), Boolean)
        Me.tbbQuickNewItem.ImageIndex = CType(resources.GetObject("tbbQuickNewItem.ImageIndex"), Integer)
        Me.tbbQuickNewItem.Text = resources.GetString("tbbQuickNewItem.Text")
        Me.tbbQuickNewItem.ToolTipText = resources.GetString("tbbQuickNewItem.ToolTipText")
        Me.tbbQuickNewItem.Visible = CType(resources.GetObject("tbbQuickNewItem.Visible"), Boolean)
        '
        'tbbNewItem
        '
        Me.tbbNewItem.Enabled = CType(resources.GetObject("tbbNewItem.Enabled"), Boolean)
        Me.tbbNewItem.ImageIndex = CType(resources.GetObject("tbbNewItem.ImageIndex"), Integer)
        Me.tbbNewItem.Text = resources.GetString("tbbNewItem.Text")
        Me.tbbNewItem.ToolTipText = resources.GetString("tbbNewItem.ToolTipText")
        Me.tbbNewItem.Visible = CType(resources.GetObject("tbbNewItem.Visible"), Boolean)
        '
        'tbbDeleteItem
        '
        Me.tbbDeleteItem.Enabled = CType(resources.GetObject("tbbDeleteItem.Enabled"), Boolean)
        Me.tbbDeleteItem.ImageIndex = CType(resources.GetObject("tbbDeleteItem.ImageIndex"), Integer)
        Me.tbbDeleteItem.Text = resources.GetString("tbbDeleteItem.Text")
        Me.tbbDeleteItem.ToolTipText = resources.GetString("tbbDeleteItem.ToolTipText")
        Me.tbbDeleteItem.Visible = CType(resources.GetObject("tbbDeleteItem.Visible"), Boolean)
        '
        'tbbCloneItem
        '
        Me.tbbCloneItem.Enabled = CType(resources.GetObject("tbbCloneItem.Enabled"), Boolean)
        Me.tbbCloneItem.ImageIndex = CType(resources.GetObject("tbbCloneItem.ImageIndex"), Integer)
        Me.tbbCloneItem.Text = resources.GetString("tbbCloneItem.Text")
        Me.tbbCloneItem.ToolTipText = resources.GetString("tbbCloneItem.ToolTipText")
        Me.tbbCloneItem.Visible = CType(resources.GetObject("tbbCloneItem.Visible"), Boolean)
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.Enabled = CType(resources.GetObject("ToolBarButton1.Enabled"), Boolean)
        Me.ToolBarButton1.ImageIndex = CType(resources.GetObject("ToolBarButton1.ImageIndex"), Integer)
        Me.ToolBarButton1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.ToolBarButton1.Text = resources.GetString("ToolBarButton1.Text")
        Me.ToolBarButton1.ToolTipText = resources.GetString("ToolBarButton1.ToolTipText")
        Me.ToolBarButton1.Visible = CType(resources.GetObject("ToolBarButton1.Visible"), Boolean)
        '
        'tbbNewRegItem
        '
        Me.tbbNewRegItem.Enabled = CType(resources.GetObject("tbbNewRegItem.Enabled"), Boolean)
        Me.tbbNewRegItem.ImageIndex = CType(resources.GetObject("tbbNewRegItem.ImageIndex"), Integer)
        Me.tbbNewRegItem.Text = resources.GetString("tbbNewRegItem.Text")
        Me.tbbNewRegItem.ToolTipText = resources.GetString("tbbNewRegItem.ToolTipText")
        Me.tbbNewRegItem.Visible = CType(resources.GetObject("tbbNewRegItem.Visible"), Boolean)
        '
        'tbbDeleteRegItem
        '
        Me.tbbDeleteRegItem.Enabled = CType(resources.GetObject("tbbDeleteRegItem.Enabled"), Boolean)
        Me.tbbDeleteRegItem.ImageIndex = CType(resources.GetObject("tbbDeleteRegItem.ImageIndex"), Integer)
        Me.tbbDeleteRegItem.Text = resources.GetString("tbbDeleteRegItem.Text")
        Me.tbbDeleteRegItem.ToolTipText = resources.GetString("tbbDeleteRegItem.ToolTipText")
        Me.tbbDeleteRegItem.Visible = CType(resources.GetObject("tbbDeleteRegItem.Visible"), Boolean)
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.Enabled = CType(resources.GetObject("ToolBarButton2.Enabled"), Boolean)
        Me.ToolBarButton2.ImageIndex = CType(resources.GetObject("ToolBarButton2.ImageIndex"), Integer)
        Me.ToolBarButton2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.ToolBarButton2.Text = resources.GetString("ToolBarButton2.Text")
        Me.ToolBarButton2.ToolTipText = resources.GetString("ToolBarButton2.ToolTipText")
        Me.ToolBarButton2.Visible = CType(resources.GetObject("ToolBarButton2.Visible"), Boolean)
        '
        'tbbLanguage
        '
        Me.tbbLanguage.Enabled = CType(resources.GetObject("tbbLanguage.Enabled"), Boolean)
        Me.tbbLanguage.ImageIndex = CType(resources.GetObject("tbbLanguage.ImageIndex"), Integer)
        Me.tbbLanguage.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbbLanguage.Text = resources.GetString("tbbLanguage.Text")
        Me.tbbLanguage.ToolTipText = resources.GetString("tbbLanguage.ToolTipText")
        Me.tbbLanguage.Visible = CType(resources.GetObject("tbbLanguage.Visible"), Boolean)
        '
        'tbbOptions
        '
        Me.tbbOptions.Enabled = CType(resources.GetObject("tbbOptions.Enabled"), Boolean)
        Me.tbbOptions.ImageIndex = CType(resources.GetObject("tbbOptions.ImageIndex"), Integer)
        Me.tbbOptions.Text = resources.GetString("tbbOptions.Text")
        Me.tbbOptions.ToolTipText = resources.GetString("tbbOptions.ToolTipText")
        Me.tbbOptions.Visible = CType(resources.GetObject("tbbOptions.Visible"), Boolean)
        '
        'ToolBarButton3
        '
        Me.ToolBarButton3.Enabled = CType(resources.GetObject("ToolBarButton3.Enabled"), Boolean)
        Me.ToolBarButton3.ImageIndex = CType(resources.GetObject("ToolBarButton3.ImageIndex"), Integer)
        Me.ToolBarButton3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.ToolBarButton3.Text = resources.GetString("ToolBarButton3.Text")
        Me.ToolBarButton3.ToolTipText = resources.GetString("ToolBarButton3.ToolTipText")
        Me.ToolBarButton3.Visible = CType(resources.GetObject("ToolBarButton3.Visible"), Boolean)
        '
        'tbbMailToMe
        '
        Me.tbbMailToMe.Enabled = CType(resources.GetObject("tbbMailToMe.Enabled"), Boolean)
        Me.tbbMailToMe.ImageIndex = CType(resources.GetObject("tbbMailToMe.ImageIndex"), Integer)
        Me.tbbMailToMe.Text = resources.GetString("tbbMailToMe.Text")
        Me.tbbMailToMe.ToolTipText = resources.GetString("tbbMailToMe.ToolTipText")
        Me.tbbMailToMe.Visible = CType(resources.GetObject("tbbMailToMe.Visible"), Boolean)
        '
        'tbbHelp
        '
        Me.tbbHelp.Enabled = CType(resources.GetObject("tbbHelp.Enabled"), Boolean)
        Me.tbbHelp.ImageIndex = CType(resources.GetObject("tbbHelp.ImageIndex"), Integer)
        Me.tbbHelp.Text = resources.GetString("tbbHelp.Text")
        Me.tbbHelp.ToolTipText = resources.GetString("tbbHelp.ToolTipText")
        Me.tbbHelp.Visible = CType(resources.GetObject("tbbHelp.Visible"), Boolean)
        '
        'ilTbMain
        '
        Me.ilTbMain.ImageSize = CType(resources.GetObject("ilTbMain.ImageSize"), System.Drawing.Size)
        Me.ilTbMain.ImageStream = CType(resources.GetObject("ilTbMain.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilTbMain.TransparentColor = System.Drawing.Color.Transparent
        '
        'lblMsg
        '
        Me.lblMsg.AccessibleDescription = resources.GetString("lblMsg.AccessibleDescription")
        Me.lblMsg.AccessibleName = resources.GetString("lblMsg.AccessibleName")
        Me.lblMsg.Anchor = CType(resources.GetObject("lblMsg.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblMsg.AutoSize = CType(resources.GetObject("lblMsg.AutoSize"), Boolean)
        Me.lblMsg.BackColor = System.Drawing.Color.Navy
        Me.lblMsg.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMsg.Dock = CType(resources.GetObject("lblMsg.Dock"), System.Windows.Forms.DockStyle)
        Me.lblMsg.Enabled = CType(resources.GetObject("lblMsg.Enabled"), Boolean)
        Me.lblMsg.Font = CType(resources.GetObject("lblMsg.Font"), System.Drawing.Font)
        Me.lblMsg.ForeColor = System.Drawing.Color.White
        Me.lblMsg.Image = CType(resources.GetObject("lblMsg.Image"), System.Drawing.Image)
        Me.lblMsg.ImageAlign = CType(resources.GetObject("lblMsg.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblMsg.ImageIndex = CType(resources.GetObject("lblMsg.ImageIndex"), Integer)
        Me.lblMsg.ImeMode = CType(resources.GetObject("lblMsg.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblMsg.Location = CType(resources.GetObject("lblMsg.Location"), System.Drawing.Point)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.RightToLeft = CType(resources.GetObject("lblMsg.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblMsg.Size = CType(resources.GetObject("lblMsg.Size"), System.Drawing.Size)
        Me.lblMsg.TabIndex = CType(resources.GetObject("lblMsg.TabIndex"), Integer)
        Me.lblMsg.Text = resources.GetString("lblMsg.Text")
        Me.lblMsg.TextAlign = CType(resources.GetObject("lblMsg.TextAlign"), System.Drawing.ContentAlignment)
        Me.ttMain.SetToolTip(Me.lblMsg, resources.GetString("lblMsg.ToolTip"))
        Me.lblMsg.Visible = CType(resources.GetObject("lblMsg.Visible"), Boolean)
        '
        'sbMain
        '
        Me.sbMain.AccessibleDescription = resources.GetString("sbMain.AccessibleDescription")
        Me.sbMain.AccessibleName = resources.GetString("sbMain.AccessibleName")
        Me.sbMain.Anchor = CType(resources.GetObject("sbMain.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.sbMain.BackgroundImage = CType(resources.GetObject("sbMain.BackgroundImage"), System.Drawing.Image)
        Me.sbMain.Dock = CType(resources.GetObject("sbMain.Dock"), System.Windows.Forms.DockStyle)
        Me.sbMain.Enabled = CType(resources.GetObject("sbMain.Enabled"), Boolean)
        Me.sbMain.Font = CType(resources.GetObject("sbMain.Font"), System.Drawing.Font)
        Me.sbMain.ImeMode = CType(resources.GetObject("sbMain.ImeMode"), System.Windows.Forms.ImeMode)
        Me.sbMain.Location = CType(resources.GetObject("sbMain.Location"), System.Drawing.Point)
        Me.sbMain.Name = "sbMain"
        Me.sbMain.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpAction, Me.sbpMsg})
        Me.sbMain.RightToLeft = CType(resources.GetObject("sbMain.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.sbMain.ShowPanels = True
        Me.sbMain.Size = CType(resources.GetObject("sbMain.Size"), System.Drawing.Size)
        Me.sbMain.TabIndex = CType(resources.GetObject("sbMain.TabIndex"), Integer)
        Me.sbMain.Text = resources.GetString("sbMain.Text")
        Me.ttMain.SetToolTip(Me.sbMain, resources.GetString("sbMain.ToolTip"))
        Me.sbMain.Visible = CType(resources.GetObject("sbMain.Visible"), Boolean)
        '
        'sbpAction
        '
        Me.sbpAction.Alignment = CType(resources.GetObject("sbpAction.Alignment"), System.Windows.Forms.HorizontalAlignment)
        Me.sbpAction.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbpAction.Icon = CType(resources.GetObject("sbpAction.Icon"), System.Drawing.Icon)
        Me.sbpAction.MinWidth = CType(resources.GetObject("sbpAction.MinWidth"), Integer)
        Me.sbpAction.Text = resources.GetString("sbpAction.Text")
        Me.sbpAction.ToolTipText = resources.GetString("sbpAction.ToolTipText")
        Me.sbpAction.Width = CType(resources.GetObject("sbpAction.Width"), Integer)
        '
        'sbpMsg
        '
        Me.sbpMsg.Alignment = CType(resources.GetObject("sbpMsg.Alignment"), System.Windows.Forms.HorizontalAlignment)
        Me.sbpMsg.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpMsg.Icon = CType(resources.GetObject("sbpMsg.Icon"), System.Drawing.Icon)
        Me.sbpMsg.MinWidth = CType(resources.GetObject("sbpMsg.MinWidth"), Integer)
        Me.sbpMsg.Text = resources.GetString("sbpMsg.Text")
        Me.sbpMsg.ToolTipText = resources.GetString("sbpMsg.ToolTipText")
        Me.sbpMsg.Width = CType(resources.GetObject("sbpMsg.Width"), Integer)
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
        Me.ttMain.SetToolTip(Me.picProgress, resources.GetString("picProgress.ToolTip"))
        Me.picProgress.Visible = CType(resources.GetObject("picProgress.Visible"), Boolean)
        '
        'pMailBackup
        '
        Me.pMailBackup.AccessibleDescription = resources.GetString("pMailBackup.AccessibleDescription")
        Me.pMailBackup.AccessibleName = resources.GetString("pMailBackup.AccessibleName")
        Me.pMailBackup.Anchor = CType(resources.GetObject("pMailBackup.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pMailBackup.AutoScroll = CType(resources.GetObject("pMailBackup.AutoScroll"), Boolean)
        Me.pMailBackup.AutoScrollMargin = CType(resources.GetObject("pMailBackup.AutoScrollMargin"), System.Drawing.Size)
        Me.pMailBackup.AutoScrollMinSize = CType(resources.GetObject("pMailBackup.AutoScrollMinSize"), System.Drawing.Size)
        Me.pMailBackup.BackgroundImage = CType(resources.GetObject("pMailBackup.BackgroundImage"), System.Drawing.Image)
        Me.pMailBackup.Controls.Add(Me.lvMailBackup)
        Me.pMailBackup.Controls.Add(Me.cmdSetMailBackup)
        Me.pMailBackup.Controls.Add(Me.Label1)
        Me.pMailBackup.Dock = CType(resources.GetObject("pMailBackup.Dock"), System.Windows.Forms.DockStyle)
        Me.pMailBackup.Enabled = CType(resources.GetObject("pMailBackup.Enabled"), Boolean)
        Me.pMailBackup.Font = CType(resources.GetObject("pMailBackup.Font"), System.Drawing.Font)
        Me.pMailBackup.ImeMode = CType(resources.GetObject("pMailBackup.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pMailBackup.Location = CType(resources.GetObject("pMailBackup.Location"), System.Drawing.Point)
        Me.pMailBackup.Name = "pMailBackup"
        Me.pMailBackup.RightToLeft = CType(resources.GetObject("pMailBackup.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pMailBackup.Size = CType(resources.GetObject("pMailBackup.Size"), System.Drawing.Size)
        Me.pMailBackup.TabIndex = CType(resources.GetObject("pMailBackup.TabIndex"), Integer)
        Me.pMailBackup.Text = resources.GetString("pMailBackup.Text")
        Me.ttMain.SetToolTip(Me.pMailBackup, resources.GetString("pMailBackup.ToolTip"))
        Me.pMailBackup.Visible = CType(resources.GetObject("pMailBackup.Visible"), Boolean)
        '
        'lvMailBackup
        '
        Me.lvMailBackup.AccessibleDescription = resources.GetString("lvMailBackup.AccessibleDescription")
        Me.lvMailBackup.AccessibleName = resources.GetString("lvMailBackup.AccessibleName")
        Me.lvMailBackup.Alignment = CType(resources.GetObject("lvMailBackup.Alignment"), System.Windows.Forms.ListViewAlignment)
        Me.lvMailBackup.Anchor = CType(resources.GetObject("lvMailBackup.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lvMailBackup.BackgroundImage = CType(resources.GetObject("lvMailBackup.BackgroundImage"), System.Drawing.Image)
        Me.lvMailBackup.Dock = CType(resources.GetObject("lvMailBackup.Dock"), System.Windows.Forms.DockStyle)
        Me.lvMailBackup.Enabled = CType(resources.GetObject("lvMailBackup.Enabled"), Boolean)
        Me.lvMailBackup.Font = CType(resources.GetObject("lvMailBackup.Font"), System.Drawing.Font)
        Me.lvMailBackup.ImeMode = CType(resources.GetObject("lvMailBackup.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lvMailBackup.Items.AddRange(New System.Windows.Forms.ListViewItem() {CType(resources.GetObject("lvMailBackup.Items"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("lvMailBackup.Items1"), System.Windows.Forms.ListViewItem)})
        Me.lvMailBackup.LabelWrap = CType(resources.GetObject("lvMailBackup.LabelWrap"), Boolean)
        Me.lvMailBackup.Location = CType(resources.GetObject("lvMailBackup.Location"), System.Drawing.Point)
        Me.lvMailBackup.MultiSelect = False
        Me.lvMailBackup.Name = "lvMailBackup"
        Me.lvMailBackup.RightToLeft = CType(resources.GetObject("lvMailBackup.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lvMailBackup.Size = CType(resources.GetObject("lvMailBackup.Size"), System.Drawing.Size)
        Me.lvMailBackup.TabIndex = CType(resources.GetObject("lvMailBackup.TabIndex"), Integer)
        Me.lvMailBackup.Text = resources.GetString("lvMailBackup.Text")
        Me.ttMain.SetToolTip(Me.lvMailBackup, resources.GetString("lvMailBackup.ToolTip"))
        Me.lvMailBackup.View = System.Windows.Forms.View.List
        Me.lvMailBackup.Visible = CType(resources.GetObject("lvMailBackup.Visible"), Boolean)
        '
        'cmdSetMailBackup
        '
        Me.cmdSetMailBackup.AccessibleDescription = resources.GetString("cmdSetMailBackup.AccessibleDescription")
        Me.cmdSetMailBackup.AccessibleName = resources.GetString("cmdSetMailBackup.AccessibleName")
        Me.cmdSetMailBackup.Anchor = CType(resources.GetObject("cmdSetMailBackup.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdSetMailBackup.BackgroundImage = CType(resources.GetObject("cmdSetMailBackup.BackgroundImage"), System.Drawing.Image)
        Me.cmdSetMailBackup.Dock = CType(resources.GetObject("cmdSetMailBackup.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdSetMailBackup.Enabled = CType(resources.GetObject("cmdSetMailBackup.Enabled"), Boolean)
        Me.cmdSetMailBackup.FlatStyle = CType(resources.GetObject("cmdSetMailBackup.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdSetMailBackup.Font = CType(resources.GetObject("cmdSetMailBackup.Font"), System.Drawing.Font)
        Me.cmdSetMailBackup.ForeColor = System.Drawing.Color.White
        Me.cmdSetMailBackup.Image = CType(resources.GetObject("cmdSetMailBackup.Image"), System.Drawing.Image)
        Me.cmdSetMailBackup.ImageAlign = CType(resources.GetObject("cmdSetMailBackup.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdSetMailBackup.ImageIndex = CType(resources.GetObject("cmdSetMailBackup.ImageIndex"), Integer)
        Me.cmdSetMailBackup.ImeMode = CType(resources.GetObject("cmdSetMailBackup.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdSetMailBackup.Location = CType(resources.GetObject("cmdSetMailBackup.Location"), System.Drawing.Point)
        Me.cmdSetMailBackup.Name = "cmdSetMailBackup"
        Me.cmdSetMailBackup.RightToLeft = CType(resources.GetObject("cmdSetMailBackup.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdSetMailBackup.Size = CType(resources.GetObject("cmdSetMailBackup.Size"), System.Drawing.Size)
        Me.cmdSetMailBackup.TabIndex = CType(resources.GetObject("cmdSetMailBackup.TabIndex"), Integer)
        Me.cmdSetMailBackup.Text = resources.GetString("cmdSetMailBackup.Text")
        Me.cmdSetMailBackup.TextAlign = CType(resources.GetObject("cmdSetMailBackup.TextAlign"), System.Drawing.ContentAlignment)
        Me.ttMain.SetToolTip(Me.cmdSetMailBackup, resources.GetString("cmdSetMailBackup.ToolTip"))
        Me.cmdSetMailBackup.Visible = CType(resources.GetObject("cmdSetMailBackup.Visible"), Boolean)
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = resources.GetString("Label1.AccessibleDescription")
        Me.Label1.AccessibleName = resources.GetString("Label1.AccessibleName")
        Me.Label1.Anchor = CType(resources.GetObject("Label1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = CType(resources.GetObject("Label1.AutoSize"), Boolean)
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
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
        Me.ttMain.SetToolTip(Me.Label1, resources.GetString("Label1.ToolTip"))
        Me.Label1.Visible = CType(resources.GetObject("Label1.Visible"), Boolean)
        '
        'cmdDefault
        '
        Me.cmdDefault.AccessibleDescription = resources.GetString("cmdDefault.AccessibleDescription")
        Me.cmdDefault.AccessibleName = resources.GetString("cmdDefault.AccessibleName")
        Me.cmdDefault.Anchor = CType(resources.GetObject("cmdDefault.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdDefault.BackgroundImage = CType(resources.GetObject("cmdDefault.BackgroundImage"), System.Drawing.Image)
        Me.cmdDefault.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDefault.Dock = CType(resources.GetObject("cmdDefault.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdDefault.Enabled = CType(resources.GetObject("cmdDefault.Enabled"), Boolean)
        Me.cmdDefault.FlatStyle = CType(resources.GetObject("cmdDefault.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdDefault.Font = CType(resources.GetObject("cmdDefault.Font"), System.Drawing.Font)
        Me.cmdDefault.ForeColor = System.Drawing.Color.White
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
        Me.ttMain.SetToolTip(Me.cmdDefault, resources.GetString("cmdDefault.ToolTip"))
        Me.cmdDefault.Visible = CType(resources.GetObject("cmdDefault.Visible"), Boolean)
        '
        'cmdStart
        '
        Me.cmdStart.AccessibleDescription = resources.GetString("cmdStart.AccessibleDescription")
        Me.cmdStart.AccessibleName = resources.GetString("cmdStart.AccessibleName")
        Me.cmdStart.Anchor = CType(resources.GetObject("cmdStart.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdStart.BackgroundImage = CType(resources.GetObject("cmdStart.BackgroundImage"), System.Drawing.Image)
        Me.cmdStart.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStart.Dock = CType(resources.GetObject("cmdStart.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdStart.Enabled = CType(resources.GetObject("cmdStart.Enabled"), Boolean)
        Me.cmdStart.FlatStyle = CType(resources.GetObject("cmdStart.FlatStyle"), System.Windows.Forms.FlatStyle)

    End Sub

#End Region


End Class
