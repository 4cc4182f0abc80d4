Imports System.Threading
Imports Microsoft.Win32

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A desktop install folder and a device folder for one test, with the settings that point the
''' program and the stand-ins at them: DEVICE_DIR, ACTIVESYNC_VERSION and the installers' registry values.
''' </summary>
Public Class Sandbox
    Implements IDisposable

    Public ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "autosetup-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Desktop As String = Path.Combine(Root, "desktop")
    Public ReadOnly Device As String = Path.Combine(Root, "device")
    Public ReadOnly DeviceApp As String = Path.Combine(Device, "Program Files", "Pocket Flight Log")
    Public ReadOnly DeviceDb As String = Path.Combine(DeviceApp, "Data", "PFL2.cdb")
    Public ReadOnly DesktopDb As String = Path.Combine(Desktop, "Data", "PFL2.mdb")

    Public Sub New(Optional ByVal deviceDBPath As String = "\Program Files\Pocket Flight Log\Data\PFL2.cdb")
        Directory.CreateDirectory(Path.Combine(Desktop, "Data"))
        Directory.CreateDirectory(Path.Combine(DeviceApp, "Data"))
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data", "PFL2-2002Shell.mdb"), Path.Combine(Desktop, "Data", "PFL2-2002Shell.mdb"))
        File.WriteAllText(Path.Combine(DeviceApp, "PocketFlightLog.exe"), "")
        File.WriteAllText(Path.Combine(Device, "Registry.ini"), "[HKEY_LOCAL_MACHINE\SOFTWARE\EvroTia\PocketFlightLog\Settings]" & vbLf & _
            "DeviceInstalledDir=\Program Files\Pocket Flight Log" & vbLf & "DeviceDBPath=" & deviceDBPath & vbLf)
        Environment.SetEnvironmentVariable("DEVICE_DIR", Device)
        Environment.SetEnvironmentVariable("ACTIVESYNC_VERSION", "4.5.0")
        Using key As RegistryKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\\EvroTia\\DatabaseSync")
            key.SetValue("InstalledDir", Desktop)
            key.SetValue("DesktopDBPath", Desktop & "\Data\PFL2.mdb")
        End Using
        Using key As RegistryKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\\Microsoft\\Windows CE Services")
            key.SetValue("InstalledDir", Root)
        End Using
        ReadPaths()
    End Sub

    ' modData reads the registry once per process, as the program does at its start. Mono sets
    ' modData up when it compiles a method that uses it, so this one runs after the keys are written.
    Private Shared Sub ReadPaths()
        modData.sMDBPath = sPFLDesktopDirectory()
        modData.sMDBOldPath = sInstallDesktopDirectory() + "\Data\PFL2Old.mdb"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The transfer leaves the current directory in the sandbox, as it does in ActiveSync's folder.
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        If Directory.Exists(Root) Then Directory.Delete(Root, True)
    End Sub
End Class

''' <summary>Runs form code on a thread of its own and answers the dialogs the program shows.</summary>
Public Module Ui

    ' Every test's form code runs on this one thread, as the program's runs on Main's: Mono's
    ' WinForms sends posted work to the first thread that showed a form.
    Private ReadOnly work As New Concurrent.BlockingCollection(Of Action)
    Private ReadOnly formThread As Thread = StartFormThread()

    Private Function StartFormThread() As Thread
        Dim t As New Thread(Sub()
                                For Each action As Action In work.GetConsumingEnumerable()
                                    action()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    ''' <summary>Runs the action on the form thread and waits for it.</summary>
    Public Sub Run(ByVal action As Action)
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim
        work.Add(Sub()
                     Try
                         action()
                     Catch ex As Exception
                         failure = ex
                     Finally
                         For Each f As Form In Shown()
                             f.Close()
                         Next
                         Application.DoEvents()
                         done.Set()
                     End Try
                 End Sub)
        If Not done.Wait(TimeSpan.FromSeconds(40)) Then
            ' A dialog nobody answered: close it so that the tests after this one can run.
            For Each f As Form In Shown()
                f.BeginInvoke(New Action(AddressOf f.Close))
            Next
            done.Wait(TimeSpan.FromSeconds(20))
            Throw New TimeoutException("The form code did not finish: " & If(failure Is Nothing, "", failure.Message))
        End If
        If failure IsNot Nothing Then Throw New Exception("Form code failed", failure)
    End Sub

    ''' <summary>The open forms. Another thread may open or close one while the list is read: then it is read again.</summary>
    Private Function Shown() As Form()
        Do
            Try
                Return Application.OpenForms.Cast(Of Form).ToArray()
            Catch ex As InvalidOperationException
            End Try
        Loop
    End Function

    ''' <summary>Lets the form's thread handle its messages until the condition holds.</summary>
    Public Sub Pump(ByVal condition As Func(Of Boolean), ByVal what As String)
        Dim limit As Date = Now.AddSeconds(15)
        While Not condition()
            If Now > limit Then Throw New TimeoutException("Waited for " & what)
            Application.DoEvents()
            Thread.Sleep(20)
        End While
    End Sub

    Public Function Ctl(Of T As Control)(ByVal form As Control, ByVal name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    Public Function Field(ByVal target As Object, ByVal name As String) As Object
        Return target.GetType().GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(target)
    End Function

    ''' <summary>
    ''' Waits on another thread for a shown window whose title passes the test, then does the
    ''' answer on that window's own thread. The returned list holds the titles answered.
    ''' </summary>
    Public Function Answer(ByVal title As Func(Of String, Boolean), ByVal reply As Action(Of Form), Optional ByVal times As Integer = 1) As List(Of String)
        Dim seen As New List(Of String)
        Dim t As New Thread(Sub()
                                Dim limit As Date = Now.AddSeconds(30)
                                While seen.Count < times AndAlso Now < limit
                                    For Each f As Form In Shown()
                                        If f.Visible AndAlso title(f.Text) Then
                                            SyncLock seen
                                                seen.Add(f.Text)
                                            End SyncLock
                                            f.Invoke(Sub() reply(f))
                                            Thread.Sleep(200)
                                            Exit For
                                        End If
                                    Next
                                    Thread.Sleep(50)
                                End While
                            End Sub)
        t.IsBackground = True
        t.Start()
        Return seen
    End Function

    ''' <summary>Answers the message box with this title by clicking the named button.</summary>
    Public Function Press(ByVal title As String, ByVal button As String) As List(Of String)
        Return Answer(Function(text) text = title, Sub(f) Click(f, button))
    End Function

    Public Sub Click(ByVal form As Form, ByVal button As String)
        For Each b As Button In Descendants(form).OfType(Of Button)()
            If b.Text = button Then
                b.PerformClick()
                Exit Sub
            End If
        Next
        Throw New InvalidOperationException("No button " & button & " on " & form.Text)
    End Sub

    Private Iterator Function Descendants(ByVal parent As Control) As IEnumerable(Of Control)
        For Each c As Control In parent.Controls
            Yield c
            For Each d As Control In Descendants(c)
                Yield d
            Next
        Next
    End Function
End Module

''' <summary>Makes and reads databases in the Jet stand-in's format (SQLite) apart from the program.</summary>
Public Module Databases

    ''' <summary>A copy of the shipped shell database with the rows of the named sample scripts.</summary>
    Public Sub Make(ByVal file As String, ByVal ParamArray samples() As String)
        IO.File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data", "PFL2-2002Shell.mdb"), file, True)
        For Each sample As String In samples
            Execute(file, IO.File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "sample", sample & ".sql")))
        Next
    End Sub

    Public Sub Execute(ByVal file As String, ByVal sql As String)
        Using connection As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & file)
            connection.Open()
            Using command As New Mono.Data.Sqlite.SqliteCommand(sql, connection)
                command.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Public Function Query(ByVal file As String, ByVal sql As String) As Data.DataTable
        Dim table As New Data.DataTable
        Using connection As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & file)
            connection.Open()
            Using adapter As New Mono.Data.Sqlite.SqliteDataAdapter(sql, connection)
                adapter.Fill(table)
            End Using
        End Using
        Return table
    End Function
End Module
