' Desktop database and registry helpers. At module initialisation the two path fields are filled
' by calling the registry readers. ExecSQL chooses between the current and the old Jet database by
' app id. ExecSP always uses the current one. SavePathsToRegistry writes the current desktop path
' back together with a device path supplied by the caller.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System
Imports Microsoft.VisualBasic
Imports System.IO
Imports System.Security
Imports Microsoft.Win32


Public Module modData

#Region "Variables"

    '*****************************************
    '* Global Variables Shared By Both Apps  *
    '*****************************************
    'Pocket Flight Log
    Public sMDBPath As String = sPFLDesktopDirectory()
    ''' <summary>
    ''' If the registry key is missing, sInstallDesktopDirectory returns "", so this path becomes
    ''' "\Data\PFL2Old.mdb" on the current drive's root.
    ''' </summary>
    Public sMDBOldPath As String = sInstallDesktopDirectory() + "\Data\PFL2Old.mdb"

#End Region

    Public Function GetRecord(ByVal intRecNum As Integer) As DataSet

    End Function

    '***********************************************************
    '* This Sub executes the specified SQL statement or reads  *
    '* it into a dataset depending upon whether a dataset      *
    '* is sent by the calling procedure                        *
    '***********************************************************
    Public Sub ExecSQL(ByVal strSQLCmd As String, ByRef intReturnVal As Integer, Optional ByVal strAppID As String = "", Optional ByRef dsResults As DataSet = Nothing)

        Dim dbConnection As New OleDbConnection
        ' The comparison is exact, so only "New" selects sMDBPath. The default "" and any other
        ' value, such as "new", open the old database.
        If strAppID = "New" Then
            dbConnection.ConnectionString = "Provider=""Microsoft.Jet.OLEDB.4.0"";Data Source=""" + sMDBPath + """"
        Else
            dbConnection.ConnectionString = "Provider=""Microsoft.Jet.OLEDB.4.0"";Data Source=""" + sMDBOldPath + """"
        End If
        ' Open is called before the Try, so an open failure propagates directly without reaching
        ' the Finally.
        dbConnection.Open()

        Try
            Dim cmd As New OleDbCommand(strSQLCmd, dbConnection)

            ' With no DataSet, the return value is the count of affected rows. Otherwise Fill adds
            ' the rows to the caller's DataSet, keeping any tables already in it, and returns the
            ' number of rows added.
            If dsResults Is Nothing Then
                intReturnVal = cmd.ExecuteNonQuery
            Else
                Dim da As New OleDbDataAdapter
                da.SelectCommand = cmd
                intReturnVal = da.Fill(dsResults)
            End If

        Finally
            dbConnection.Close()
        End Try

    End Sub

    '***************************************************************
    '* This method populates the parameters for the given object   *
    '* with specified values                                       *
    '***************************************************************
    Private Sub PopulateCommandParms(ByVal arParms() As OleDbParameter, ByRef cmd As OleDbCommand)

        Dim intCount As Integer
        ' Parameters are added in array order. OLE DB binds parameters by position, so the array
        ' must follow the procedure's parameter order.
        For intCount = LBound(arParms) To UBound(arParms)
            cmd.Parameters.Add(arParms(intCount))
        Next intCount

    End Sub

    '**************************************************************
    '* This function populates the output parameters for the      *
    '* stored procedures                                          *
    '**************************************************************
    Private Sub PopulateOutputParms(ByVal cmd As OleDbCommand, ByRef arParms() As OleDbParameter)

        Dim intCount As Integer
        For intCount = LBound(arParms) To UBound(arParms)
            ' Only parameters with Output direction get their values back. InputOutput and
            ' ReturnValue parameters are left as they are. Values are looked up on the command by
            ' ParameterName.
            If arParms(intCount).Direction = ParameterDirection.Output Then
                arParms(intCount).Value = cmd.Parameters(arParms(intCount).ParameterName).Value
            End If
        Next intCount

    End Sub

    '**************************************************************
    '* This procedure is responsible for executing a Stored Proc  *
    '**************************************************************
    Public Sub ExecSP(ByVal strProcName As String, ByRef intReturnVal As Integer, Optional ByVal strAppID As String = "", Optional ByRef ParmArray As OleDbParameter() = Nothing, Optional ByRef dsResults As DataSet = Nothing)

        Dim dbConnection As New OleDbConnection
        ' Unlike ExecSQL, this ignores strAppID and always targets the current database.
        dbConnection.ConnectionString = "Provider=""Microsoft.Jet.OLEDB.4.0"";Data Source=""" + sMDBPath + """"
        dbConnection.Open()

        Dim cmd As New OleDbCommand
        cmd.CommandText = strProcName
        cmd.CommandType = CommandType.StoredProcedure
        cmd.Connection = dbConnection

        If ParmArray Is Nothing = False Then
            PopulateCommandParms(ParmArray, cmd)
        End If

        If dsResults Is Nothing Then
            intReturnVal = cmd.ExecuteNonQuery
        Else
            ' Any DataSet passed in is replaced, not filled. The caller receives the new one
            ' through the ByRef argument.
            dsResults = New DataSet
            Dim da As New OleDbDataAdapter
            da.SelectCommand = cmd
            intReturnVal = da.Fill(dsResults)
        End If

        dbConnection.Close()

        ' Output values are read from the command after the connection has been closed.
        If ParmArray Is Nothing = False Then
            PopulateOutputParms(cmd, ParmArray)
        End If
    End Sub


    '*********************************************************************
    '* The function gets the Program Pocket Flight Log Intergration Tool *
    '* Data directory from registry.                                     *
    '*********************************************************************
    Public Function sPFLDesktopDirectory() As String

        Dim PFLRegKey As Microsoft.Win32.RegistryKey

        Try
            PFLRegKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\\EvroTia\\DatabaseSync")

            ' When the key is missing, the function shows a message and returns without assigning
            ' a value, so it returns Nothing.
            If PFLRegKey Is Nothing Then
                MsgBox("Can't find PFL Desklog.  Please install and try again.", MsgBoxStyle.Critical, "PFL Registry Entry Not Found")
            Else
                ' The second GetValue argument is used only when the key exists but DesktopDBPath
                ' does not. For example, with Program Files at C:\Program Files this gives
                ' C:\Program Files\Pocket Flight Log\Data\PFL2.mdb.
                sPFLDesktopDirectory = PFLRegKey.GetValue("DesktopDBPath", System.Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\Pocket Flight Log\Data\PFL2.mdb")
            End If
            If Not PFLRegKey Is Nothing Then PFLRegKey.Close()
            ' Leaving here means the key is closed only once. The close after the Try runs only on
            ' the exception path.
            Exit Function

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Can't Find Pocket Flight Log's Database File PFL2.mdb")
        End Try

        If Not PFLRegKey Is Nothing Then PFLRegKey.Close()

    End Function

    '*********************************************************************
    '* The function gets the Program Pocket Flight Log Intergration Tool *
    '* Installation directory from registry.                             *
    '*********************************************************************
    Public Function sInstallDesktopDirectory() As String

        Dim PFLRegKey As Microsoft.Win32.RegistryKey

        Try
            PFLRegKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\\EvroTia\\DatabaseSync")

            If PFLRegKey Is Nothing Then
                MsgBox("Can't find PFL Desklog.  Please install and try again.", MsgBoxStyle.Critical, "PFL Registry Entry Not Found")
                sInstallDesktopDirectory = ""
            Else
                ' A present key without InstalledDir falls back to the fixed "c:\Program
                ' Files\Pocket Flight Log", with no trailing backslash.
                sInstallDesktopDirectory = PFLRegKey.GetValue("InstalledDir", "c:\Program Files\Pocket Flight Log")
            End If
            If Not PFLRegKey Is Nothing Then PFLRegKey.Close()
            Exit Function

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Can't Find Pocket Flight Log")
        End Try

        If Not PFLRegKey Is Nothing Then PFLRegKey.Close()

    End Function

    '*********************************************************************
    '* The function gets the Program Pocket Flight Log Intergration Tool *
    '* installation directory on device from registry.                   *
    '*********************************************************************
    Public Function sPFLInstallDeviceDirectory() As String

        Dim PFLRegKey As Microsoft.Win32.RegistryKey

        Try
            PFLRegKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\\EvroTia\\DatabaseSync")

            If PFLRegKey Is Nothing Then
                MsgBox("Can't find PFL Desklog.  Please install and try again.", MsgBoxStyle.Critical, "PFL Registry Entry Not Found")
                sPFLInstallDeviceDirectory = ""
            Else
                ' The device default is a device-side path with a trailing backslash, so callers
                ' can append file names directly.
                sPFLInstallDeviceDirectory = PFLRegKey.GetValue("InstalledDeviceDir", "\Program Files\Pocket Flight Log\")
            End If
            If Not PFLRegKey Is Nothing Then PFLRegKey.Close()
            Exit Function

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Can't Find Pocket Flight Log on Your Device")
        End Try

        If Not PFLRegKey Is Nothing Then PFLRegKey.Close()

    End Function

    Public Function SavePathsToRegistry(ByVal sCDBPath As String) As Boolean

        Dim PFLRegKey As Microsoft.Win32.RegistryKey

        ' Trim$ treats Nothing as "", so an unresolved sMDBPath also fails this check and nothing
        ' is written.
        If Trim$(sMDBPath) = "" Or Trim$(sCDBPath) = "" Then
            MsgBox("Desktop and Device Locations can not be blank!", MsgBoxStyle.Critical, "Set Path Error")
            Return False
        End If

        Try
            ' CreateSubKey opens the key if it exists and creates it otherwise. The device path is
            ' written and committed first. If the later desktop write fails, DeviceDBPath keeps
            ' its new value even though the function returns False.
            PFLRegKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\\EvroTia\\DatabaseSync")

            'Write the device directory
            PFLRegKey.SetValue("DeviceDBPath", sCDBPath)
            PFLRegKey.Close()

        Catch ex As Exception
            If Not PFLRegKey Is Nothing Then PFLRegKey.Close()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Registry Write Error")
            Return False
        End Try

        Try
            ' The key is reopened for the second write. On success it stays open until the Close
            ' after this Try.
            PFLRegKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\\EvroTia\\DatabaseSync")

            'Write the Desktop directory
            PFLRegKey.SetValue("DesktopDBPath", sMDBPath)

        Catch ex As Exception
            If Not PFLRegKey Is Nothing Then PFLRegKey.Close()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Registry Write Error")
            Return False
        End Try

        PFLRegKey.Close()
        Return True

    End Function


End Module
