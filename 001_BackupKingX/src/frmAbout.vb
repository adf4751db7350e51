Public Class frmAbout

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub frmAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblInfo.Text = SoftName & " " & Application.ProductVersion & Environment.NewLine & lblInfo.Text
    End Sub
End Class
