Public Class frmNewRegItem
 Inherits Form
 Public Sub New(ByVal r As cRegBackupItem) : End Sub
 Public Sub SetNewRBI(ByVal r As cRegBackupItem) : End Sub
 Public Sub UpdateUI() : End Sub
End Class
