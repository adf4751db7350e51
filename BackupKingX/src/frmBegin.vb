''' <summary>
''' Builds its designer layout when constructed and closes itself as soon as picBegin is clicked.
''' </summary>
Public Class frmBegin
    Inherits System.Windows.Forms.Form

#Region " Windows 表單設計工具產生的程式碼 "

    Public Sub New()
        MyBase.New()

        '此為 Windows 表單設計工具所必須的呼叫。
        InitializeComponent()

    End Sub

#End Region

    Private Sub picBegin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picBegin.Click
        Me.Close()
    End Sub

End Class
