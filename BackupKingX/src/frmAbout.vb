''' <summary>
''' Shows an about dialog whose label starts with the program name and version, placed above the
''' label's existing text.
''' </summary>
Public Class frmAbout

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        lblInfo.Text = SoftName & " " & Application.ProductVersion & Environment.NewLine & lblInfo.Text
    End Sub
End Class
