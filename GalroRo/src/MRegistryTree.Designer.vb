<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MRegistryTree
    Inherits System.Windows.Forms.UserControl

    'UserControl 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents tvRegistry As System.Windows.Forms.TreeView

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tvRegistry = New System.Windows.Forms.TreeView
        Me.SuspendLayout()
        '
        'tvRegistry
        '
        Me.tvRegistry.CheckBoxes = True
        Me.tvRegistry.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvRegistry.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.tvRegistry.ImageIndex = -1
        Me.tvRegistry.Location = New System.Drawing.Point(0, 0)
        Me.tvRegistry.Name = "tvRegistry"
        Me.tvRegistry.SelectedImageIndex = -1
        Me.tvRegistry.Size = New System.Drawing.Size(312, 272)
        Me.tvRegistry.Sorted = True
        Me.tvRegistry.TabIndex = 1
        '
        'MRegistryTree
        '
        Me.Controls.Add(Me.tvRegistry)
        Me.Name = "MRegistryTree"
        Me.Size = New System.Drawing.Size(312, 272)
        Me.ResumeLayout(False)

    End Sub

End Class
