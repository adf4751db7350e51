''' <summary>
''' Exposes process, executable-path and product-version details as shared read-only properties,
''' deriving the file name and the major and minor version parts by slicing strings.
''' </summary>
Public Class App

    Public Shared ReadOnly Property PrevInstance() As Boolean
        Get
            ' The running process is one of the matches, so an upper bound above zero means at
            ' least one other process shares the assembly's name.
            Return Process.GetProcessesByName(Reflection.Assembly.GetExecutingAssembly.GetName.Name).GetUpperBound(0) > 0
        End Get
    End Property
    Public Shared ReadOnly Property EXEName() As String
        Get
            Dim str As String = Application.ExecutablePath
            ' InStrRev gives the 1-based position of the last backslash, which is the 0-based
            ' index just past it: "C:\App\Backup.exe" gives 7 and so "Backup.exe".
            EXEName = str.Substring(InStrRev(str, "\"))
        End Get
    End Property
    Public Shared ReadOnly Property CompanyName() As String
        Get
            Return Application.CompanyName
        End Get
    End Property
    Public Shared ReadOnly Property ThreadID() As Integer
        Get
            Return AppDomain.GetCurrentThreadId()
        End Get
    End Property
    Public Shared ReadOnly Property ProductName() As String
        Get
            Return Application.ProductName
        End Get
    End Property
    Public Shared ReadOnly Property Major() As String
        Get
            Dim str As String = Application.ProductVersion
            Return Left(str, InStr(str, ".") - 1)
        End Get
    End Property
    Public Shared ReadOnly Property Minor() As String
        Get
            Dim str As String = Application.ProductVersion
            Dim X As Short = InStr(1, str, ".") + 1
            Dim Y As Short = InStr(X, str, ".") - X
            Return Mid(str, X, Y)
        End Get
    End Property
    Public Shared ReadOnly Property Path() As String
        Get
            Return Application.StartupPath
        End Get
    End Property

End Class
