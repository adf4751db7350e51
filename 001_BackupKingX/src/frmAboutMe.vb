Public Class frmAboutMe

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
End Class
