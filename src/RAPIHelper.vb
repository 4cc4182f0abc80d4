' Helper routines that use a RAPI connection to a Windows CE device to prepare and back up the
' application's database file. The functions connect on demand and disconnect when finished, so a
' caller can pass the same RAPI object to them in turn. Registry reads give the install directory
' and database path, with built-in defaults when the values are absent. The directory from
' GetDeviceInstalledDir feeds BackupPFL2, which moves the .cdb file into a timestamped backup.
' Failures show a message box and return False or an empty string.
Option Strict Off
Option Explicit On 

Imports OpenNETCF.Desktop.Communication

Module RAPIhelper


    Public Function BackupPFL2(ByVal oRAPI As RAPI, ByVal sDeviceInstalledDir As String) As Boolean
        Dim sDevicePath As String

        Try

            BackupPFL2 = False
            sDevicePath = sDeviceInstalledDir & "\Data"
            ' A blank or whitespace-only directory, such as the empty string GetDeviceInstalledDir
            ' returns on error, ends the backup with False before any connection is made.
            If Trim(sDeviceInstalledDir) = "" Then
                BackupPFL2 = False
                Exit Function
            End If
            If oRAPI.Connected = False Then
                oRAPI.Connect()
            End If

            If oRAPI.Connected = True Then

                ' Errors from creating the folders are ignored, so folders that already exist do
                ' not stop the backup.
                Try
                    oRAPI.CreateDeviceDirectory(sDevicePath)
                Catch ex As RAPIException
                End Try

                Try
                    oRAPI.CreateDeviceDirectory(sDeviceInstalledDir & "\BackupData")
                Catch ex As RAPIException
                End Try


                Try

                    Dim sNewPFL2NameOnDevice As String


                    ' Day and hour are not zero-padded but minutes are, so 9:05 on day 3 of March
                    ' gives a name like PFL2-3Mar<year>-905.cdb. The month abbreviation follows
                    ' the current culture.
                    sNewPFL2NameOnDevice = sDeviceInstalledDir & "\BackupData\PFL2-" & Now.Day.ToString & Format(Now, "MMM") & Now.Year.ToString & "-" & Now.Hour.ToString & Format(Now, "mm") & ".cdb"
                    ' This is a move, not a copy, so Data no longer holds PFL2.cdb afterwards.
                    oRAPI.MoveDeviceFile(sDevicePath & "\PFL2.cdb", sNewPFL2NameOnDevice)

                Catch ex As RAPIException
                    MsgBox(ex.Message & vbCrLf & "Make Sure Pocket Fligt Log is Closed and Try Again", MsgBoxStyle.Critical, "Rename Error On Device")
                    oRAPI.Disconnect()
                    BackupPFL2 = False
                    Exit Function
                End Try
            Else
                ' Returns the False set at the start, and the Finally block still runs.
                Exit Function
            End If

        Catch ex As Exception
            BackupPFL2 = False
            Exit Function
        Finally
            If oRAPI.Connected Then
                oRAPI.Disconnect()
            End If

        End Try

        ' Reached only when no earlier path has exited the function.
        BackupPFL2 = True

    End Function

    Public Function MakeDataFolderOnDevice(ByVal sAppPath As String, ByVal oRAPI As RAPI) As Boolean


        If oRAPI.Connected = False Then
            oRAPI.Connect()
        End If

        If oRAPI.Connected = True Then
            Try
                ' The returned size is discarded. The call only checks that the executable exists,
                ' because it throws when the file is missing.
                oRAPI.GetDeviceFileSize(sAppPath + "\PocketFlightLog.exe")
            Catch e As Exception
                MsgBox(e.ToString, MsgBoxStyle.Information, "Install Pocket Flight Log On Your Device")
                oRAPI.Disconnect()
                MakeDataFolderOnDevice = False
                Exit Function
            End Try
            Try

                oRAPI.CreateDeviceDirectory(sAppPath + "\Data")

            Catch ex As RAPIException
            End Try
            oRAPI.Disconnect()

            MakeDataFolderOnDevice = True
        Else
            MsgBox("Device Not Connected", MsgBoxStyle.Critical, "Connect Device and Try Again")
            MakeDataFolderOnDevice = False
        End If
    End Function

    Public Function GetDeviceInstalledDir(ByVal oRAPI As RAPI) As String

        If oRAPI.Connected = False Then
            oRAPI.Connect()
        End If

        Try

            Dim DeviceSetting As OpenNETCF.Desktop.Communication.CERegistryKey
            DeviceSetting = OpenNETCF.Desktop.Communication.CERegistry.LocalMachine.OpenSubKey("SOFTWARE\EvroTia\PocketFlightLog\Settings")

            ' Any exception while opening or reading the key shows its text and yields an empty
            ' string instead of a path.
            GetDeviceInstalledDir = DeviceSetting.GetValue("DeviceInstalledDir", "\Program Files\Pocket Flight Log").ToString
            DeviceSetting.Close()

        Catch e As Exception
            MsgBox(e.ToString, MsgBoxStyle.Information, "Install Pocket Flight Log On Your Device")

            GetDeviceInstalledDir = ""

        Finally
            ' Disconnects on success as well, so each later call opens a new connection.
            oRAPI.Disconnect()
        End Try

    End Function


    Public Function GetDeviceDBPath(ByVal oRAPI As RAPI) As String

        If oRAPI.Connected = False Then
            oRAPI.Connect()
        End If

        Try

            Dim DeviceSetting As OpenNETCF.Desktop.Communication.CERegistryKey
            DeviceSetting = OpenNETCF.Desktop.Communication.CERegistry.LocalMachine.OpenSubKey("SOFTWARE\EvroTia\PocketFlightLog\Settings")

            GetDeviceDBPath = DeviceSetting.GetValue("DeviceDBPath", "\Program Files\Pocket Flight Log\Data\PFL2.cdb").ToString
            DeviceSetting.Close()

        Catch e As Exception
            MsgBox(e.ToString, MsgBoxStyle.Information, "Install Pocket Flight Log On Your Device")

            GetDeviceDBPath = ""

        Finally
            oRAPI.Disconnect()
        End Try

    End Function
End Module
