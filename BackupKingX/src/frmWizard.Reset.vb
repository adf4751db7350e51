' Resets the wizard each time it is hidden by emptying every TextBox in its control tree,
' restoring the Next caption and clearing each ButtonArray button's Tag and image.
#Region "Imports"

Imports System
Imports System.Data
Imports Microsoft.Win32
Imports System.IO.Compression
Imports System.Collections
Imports System.Security.Cryptography
Imports System.Text
Imports System.Windows.Forms
Imports Raccoom.Windows.Forms
Imports System.Security.Cryptography.X509Certificates
Imports System.Management

#End Region

Partial Public Class frmWizard
	Inherits System.Windows.Forms.Form

	Private Sub ClearCtlText(ByVal pCtrl As Control)
		Dim ctl As Control
        For Each ctl In pCtrl.Controls
            ' The exact type-name match means a TextBox subclass is not cleared, only searched for
            ' child controls.
            If ctl.GetType.ToString = "System.Windows.Forms.TextBox" Then ctl.Text = "" Else ClearCtlText(ctl)
        Next
	End Sub

	Private Sub frmWizard_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
		If Me.Visible = False Then
			ClearCtlText(Me)
			cmdNext.Text = MyResources.GetString("frmWizardResStr007")
			For Each Button As Button In ButtonArray
				Button.Tag = Nothing
				' Image name drops the button name's first three characters, so cmdBack in product
				' P loads P.Back.gif.
				SetButtonImage(Button, Application.ProductName & "." & Button.Name.Substring(3) & ".gif")

			Next
		End If
	End Sub


End Class
