''' <summary>
''' The toolbar starts hidden, leaving only the status bar showing.
''' </summary>
Public Class frmDepot
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

End Class
