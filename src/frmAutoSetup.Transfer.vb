' Runs the desktop side of setting up sync between the desktop database and the device over
' ActiveSync. StartupStuff prepares the desktop file, CopyFromDevice pulls the device database
' down and rebuilds it, and SetupSync pushes the desktop database back with sync on. Both
' transfers start LookBusy on a background thread to animate the labels, and stop it around the
' blocking DEVICETODESKTOP or DESKTOPTODEVICE call. Before that call they switch the process
' current directory to the ActiveSync install folder read from the registry. ShowButtons switches
' the visible controls between the wizard's layouts, and the ActiveSync events keep the status bar
' showing the connection state.
Option Strict Off
Option Explicit On
Imports OpenNETCF.Desktop.Communication
Imports System.Drawing
Imports System.Data
Partial Public Class frmAutoSetup
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Set in the Load handler from m_rapi.ActiveSync. Its Active, Listen and Answer events replace
	''' the version text in the status bar with the connection state.
	''' </summary>
	Private WithEvents m_activesync As ActiveSync
	
	
	Private Sub m_activesync_Active() Handles m_activesync.Active
		StatusBar1.Text = "Active Sync:  Connected"
	End Sub
	
	Private Sub m_activesync_Listen() Handles m_activesync.Listen
		StatusBar1.Text = "Active Sync:  Not Connected"
	End Sub
	
	Private Sub m_activesync_Answer() Handles m_activesync.Answer
		StatusBar1.Text = "Active Sync:  Connecting"
	End Sub
	
	Private Sub frmAutoSetup_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Starts in the OKCancel layout, so only Button3 and btnOK show. The intro label is then
		' enlarged and moved at run time.
		ShowButtons(StepNo.OKCancel)
		Button3.Visible = True
		
		lblIntro.Size = New System.Drawing.Size(373, 150)
		lblIntro.Location = New System.Drawing.Point(10, 95)
		
		StatusBar1.Text = "Version:  " & System.Windows.Forms.Application.ProductVersion
		' Assigning the WithEvents field is what hooks up the three handlers above, so no
		' connection events reach the form before this line.
		m_activesync = m_rapi.ActiveSync
		lblIntro.Text = "This program will set up a sync relationship between your desktop computer and Pocket Flight Log." & vbCrLf & "Please ensure your device is docked and Pocket Flight Log is NOT running." & vbCrLf & vbCrLf & "Note:  You only need to run this program once. However, you may also use this program to restore a backup database to your device, if needed." & vbCrLf & vbCrLf & "Click OK when you are ready."
	End Sub
	
	''' <summary>
	''' Returns False after showing a message on any failure, and True otherwise, including when
	''' OverWriteDesktopOnCopy is off and nothing is copied.
	''' </summary>
	Private Function StartupStuff() As Boolean
		Dim sDesktopRoot As String
		sDesktopRoot = sInstallDesktopDirectory
		Try 
			If Not System.IO.Directory.Exists(sDesktopRoot & "\BackupData") Then
				System.IO.Directory.CreateDirectory(sDesktopRoot & "\BackupData")
			End If
		Catch ex As System.Exception
			MsgBox(ex.Message & vbCr & "Please Try Again", MsgBoxStyle.Critical, "Directory Create Error")
			StartupStuff = False
			Exit Function
		End Try
		' With this flag set, the current desktop database is moved into BackupData and replaced
		' by a copy of the blank shell. Without it the file is left as it is.
		If OverWriteDesktopOnCopy Then
			Dim sDateTimeString As String
			Try 
				' The hour is not zero-padded, but minutes are, so 1:15 gives "115" and 11:05
				' "1105". Two backups in the same minute get the same name, Move throws, and the
				' function returns False.
				sDateTimeString = "-" & Now.Day.ToString & Format(Now, "MMM") & Now.Year.ToString & "-" & Now.Hour.ToString & Format(Now, "mm")
				If System.IO.File.Exists(sMDBPath) Then
					' Move, not Copy, is used so that sMDBPath is free again: File.Copy without
					' the overwrite argument throws if the target exists.
					System.IO.File.Move(sMDBPath, sDesktopRoot & "\BackupData\PFL2" & sDateTimeString & ".mdb")
				End If
			Catch ex As System.Exception
				MsgBox(ex.Message & vbCr & "Please Try Again", MsgBoxStyle.Critical, "File Backup Error")
				StartupStuff = False
				Exit Function
			End Try
			Try 
				' If the shell is missing, the old database has already been moved into
				' BackupData, so sMDBPath is left without a file.
				If Not System.IO.File.Exists(sDesktopRoot & "\Data\PFL2-2002Shell.mdb") Then
					MsgBox(sDesktopRoot & "\Data\PFL2-2002Shell.mdb is missing or damaged.  Reinstall this application to recover")
					StartupStuff = False
					Exit Function
				Else
					System.IO.File.Copy(sDesktopRoot & "\Data\PFL2-2002Shell.mdb", sMDBPath)
				End If
			Catch ex As System.Exception
				MsgBox(ex.Message & vbCr & "Please Try Again in one minute.", MsgBoxStyle.Critical, "File Backup Error")
				StartupStuff = False
				Exit Function
			End Try
			
		End If
		Return True
	End Function
	
	''' <summary>
	''' Copies the device database (sCDBPath) over the desktop file at sMDBOldPath, rebuilds its
	''' indexes, then backs up the database on the device. The first pass jumps to TryCopy and
	''' skips the connect prompt. NewTry is reached again only when the device reports not
	''' connected, and the user can leave that loop with Cancel, which returns False.
	''' </summary>
	Private Function CopyFromDevice() As Boolean
        Dim iCpyDev As Integer
        Dim MsgReturn As MsgBoxResult
        GoTo TryCopy
NewTry:
        MsgReturn = MsgBox("Ensure your device is turned on and connected to your computer via ActiveSync." & vbCr & "Ensure Pocket Flight Log is NOT running on your desktop or device.  Then, hit OK", vbOKCancel, "Connect Device Before Proceeding!")
        If MsgReturn <> MsgBoxResult.Ok Then
            MsgBox("Your database setup is not complete.  Run DatabaseSyncSetup.exe later to enable printing and database backup on your desktop computer", MsgBoxStyle.OkOnly, "Setup Incomplete")
            Return False
        End If
TryCopy:
        Dim sLastStep As String
        sLastStep = ""
        Try
            pbDeviceToDesktop.Visible = True
            ' StopThread runs before a new LookBusy thread starts, and again as soon as the
            ' transfer returns, so the result labels set below are not overwritten by the
            ' animation.
            StopThread()
            timerThread = New System.Threading.Thread(AddressOf LookBusy)
            ' A background thread does not keep the process alive if the application exits while
            ' it is still looping.
            timerThread.IsBackground = True
            timerThread.Start()
            StatusBar1.Text = "Now Copying Data From Device..."
            ' Repaints now, because the transfer call below blocks the UI thread until it returns.
            Me.Refresh()
            Dim sCurDir As String
            sCurDir = System.Environment.CurrentDirectory
            ' The current directory is put back in the 0 and file-not-found branches.
            System.Environment.CurrentDirectory = sActiveSyncDirectory()

            ' Copies sCDBPath on the device to sMDBOldPath on the desktop. SetupSync makes the
            ' matching call in the other direction with the third argument True.
            iCpyDev = DEVICETODESKTOP(sMDBOldPath, "", False, 1, sCDBPath)
            StopThread()
            Select Case iCpyDev

                Case 0
                    'successful copy here
                    sLastStep = " Successful Copy From Device"
                    System.Environment.CurrentDirectory = sCurDir
                    Label1.Text = "Database Copied From Device"
                    Label2.Text = ""
                    Label3.Text = ""
                    StatusBar1.Text = "Rebuilding Database Indexes...Please wait."
                    sLastStep = " Before Rebuild"
                    ' The device backup runs only after Rebuild succeeds. A failed backup only
                    ' shows a warning, and the function still returns True.
                    If Rebuild() Then
                        Dim DeviceBackupOK As Boolean
                        sLastStep = " After Rebuild"
                        sLastStep = " Before Device Backup"
                        ' The ES markers move sLastStep forward so that an exception in the device
                        ' backup is labeled with the last marker reached.
                        sLastStep = " ES:2"
                        DeviceBackupOK = RAPIhelper.BackupPFL2(m_rapi, sDeviceInstalledDir)

                        sLastStep = " ES:3"
                        If DeviceBackupOK = False Then
                            MsgBox("Close Pocket Flight Log and Try Again")
                        End If
                        sLastStep = " ES:4"
                        CopyFromDevice = True
                    Else
                        CopyFromDevice = False
                    End If

                    'no need to create an empty file....sync'ing makes sure the tables match
                Case -2147024894               '(file not found)
                    'no cdb file here
                    'If you are doing a copy/sync from desktop to device
                    'then you would expect a copy of the data file from the
                    'device would be copied to another directory which would
                    'then be sync'ed.  If the data.cdb file does not exist
                    'then just ship data.mdb
                    sLastStep = " No Data Folder"
                    System.Environment.CurrentDirectory = sCurDir
                    Label1.Text = "Initializing Database on Device"
                    Label2.Text = ""
                    Label3.Text = ""
                    'In some cases there will be no device ActiveSync folder.
                    'IN THAT CASE MUST CREATE ONE!
                    If RAPIhelper.MakeDataFolderOnDevice(sDeviceInstalledDir, m_rapi) = False Then
                        MsgBox("Install Pocket Flight Log or Free up space on device.", MsgBoxStyle.Critical, "Can't Create Data Folder On Device")
                        CopyFromDevice = False
                        Exit Function
                    Else
                        CopyFromDevice = True
                        Exit Function
                    End If
                ' This branch does not set the return value, so the function returns its default,
                ' False.
                Case 2
                    Label1.Text = "Copy Incomplete, Database In use or Table Mismatch"
                    Label2.Text = ""
                    Label3.Text = ""
                Case 3
                    Label1.Text = "Data Access Driver Not Installed. Download MDAC from www.evrotia.com"
                    Label2.Text = ""
                    Label3.Text = ""
                    CopyFromDevice = False
                    Exit Function
                Case -2147023170
                    sLastStep = " Connect Device Error"
                    Label1.Text = "Device Not Connected.  Please connect and try again."
                    Label2.Text = ""
                    Label3.Text = ""
                    ' Leaving the Try by GoTo still runs the Finally block. The loop ends only on
                    ' a connected attempt or on Cancel at the prompt.
                    GoTo NewTry
                Case Else
                    sLastStep = " Unknown Result"
                    Label1.Text = "Unkown Result Code: " & CStr(iCpyDev)
                    Label2.Text = ""
                    Label3.Text = ""
                    MsgBox("Result Code: " & CStr(iCpyDev) & vbCr & "Copy from device incomplete.  Please doublecheck the file locations" & vbCr & "Please visit www.evrotia.com and report this code", MsgBoxStyle.Information, "Unknown transfer status")
                    ' bRedoDevToDesk is set only for result codes that no other case handles.
                    bRedoDevToDesk = True
                    CopyFromDevice = False
                    Exit Function
            End Select
        Catch ex As System.Exception
            ' sLastStep records the last step reached, so the error message can say where the failure
            ' happened. " No Data Folder" means the exception came while the device data folder
            ' was being created, so it is reported as a path error.
            If sLastStep = " No Data Folder" Then

                MsgBox("The Paths you chose are incorrect.  Please examine them carefully and try again." & vbCrLf & "If the path does not end with PFL2.mdb or PFL2.cdb, pleaase choose Set Paths and then Browse." & vbCrLf & "If you are sure the paths are correct contact support@evrotia.com for help", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Set Path Error")
                ' Clears the VB Err object as well, since the exception has been reported here.
                Err.Clear()
            Else
                MsgBox(ex.Message & ". " & sLastStep, MsgBoxStyle.Critical, "Copy Database From Device Error")
            End If
        Finally
            ' Runs on every exit from the Try block, so the animation thread is stopped even after
            ' an exception.
            StopThread()
        End Try


    End Function
	
	''' <summary>
	''' Pushes the desktop database to the device with sync on. It returns True only when the copy
	''' succeeds: the in-use, canceled, driver missing, not connected and unknown codes, or an
	''' exception, return False.
	''' </summary>
	Private Function SetupSync() As Boolean
		Dim iCpyDsk As Integer
		Dim sCurDir As String
		Try 
			StopThread()
			timerThread = New System.Threading.Thread(AddressOf LookBusy)
			timerThread.IsBackground = True
			timerThread.Start()
			StatusBar1.Text = "Copying Data to Device...Please wait."
			Me.Refresh()
			sCurDir = System.Environment.CurrentDirectory
			System.Environment.CurrentDirectory = sActiveSyncDirectory()
			
			' Sends sMDBPath to sCDBPath on the device. The result codes checked below differ from
			' those in CopyFromDevice apart from 3 and the not-connected code.
			iCpyDsk = DESKTOPTODEVICE(sMDBPath, "", True, 1, sCDBPath)
			
			StopThread()
			
			Select Case iCpyDsk
				Case 0
					System.Environment.CurrentDirectory = sCurDir
					Label1.Text = "Transfer Complete"
					Label2.Text = ""
					Label3.Text = ""
					' The progress control is hidden only on success. Every other branch leaves it
					' as it was.
					MsgBox("Please Ensure Pocket Access is Check-Marked in ActiveSync under Tools>Options", MsgBoxStyle.Information, "All Done")
					pbDesktopToDevice.Visible = False
					SetupSync = True
				Case -2147024891
					Label1.Text = "Transfer Incomplete, Database In use or Table Mismatch"
					Label2.Text = ""
					Label3.Text = ""
					SetupSync = False
				Case -2147204941
					Label1.Text = "Transfer Canceled"
					Label2.Text = ""
					Label3.Text = ""
					SetupSync = False
				Case 3
					Label1.Text = "Access Driver Not Installed"
					Label2.Text = ""
					Label3.Text = ""
					SetupSync = False
				Case -2147023170
					Label1.Text = "Device Not Connected"
					Label2.Text = ""
					Label3.Text = ""
					SetupSync = False
				Case Else
					Label1.Text = "Unknown Result Code: " & CStr(iCpyDsk)
					Label2.Text = ""
					Label3.Text = ""
					MsgBox("Result Code: " & CStr(iCpyDsk) & vbCr & "Unknown transfer error.  Please doublecheck the file locations" & vbCr & "Please visit www.evrotia.com and report this code", MsgBoxStyle.Information, "Unknown transfer status")
					' Set only for unrecognized codes, matching bRedoDevToDesk in the opposite
					' direction.
					bRedoDeskToDev = True
					SetupSync = False
			End Select
			
		Catch ex As System.Exception
			StopThread()
			MsgBox(ex.Message, MsgBoxStyle.Critical, "Database Transfer Error")
			
		End Try
	End Function
	
	
	''' <summary>
	''' Loops until the thread is interrupted or any exception ends it, and the bare Catch swallows
	''' both. One pass sleeps 3.5 s in total: at 1.5 s Label1 reads "Transferring Database" with "-"
	''' "-", at 2.5 s the spinners show "/" "\", and at 3.5 s Label1 reads "Please be patient" with
	''' "\" "/". The labels are updated directly from this background thread.
	''' </summary>
	Private Sub LookBusy()
		Try 
			While True
				System.Threading.Thread.Sleep(1000)
				System.Threading.Thread.Sleep(500)
				Label1.Text = "Transferring Database"
				Label2.Text = "-"
				Label3.Text = "-"
				System.Threading.Thread.Sleep(1000)
				Label2.Text = "/"
				Label3.Text = "\"
				System.Threading.Thread.Sleep(1000)
				Label1.Text = "Please be patient"
				Label2.Text = "\"
				Label3.Text = "/"
				
			End While
			'You have to catch the thread error because in your hurry to stop it
			'it lets out a high pitched, ear-splitting error sound
		Catch excpThreadInterrupted As System.Threading.ThreadInterruptedException
		Catch 
		End Try
		
	End Sub
	
	''' <summary>
	''' Reads InstalledDir from the HKLM Windows CE Services key. If the key is absent, a message is
	''' shown and Nothing is returned. Both transfers set the current directory to this result.
	''' </summary>
	Private Function sActiveSyncDirectory() As String
        Dim activesync As Microsoft.Win32.RegistryKey
        Try
            'http://support.microsoft.com/default.aspx?scid=KB;EN-US;300192
            activesync = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\\Microsoft\\Windows CE Services")
            If activesync Is Nothing Then
                MsgBox("ActiveSync is Not Installed.  Please install ActiveSync before and try again.", MsgBoxStyle.Critical, "ActiveSync Not Found")
                Exit Function
            Else
                ' The second argument of GetValue is the value returned when InstalledDir is not
                ' present under an existing key.
                sActiveSyncDirectory = CStr(activesync.GetValue("InstalledDir", "C:\Program Files\Microsoft Activesync"))
            End If
        Catch excpt As Exception
            MsgBox(excpt.Message, MsgBoxStyle.Critical, "ActiveSync Locate Error")

        End Try
        activesync.Close()

    End Function
	
	''' <summary>
	''' Opens the folder browser at the folder part of sPFLDesktopDirectory. The loop trims one
	''' character at a time until the string ends in a backslash, so "C:\A\B\PFL2.mdb" becomes
	''' "C:\A\B\". An empty string skips the loop. A string with no backslash is cut down to its
	''' first character. Any exception falls back to the fixed default folder.
	''' </summary>
	Private Sub Button1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button1.Click
		Dim sFileDeskTemp As String
		Dim ans As System.Windows.Forms.DialogResult
		
		Try 
			sFileDeskTemp = sPFLDesktopDirectory
			
			Dim sIter As Short
			For sIter = 1 To Len(sFileDeskTemp) - 1
				If Mid(sFileDeskTemp, Len(sFileDeskTemp), 1) = "\" Then Exit For
				sFileDeskTemp = Mid(sFileDeskTemp, 1, Len(sFileDeskTemp) - 1)
			Next 
		Catch excpt As Exception
			sFileDeskTemp = "C:\Program Files\Pocket Flight Log\Data\"
		End Try

        FolderBrowserDialog1.SelectedPath = sFileDeskTemp
        ans = FolderBrowserDialog1.ShowDialog

        If ans = Windows.Forms.DialogResult.OK Then
            ' sMDBPath receives only the chosen folder, while TextBox2 shows that folder with
            ' PFL2.mdb appended.
            sMDBPath = FolderBrowserDialog1.SelectedPath
            TextBox2.Text = sMDBPath & "\PFL2.mdb"
        End If

	End Sub
	
	''' <summary>
	''' Unlocks both path boxes and switches to the layout that shows the browse button (Button1)
	''' and Button4 in place of Button2.
	''' </summary>
	Private Sub Button2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button2.Click
		TextBox1.Enabled = True
		TextBox2.Enabled = True
		ShowButtons(StepNo.WantToSetupPaths)
	End Sub
	
	Private Sub Button3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button3.Click
		Application.Exit()
	End Sub
	
	''' <summary>
	''' Only the listed steps change visibility. Any other value leaves the controls as they are.
	''' Button3 and btnOK stay visible in every layout except AllOff, which hides every button but
	''' leaves both text boxes showing.
	''' </summary>
	Private Sub ShowButtons(ByVal eStep As StepNo)
		
		Select Case eStep
			Case StepNo.OKCancel
				TextBox1.Visible = False
				TextBox2.Visible = False
				Button1.Visible = False
				Button2.Visible = False
				Button3.Visible = True
				Button4.Visible = False
				btnOK.Visible = True
			Case StepNo.SetUpPathBegin
				TextBox1.Visible = True
				TextBox2.Visible = True
				Button1.Visible = False
				Button2.Visible = True
				Button3.Visible = True
				Button4.Visible = False
				btnOK.Visible = True
			Case StepNo.WantToSetupPaths
				TextBox1.Visible = True
				TextBox2.Visible = True
				Button1.Visible = True
				Button2.Visible = False
				Button3.Visible = True
				Button4.Visible = True
				btnOK.Visible = True
			Case StepNo.AllOff
				TextBox1.Visible = True
				TextBox2.Visible = True
				Button1.Visible = False
				Button2.Visible = False
				Button3.Visible = False
				Button4.Visible = False
				btnOK.Visible = False
		End Select
	End Sub
	
End Class
