' Declares part of the new-item form's controls as public WithEvents fields, so Handles clauses in
' other parts of this partial class can bind to their events.
Option Strict Off
Option Explicit On

Imports Microsoft.Win32
Imports GalroRo
Imports Raccoom.Windows.Forms 'for treeviewfolderbrowser
Imports System.Drawing

Partial Public Class frmNewItem
    Inherits System.Windows.Forms.Form
#Region " Windows Form 设计器生成的代码 "

    Public WithEvents cmdDenuByStr As System.Windows.Forms.Button
    Public WithEvents Label14 As System.Windows.Forms.Label
    ''' <summary>
    ''' Text property is a plain string, so any numeric length limit must be parsed from it.
    ''' </summary>
    Public WithEvents txtMaxFileLenToDeny As System.Windows.Forms.TextBox
    Public WithEvents chkDynamicSource As System.Windows.Forms.CheckBox
    Public WithEvents chkDynamicDestination As System.Windows.Forms.CheckBox
    Public WithEvents chkAutoAdjustFileReserveOldCopy As System.Windows.Forms.CheckBox
    Public WithEvents Label13 As System.Windows.Forms.Label
#End Region

End Class
