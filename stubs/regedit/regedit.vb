' Stand-in for Windows' Registry Editor (regedit.exe), which is not here. It does the work the
' program starts it for, on the registry that Mono keeps (~/.mono/registry):
'   regedit /e FILE KEY   writes KEY and its sub-keys to FILE as a .reg text file
'   regedit /s FILE       imports FILE; a plain "regedit FILE" does the same (no prompt here)
' Only string and DWORD values are written and read: the kinds the program's keys hold.
' Its own window is not rebuilt: without a file it ends at once.
Imports System.IO
Imports Microsoft.Win32

Module Regedit

    Function Main(ByVal args() As String) As Integer
        ' The program starts several at once, and Mono writes a key's values file whole: one run at
        ' a time, or the values that another run sets are lost. The lock ends with the process.
        Dim lock As New FileStream(Path.Combine(Path.GetTempPath(), "regedit-stand-in.lock"), FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.ReadWrite)
        Do
            Try
                lock.Lock(0, 1)
                Exit Do
            Catch ex As IOException
                Threading.Thread.Sleep(20)
            End Try
        Loop
        Try
            If args.Length = 3 AndAlso args(0).ToLower = "/e" Then
                Dim key As RegistryKey = OpenKey(args(2), False)
                If key Is Nothing Then Throw New IOException("Cannot open " & args(2))
                Using w As New StreamWriter(args(1), False, Text.Encoding.Unicode)
                    w.NewLine = vbCrLf
                    w.WriteLine("Windows Registry Editor Version 5.00")
                    Export(w, key, args(2))
                End Using
            ElseIf args.Length > 0 Then
                Import(args(args.Length - 1))
            End If
            Return 0
        Catch ex As Exception
            Console.Error.WriteLine("regedit: " & ex.Message)
            Return 1
        End Try
    End Function

    ''' <summary>
    ''' Opens (or creates) a key written as "HKEY_CURRENT_USER\path" or "HKEY_LOCAL_MACHINE\path",
    ''' the two hives that the program's keys are in.
    ''' </summary>
    Private Function OpenKey(ByVal path As String, ByVal create As Boolean) As RegistryKey
        Dim parts() As String = path.Split(New Char() {"\"c}, 2)
        Dim hive As RegistryKey
        Select Case parts(0).ToUpper
            Case "HKEY_CURRENT_USER" : hive = Registry.CurrentUser
            Case "HKEY_LOCAL_MACHINE" : hive = Registry.LocalMachine
            Case Else : Return Nothing
        End Select
        If parts.Length = 1 Then Return hive
        Return If(create, hive.CreateSubKey(parts(1)), hive.OpenSubKey(parts(1)))
    End Function

    Private Sub Export(ByVal w As TextWriter, ByVal key As RegistryKey, ByVal path As String)
        w.WriteLine()
        w.WriteLine("[" & path & "]")
        For Each name As String In key.GetValueNames
            Dim v As Object = key.GetValue(name, "", RegistryValueOptions.DoNotExpandEnvironmentNames)
            w.Write(If(name = "", "@", Quote(name)) & "=")
            If TypeOf v Is Integer Then
                w.WriteLine("dword:" & CInt(v).ToString("x8"))
            Else
                w.WriteLine(Quote(CStr(v)))
            End If
        Next
        For Each subName As String In key.GetSubKeyNames
            Export(w, key.OpenSubKey(subName), path & "\" & subName)
        Next
    End Sub

    Private Function Quote(ByVal s As String) As String
        Return """" & s.Replace("\", "\\").Replace("""", "\""") & """"
    End Function

    ''' <summary>
    ''' Reads a quoted .reg string that starts at i, undoing the \\ and \" escapes; i ends past it.
    ''' </summary>
    Private Function Unquote(ByVal s As String, ByRef i As Integer) As String
        Dim sb As New Text.StringBuilder
        i += 1
        Do While s(i) <> """"c
            If s(i) = "\"c Then i += 1
            sb.Append(s(i))
            i += 1
        Loop
        i += 1
        Return sb.ToString
    End Function

    Private Sub Import(ByVal file As String)
        Dim key As RegistryKey = Nothing
        Dim name As String, value As String, i As Integer
        ' ReadAllLines tells UTF-16 (version 5.00) from ANSI (REGEDIT4) by the byte order mark.
        For Each line As String In IO.File.ReadAllLines(file)
            If line.StartsWith("[") Then
                ' Closing writes the key's values out.
                If key IsNot Nothing Then key.Close()
                key = OpenKey(line.Substring(1, line.LastIndexOf("]") - 1), True)
            ElseIf key IsNot Nothing AndAlso (line.StartsWith("@=") OrElse line.StartsWith("""")) Then
                i = 0
                If line.StartsWith("@") Then name = "" : i = 1 Else name = Unquote(line, i)
                value = line.Substring(i + 1)
                If value.StartsWith("dword:") Then
                    key.SetValue(name, Convert.ToInt32(value.Substring(6), 16), RegistryValueKind.DWord)
                ElseIf value.StartsWith("""") Then
                    key.SetValue(name, Unquote(value, 0))
                End If
            End If
        Next
        If key IsNot Nothing Then key.Close()
    End Sub

End Module
