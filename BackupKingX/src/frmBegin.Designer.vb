Partial Class frmBegin
    Inherits System.Windows.Forms.Form

    '表單覆寫 Dispose 以清除元件清單。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents picBegin As System.Windows.Forms.PictureBox

    '為 Windows 表單設計工具的必要項，請不要移動或刪除以下的程序。
    Private components As System.ComponentModel.IContainer

    '注意: 以下的程序為 Windows 表單設計工具所必要的。
    '可以使用 Windows 表單設計工具來修改它。
    '請不要使用程式碼編輯器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmBegin))
        Me.picBegin = New System.Windows.Forms.PictureBox()
        Me.SuspendLayout()
        '
        'picBegin
        '
        Me.picBegin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picBegin.Image = CType(resources.GetObject("picBegin.Image"), System.Drawing.Image)
        Me.picBegin.Location = New System.Drawing.Point(0, 0)
        Me.picBegin.Name = "picBegin"
        Me.picBegin.Size = New System.Drawing.Size(496, 120)
        Me.picBegin.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picBegin.TabIndex = 0
        Me.picBegin.TabStop = False
        '
        'frmBegin
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 15)
        Me.ClientSize = New System.Drawing.Size(496, 120)
        Me.ControlBox = False
        Me.Controls.Add(Me.picBegin)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBegin"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "專案王載入中..."
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

End Class
