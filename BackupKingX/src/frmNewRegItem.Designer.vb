<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewRegItem
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblKey As System.Windows.Forms.Label
    Friend WithEvents txtKey As System.Windows.Forms.TextBox
    Friend WithEvents lblKeyHint As System.Windows.Forms.Label
    Friend WithEvents gbSchedule As System.Windows.Forms.GroupBox
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents lstDate As System.Windows.Forms.CheckedListBox
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents txtHour As System.Windows.Forms.TextBox
    Friend WithEvents lblColon As System.Windows.Forms.Label
    Friend WithEvents txtMinute As System.Windows.Forms.TextBox
    Friend WithEvents cmdTimeAdd As System.Windows.Forms.Button
    Friend WithEvents cmdTimeOut As System.Windows.Forms.Button
    Friend WithEvents lstTime As System.Windows.Forms.ListBox
    Friend WithEvents lblFreqWeek As System.Windows.Forms.Label
    Friend WithEvents cbFreqWeek As System.Windows.Forms.ComboBox
    Friend WithEvents chkOverWrite As System.Windows.Forms.CheckBox
    Friend WithEvents lblDeadline As System.Windows.Forms.Label
    Friend WithEvents txtDeadline As System.Windows.Forms.TextBox
    Friend WithEvents chkStartBackup As System.Windows.Forms.CheckBox
    Friend WithEvents chkEnable As System.Windows.Forms.CheckBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmNewRegItem))
        Me.lblName = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.lblKey = New System.Windows.Forms.Label
        Me.txtKey = New System.Windows.Forms.TextBox
        Me.lblKeyHint = New System.Windows.Forms.Label
        Me.gbSchedule = New System.Windows.Forms.GroupBox
        Me.lblDate = New System.Windows.Forms.Label
        Me.lstDate = New System.Windows.Forms.CheckedListBox
        Me.lblTime = New System.Windows.Forms.Label
        Me.txtHour = New System.Windows.Forms.TextBox
        Me.lblColon = New System.Windows.Forms.Label
        Me.txtMinute = New System.Windows.Forms.TextBox
        Me.cmdTimeAdd = New System.Windows.Forms.Button
        Me.cmdTimeOut = New System.Windows.Forms.Button
        Me.lstTime = New System.Windows.Forms.ListBox
        Me.lblFreqWeek = New System.Windows.Forms.Label
        Me.cbFreqWeek = New System.Windows.Forms.ComboBox
        Me.chkOverWrite = New System.Windows.Forms.CheckBox
        Me.lblDeadline = New System.Windows.Forms.Label
        Me.txtDeadline = New System.Windows.Forms.TextBox
        Me.chkStartBackup = New System.Windows.Forms.CheckBox
        Me.chkEnable = New System.Windows.Forms.CheckBox
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.gbSchedule.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblName
        '
        Me.lblName.AccessibleDescription = resources.GetString("lblName.AccessibleDescription")
        Me.lblName.AccessibleName = resources.GetString("lblName.AccessibleName")
        Me.lblName.Enabled = CType(resources.GetObject("lblName.Enabled"), Boolean)
        Me.lblName.Location = CType(resources.GetObject("lblName.Location"), System.Drawing.Point)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = CType(resources.GetObject("lblName.Size"), System.Drawing.Size)
        Me.lblName.TabIndex = CType(resources.GetObject("lblName.TabIndex"), Integer)
        Me.lblName.Text = resources.GetString("lblName.Text")
        Me.lblName.TextAlign = CType(resources.GetObject("lblName.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblName.Visible = CType(resources.GetObject("lblName.Visible"), Boolean)
        '
        'txtName
        '
        Me.txtName.AccessibleDescription = resources.GetString("txtName.AccessibleDescription")
        Me.txtName.AccessibleName = resources.GetString("txtName.AccessibleName")
        Me.txtName.BackColor = System.Drawing.Color.White
        Me.txtName.Enabled = CType(resources.GetObject("txtName.Enabled"), Boolean)
        Me.txtName.Location = CType(resources.GetObject("txtName.Location"), System.Drawing.Point)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = CType(resources.GetObject("txtName.Size"), System.Drawing.Size)
        Me.txtName.TabIndex = CType(resources.GetObject("txtName.TabIndex"), Integer)
        Me.txtName.Visible = CType(resources.GetObject("txtName.Visible"), Boolean)
        '
        'lblKey
        '
        Me.lblKey.AccessibleDescription = resources.GetString("lblKey.AccessibleDescription")
        Me.lblKey.AccessibleName = resources.GetString("lblKey.AccessibleName")
        Me.lblKey.Enabled = CType(resources.GetObject("lblKey.Enabled"), Boolean)
        Me.lblKey.Location = CType(resources.GetObject("lblKey.Location"), System.Drawing.Point)
        Me.lblKey.Name = "lblKey"
        Me.lblKey.Size = CType(resources.GetObject("lblKey.Size"), System.Drawing.Size)
        Me.lblKey.TabIndex = CType(resources.GetObject("lblKey.TabIndex"), Integer)
        Me.lblKey.Text = resources.GetString("lblKey.Text")
        Me.lblKey.TextAlign = CType(resources.GetObject("lblKey.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblKey.Visible = CType(resources.GetObject("lblKey.Visible"), Boolean)
        '
        'txtKey
        '
        Me.txtKey.AccessibleDescription = resources.GetString("txtKey.AccessibleDescription")
        Me.txtKey.AccessibleName = resources.GetString("txtKey.AccessibleName")
        Me.txtKey.BackColor = System.Drawing.Color.White
        Me.txtKey.Enabled = CType(resources.GetObject("txtKey.Enabled"), Boolean)
        Me.txtKey.Location = CType(resources.GetObject("txtKey.Location"), System.Drawing.Point)
        Me.txtKey.Name = "txtKey"
        Me.txtKey.Size = CType(resources.GetObject("txtKey.Size"), System.Drawing.Size)
        Me.txtKey.TabIndex = CType(resources.GetObject("txtKey.TabIndex"), Integer)
        Me.txtKey.Visible = CType(resources.GetObject("txtKey.Visible"), Boolean)
        '
        'lblKeyHint
        '
        Me.lblKeyHint.AccessibleDescription = resources.GetString("lblKeyHint.AccessibleDescription")
        Me.lblKeyHint.AccessibleName = resources.GetString("lblKeyHint.AccessibleName")
        Me.lblKeyHint.Enabled = CType(resources.GetObject("lblKeyHint.Enabled"), Boolean)
        Me.lblKeyHint.Location = CType(resources.GetObject("lblKeyHint.Location"), System.Drawing.Point)
        Me.lblKeyHint.Name = "lblKeyHint"
        Me.lblKeyHint.Size = CType(resources.GetObject("lblKeyHint.Size"), System.Drawing.Size)
        Me.lblKeyHint.TabIndex = CType(resources.GetObject("lblKeyHint.TabIndex"), Integer)
        Me.lblKeyHint.Text = resources.GetString("lblKeyHint.Text")
        Me.lblKeyHint.TextAlign = CType(resources.GetObject("lblKeyHint.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblKeyHint.Visible = CType(resources.GetObject("lblKeyHint.Visible"), Boolean)
        '
        'gbSchedule
        '
        Me.gbSchedule.AccessibleDescription = resources.GetString("gbSchedule.AccessibleDescription")
        Me.gbSchedule.AccessibleName = resources.GetString("gbSchedule.AccessibleName")
        Me.gbSchedule.Enabled = CType(resources.GetObject("gbSchedule.Enabled"), Boolean)
        Me.gbSchedule.Location = CType(resources.GetObject("gbSchedule.Location"), System.Drawing.Point)
        Me.gbSchedule.Name = "gbSchedule"
        Me.gbSchedule.Size = CType(resources.GetObject("gbSchedule.Size"), System.Drawing.Size)
        Me.gbSchedule.TabIndex = CType(resources.GetObject("gbSchedule.TabIndex"), Integer)
        Me.gbSchedule.Text = resources.GetString("gbSchedule.Text")
        Me.gbSchedule.Visible = CType(resources.GetObject("gbSchedule.Visible"), Boolean)
        Me.gbSchedule.Controls.Add(Me.cbFreqWeek)
        Me.gbSchedule.Controls.Add(Me.lblFreqWeek)
        Me.gbSchedule.Controls.Add(Me.lstTime)
        Me.gbSchedule.Controls.Add(Me.cmdTimeOut)
        Me.gbSchedule.Controls.Add(Me.cmdTimeAdd)
        Me.gbSchedule.Controls.Add(Me.txtMinute)
        Me.gbSchedule.Controls.Add(Me.lblColon)
        Me.gbSchedule.Controls.Add(Me.txtHour)
        Me.gbSchedule.Controls.Add(Me.lblTime)
        Me.gbSchedule.Controls.Add(Me.lstDate)
        Me.gbSchedule.Controls.Add(Me.lblDate)
        '
        'lblDate
        '
        Me.lblDate.AccessibleDescription = resources.GetString("lblDate.AccessibleDescription")
        Me.lblDate.AccessibleName = resources.GetString("lblDate.AccessibleName")
        Me.lblDate.Enabled = CType(resources.GetObject("lblDate.Enabled"), Boolean)
        Me.lblDate.Location = CType(resources.GetObject("lblDate.Location"), System.Drawing.Point)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = CType(resources.GetObject("lblDate.Size"), System.Drawing.Size)
        Me.lblDate.TabIndex = CType(resources.GetObject("lblDate.TabIndex"), Integer)
        Me.lblDate.Text = resources.GetString("lblDate.Text")
        Me.lblDate.TextAlign = CType(resources.GetObject("lblDate.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblDate.Visible = CType(resources.GetObject("lblDate.Visible"), Boolean)
        '
        'lstDate
        '
        Me.lstDate.AccessibleDescription = resources.GetString("lstDate.AccessibleDescription")
        Me.lstDate.AccessibleName = resources.GetString("lstDate.AccessibleName")
        Me.lstDate.Enabled = CType(resources.GetObject("lstDate.Enabled"), Boolean)
        Me.lstDate.IntegralHeight = CType(resources.GetObject("lstDate.IntegralHeight"), Boolean)
        Me.lstDate.ItemHeight = CType(resources.GetObject("lstDate.ItemHeight"), Integer)
        Me.lstDate.CheckOnClick = True
        Me.lstDate.Items.AddRange(New Object() {resources.GetString("lstDate.Items"), resources.GetString("lstDate.Items1"), resources.GetString("lstDate.Items2"), resources.GetString("lstDate.Items3"), resources.GetString("lstDate.Items4"), resources.GetString("lstDate.Items5"), resources.GetString("lstDate.Items6"), resources.GetString("lstDate.Items7")})
        Me.lstDate.Location = CType(resources.GetObject("lstDate.Location"), System.Drawing.Point)
        Me.lstDate.Name = "lstDate"
        Me.lstDate.Size = CType(resources.GetObject("lstDate.Size"), System.Drawing.Size)
        Me.lstDate.TabIndex = CType(resources.GetObject("lstDate.TabIndex"), Integer)
        Me.lstDate.ThreeDCheckBoxes = True
        Me.lstDate.Visible = CType(resources.GetObject("lstDate.Visible"), Boolean)
        '
        'lblTime
        '
        Me.lblTime.AccessibleDescription = resources.GetString("lblTime.AccessibleDescription")
        Me.lblTime.AccessibleName = resources.GetString("lblTime.AccessibleName")
        Me.lblTime.Enabled = CType(resources.GetObject("lblTime.Enabled"), Boolean)
        Me.lblTime.Location = CType(resources.GetObject("lblTime.Location"), System.Drawing.Point)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = CType(resources.GetObject("lblTime.Size"), System.Drawing.Size)
        Me.lblTime.TabIndex = CType(resources.GetObject("lblTime.TabIndex"), Integer)
        Me.lblTime.Text = resources.GetString("lblTime.Text")
        Me.lblTime.TextAlign = CType(resources.GetObject("lblTime.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblTime.Visible = CType(resources.GetObject("lblTime.Visible"), Boolean)
        '
        'txtHour
        '
        Me.txtHour.AccessibleDescription = resources.GetString("txtHour.AccessibleDescription")
        Me.txtHour.AccessibleName = resources.GetString("txtHour.AccessibleName")
        Me.txtHour.BackColor = System.Drawing.Color.White
        Me.txtHour.Enabled = CType(resources.GetObject("txtHour.Enabled"), Boolean)
        Me.txtHour.Location = CType(resources.GetObject("txtHour.Location"), System.Drawing.Point)
        Me.txtHour.MaxLength = CType(resources.GetObject("txtHour.MaxLength"), Integer)
        Me.txtHour.Name = "txtHour"
        Me.txtHour.Size = CType(resources.GetObject("txtHour.Size"), System.Drawing.Size)
        Me.txtHour.TabIndex = CType(resources.GetObject("txtHour.TabIndex"), Integer)
        Me.txtHour.Visible = CType(resources.GetObject("txtHour.Visible"), Boolean)
        '
        'lblColon
        '
        Me.lblColon.AccessibleDescription = resources.GetString("lblColon.AccessibleDescription")
        Me.lblColon.AccessibleName = resources.GetString("lblColon.AccessibleName")
        Me.lblColon.Enabled = CType(resources.GetObject("lblColon.Enabled"), Boolean)
        Me.lblColon.Location = CType(resources.GetObject("lblColon.Location"), System.Drawing.Point)
        Me.lblColon.Name = "lblColon"
        Me.lblColon.Size = CType(resources.GetObject("lblColon.Size"), System.Drawing.Size)
        Me.lblColon.TabIndex = CType(resources.GetObject("lblColon.TabIndex"), Integer)
        Me.lblColon.Text = resources.GetString("lblColon.Text")
        Me.lblColon.TextAlign = CType(resources.GetObject("lblColon.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblColon.Visible = CType(resources.GetObject("lblColon.Visible"), Boolean)
        '
        'txtMinute
        '
        Me.txtMinute.AccessibleDescription = resources.GetString("txtMinute.AccessibleDescription")
        Me.txtMinute.AccessibleName = resources.GetString("txtMinute.AccessibleName")
        Me.txtMinute.BackColor = System.Drawing.Color.White
        Me.txtMinute.Enabled = CType(resources.GetObject("txtMinute.Enabled"), Boolean)
        Me.txtMinute.Location = CType(resources.GetObject("txtMinute.Location"), System.Drawing.Point)
        Me.txtMinute.MaxLength = CType(resources.GetObject("txtMinute.MaxLength"), Integer)
        Me.txtMinute.Name = "txtMinute"
        Me.txtMinute.Size = CType(resources.GetObject("txtMinute.Size"), System.Drawing.Size)
        Me.txtMinute.TabIndex = CType(resources.GetObject("txtMinute.TabIndex"), Integer)
        Me.txtMinute.Visible = CType(resources.GetObject("txtMinute.Visible"), Boolean)
        '
        'cmdTimeAdd
        '
        Me.cmdTimeAdd.AccessibleDescription = resources.GetString("cmdTimeAdd.AccessibleDescription")
        Me.cmdTimeAdd.AccessibleName = resources.GetString("cmdTimeAdd.AccessibleName")
        Me.cmdTimeAdd.Enabled = CType(resources.GetObject("cmdTimeAdd.Enabled"), Boolean)
        Me.cmdTimeAdd.Location = CType(resources.GetObject("cmdTimeAdd.Location"), System.Drawing.Point)
        Me.cmdTimeAdd.Name = "cmdTimeAdd"
        Me.cmdTimeAdd.Size = CType(resources.GetObject("cmdTimeAdd.Size"), System.Drawing.Size)
        Me.cmdTimeAdd.TabIndex = CType(resources.GetObject("cmdTimeAdd.TabIndex"), Integer)
        Me.cmdTimeAdd.Text = resources.GetString("cmdTimeAdd.Text")
        Me.cmdTimeAdd.TextAlign = CType(resources.GetObject("cmdTimeAdd.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdTimeAdd.Visible = CType(resources.GetObject("cmdTimeAdd.Visible"), Boolean)
        '
        'cmdTimeOut
        '
        Me.cmdTimeOut.AccessibleDescription = resources.GetString("cmdTimeOut.AccessibleDescription")
        Me.cmdTimeOut.AccessibleName = resources.GetString("cmdTimeOut.AccessibleName")
        Me.cmdTimeOut.Enabled = CType(resources.GetObject("cmdTimeOut.Enabled"), Boolean)
        Me.cmdTimeOut.Location = CType(resources.GetObject("cmdTimeOut.Location"), System.Drawing.Point)
        Me.cmdTimeOut.Name = "cmdTimeOut"
        Me.cmdTimeOut.Size = CType(resources.GetObject("cmdTimeOut.Size"), System.Drawing.Size)
        Me.cmdTimeOut.TabIndex = CType(resources.GetObject("cmdTimeOut.TabIndex"), Integer)
        Me.cmdTimeOut.Text = resources.GetString("cmdTimeOut.Text")
        Me.cmdTimeOut.TextAlign = CType(resources.GetObject("cmdTimeOut.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdTimeOut.Visible = CType(resources.GetObject("cmdTimeOut.Visible"), Boolean)
        '
        'lstTime
        '
        Me.lstTime.AccessibleDescription = resources.GetString("lstTime.AccessibleDescription")
        Me.lstTime.AccessibleName = resources.GetString("lstTime.AccessibleName")
        Me.lstTime.Enabled = CType(resources.GetObject("lstTime.Enabled"), Boolean)
        Me.lstTime.IntegralHeight = CType(resources.GetObject("lstTime.IntegralHeight"), Boolean)
        Me.lstTime.ItemHeight = CType(resources.GetObject("lstTime.ItemHeight"), Integer)
        Me.lstTime.Location = CType(resources.GetObject("lstTime.Location"), System.Drawing.Point)
        Me.lstTime.Name = "lstTime"
        Me.lstTime.Size = CType(resources.GetObject("lstTime.Size"), System.Drawing.Size)
        Me.lstTime.Sorted = True
        Me.lstTime.TabIndex = CType(resources.GetObject("lstTime.TabIndex"), Integer)
        Me.lstTime.Visible = CType(resources.GetObject("lstTime.Visible"), Boolean)
        '
        'lblFreqWeek
        '
        Me.lblFreqWeek.AccessibleDescription = resources.GetString("lblFreqWeek.AccessibleDescription")
        Me.lblFreqWeek.AccessibleName = resources.GetString("lblFreqWeek.AccessibleName")
        Me.lblFreqWeek.Enabled = CType(resources.GetObject("lblFreqWeek.Enabled"), Boolean)
        Me.lblFreqWeek.Location = CType(resources.GetObject("lblFreqWeek.Location"), System.Drawing.Point)
        Me.lblFreqWeek.Name = "lblFreqWeek"
        Me.lblFreqWeek.Size = CType(resources.GetObject("lblFreqWeek.Size"), System.Drawing.Size)
        Me.lblFreqWeek.TabIndex = CType(resources.GetObject("lblFreqWeek.TabIndex"), Integer)
        Me.lblFreqWeek.Text = resources.GetString("lblFreqWeek.Text")
        Me.lblFreqWeek.TextAlign = CType(resources.GetObject("lblFreqWeek.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblFreqWeek.Visible = CType(resources.GetObject("lblFreqWeek.Visible"), Boolean)
        '
        'cbFreqWeek
        '
        Me.cbFreqWeek.AccessibleDescription = resources.GetString("cbFreqWeek.AccessibleDescription")
        Me.cbFreqWeek.AccessibleName = resources.GetString("cbFreqWeek.AccessibleName")
        Me.cbFreqWeek.Enabled = CType(resources.GetObject("cbFreqWeek.Enabled"), Boolean)
        Me.cbFreqWeek.IntegralHeight = CType(resources.GetObject("cbFreqWeek.IntegralHeight"), Boolean)
        Me.cbFreqWeek.ItemHeight = CType(resources.GetObject("cbFreqWeek.ItemHeight"), Integer)
        Me.cbFreqWeek.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFreqWeek.Items.AddRange(New Object() {resources.GetString("cbFreqWeek.Items"), resources.GetString("cbFreqWeek.Items1"), resources.GetString("cbFreqWeek.Items2"), resources.GetString("cbFreqWeek.Items3")})
        Me.cbFreqWeek.Location = CType(resources.GetObject("cbFreqWeek.Location"), System.Drawing.Point)
        Me.cbFreqWeek.Name = "cbFreqWeek"
        Me.cbFreqWeek.Size = CType(resources.GetObject("cbFreqWeek.Size"), System.Drawing.Size)
        Me.cbFreqWeek.TabIndex = CType(resources.GetObject("cbFreqWeek.TabIndex"), Integer)
        Me.cbFreqWeek.Visible = CType(resources.GetObject("cbFreqWeek.Visible"), Boolean)
        '
        'chkOverWrite
        '
        Me.chkOverWrite.AccessibleDescription = resources.GetString("chkOverWrite.AccessibleDescription")
        Me.chkOverWrite.AccessibleName = resources.GetString("chkOverWrite.AccessibleName")
        Me.chkOverWrite.Enabled = CType(resources.GetObject("chkOverWrite.Enabled"), Boolean)
        Me.chkOverWrite.Location = CType(resources.GetObject("chkOverWrite.Location"), System.Drawing.Point)
        Me.chkOverWrite.Name = "chkOverWrite"
        Me.chkOverWrite.Size = CType(resources.GetObject("chkOverWrite.Size"), System.Drawing.Size)
        Me.chkOverWrite.TabIndex = CType(resources.GetObject("chkOverWrite.TabIndex"), Integer)
        Me.chkOverWrite.Text = resources.GetString("chkOverWrite.Text")
        Me.chkOverWrite.TextAlign = CType(resources.GetObject("chkOverWrite.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkOverWrite.Visible = CType(resources.GetObject("chkOverWrite.Visible"), Boolean)
        '
        'lblDeadline
        '
        Me.lblDeadline.AccessibleDescription = resources.GetString("lblDeadline.AccessibleDescription")
        Me.lblDeadline.AccessibleName = resources.GetString("lblDeadline.AccessibleName")
        Me.lblDeadline.Enabled = CType(resources.GetObject("lblDeadline.Enabled"), Boolean)
        Me.lblDeadline.Location = CType(resources.GetObject("lblDeadline.Location"), System.Drawing.Point)
        Me.lblDeadline.Name = "lblDeadline"
        Me.lblDeadline.Size = CType(resources.GetObject("lblDeadline.Size"), System.Drawing.Size)
        Me.lblDeadline.TabIndex = CType(resources.GetObject("lblDeadline.TabIndex"), Integer)
        Me.lblDeadline.Text = resources.GetString("lblDeadline.Text")
        Me.lblDeadline.TextAlign = CType(resources.GetObject("lblDeadline.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblDeadline.Visible = CType(resources.GetObject("lblDeadline.Visible"), Boolean)
        '
        'txtDeadline
        '
        Me.txtDeadline.AccessibleDescription = resources.GetString("txtDeadline.AccessibleDescription")
        Me.txtDeadline.AccessibleName = resources.GetString("txtDeadline.AccessibleName")
        Me.txtDeadline.BackColor = System.Drawing.Color.White
        Me.txtDeadline.Enabled = CType(resources.GetObject("txtDeadline.Enabled"), Boolean)
        Me.txtDeadline.Location = CType(resources.GetObject("txtDeadline.Location"), System.Drawing.Point)
        Me.txtDeadline.MaxLength = CType(resources.GetObject("txtDeadline.MaxLength"), Integer)
        Me.txtDeadline.Name = "txtDeadline"
        Me.txtDeadline.Size = CType(resources.GetObject("txtDeadline.Size"), System.Drawing.Size)
        Me.txtDeadline.TabIndex = CType(resources.GetObject("txtDeadline.TabIndex"), Integer)
        Me.txtDeadline.Visible = CType(resources.GetObject("txtDeadline.Visible"), Boolean)
        '
        'chkStartBackup
        '
        Me.chkStartBackup.AccessibleDescription = resources.GetString("chkStartBackup.AccessibleDescription")
        Me.chkStartBackup.AccessibleName = resources.GetString("chkStartBackup.AccessibleName")
        Me.chkStartBackup.Enabled = CType(resources.GetObject("chkStartBackup.Enabled"), Boolean)
        Me.chkStartBackup.Location = CType(resources.GetObject("chkStartBackup.Location"), System.Drawing.Point)
        Me.chkStartBackup.Name = "chkStartBackup"
        Me.chkStartBackup.Size = CType(resources.GetObject("chkStartBackup.Size"), System.Drawing.Size)
        Me.chkStartBackup.TabIndex = CType(resources.GetObject("chkStartBackup.TabIndex"), Integer)
        Me.chkStartBackup.Text = resources.GetString("chkStartBackup.Text")
        Me.chkStartBackup.TextAlign = CType(resources.GetObject("chkStartBackup.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkStartBackup.Visible = CType(resources.GetObject("chkStartBackup.Visible"), Boolean)
        '
        'chkEnable
        '
        Me.chkEnable.AccessibleDescription = resources.GetString("chkEnable.AccessibleDescription")
        Me.chkEnable.AccessibleName = resources.GetString("chkEnable.AccessibleName")
        Me.chkEnable.Enabled = CType(resources.GetObject("chkEnable.Enabled"), Boolean)
        Me.chkEnable.Location = CType(resources.GetObject("chkEnable.Location"), System.Drawing.Point)
        Me.chkEnable.Name = "chkEnable"
        Me.chkEnable.Size = CType(resources.GetObject("chkEnable.Size"), System.Drawing.Size)
        Me.chkEnable.TabIndex = CType(resources.GetObject("chkEnable.TabIndex"), Integer)
        Me.chkEnable.Text = resources.GetString("chkEnable.Text")
        Me.chkEnable.TextAlign = CType(resources.GetObject("chkEnable.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkEnable.Visible = CType(resources.GetObject("chkEnable.Visible"), Boolean)
        '
        'cmdOK
        '
        Me.cmdOK.AccessibleDescription = resources.GetString("cmdOK.AccessibleDescription")
        Me.cmdOK.AccessibleName = resources.GetString("cmdOK.AccessibleName")
        Me.cmdOK.Enabled = CType(resources.GetObject("cmdOK.Enabled"), Boolean)
        Me.cmdOK.Location = CType(resources.GetObject("cmdOK.Location"), System.Drawing.Point)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = CType(resources.GetObject("cmdOK.Size"), System.Drawing.Size)
        Me.cmdOK.TabIndex = CType(resources.GetObject("cmdOK.TabIndex"), Integer)
        Me.cmdOK.Text = resources.GetString("cmdOK.Text")
        Me.cmdOK.TextAlign = CType(resources.GetObject("cmdOK.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdOK.Visible = CType(resources.GetObject("cmdOK.Visible"), Boolean)
        '
        'cmdCancel
        '
        Me.cmdCancel.AccessibleDescription = resources.GetString("cmdCancel.AccessibleDescription")
        Me.cmdCancel.AccessibleName = resources.GetString("cmdCancel.AccessibleName")
        Me.cmdCancel.Enabled = CType(resources.GetObject("cmdCancel.Enabled"), Boolean)
        Me.cmdCancel.Location = CType(resources.GetObject("cmdCancel.Location"), System.Drawing.Point)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = CType(resources.GetObject("cmdCancel.Size"), System.Drawing.Size)
        Me.cmdCancel.TabIndex = CType(resources.GetObject("cmdCancel.TabIndex"), Integer)
        Me.cmdCancel.Text = resources.GetString("cmdCancel.Text")
        Me.cmdCancel.TextAlign = CType(resources.GetObject("cmdCancel.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdCancel.Visible = CType(resources.GetObject("cmdCancel.Visible"), Boolean)
        '
        'frmNewRegItem
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.chkEnable)
        Me.Controls.Add(Me.chkStartBackup)
        Me.Controls.Add(Me.txtDeadline)
        Me.Controls.Add(Me.lblDeadline)
        Me.Controls.Add(Me.chkOverWrite)
        Me.Controls.Add(Me.gbSchedule)
        Me.Controls.Add(Me.lblKeyHint)
        Me.Controls.Add(Me.txtKey)
        Me.Controls.Add(Me.lblKey)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.lblName)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNewRegItem"
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.gbSchedule.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
