Public Class frmNewRegItem
 Inherits Form
End Class
