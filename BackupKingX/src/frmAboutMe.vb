''' <summary>
''' About the author: frmAbout's dialog with its own caption and text.
''' </summary>
Public Class frmAboutMe
    Inherits frmAbout

    Public Sub New()
        MyBase.New()
        Dim resources As New System.Resources.ResourceManager(GetType(frmAboutMe))
        Me.Text = resources.GetString("$this.Text")
        lblInfo.Text = resources.GetString("lblInfo.Text")
    End Sub
End Class
