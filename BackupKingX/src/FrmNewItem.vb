' Declares the fields of a Windows Forms dialog built around one cBackupItem, which the
' constructor stores before the designer setup runs. Dispose releases the designer's component
' container before handing off to the base form. The fields include the form's controls, among
' them five panels whose names pair with five command buttons, plus two untyped lists and a Panel
' reference. GalroRo is imported for the MFilePath control type.
Imports GalroRo

Partial Public Class frmNewItem
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' BackupItem is assigned before InitializeComponent, so the field already holds the passed
    ''' item while InitializeComponent runs and when any event it raises is handled.
    ''' </summary>
    Public Sub New(ByVal bi As cBackupItem)
        BackupItem = bi
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The container is released only when disposing is True, meaning an explicit Dispose call
    ''' rather than finalization. The Nothing check covers a form that never created a container.
    ''' MyBase.Dispose runs in both cases, so the form's own resources are always passed to the base
    ''' class.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Holds the non-control components that the container owns; Dispose frees them as a group.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSource As System.Windows.Forms.TextBox
    Friend WithEvents cmdSource As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbActionType As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtFormat As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Controls declared Public can be reached from outside the assembly, while Friend ones stay
    ''' internal. With WithEvents, methods can attach to their events through Handles clauses.
    ''' </summary>
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents txtHour As System.Windows.Forms.TextBox
    Public WithEvents txtMinute As System.Windows.Forms.TextBox
    Public WithEvents cmdTimeAdd As System.Windows.Forms.Button
    Public WithEvents cmdTimeOut As System.Windows.Forms.Button
    Public WithEvents lstDate As System.Windows.Forms.CheckedListBox
    Public WithEvents lstTime As System.Windows.Forms.ListBox
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents chkParent As System.Windows.Forms.CheckBox
    Public WithEvents cmdClearAll As System.Windows.Forms.Button
    Public WithEvents lstDenyFolder As System.Windows.Forms.CheckedListBox
    Public WithEvents lblDenyFolder As System.Windows.Forms.Label
    Public WithEvents chkOverWrite As System.Windows.Forms.CheckBox
    Public WithEvents chkStartBackup As System.Windows.Forms.CheckBox
    Public WithEvents chkIncludeSub As System.Windows.Forms.CheckBox
    Public WithEvents chkKeepPath As System.Windows.Forms.CheckBox
    Public WithEvents chkEnable As System.Windows.Forms.CheckBox
    Public WithEvents chkHidden As System.Windows.Forms.CheckBox
    Public WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtCopies As System.Windows.Forms.TextBox
    Public WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lstDeny As System.Windows.Forms.ListBox
    Friend WithEvents lstAllow As System.Windows.Forms.ListBox
    Friend WithEvents cmdAddGrandList As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdRemoveGrandList As System.Windows.Forms.Button
    Friend WithEvents cmdAddDenyList As System.Windows.Forms.Button
    Friend WithEvents cmdRemoveDenyList As System.Windows.Forms.Button
    Friend WithEvents lblCreateTime As System.Windows.Forms.Label
    Friend WithEvents lblAutoAdjustFile As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdUseSourceName As System.Windows.Forms.Button
    Friend WithEvents lblFormatHelp As System.Windows.Forms.Label
    ''' <summary>
    ''' MFilePath comes from the imported GalroRo namespace, so these two path fields are not
    ''' standard TextBox controls.
    ''' </summary>
    Friend WithEvents txtDestination As GalroRo.MFilePath
    Friend WithEvents txtAutoAdjustFile As GalroRo.MFilePath
    Friend WithEvents pNormal As System.Windows.Forms.Panel
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents pAdvanced As System.Windows.Forms.Panel
    Friend WithEvents pFileFormat As System.Windows.Forms.Panel
    Friend WithEvents pAdvancedDeny As System.Windows.Forms.Panel
    Friend WithEvents cmdNormal As System.Windows.Forms.Button
    Friend WithEvents cmdAdvanced As System.Windows.Forms.Button
    Friend WithEvents cmdFileFormat As System.Windows.Forms.Button
    Friend WithEvents cmdAdvancedDeny As System.Windows.Forms.Button
    Friend WithEvents pNewSchedule As System.Windows.Forms.Panel
    Friend WithEvents cmdNewSchedule As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cbFreqWeek As System.Windows.Forms.ComboBox
#End Region

    ''' <summary>
    ''' Assigned only in the constructor, so it refers to the item given when the form was created.
    ''' </summary>
    Private BackupItem As cBackupItem
    ''' <summary>
    ''' These are untyped ArrayLists, so anything read from PageArray or ButtonArray must be cast
    ''' back to its control type.
    ''' </summary>
    Private PageArray As New System.Collections.ArrayList
    Private ButtonArray As New System.Collections.ArrayList
    ''' <summary>
    ''' NowPage has the same type as pNormal, pAdvanced, pFileFormat, pAdvancedDeny and
    ''' pNewSchedule. It is Nothing until code assigns it.
    ''' </summary>
    Private NowPage As System.Windows.Forms.Panel

End Class
