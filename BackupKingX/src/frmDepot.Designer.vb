Partial Class frmDepot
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

    Friend WithEvents tbMain As System.Windows.Forms.ToolBar
    Friend WithEvents tbbQuickNewItem As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbNewItem As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbDeleteItem As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbCloneItem As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbNewRegItem As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbDeleteRegItem As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbLanguage As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbOptions As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbMailToMe As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbHelp As System.Windows.Forms.ToolBarButton
    Friend WithEvents ilTbMain As System.Windows.Forms.ImageList
    Friend WithEvents sbMain As System.Windows.Forms.StatusBar
    Friend WithEvents sbpAction As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbpMsg As System.Windows.Forms.StatusBarPanel

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmDepot))
        Me.tbMain = New System.Windows.Forms.ToolBar()
        Me.tbbQuickNewItem = New System.Windows.Forms.ToolBarButton()
        Me.tbbNewItem = New System.Windows.Forms.ToolBarButton()
        Me.tbbDeleteItem = New System.Windows.Forms.ToolBarButton()
        Me.tbbCloneItem = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton()
        Me.tbbNewRegItem = New System.Windows.Forms.ToolBarButton()
        Me.tbbDeleteRegItem = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton()
        Me.tbbLanguage = New System.Windows.Forms.ToolBarButton()
        Me.tbbOptions = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton()
        Me.tbbMailToMe = New System.Windows.Forms.ToolBarButton()
        Me.tbbHelp = New System.Windows.Forms.ToolBarButton()
        Me.ilTbMain = New System.Windows.Forms.ImageList(Me.components)
        Me.sbMain = New System.Windows.Forms.StatusBar()
        Me.sbpAction = New System.Windows.Forms.StatusBarPanel()
        Me.sbpMsg = New System.Windows.Forms.StatusBarPanel()
        CType(Me.sbpAction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpMsg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tbMain
        '
        Me.tbMain.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbbQuickNewItem, Me.tbbNewItem, Me.tbbDeleteItem, Me.tbbCloneItem, Me.ToolBarButton1, Me.tbbNewRegItem, Me.tbbDeleteRegItem, Me.ToolBarButton2, Me.tbbLanguage, Me.tbbOptions, Me.ToolBarButton3, Me.tbbMailToMe, Me.tbbHelp})
        Me.tbMain.ButtonSize = New System.Drawing.Size(39, 36)
        Me.tbMain.DropDownArrows = True
        Me.tbMain.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.tbMain.ImageList = Me.ilTbMain
        Me.tbMain.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.tbMain.Location = New System.Drawing.Point(0, 0)
        Me.tbMain.Name = "tbMain"
        Me.tbMain.ShowToolTips = True
        Me.tbMain.Size = New System.Drawing.Size(588, 44)
        Me.tbMain.TabIndex = 1
        Me.tbMain.Visible = False
        '
        'tbbQuickNewItem
        '
        Me.tbbQuickNewItem.ImageIndex = 10
        Me.tbbQuickNewItem.ToolTipText = "Quick New Item"
        '
        'tbbNewItem
        '
        Me.tbbNewItem.ImageIndex = 0
        Me.tbbNewItem.ToolTipText = "New Item"
        '
        'tbbDeleteItem
        '
        Me.tbbDeleteItem.ImageIndex = 1
        Me.tbbDeleteItem.ToolTipText = "Delete Item"
        '
        'tbbCloneItem
        '
        Me.tbbCloneItem.ImageIndex = 2
        Me.tbbCloneItem.ToolTipText = "Clone Item"
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbNewRegItem
        '
        Me.tbbNewRegItem.ImageIndex = 3
        Me.tbbNewRegItem.ToolTipText = "New RegItem"
        '
        'tbbDeleteRegItem
        '
        Me.tbbDeleteRegItem.ImageIndex = 4
        Me.tbbDeleteRegItem.ToolTipText = "Delete RegItem"
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbLanguage
        '
        Me.tbbLanguage.ImageIndex = 9
        Me.tbbLanguage.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbbLanguage.ToolTipText = "Language"
        '
        'tbbOptions
        '
        Me.tbbOptions.ImageIndex = 5
        Me.tbbOptions.ToolTipText = "Options"
        '
        'ToolBarButton3
        '
        Me.ToolBarButton3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbMailToMe
        '
        Me.tbbMailToMe.ImageIndex = 6
        Me.tbbMailToMe.ToolTipText = "Mail To Me"
        '
        'tbbHelp
        '
        Me.tbbHelp.ImageIndex = 7
        Me.tbbHelp.ToolTipText = "Help"
        '
        'ilTbMain
        '
        Me.ilTbMain.ImageSize = New System.Drawing.Size(32, 32)
        Me.ilTbMain.ImageStream = CType(resources.GetObject("ilTbMain.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilTbMain.TransparentColor = System.Drawing.Color.Transparent
        '
        'sbMain
        '
        Me.sbMain.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.sbMain.Location = New System.Drawing.Point(0, 351)
        Me.sbMain.Name = "sbMain"
        Me.sbMain.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpAction, Me.sbpMsg})
        Me.sbMain.ShowPanels = True
        Me.sbMain.Size = New System.Drawing.Size(588, 22)
        Me.sbMain.TabIndex = 5
        '
        'sbpAction
        '
        Me.sbpAction.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbpAction.Text = "No item is running..."
        Me.sbpAction.Width = 112
        '
        'sbpMsg
        '
        Me.sbpMsg.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpMsg.Width = 460
        '
        'frmDepot
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 15)
        Me.ClientSize = New System.Drawing.Size(588, 373)
        Me.Controls.Add(Me.sbMain)
        Me.Controls.Add(Me.tbMain)
        Me.Name = "frmDepot"
        Me.Text = "frmDepot"
        CType(Me.sbpAction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpMsg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
