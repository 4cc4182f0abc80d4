Imports Microsoft.Win32

''' <summary>Jobs 1 to 5 and 11: the wizard's window, its first OK, the paths and the device browser.</summary>
Public Class WizardTests

    ' The form as Main builds it, shown, with its first OK clicked on a docked device.
    Private Shared Function PastFirstOk() As frmAutoSetup
        ' The form is built and shown as Main builds it, and the first OK is clicked while the
        ' sandbox device is still present, so the returned form already has its paths filled in.
        Dim form As New frmAutoSetup
        form.Show()
        Ctl(Of Button)(form, "btnOK").PerformClick()
        Return form
    End Function

    <Fact>
    Public Sub Start_ShowsIntroAndVersion_ThenTheConnectionState()
        Using box As New Sandbox
            Ui.Run(Sub()
                       Dim form As New frmAutoSetup
                       form.Show()
                       ' This status bar is shown first with the version and is later replaced by
                       ' the connection state.
                       Dim status As StatusBar = Ctl(Of StatusBar)(form, "StatusBar1")
                       Assert.StartsWith("This program will set up a sync relationship", Ctl(Of Label)(form, "lblIntro").Text)
                       ' The expected version is read from the assembly's informational version
                       ' attribute, so the test does not change when the version number changes.
                       Assert.Equal("Version:  " & GetType(frmAutoSetup).Assembly.GetCustomAttributes(GetType(Reflection.AssemblyInformationalVersionAttribute), False).Cast(Of Reflection.AssemblyInformationalVersionAttribute).Single().InformationalVersion, status.Text)
                       ' The connection state appears only after the form has been shown, so Pump
                       ' waits for it instead of reading it at once.
                       Pump(Function() status.Text = "Active Sync:  Connected", "the device to be seen")
                       ' The device browser form, frmFB, has its own status bar, which must reach
                       ' the same state separately.
                       Dim browserStatus As StatusBar = Ctl(Of StatusBar)(form.frmFB, "StatusBar1")
                       Pump(Function() browserStatus.Text = "Active Sync:  Connected", "the browser to see the device")
                       Directory.Delete(box.Device, True)
                       ' Deleting the device folder must flip both status bars to Not Connected,
                       ' and the second condition keeps them in step.
                       Pump(Function() status.Text = "Active Sync:  Not Connected" AndAlso browserStatus.Text = status.Text, "the device to leave")
                       form.Close()
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub FirstOk_ShowsTheDevicePathFromTheDeviceRegistryAndTheDesktopPath()
        ' The sandbox is given a non-default database path so that TextBox1 can be seen to come
        ' from the device registry rather than from a built-in default.
        Using box As New Sandbox("\Storage Card\Logbook\PFL2.cdb")
            Ui.Run(Sub()
                       Dim form As frmAutoSetup = PastFirstOk()
                       Assert.Equal("\Storage Card\Logbook\PFL2.cdb", Ctl(Of TextBox)(form, "TextBox1").Text)
                       ' The desktop path is the sandbox desktop folder with \Data\PFL2.mdb
                       ' appended.
                       Assert.Equal(box.Desktop & "\Data\PFL2.mdb", Ctl(Of TextBox)(form, "TextBox2").Text)
                       Assert.True(Ctl(Of TextBox)(form, "TextBox1").Visible)
                       Assert.True(Ctl(Of Button)(form, "Button2").Visible)
                       ' sDeviceInstalledDir stays the program folder even though the database
                       ' path points to a storage card.
                       Assert.Equal("\Program Files\Pocket Flight Log", form.sDeviceInstalledDir)
                       form.Close()
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub DesktopPathReader_WithoutTheInstallersKey_SaysSoAndWritesNothing()
        Using box As New Sandbox
            ' The installer's key is removed first, so the reader finds no entry.
            Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\EvroTia\DatabaseSync")
            Dim answered As List(Of String) = Press("PFL Registry Entry Not Found", "OK")
            ' sPath starts as an empty string, so the Null assert proves the reader returned
            ' Nothing rather than leaving sPath untouched.
            Dim sPath As String = ""
            Ui.Run(Sub() sPath = sPFLDesktopDirectory())
            Assert.Null(sPath)
            Assert.Single(answered)
            ' The key is still absent afterwards, which shows the reader does not create it while
            ' failing.
            Assert.Null(Registry.LocalMachine.OpenSubKey("SOFTWARE\EvroTia\DatabaseSync"))
        End Using
    End Sub

    <Fact>
    Public Sub FirstOk_RefusesAnOldActiveSyncAndAMissingDevice()
        Using box As New Sandbox
            Ui.Run(Sub()
                       Dim form As New frmAutoSetup
                       form.Show()
                       ' Version 3.7.0 is refused as outdated, and 3.7.1 below gets past that
                       ' check to the connection check.
                       Environment.SetEnvironmentVariable("ACTIVESYNC_VERSION", "3.7.0")
                       Dim outdated As List(Of String) = Press("ActiveSync is Outdated", "OK")
                       Ctl(Of Button)(form, "btnOK").PerformClick()
                       Assert.Single(outdated)

                       Environment.SetEnvironmentVariable("ACTIVESYNC_VERSION", "3.7.1")
                       Directory.Delete(box.Device, True)
                       Dim missing As List(Of String) = Press("ActiveSync Not Connected", "OK")
                       Ctl(Of Button)(form, "btnOK").PerformClick()
                       Assert.Single(missing)
                       ' After the device is refused, TextBox1 stays hidden, so the path step is
                       ' not shown.
                       Assert.False(Ctl(Of TextBox)(form, "TextBox1").Visible)
                       form.Close()
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub SetPaths_UnlocksBothPathsAndShowsBothBrowseButtons()
        Using box As New Sandbox
            Ui.Run(Sub()
                       Dim form As frmAutoSetup = PastFirstOk()
                       ' TextBox2 stays locked after the first OK until Button2 is clicked.
                       Assert.False(Ctl(Of TextBox)(form, "TextBox2").Enabled)
                       Ctl(Of Button)(form, "Button2").PerformClick()
                       Assert.True(Ctl(Of TextBox)(form, "TextBox1").Enabled)
                       Assert.True(Ctl(Of TextBox)(form, "TextBox2").Enabled)
                       Assert.True(Ctl(Of Button)(form, "Button1").Visible)
                       Assert.True(Ctl(Of Button)(form, "Button4").Visible)
                       ' Button2 hides itself once the paths are unlocked, and the two browse
                       ' buttons take its place.
                       Assert.False(Ctl(Of Button)(form, "Button2").Visible)
                       form.Close()
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub BrowseDesktop_OpensAtTheRegisteredFolderAndPutsPFL2MdbInTheChosenOne()
        Using box As New Sandbox
            Ui.Run(Sub()
                       Dim form As frmAutoSetup = PastFirstOk()
                       Ctl(Of Button)(form, "Button2").PerformClick()
                       ' The dialog is read from its backing field so that its SelectedPath can be
                       ' seen at the moment it opens.
                       Dim dialog As FolderBrowserDialog = CType(Field(form, "_FolderBrowserDialog1"), FolderBrowserDialog)
                       Dim openedAt As String = Nothing
                       ' The handler skips message boxes whose titles start with PFL and catches
                       ' the folder dialog, recording where it opened before clicking OK.
                       Answer(Function(title) Not title.StartsWith("PFL"), Sub(f)
                                                                              openedAt = dialog.SelectedPath
                                                                              Click(f, "OK")
                                                                          End Sub)
                       Ctl(Of Button)(form, "Button1").PerformClick()
                       ' The dialog opens at the registered desktop Data folder, which ends in a
                       ' trailing backslash.
                       Assert.Equal(box.Desktop & "\Data\", openedAt)
                       ' Whatever folder is chosen, PFL2.mdb is appended after a backslash to form
                       ' TextBox2.
                       Assert.Equal(dialog.SelectedPath & "\PFL2.mdb", Ctl(Of TextBox)(form, "TextBox2").Text)
                       form.Close()
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub BrowseDevice_ListsTheDeviceFoldersAndOkPutsPFL2CdbInTheChosenOne()
        Using box As New Sandbox
            Directory.CreateDirectory(Path.Combine(box.Device, "My Documents"))
            ' A file inside My Documents must not become a tree node; only folders are listed.
            File.WriteAllText(Path.Combine(box.Device, "My Documents", "notes.txt"), "not a folder")
            ' A folder with another attribute beside the directory bit is listed too.
            Directory.CreateDirectory(Path.Combine(box.Device, "Windows")).Attributes = FileAttributes.Directory Or FileAttributes.ReadOnly
            Ui.Run(Sub()
                       Dim form As frmAutoSetup = PastFirstOk()
                       Ctl(Of Button)(form, "Button2").PerformClick()
                       Dim browserTitle As String = form.frmFB.Text
                       Dim level1 As String() = Nothing, level3 As String() = Nothing, documents As Integer = -1
                       Answer(Function(title) title = browserTitle, Sub(f)
                                                                        Dim tree As TreeView = Ctl(Of TreeView)(f, "TreeView1")
                                                                        tree.Nodes(0).Expand()
                                                                        ' Names are sorted before comparing, so the test
                                                                        ' does not depend on listing order.
                                                                        level1 = tree.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).OrderBy(Function(n) n).ToArray()
                                                                        Dim programFiles As TreeNode = tree.Nodes(0).Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "Program Files")
                                                                        programFiles.Expand()
                                                                        ' The first folder under Program Files is the
                                                                        ' application folder, which is expanded to show its
                                                                        ' Data child.
                                                                        Dim app As TreeNode = programFiles.Nodes(0)
                                                                        app.Expand()
                                                                        level3 = app.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray()
                                                                        Dim docs As TreeNode = tree.Nodes(0).Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "My Documents")
                                                                        docs.Expand()
                                                                        documents = docs.Nodes.Count
                                                                        ' Choosing the application node and clicking OK
                                                                        ' makes the device path that folder plus \PFL2.cdb.
                                                                        tree.SelectedNode = app
                                                                        Click(f, "OK")
                                                                    End Sub)
                       Ctl(Of Button)(form, "Button4").PerformClick()
                       Assert.Equal(New String() {"My Documents", "Program Files", "Windows"}, level1)
                       Assert.Equal(New String() {"Data"}, level3)
                       ' My Documents holds only notes.txt, so expanding it gives no child nodes.
                       Assert.Equal(0, documents)
                       Assert.Equal("\Program Files\Pocket Flight Log\PFL2.cdb", Ctl(Of TextBox)(form, "TextBox1").Text)

                       ' Cancelling a second browse must hide the browser and leave TextBox1 with
                       ' the path chosen before.
                       Press(browserTitle, "Cancel")
                       Ctl(Of Button)(form, "Button4").PerformClick()
                       Assert.False(form.frmFB.Visible)
                       Assert.Equal("\Program Files\Pocket Flight Log\PFL2.cdb", Ctl(Of TextBox)(form, "TextBox1").Text)
                       form.Close()
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub DirectionButtons_BringTheirArrowToTheFront_AndCancelEndsTheProgram()
        Using box As New Sandbox
            Ui.Run(Sub()
                       Dim form As New frmAutoSetup
                       form.Show()
                       Ctl(Of RadioButton)(form, "rdoDesktopToDevice").PerformClick()
                       ' A child index of 0 puts the picture box at the front of the z-order,
                       ' covering the other arrow.
                       Assert.Equal(0, form.Controls.GetChildIndex(Ctl(Of PictureBox)(form, "pbDesktopToDevice")))
                       ' Desktop to device clears OverWriteDesktopOnCopy, and device to desktop
                       ' below sets it again.
                       Assert.False(CBool(Field(form, "OverWriteDesktopOnCopy")))
                       Ctl(Of RadioButton)(form, "rdoDeviceToDesktop").PerformClick()
                       Assert.Equal(0, form.Controls.GetChildIndex(Ctl(Of PictureBox)(form, "pbDeviceToDesktop")))
                       Assert.True(CBool(Field(form, "OverWriteDesktopOnCopy")))
                       ' Button3 cancels, and the form must be gone from Application.OpenForms
                       ' afterwards.
                       Ctl(Of Button)(form, "Button3").PerformClick()
                       Assert.False(Application.OpenForms.Cast(Of Form).Contains(form))
                   End Sub)
        End Using
    End Sub
End Class
