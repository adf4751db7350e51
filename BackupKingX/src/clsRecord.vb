''' <summary>
''' Persists a form's state in the Visual Basic per-user settings store through SaveSetting and
''' GetSetting, and reads it back. Callers register three kinds of items against one form: controls,
''' menu items and field names. Each kind is kept as keys in its own Hashtable, so registering an
''' item twice has no effect. SaveRecord walks the three tables in a fixed order and writes every
''' item. LoadRecord walks them in the same order and assigns the stored values, falling back to
''' each item's current value when nothing was saved yet. Items given by name are resolved by
''' reflection on the type named in the constructor, against the form instance passed with it.
''' </summary>
Public Class clsRecord
    '使用HashTable 来代表集合
    Private varArray As Hashtable
    ''' <summary>
    ''' Keys are control references. The value is Nothing, True or a caller-given Boolean, and
    ''' SaveRecord and LoadRecord read Nothing as True. The value decides whether size and position
    ''' are recorded.
    ''' </summary>
    Private ocxArray As Hashtable
    ''' <summary>
    ''' Keys are menu items, and each value is the string used as the setting name for that item's
    ''' Checked state.
    ''' </summary>
    Private mnuArray As Hashtable
    Private Typename As String
    Private TypeInfo As Type
    ''' <summary>
    ''' Instance whose properties and fields are read and written by reflection. Its Name also forms
    ''' the settings section for menus and fields.
    ''' </summary>
    Private RefForm As Form

    Sub New(ByVal strTypeName As String, ByVal ReferenceForm As Form)
        Typename = strTypeName
        ' Needs a name Type.GetType can resolve, such as a namespace-qualified type in the calling
        ' assembly. An unresolved name leaves TypeInfo as Nothing, and every later lookup by name
        ' then fails.
        TypeInfo = Type.GetType(Typename)
        RefForm = ReferenceForm
    End Sub
    ''' <summary>
    ''' An empty name is skipped, and a name already present is not added again, because
    ''' Hashtable.Add throws on a duplicate key.
    ''' </summary>
    Public Sub AddVar(ByVal str As String)
        If varArray Is Nothing Then varArray = New Hashtable
        If str.Length <> 0 Then
            If Not varArray.ContainsKey(str) Then varArray.Add(str, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Creating the table here keeps ContainsKey from being called on Nothing when nothing was
    ''' registered first.
    ''' </summary>
    Public Sub RemoveVar(ByVal str As String)
        If varArray Is Nothing Then varArray = New Hashtable
        If str.Length <> 0 Then
            If varArray.ContainsKey(str) Then varArray.Remove(str)
        End If
    End Sub
    Public Sub AddVar(ByVal v As Integer)
        Throw New Exception
    End Sub
    Public Sub RemoveVar(ByVal v As Integer)
        Throw New Exception
    End Sub

    ''' <summary>
    ''' A control registered this way stores Nothing as its value, which is read as True, so its
    ''' size and position are recorded when it is a Form.
    ''' </summary>
    Public Sub AddOcx(ByVal c As Control)
        If ocxArray Is Nothing Then ocxArray = New Hashtable
        If Not c Is Nothing Then
            If Not ocxArray.ContainsKey(c) Then ocxArray.Add(c, Nothing)
        End If
    End Sub
    Public Sub RemoveOcx(ByVal c As Control)
        If ocxArray Is Nothing Then ocxArray = New Hashtable
        If Not c Is Nothing Then
            If ocxArray.ContainsKey(c) Then ocxArray.Remove(c)
        End If
    End Sub
    ''' <summary>
    ''' Reads a property of that name declared directly on the resolved type, public or not, from
    ''' the reference form. InvokeMember throws if no such property exists, and the result must
    ''' convert to Control.
    ''' </summary>
    Public Sub AddOcx(ByVal str As String)
        If ocxArray Is Nothing Then ocxArray = New Hashtable
        Dim c As Control = TypeInfo.InvokeMember(str, Reflection.BindingFlags.GetProperty _
        Or Reflection.BindingFlags.Instance _
        Or Reflection.BindingFlags.DeclaredOnly _
        Or Reflection.BindingFlags.NonPublic _
        Or Reflection.BindingFlags.Public, Nothing, RefForm, Nothing)
        If Not c Is Nothing Then
            If Not ocxArray.ContainsKey(c) Then ocxArray.Add(c, True)
        End If
    End Sub
    ''' <summary>
    ''' The name is resolved the same way as in AddOcx. A control that resolves but was never
    ''' registered leaves the table unchanged.
    ''' </summary>
    Public Sub RemoveOcx(ByVal str As String)
        If ocxArray Is Nothing Then ocxArray = New Hashtable
        Dim c As Control = TypeInfo.InvokeMember(str, Reflection.BindingFlags.GetProperty _
        Or Reflection.BindingFlags.Instance _
        Or Reflection.BindingFlags.DeclaredOnly _
        Or Reflection.BindingFlags.NonPublic _
        Or Reflection.BindingFlags.Public, Nothing, RefForm, Nothing)
        If Not c Is Nothing Then
            If ocxArray.ContainsKey(c) Then ocxArray.Remove(c)
        End If
    End Sub

    ''' <summary>
    ''' The RecordSize flag stored here reaches OcxStyle, where it only matters for a control whose
    ''' runtime type name is "Form".
    ''' </summary>
    Public Sub AddOcx(ByVal c As Control, ByVal RecordSize As Boolean)
        If ocxArray Is Nothing Then ocxArray = New Hashtable
        If Not c Is Nothing Then
            If Not ocxArray.ContainsKey(c) Then ocxArray.Add(c, RecordSize)
        End If
    End Sub
    ''' <summary>
    ''' RecordSize is not consulted; removal depends only on the control reference.
    ''' </summary>
    Public Sub RemoveOcx(ByVal c As Control, ByVal RecordSize As Boolean)
        If ocxArray Is Nothing Then ocxArray = New Hashtable
        If Not c Is Nothing Then
            If ocxArray.ContainsKey(c) Then ocxArray.Remove(c)
        End If
    End Sub
    Public Sub AddOcx(ByVal str As String, ByVal RecordSize As Boolean)
        If ocxArray Is Nothing Then ocxArray = New Hashtable
        Dim c As Control = TypeInfo.InvokeMember(str, Reflection.BindingFlags.GetProperty _
        Or Reflection.BindingFlags.Instance _
        Or Reflection.BindingFlags.DeclaredOnly _
        Or Reflection.BindingFlags.NonPublic _
        Or Reflection.BindingFlags.Public, Nothing, RefForm, Nothing)
        If Not c Is Nothing Then
            If Not ocxArray.ContainsKey(c) Then ocxArray.Add(c, RecordSize)
        End If
    End Sub
    Public Sub RemoveOcx(ByVal str As String, ByVal RecordSize As Boolean)
        If ocxArray Is Nothing Then ocxArray = New Hashtable
        Dim c As Control = TypeInfo.InvokeMember(str, Reflection.BindingFlags.GetProperty _
        Or Reflection.BindingFlags.Instance _
        Or Reflection.BindingFlags.DeclaredOnly _
        Or Reflection.BindingFlags.NonPublic _
        Or Reflection.BindingFlags.Public, Nothing, RefForm, Nothing)
        If Not c Is Nothing Then
            If ocxArray.ContainsKey(c) Then ocxArray.Remove(c)
        End If
    End Sub

    ''' <summary>
    ''' str becomes the setting name for mi.Checked. Two items given the same str share one setting.
    ''' </summary>
    Public Sub AddMnu(ByVal mi As System.Windows.Forms.MenuItem, ByVal str As String)
        If mnuArray Is Nothing Then mnuArray = New Hashtable
        If Not mi Is Nothing Then
            If Not mnuArray.ContainsKey(mi) Then mnuArray.Add(mi, str)
        End If
    End Sub
    Public Sub RemoveMnu(ByVal mi As System.Windows.Forms.MenuItem, ByVal str As String)
        If mnuArray Is Nothing Then mnuArray = New Hashtable
        If Not mi Is Nothing Then
            If mnuArray.ContainsKey(mi) Then mnuArray.Remove(mi)
        End If
    End Sub
    ''' <summary>
    ''' Resolves the menu item as a property of the form type, as AddOcx(String) does, and uses the
    ''' property name itself as the setting name.
    ''' </summary>
    Public Sub AddMnu(ByVal str As String)
        If mnuArray Is Nothing Then mnuArray = New Hashtable
        Dim c As System.Windows.Forms.MenuItem = TypeInfo.InvokeMember(str, Reflection.BindingFlags.GetProperty _
        Or Reflection.BindingFlags.Instance _
        Or Reflection.BindingFlags.DeclaredOnly _
        Or Reflection.BindingFlags.NonPublic _
        Or Reflection.BindingFlags.Public, Nothing, RefForm, Nothing)
        If Not c Is Nothing Then
            If Not mnuArray.ContainsKey(c) Then mnuArray.Add(c, str)
        End If
    End Sub
    Public Sub RemoveMnu(ByVal str As String)
        If mnuArray Is Nothing Then mnuArray = New Hashtable
        Dim c As System.Windows.Forms.MenuItem = TypeInfo.InvokeMember(str, Reflection.BindingFlags.GetProperty _
        Or Reflection.BindingFlags.Instance _
        Or Reflection.BindingFlags.DeclaredOnly _
        Or Reflection.BindingFlags.NonPublic _
        Or Reflection.BindingFlags.Public, Nothing, RefForm, Nothing)
        If Not c Is Nothing Then
            If mnuArray.ContainsKey(c) Then mnuArray.Remove(c)
        End If
    End Sub
    ''' <summary>
    ''' Writes controls first, then menus, then fields. A table that was never created is skipped.
    ''' </summary>
    Public Sub SaveRecord()
        Dim o As Object
        If Not ocxArray Is Nothing Then
            For Each o In ocxArray.Keys
                ' A Nothing value stands for True. IIf evaluates both branches, which does no harm
                ' here because each is a plain table lookup.
                OcxRecord(o, False, IIf(ocxArray.Item(o) Is Nothing, True, ocxArray.Item(o)))
            Next
        End If
        If Not mnuArray Is Nothing Then
            For Each o In mnuArray.Keys
                MnuRecord(o, False)
            Next
        End If
        If Not varArray Is Nothing Then
            VarRecord(False)
        End If
    End Sub
    ''' <summary>
    ''' Reads back in the same order SaveRecord writes. Data a stored value depends on, such as the
    ''' entries of a ComboBox whose SelectedIndex is restored, must be in place before this call.
    ''' </summary>
    Public Sub LoadRecord()
        Dim o As Object
        If Not ocxArray Is Nothing Then
            For Each o In ocxArray.Keys
                OcxRecord(o, True, IIf(ocxArray.Item(o) Is Nothing, True, ocxArray.Item(o)))
            Next
        End If
        If Not mnuArray Is Nothing Then
            For Each o In mnuArray.Keys
                MnuRecord(o, True)
            Next
        End If
        If Not varArray Is Nothing Then
            VarRecord(True)
        End If
    End Sub
    ''' <summary>
    ''' The section is "MotoMenuRecord-" plus the reference form's name, and the setting name is the
    ''' string stored for mi. So mi must have been registered through AddMnu, or the lookup of its
    ''' key yields Nothing. The Boolean default is turned into "True" or "False" text, and CBool
    ''' parses it back.
    ''' </summary>
    Public Sub MnuRecord(ByVal mi As System.Windows.Forms.MenuItem, ByVal IsLoad As Boolean, Optional ByVal MnuName As String = "")
        If IsLoad Then
            mi.Checked = CBool(GetSetting(Application.ProductName, "MotoMenuRecord-" & RefForm.Name, mnuArray.Item(mi).ToString, mi.Checked))
        Else
            SaveSetting(Application.ProductName, "MotoMenuRecord-" & RefForm.Name, mnuArray.Item(mi).ToString, mi.Checked)
        End If
    End Sub
    ''' <summary>
    ''' Content is chosen by exact runtime type name, so a class derived from one of these controls
    ''' under another name gets no content record. OcxStyle still runs for every control.
    ''' </summary>
    Public Sub OcxRecord(ByVal c As System.Windows.Forms.Control, ByVal IsLoad As Boolean, Optional ByVal RecordSize As Boolean = True)
        If ocxArray Is Nothing Then Exit Sub
        Select Case c.GetType.Name
            Case "ListView"
                RecordListView(c, IsLoad)
            Case "TextBox"
                RecordTextBox(c, IsLoad)
            Case "RichTextBox"
                RecordRichTextBox(c, IsLoad)
            Case "TreeView"
                RecordTreeView(c, IsLoad)
            Case "CheckBox"
                RecordCheckBox(c, IsLoad)
            Case "ListBox"
                RecordListBox(c, IsLoad)
            Case "ComboBox"
                RecordComboBox(c, IsLoad)
        End Select
        OcxStyle(c, IsLoad, RecordSize)
    End Sub
    ''' <summary>
    ''' Each column width is keyed by the ListView name and the column header text, for example
    ''' "lvFiles-Column-Size", so columns with the same header text share one setting. The section
    ''' comes from the form that currently hosts the control, so the control must be on a form.
    ''' </summary>
    Private Sub RecordListView(ByVal lv As ListView, ByVal IsLoad As Boolean)
        Dim i As Short
        If IsLoad Then
            For i = 0 To lv.Columns.Count - 1
                ' The current width, as text, is the default when no width was saved.
                lv.Columns.Item(i).Width = CInt(GetSetting(Application.ProductName, "MotoOcxRecord-" & CType(lv, Control).FindForm().Name, lv.Name & "-Column-" & lv.Columns.Item(i).Text, (lv.Columns.Item(i).Width).ToString))
            Next
        Else
            For i = 0 To lv.Columns.Count - 1
                SaveSetting(Application.ProductName, "MotoOcxRecord-" & CType(lv, Control).FindForm().Name, lv.Name & "-Column-" & lv.Columns.Item(i).Text, (lv.Columns.Item(i).Width).ToString)
            Next
        End If
    End Sub
    Private Sub RecordTreeView(ByVal lv As TreeView, ByVal IsLoad As Boolean)

        If IsLoad Then
        Else
        End If
    End Sub
    ''' <summary>
    ''' Text is stored under the control name plus "-Text", and the existing text is the default.
    ''' </summary>
    Private Sub RecordTextBox(ByVal lv As TextBox, ByVal IsLoad As Boolean)
        If IsLoad Then
            lv.Text = GetSetting(Application.ProductName, "MotoOcxRecord-" & CType(lv, Control).FindForm().Name, lv.Name & "-" & "Text", lv.Text)
        Else
            SaveSetting(Application.ProductName, "MotoOcxRecord-" & CType(lv, Control).FindForm().Name, lv.Name & "-" & "Text", lv.Text)
        End If
    End Sub
    ''' <summary>
    ''' The full RTF markup is stored, so formatting is kept along with the text.
    ''' </summary>
    Private Sub RecordRichTextBox(ByVal lv As RichTextBox, ByVal IsLoad As Boolean)
        If IsLoad Then
            lv.Rtf = GetSetting(Application.ProductName, "MotoOcxRecord-" & CType(lv, Control).FindForm().Name, lv.Name & "-" & "Rtf", lv.Rtf)
        Else
            SaveSetting(Application.ProductName, "MotoOcxRecord-" & CType(lv, Control).FindForm().Name, lv.Name & "-" & "Rtf", lv.Rtf)
        End If
    End Sub
    ''' <summary>
    ''' Checked is written as "True" or "False" and parsed back with CBool.
    ''' </summary>
    Private Sub RecordCheckBox(ByVal lv As CheckBox, ByVal IsLoad As Boolean)
        If IsLoad Then
            lv.Checked = CBool(GetSetting(Application.ProductName, "MotoOcxRecord-" & CType(lv, Control).FindForm().Name, lv.Name & "-" & "Checked", lv.Checked.ToString))
        Else
            SaveSetting(Application.ProductName, "MotoOcxRecord-" & CType(lv, Control).FindForm().Name, lv.Name & "-" & "Checked", lv.Checked.ToString)
        End If
    End Sub
    ''' <summary>
    ''' The stored count is the last index, not the number of items. For example, three items save
    ''' "2" under ListBoxItemCount plus ListBoxItem0 to ListBoxItem2, and loading loops 0 To 2. With
    ''' no saved count, the default "-1" makes the loop run zero times. Loaded entries are added
    ''' after whatever the list already holds.
    ''' </summary>
    Private Sub RecordListBox(ByVal lv As ListBox, ByVal IsLoad As Boolean)
        Dim i As Integer
        If IsLoad Then
            For i = 0 To CInt(GetSetting(Application.ProductName, "MotoOcxRecord-" & CType(lv, Control).FindForm().Name, lv.Name & "-" & "ListBoxItemCount", "-1"))
                ' With no default given, GetSetting yields an empty string for an item value that
                ' is missing.
                lv.Items.Add(GetSetting(Application.ProductName, "MotoOcxRecord-" & CType(lv, Control).FindForm().Name, lv.Name & "-" & "ListBoxItem" & i))
            Next
        Else
            SaveSetting(Application.ProductName, "MotoOcxRecord-" & CType(lv, Control).FindForm().Name, lv.Name & "-" & "ListBoxItemCount", (lv.Items.Count - 1))
            For i = 0 To lv.Items.Count - 1
                SaveSetting(Application.ProductName, "MotoOcxRecord-" & CType(lv, Control).FindForm().Name, lv.Name & "-" & "ListBoxItem" & i, lv.Items.Item(i).ToString)
            Next
        End If
    End Sub
    ''' <summary>
    ''' A stored -1 restores no selection. An index at or beyond the current item count makes the
    ''' SelectedIndex setter throw, so the items must be filled before loading.
    ''' </summary>
    Private Sub RecordComboBox(ByVal lv As ComboBox, ByVal IsLoad As Boolean)
        If IsLoad Then
            lv.SelectedIndex = CInt(GetSetting(Application.ProductName, "MotoOcxRecord-" & CType(lv, Control).FindForm().Name, lv.Name & "-" & "SelectedIndex", lv.SelectedIndex.ToString))
        Else
            SaveSetting(Application.ProductName, "MotoOcxRecord-" & CType(lv, Control).FindForm().Name, lv.Name & "-" & "SelectedIndex", lv.SelectedIndex.ToString)
        End If
    End Sub
    ''' <summary>
    ''' Handles font, colors, visibility, Dock, Anchor and Enabled for every control. Height, width,
    ''' left and top are handled only for a control whose runtime type name is exactly "Form", and
    ''' only when RecordSize is True and the control is visible.
    ''' </summary>
    Private Sub OcxStyle(ByVal obj As System.Windows.Forms.Control, ByVal IsLoad As Boolean, Optional ByVal RecordSize As Boolean = True)
        If IsLoad Then  '读取数据
            Dim strName As String
            Dim SinSize As Single
            Dim sta As FontStyle
            strName = GetSetting(Application.ProductName, "MotoOcxRecord-" & obj.FindForm().Name, obj.Name & "-FontName", obj.Font.Name)
            ' FontStyle is stored as its integer value, so Bold plus Italic is saved as 1 + 2 = 3.
            SinSize = CSng(GetSetting(Application.ProductName, "MotoOcxRecord-" & obj.FindForm().Name, obj.Name & "-FontSize", obj.Font.Size.ToString))
            sta = CInt(GetSetting(Application.ProductName, "MotoOcxRecord-" & obj.FindForm().Name, obj.Name & "-FontStyle", CInt(obj.Font.Style).ToString))
            ' A new Font is built because the parts of an existing Font cannot be changed in
            ' place.
            obj.Font = New Font(strName, SinSize, sta)

            ' Colors are stored as signed ARGB integers, so opaque white is stored as -1.
            obj.ForeColor = Color.FromArgb(CInt(GetSetting(Application.ProductName, "MotoOcxRecord-" & obj.FindForm().Name, obj.Name & "-ForeColor", obj.ForeColor.ToArgb.ToString)))
            obj.BackColor = Color.FromArgb(CInt(GetSetting(Application.ProductName, "MotoOcxRecord-" & obj.FindForm().Name, obj.Name & "-BackColor", obj.BackColor.ToArgb.ToString)))
            ' Visible is restored before the size block, so the loaded value decides whether size
            ' and position are applied.
            obj.Visible = CBool(GetSetting(Application.ProductName, "MotoOcxRecord-" & obj.FindForm().Name, obj.Name & "-Visible", obj.Visible.ToString))
            If obj.GetType.Name = "Form" Then
                If RecordSize Then
                    If obj.Visible Then
                        obj.Height = CInt(GetSetting(Application.ProductName, "MotoOcxRecord-" & obj.FindForm().Name, obj.Name & "-Height", obj.Height.ToString))
                        obj.Width = CInt(GetSetting(Application.ProductName, "MotoOcxRecord-" & obj.FindForm().Name, obj.Name & "-Width", obj.Width.ToString))
                        obj.Left = CInt(GetSetting(Application.ProductName, "MotoOcxRecord-" & obj.FindForm().Name, obj.Name & "-Left", obj.Left.ToString))
                        obj.Top = CInt(GetSetting(Application.ProductName, "MotoOcxRecord-" & obj.FindForm().Name, obj.Name & "-Top", obj.Top.ToString))
                    End If
                End If
            End If
            ' Dock and Anchor are stored as integers and assigned back through implicit enum
            ' conversion, after any size and position have been set.
            obj.Dock = CInt(GetSetting(Application.ProductName, "MotoOcxRecord-" & obj.FindForm().Name, obj.Name & "-Dock", CInt(obj.Dock).ToString))
            obj.Anchor = CInt(GetSetting(Application.ProductName, "MotoOcxRecord-" & obj.FindForm().Name, obj.Name & "-Anchor", CInt(obj.Anchor).ToString))
            obj.Enabled = CBool(GetSetting(Application.ProductName, "MotoOcxRecord-" & obj.FindForm().Name, obj.Name & "-Enabled", obj.Enabled.ToString))

        Else            '写入数据
            SaveSetting(Application.ProductName, "MotoOcxRecord-" & obj.FindForm().Name, obj.Name & "-FontName", obj.Font.Name)
            SaveSetting(Application.ProductName, "MotoOcxRecord-" & obj.FindForm().Name, obj.Name & "-FontSize", obj.Font.Size.ToString)
            SaveSetting(Application.ProductName, "MotoOcxRecord-" & obj.FindForm().Name, obj.Name & "-FontStyle", CInt(obj.Font.Style).ToString)
            SaveSetting(Application.ProductName, "MotoOcxRecord-" & obj.FindForm().Name, obj.Name & "-ForeColor", obj.ForeColor.ToArgb.ToString)
            SaveSetting(Application.ProductName, "MotoOcxRecord-" & obj.FindForm().Name, obj.Name & "-BackColor", obj.BackColor.ToArgb.ToString)
            SaveSetting(Application.ProductName, "MotoOcxRecord-" & obj.FindForm().Name, obj.Name & "-Visible", obj.Visible.ToString)
            If obj.GetType.Name = "Form" Then
                If RecordSize Then
                    ' Size and position are saved only while the form is visible, so a hidden form
                    ' keeps the bounds it saved earlier.
                    If obj.Visible Then
                        SaveSetting(Application.ProductName, "MotoOcxRecord-" & obj.FindForm().Name, obj.Name & "-Height", obj.Height.ToString)
                        SaveSetting(Application.ProductName, "MotoOcxRecord-" & obj.FindForm().Name, obj.Name & "-Width", obj.Width.ToString)
                        SaveSetting(Application.ProductName, "MotoOcxRecord-" & obj.FindForm().Name, obj.Name & "-Left", obj.Left.ToString)
                        SaveSetting(Application.ProductName, "MotoOcxRecord-" & obj.FindForm().Name, obj.Name & "-Top", obj.Top.ToString)
                    End If
                End If
            End If
            SaveSetting(Application.ProductName, "MotoOcxRecord-" & obj.FindForm().Name, obj.Name & "-Dock", CInt(obj.Dock).ToString)
            SaveSetting(Application.ProductName, "MotoOcxRecord-" & obj.FindForm().Name, obj.Name & "-Anchor", CInt(obj.Anchor).ToString)
            SaveSetting(Application.ProductName, "MotoOcxRecord-" & obj.FindForm().Name, obj.Name & "-Enabled", obj.Enabled.ToString)
        End If
    End Sub
    ''' <summary>
    ''' Each registered name is looked up as an instance field of the resolved type, public or not.
    ''' Names with no such field are skipped silently. Values live in section "MotoVarRecord-" plus
    ''' the reference form's name, one value per field name.
    ''' </summary>
    Private Sub VarRecord(ByVal IsLoad As Boolean)
        If varArray Is Nothing Then Exit Sub
        Dim varname As String, vartypename As String, varinfo As System.Reflection.FieldInfo
        For Each varname In varArray.Keys
            varinfo = TypeInfo.GetField(varname, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public)
            If varinfo IsNot Nothing Then
                If IsLoad Then          '读取
                    vartypename = varinfo.FieldType.Name
                    Select Case vartypename
                        Case "Int16"
                            ' Only these field types and enums are read back. Fields of other
                            ' types are still written by the save branch but keep their value on load.
                            varinfo.SetValue(RefForm, Convert.ToInt16(GetSetting(Application.ProductName, "MotoVarRecord-" & RefForm.Name, varinfo.Name, varinfo.GetValue(RefForm).ToString)))
                        ' The current field value, as text, is the default whenever nothing was
                        ' saved yet.
                        Case "Int32"
                            varinfo.SetValue(RefForm, Convert.ToInt32(GetSetting(Application.ProductName, "MotoVarRecord-" & RefForm.Name, varinfo.Name, varinfo.GetValue(RefForm).ToString)))
                        Case "Int64"
                            varinfo.SetValue(RefForm, Convert.ToInt64(GetSetting(Application.ProductName, "MotoVarRecord-" & RefForm.Name, varinfo.Name, varinfo.GetValue(RefForm).ToString)))
                        Case "Byte"
                            varinfo.SetValue(RefForm, Convert.ToByte(GetSetting(Application.ProductName, "MotoVarRecord-" & RefForm.Name, varinfo.Name, varinfo.GetValue(RefForm).ToString)))
                        Case "Boolean"
                            varinfo.SetValue(RefForm, Convert.ToBoolean(GetSetting(Application.ProductName, "MotoVarRecord-" & RefForm.Name, varinfo.Name, varinfo.GetValue(RefForm).ToString)))
                        Case "String"
                            ' For a String field, the current value itself is passed as the
                            ' default.
                            varinfo.SetValue(RefForm, GetSetting(Application.ProductName, "MotoVarRecord-" & RefForm.Name, varinfo.Name, varinfo.GetValue(RefForm)))
                        Case Else
                            ' Enum fields are saved by name through ToString and parsed back with
                            ' Enum.Parse, which also accepts comma-joined flag names such as
                            ' "Bold, Italic".
                            If varinfo.FieldType.IsEnum Then varinfo.SetValue(RefForm, [Enum].Parse(varinfo.FieldType, GetSetting(Application.ProductName, "MotoVarRecord-" & RefForm.Name, varinfo.Name, varinfo.GetValue(RefForm).ToString)))
                    End Select
                Else            '写入
                    ' Every found field is written as text whatever its type. Its value must not
                    ' be Nothing, because ToString is called on it.
                    SaveSetting(Application.ProductName, "MotoVarRecord-" & RefForm.Name, varinfo.Name, varinfo.GetValue(RefForm).ToString)
                End If
            End If
        Next
    End Sub

End Class
