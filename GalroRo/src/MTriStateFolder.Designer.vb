Partial Class MTriStateFolder

    Private components As System.ComponentModel.IContainer

    Friend WithEvents IconsImageList As System.Windows.Forms.ImageList
    Friend WithEvents StateImageList As System.Windows.Forms.ImageList

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MTriStateFolder))
        Me.StateImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.IconsImageList = New System.Windows.Forms.ImageList(Me.components)

        Me.StateImageList.ImageSize = New System.Drawing.Size(16, 16)
        Me.StateImageList.ImageStream = CType(resources.GetObject("StateImageList.ImageStream"),  _
                System.Windows.Forms.ImageListStreamer)
        Me.StateImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.IconsImageList.ImageSize = New System.Drawing.Size(16, 16)
        Me.IconsImageList.ImageStream = CType(resources.GetObject("IconsImageList.ImageStream"),  _
                System.Windows.Forms.ImageListStreamer)
        Me.IconsImageList.TransparentColor = System.Drawing.Color.Transparent

        Me.ImageIndex = 0
        Me.ImageList = Me.IconsImageList
        Me.SelectedImageIndex = 3
    End Sub

End Class
