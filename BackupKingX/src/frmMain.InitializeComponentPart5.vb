#Region " Imports "
Imports BackupKingX.BasicFunction
Imports BackupKingX.Lib.WinAPI.Base
Imports BackupKingX.MailBackup
Imports BackupKingX.MyFavoriteBackup
Imports BackupKingX.Lib
Imports BackupKingX.Lib.Registry
#End Region

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.cmdStart.Font = CType(resources.GetObject("cmdStart.Font"), System.Drawing.Font)
        Me.cmdStart.Image = CType(resources.GetObject("cmdStart.Image"), System.Drawing.Image)
        Me.cmdStart.ImageAlign = CType(resources.GetObject("cmdStart.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdStart.ImageIndex = CType(resources.GetObject("cmdStart.ImageIndex"), Integer)
        Me.cmdStart.ImeMode = CType(resources.GetObject("cmdStart.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdStart.Location = CType(resources.GetObject("cmdStart.Location"), System.Drawing.Point)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.RightToLeft = CType(resources.GetObject("cmdStart.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdStart.Size = CType(resources.GetObject("cmdStart.Size"), System.Drawing.Size)
        Me.cmdStart.TabIndex = CType(resources.GetObject("cmdStart.TabIndex"), Integer)
        Me.cmdStart.Text = resources.GetString("cmdStart.Text")
        Me.cmdStart.TextAlign = CType(resources.GetObject("cmdStart.TextAlign"), System.Drawing.ContentAlignment)
        Me.ttMain.SetToolTip(Me.cmdStart, resources.GetString("cmdStart.ToolTip"))
        Me.cmdStart.Visible = CType(resources.GetObject("cmdStart.Visible"), Boolean)
        Me.cmdPause.AccessibleDescription = resources.GetString("cmdPause.AccessibleDescription")
        Me.cmdPause.AccessibleName = resources.GetString("cmdPause.AccessibleName")
        Me.cmdPause.Anchor = CType(resources.GetObject("cmdPause.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdPause.BackgroundImage = CType(resources.GetObject("cmdPause.BackgroundImage"), System.Drawing.Image)
        Me.cmdPause.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPause.Dock = CType(resources.GetObject("cmdPause.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdPause.Enabled = CType(resources.GetObject("cmdPause.Enabled"), Boolean)
        Me.cmdPause.FlatStyle = CType(resources.GetObject("cmdPause.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdPause.Font = CType(resources.GetObject("cmdPause.Font"), System.Drawing.Font)
        Me.cmdPause.Image = CType(resources.GetObject("cmdPause.Image"), System.Drawing.Image)
        Me.cmdPause.ImageAlign = CType(resources.GetObject("cmdPause.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdPause.ImageIndex = CType(resources.GetObject("cmdPause.ImageIndex"), Integer)
        Me.cmdPause.ImeMode = CType(resources.GetObject("cmdPause.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdPause.Location = CType(resources.GetObject("cmdPause.Location"), System.Drawing.Point)
        Me.cmdPause.Name = "cmdPause"
        Me.cmdPause.RightToLeft = CType(resources.GetObject("cmdPause.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdPause.Size = CType(resources.GetObject("cmdPause.Size"), System.Drawing.Size)
        Me.cmdPause.TabIndex = CType(resources.GetObject("cmdPause.TabIndex"), Integer)
        Me.cmdPause.Text = resources.GetString("cmdPause.Text")
        Me.cmdPause.TextAlign = CType(resources.GetObject("cmdPause.TextAlign"), System.Drawing.ContentAlignment)
        Me.ttMain.SetToolTip(Me.cmdPause, resources.GetString("cmdPause.ToolTip"))
        Me.cmdPause.Visible = CType(resources.GetObject("cmdPause.Visible"), Boolean)
        Me.cmdStop.AccessibleDescription = resources.GetString("cmdStop.AccessibleDescription")
        Me.cmdStop.AccessibleName = resources.GetString("cmdStop.AccessibleName")
        Me.cmdStop.Anchor = CType(resources.GetObject("cmdStop.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdStop.BackgroundImage = CType(resources.GetObject("cmdStop.BackgroundImage"), System.Drawing.Image)
        Me.cmdStop.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStop.Dock = CType(resources.GetObject("cmdStop.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdStop.Enabled = CType(resources.GetObject("cmdStop.Enabled"), Boolean)
        Me.cmdStop.FlatStyle = CType(resources.GetObject("cmdStop.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdStop.Font = CType(resources.GetObject("cmdStop.Font"), System.Drawing.Font)
        Me.cmdStop.Image = CType(resources.GetObject("cmdStop.Image"), System.Drawing.Image)
        Me.cmdStop.ImageAlign = CType(resources.GetObject("cmdStop.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdStop.ImageIndex = CType(resources.GetObject("cmdStop.ImageIndex"), Integer)
        Me.cmdStop.ImeMode = CType(resources.GetObject("cmdStop.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdStop.Location = CType(resources.GetObject("cmdStop.Location"), System.Drawing.Point)
        Me.cmdStop.Name = "cmdStop"
        Me.cmdStop.RightToLeft = CType(resources.GetObject("cmdStop.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdStop.Size = CType(resources.GetObject("cmdStop.Size"), System.Drawing.Size)
        Me.cmdStop.TabIndex = CType(resources.GetObject("cmdStop.TabIndex"), Integer)
        Me.cmdStop.Text = resources.GetString("cmdStop.Text")
        Me.cmdStop.TextAlign = CType(resources.GetObject("cmdStop.TextAlign"), System.Drawing.ContentAlignment)
        Me.ttMain.SetToolTip(Me.cmdStop, resources.GetString("cmdStop.ToolTip"))
        Me.cmdStop.Visible = CType(resources.GetObject("cmdStop.Visible"), Boolean)
        Me.cmnuNTI.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmnuShowMain, Me.cmnuHideMain, Me.MenuItem15, Me.cmnuShowProgressBar, Me.MenuItem8, Me.cmnuExit})
        Me.cmnuNTI.RightToLeft = CType(resources.GetObject("cmnuNTI.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tmrRegItem.Interval = 55000
        Me.tmrProtectRun.Interval = 60000
        Me.tmrUsbDisk.Interval = 500
        Me.tmrUninstall.Enabled = True
        Me.tmrUninstall.Interval = 2000
        Me.tmrBackupManage.Enabled = True
        Me.tmrBackupManage.Interval = 3000
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.pLanguage)
        Me.Controls.Add(Me.pDefault)
        Me.Controls.Add(Me.pMailBackup)
        Me.Controls.Add(Me.cmdStop)
        Me.Controls.Add(Me.cmdStart)
        Me.Controls.Add(Me.cmdPause)
        Me.Controls.Add(Me.cmdDefault)
        Me.Controls.Add(Me.picProgress)
        Me.Controls.Add(Me.sbMain)
        Me.Controls.Add(Me.tbMain)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.lblNowPage)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdModify)
        Me.Controls.Add(Me.cmdCreate)
        Me.Controls.Add(Me.cmdMailBackup)
        Me.Controls.Add(Me.cmdMyFavoriteBackup)
        Me.Controls.Add(Me.cmdLanguage)
        Me.Controls.Add(Me.cmdViewSynchronize)
        Me.Controls.Add(Me.cmdViewBackup)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.cmdViewRestore)
        Me.Controls.Add(Me.cmdOneButtonBackup)
        Me.Controls.Add(Me.Panel1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.Menu = Me.mnuMain
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "frmMain"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ttMain.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.pDefault.ResumeLayout(False)
        Me.pLanguage.ResumeLayout(False)
        CType(Me.sbpAction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpMsg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pMailBackup.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region


End Class
