Imports Microsoft.Win32

Module basMoto
    Public Enum eAutoRunLocation
        Current_User
        Local_Machine
    End Enum

    ''' <summary>
    ''' Writes or removes the Run value that starts the program with Windows. An empty name or path
    ''' means this program.
    ''' </summary>
    Public Sub InstallAutoRun(ByVal enable As Boolean, ByVal name As String, ByVal path As String, ByVal location As eAutoRunLocation, ByVal arguments As String)
        Dim root As RegistryKey = IIf(location = eAutoRunLocation.Current_User, Registry.CurrentUser, Registry.LocalMachine)
        If name = "" Then name = Application.ProductName
        If path = "" Then path = Application.ExecutablePath
        Using key As RegistryKey = root.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Run")
            If enable Then
                key.SetValue(name, """" & path & """ " & arguments)
            Else
                key.DeleteValue(name, False)
            End If
        End Using
    End Sub
End Module
