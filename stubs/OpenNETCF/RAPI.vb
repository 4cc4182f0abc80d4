' Stand-in for OpenNETCF.Desktop.Communication: RAPI over ActiveSync to a handheld device.
' The device is a folder on this machine named by the DEVICE_DIR environment variable; no such
' folder means no device. A device path such as \Program Files\X\Data\PFL2.cdb maps to
' DEVICE_DIR/Program Files/X/Data/PFL2.cdb. The device's registry is DEVICE_DIR/Registry.ini.
' ACTIVESYNC_VERSION sets the version ActiveSync reports (4.5.0 when unset).
Namespace OpenNETCF.Desktop.Communication

    Public Class RAPIException
        Inherits Exception
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

    Friend Module Device
        Public Function Root() As String
            Return Environment.GetEnvironmentVariable("DEVICE_DIR")
        End Function

        Public Function Present() As Boolean
            Return Root() <> "" AndAlso Directory.Exists(Root())
        End Function

        ' Maps a device path to the file or folder that holds it on this machine.
        Public Function MapPath(ByVal devicePath As String) As String
            If Not Present() Then Throw New RAPIException("Device not connected")
            Return Path.Combine(Root(), devicePath.Replace("\", "/").TrimStart("/"c))
        End Function
    End Module

    Public Class RAPI
        Private m_connected As Boolean
        Private ReadOnly m_activesync As New ActiveSync

        Public ReadOnly Property ActiveSync() As ActiveSync
            Get
                Return m_activesync
            End Get
        End Property

        Public ReadOnly Property DevicePresent() As Boolean
            Get
                Return Device.Present()
            End Get
        End Property

        Public ReadOnly Property Connected() As Boolean
            Get
                Return m_connected AndAlso Device.Present()
            End Get
        End Property

        ' Returns without connecting when no device is present, as RAPI does when the wait ends.
        Public Sub Connect()
            m_connected = Device.Present()
        End Sub

        Public Sub Disconnect()
            m_connected = False
        End Sub

        Private Function Mapped(ByVal devicePath As String) As String
            If Not Connected Then Throw New RAPIException("Must connect to the device first")
            Return Device.MapPath(devicePath)
        End Function

        Public Sub CreateDeviceDirectory(ByVal pathName As String)
            Dim sPath As String = Mapped(pathName)
            If Directory.Exists(sPath) OrElse File.Exists(sPath) Then Throw New RAPIException("Cannot create " & pathName & ": it already exists")
            If Not Directory.Exists(Path.GetDirectoryName(sPath)) Then Throw New RAPIException("Cannot create " & pathName & ": the path is not found")
            Directory.CreateDirectory(sPath)
        End Sub

        Public Sub MoveDeviceFile(ByVal existingFileName As String, ByVal newFileName As String)
            Dim sFrom As String = Mapped(existingFileName), sTo As String = Mapped(newFileName)
            If Not File.Exists(sFrom) Then Throw New RAPIException("Cannot move " & existingFileName & ": the file is not found")
            If File.Exists(sTo) OrElse Not Directory.Exists(Path.GetDirectoryName(sTo)) Then Throw New RAPIException("Cannot move to " & newFileName)
            File.Move(sFrom, sTo)
        End Sub

        Public Function GetDeviceFileSize(ByVal fileName As String) As Long
            Dim sPath As String = Mapped(fileName)
            If Not File.Exists(sPath) Then Throw New RAPIException("Cannot open " & fileName & ": the file is not found")
            Return New FileInfo(sPath).Length
        End Function

        ' Lists the entries matching a pattern such as \Windows\*; Nothing when the folder is missing.
        Public Function EnumFiles(ByVal fileName As String) As FileList
            Dim iSlash As Integer = fileName.LastIndexOf("\")
            Dim sFolder As String = Mapped(fileName.Substring(0, iSlash + 1))
            If Not Directory.Exists(sFolder) Then Return Nothing
            Dim list As New FileList
            For Each sEntry As String In Directory.GetFileSystemEntries(sFolder, fileName.Substring(iSlash + 1))
                list.Add(New FileInformation(Path.GetFileName(sEntry), CInt(File.GetAttributes(sEntry))))
            Next
            Return list
        End Function
    End Class

    Public Class FileList
        Inherits List(Of FileInformation)
    End Class

    Public Class FileInformation
        Public ReadOnly FileName As String
        Public ReadOnly FileAttributes As Integer

        Public Sub New(ByVal name As String, ByVal attributes As Integer)
            FileName = name
            FileAttributes = attributes
        End Sub
    End Class

    ' Watches the device folder and tells its state at the first look, then each change: a device
    ' docking (Answer, then Active) or leaving (Listen). Events are raised on the thread that created
    ' this object when it has a message loop.
    Public Class ActiveSync
        Public Event Active()
        Public Event Listen()
        Public Event Answer()

        Private m_present As Boolean? = Nothing
        Private ReadOnly m_context As Threading.SynchronizationContext = Threading.SynchronizationContext.Current
        Private ReadOnly m_timer As New Threading.Timer(AddressOf Poll, Nothing, 500, 500)

        Public ReadOnly Property Version() As String
            Get
                Dim sVersion As String = Environment.GetEnvironmentVariable("ACTIVESYNC_VERSION")
                Return If(String.IsNullOrEmpty(sVersion), "4.5.0", sVersion)
            End Get
        End Property

        Private Sub Poll(ByVal state As Object)
            Dim bPresent As Boolean = Device.Present()
            If bPresent = m_present Then Exit Sub
            m_present = bPresent
            If m_context Is Nothing Then Tell(bPresent) Else m_context.Post(AddressOf Tell, bPresent)
        End Sub

        Private Sub Tell(ByVal present As Object)
            If CBool(present) Then
                RaiseEvent Answer()
                RaiseEvent Active()
            Else
                RaiseEvent Listen()
            End If
        End Sub
    End Class

    Public Class CERegistry
        Public Shared ReadOnly LocalMachine As New CERegistryKey("HKEY_LOCAL_MACHINE")
    End Class

    ' A key of the device's registry, kept as [key path] sections of name=value lines.
    Public Class CERegistryKey
        Private ReadOnly m_name As String

        Friend Sub New(ByVal name As String)
            m_name = name
        End Sub

        Private Shared Function Lines() As String()
            Dim sFile As String = Device.MapPath("\Registry.ini")
            If Not File.Exists(sFile) Then Return New String() {}
            Return File.ReadAllLines(sFile)
        End Function

        Public Function OpenSubKey(ByVal name As String) As CERegistryKey
            Dim sKey As String = m_name & "\" & name.Trim("\"c)
            For Each sLine As String In Lines()
                If sLine.StartsWith("[" & sKey & "]", StringComparison.OrdinalIgnoreCase) OrElse sLine.StartsWith("[" & sKey & "\", StringComparison.OrdinalIgnoreCase) Then Return New CERegistryKey(sKey)
            Next
            Return Nothing
        End Function

        Public Function GetValue(ByVal name As String, ByVal defaultValue As Object) As Object
            Dim bInKey As Boolean = False
            For Each sLine As String In Lines()
                If sLine.StartsWith("[") Then
                    bInKey = String.Equals(sLine.Trim(), "[" & m_name & "]", StringComparison.OrdinalIgnoreCase)
                ElseIf bInKey AndAlso sLine.StartsWith(name & "=", StringComparison.OrdinalIgnoreCase) Then
                    Return sLine.Substring(name.Length + 1)
                End If
            Next
            Return defaultValue
        End Function

        ' The key holds no handle on the device's registry file: each read opens the file anew.
        Public Sub Close()
        End Sub
    End Class

End Namespace
