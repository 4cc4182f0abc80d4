Imports System.Threading

''' <summary>Jobs 6 to 10: the second OK and the transfer it starts on the MainLoop thread.</summary>
Public Class TransferTests

    ' A sandbox whose device holds the sample device database and whose desktop the sample desktop one.
    Private Shared Function WithDatabases() As Sandbox
        ' Both sample databases are written before any form exists, so every transfer test starts
        ' with a device copy and a desktop copy whose rows differ, such as the desktop's N28PA
        ' row.
        Dim box As New Sandbox
        Make(box.DeviceDb, "device")
        Make(box.DesktopDb, "desktop")
        Return box
    End Function

    ' Clicks OK twice on the form as Main builds it, does what comes between the two, and waits
    ' for the transfer thread to end. Returns the last text of Label1.
    Private Shared Function Transfer(Optional ByVal beforeSecondOk As Action(Of frmAutoSetup) = Nothing, Optional ByVal afterSecondOk As Action = Nothing) As String
        ' The form lives inside the lambda given to Ui.Run, so the label text is carried out
        ' through this captured variable and returned only after Ui.Run has come back.
        Dim result As String = Nothing
        Ui.Run(Sub()
                   Dim form As New frmAutoSetup
                   form.Show()
                   Dim label1 As Label = Ctl(Of Label)(form, "Label1")
                   Ctl(Of Button)(form, "btnOK").PerformClick()
                   ' This runs after the first OK has shown the paths and direction but before the
                   ' second OK starts the transfer, so a test can change either of them here.
                   If beforeSecondOk IsNot Nothing Then beforeSecondOk(form)
                   Ctl(Of Button)(form, "btnOK").PerformClick()
                   ' This runs straight after the second OK, while MainLoop may still be copying,
                   ' which lets a test pull the device away in the middle of a transfer.
                   If afterSecondOk IsNot Nothing Then afterSecondOk()
                   ' MainLoop is read through Field, and Pump waits until the thread is no longer
                   ' alive, so Label1 is read only after the transfer has finished.
                   Dim mainLoop As Thread = CType(Field(form, "MainLoop"), Thread)
                   Pump(Function() Not mainLoop.IsAlive, "the transfer to end")
                   result = label1.Text
               End Sub)
        Return result
    End Function

    Private Shared Function Backups(ByVal folder As String) As String()
        ' An absent BackupData folder gives an empty array rather than an exception, so callers
        ' can use Assert.Empty, and Single fails only on a real count other than one.
        Return If(Directory.Exists(Path.Combine(folder, "BackupData")), Directory.GetFiles(Path.Combine(folder, "BackupData")), New String() {})
    End Function

    <Fact>
    Public Sub SecondOk_WithABlankPath_SaysSoAndLeavesTheFormEditable()
        Using box As Sandbox = WithDatabases()
            Dim answered As List(Of String) = Press("Set Path Error", "OK")
            Ui.Run(Sub()
                       Dim form As New frmAutoSetup
                       form.Show()
                       Ctl(Of Button)(form, "btnOK").PerformClick()
                       ' Button2 unlocks the path boxes, so TextBox2 can be blanked before the
                       ' second OK.
                       Ctl(Of Button)(form, "Button2").PerformClick()
                       Ctl(Of TextBox)(form, "TextBox2").Text = ""
                       Ctl(Of Button)(form, "btnOK").PerformClick()
                       Assert.Single(answered)
                       Assert.True(Ctl(Of TextBox)(form, "TextBox1").Enabled)
                       Assert.True(Ctl(Of Button)(form, "btnOK").Visible)
                       ' An unstarted MainLoop shows that the second OK returned at the path check
                       ' and never began the transfer.
                       Assert.Equal(ThreadState.Unstarted, CType(Field(form, "MainLoop"), Thread).ThreadState)
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub DeviceToDesktop_RebuildsTheDesktopDatabaseFromTheDevice_AndPushesItBack()
        Using box As Sandbox = WithDatabases()
            Dim done As List(Of String) = Press("All Done", "OK")
            ' No radio button is clicked, so the default direction, device to desktop, is the one
            ' tested.
            Assert.Equal("Transfer Complete", Transfer())
            Assert.Single(done)
            ' The single desktop backup is the old desktop database, which is why it still holds
            ' the desktop sample's N28PA tail.
            Dim desktopBackup As String = Backups(box.Desktop).Single()
            Assert.Equal("N28PA", Query(desktopBackup, "SELECT strTail FROM tblFlightLogPPC").Rows(0)(0))
            Dim deviceBackup As String = Backups(box.DeviceApp).Single()
            Assert.Matches("PFL2-\d+\w+\d{4}-\d+\.cdb$", deviceBackup)
            ' After the rebuild, the desktop holds the device's rows, 70-0461 and N172SP, and not
            ' its own earlier row.
            Assert.Equal(New String() {"70-0461", "N172SP"}, Query(box.DesktopDb, "SELECT strTail FROM tblFlightLogPPC ORDER BY strTail").Rows.Cast(Of Data.DataRow).Select(Function(r) CStr(r(0))).ToArray())
            ' The time-only value 13:10 comes back stored on the OLE base date, which shows the
            ' time column survived the rebuild.
            Assert.Equal(New Date(1899, 12, 30, 13, 10, 0), CDate(Query(box.DesktopDb, "SELECT dteOut FROM tblFlightLogPPC WHERE EventID = 2").Rows(0)(0)))
            ' Equal bytes show the file pushed to the device is the rebuilt desktop database
            ' itself.
            Assert.Equal(File.ReadAllBytes(box.DesktopDb), File.ReadAllBytes(box.DeviceDb))
            Assert.Empty(Application.OpenForms)
        End Using
    End Sub

    <Fact>
    Public Sub DesktopToDevice_BacksUpTheDeviceDatabaseAndPushesTheDesktopOne()
        Using box As Sandbox = WithDatabases()
            Dim desktopBefore As Byte() = File.ReadAllBytes(box.DesktopDb)
            Dim done As List(Of String) = Press("All Done", "OK")
            Assert.Equal("Transfer Complete", Transfer(Sub(form) Ctl(Of RadioButton)(form, "rdoDesktopToDevice").PerformClick()))
            Assert.Single(done)
            ' In this direction the desktop file is left byte-for-byte unchanged and is copied as
            ' is to the device.
            Assert.Equal(desktopBefore, File.ReadAllBytes(box.DesktopDb))
            Assert.Equal(desktopBefore, File.ReadAllBytes(box.DeviceDb))
            Assert.Equal("N172SP", Query(Backups(box.DeviceApp).Single(), "SELECT strTail FROM tblFlightLogPPC WHERE EventID = 1").Rows(0)(0))
            ' Only the device is backed up in this direction, so no desktop backup folder or file
            ' appears.
            Assert.Empty(Backups(box.Desktop))
        End Using
    End Sub

    <Fact>
    Public Sub DeviceWithoutADatabase_GetsItsDataFolderAndTheDesktopDatabase()
        Using box As Sandbox = WithDatabases()
            ' Removing the whole Data folder means the transfer must create the folder on the
            ' device before it can push.
            Directory.Delete(Path.Combine(box.DeviceApp, "Data"), True)
            Dim done As List(Of String) = Press("All Done", "OK")
            Assert.Equal("Transfer Complete", Transfer())
            Assert.Single(done)
            Assert.Equal(File.ReadAllBytes(box.DesktopDb), File.ReadAllBytes(box.DeviceDb))
            ' Zero rows shows that the desktop sample's N28PA row is not carried into the pushed
            ' database.
            Assert.Equal(0, Query(box.DeviceDb, "SELECT * FROM tblFlightLogPPC").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub DeviceGone_TheDeviceBackupAndThePushReportFailure()
        Using box As Sandbox = WithDatabases()
            Directory.Delete(box.Device, True)
            ' BackupPFL2 is reached by reflection on the type and is called with a new RAPI and
            ' the install folder; it must return False once the device folder is gone.
            Dim backup As Reflection.MethodInfo = GetType(frmAutoSetup).Assembly.GetType("AutomaticSetup.RAPIhelper").GetMethod("BackupPFL2")
            Assert.False(CBool(backup.Invoke(Nothing, New Object() {New OpenNETCF.Desktop.Communication.RAPI, "\Program Files\Pocket Flight Log"})))
            Dim pushed As Boolean = True, label As String = Nothing
            Ui.Run(Sub()
                       Dim form As New frmAutoSetup
                       form.Show()
                       ' sCDBPath is set directly because no OK was clicked to fill it.
                       form.sCDBPath = "\Program Files\Pocket Flight Log\Data\PFL2.cdb"
                       ' SetupSync is a non-public instance method; its Boolean result and the
                       ' Label1 text it leaves are both checked.
                       pushed = CBool(GetType(frmAutoSetup).GetMethod("SetupSync", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, Nothing))
                       label = Ctl(Of Label)(form, "Label1").Text
                   End Sub)
            Assert.False(pushed)
            Assert.Equal("Device Not Connected", label)
        End Using
    End Sub

    <Fact>
    Public Sub DeviceDroppingDuringTheCopy_BringsTheConnectPrompt_AndCancelEndsIncomplete()
        Using box As Sandbox = WithDatabases()
            ' The shell database is a pipe, so the transfer waits in StartupStuff's copy of it
            ' until the device has gone. Another process writes it: Mono checks sharing within
            ' this one and would refuse the copy or the writer, whichever opened it second.
            Dim shell As String = Path.Combine(box.Desktop, "Data", "PFL2-2002Shell.mdb")
            File.Delete(shell)
            ' WaitForExit makes sure the pipe exists before the transfer opens it.
            Diagnostics.Process.Start("mkfifo", """" & shell & """").WaitForExit()
            Dim prompt As List(Of String) = Press("Connect Device Before Proceeding!", "Cancel")
            ' Cancelling the connect prompt is expected to lead to exactly one Setup Incomplete
            ' message.
            Dim incomplete As List(Of String) = Press("Setup Incomplete", "OK")
            Dim label As String = Transfer(afterSecondOk:=Sub()
                                                              Directory.Delete(box.Device, True)
                                                              ' The device is deleted first; only then does cp
                                                              ' write nothing and close the pipe, so the waiting
                                                              ' copy reaches end of file and finds the device
                                                              ' already gone.
                                                              Diagnostics.Process.Start("cp", "/dev/null """ & shell & """").WaitForExit()
                                                          End Sub)
            Assert.Equal("Device Not Connected.  Please connect and try again.", label)
            Assert.Single(prompt)
            Assert.Single(incomplete)
        End Using
    End Sub
End Class
