Imports OpenNETCF.Desktop.Communication

Imports System.Data.OleDb

Partial Public Class frmAutoSetup
    Inherits System.Windows.Forms.Form


#Region "defs"
    Private Enum StepNo
        OKCancel = 1
        SetUpPathBegin = 2
        WantToSetupPaths = 3
        AllOff = 4
    End Enum
#End Region

    Private Function Rebuild() As Boolean
        Dim nRec As Integer
        Dim strTableName As String = "Unknown"
        ' The path is quoted inside the connection string so that paths containing spaces or
        ' semicolons still parse.
        cnNew.ConnectionString = "Provider=""Microsoft.Jet.OLEDB.4.0"";Data Source=""" & sMDBPath & """"
        cnOld.ConnectionString = "Provider=""Microsoft.Jet.OLEDB.4.0"";Data Source=""" & sMDBOldPath & """"
        cnOldx.ConnectionString = cnOld.ConnectionString

        Try
            Dim dsTempLoader As New DataSet()
            Dim dtOutx, dtOffx, dtOnx, dtInx As DataColumn

            'build stubs in the new database
            Dim sStatus As String = "DELETE FROM tblFlightLogPPC "
            ExecSQL(sStatus, nRec, "New", Nothing)
            ' All four ALTERs share one Try. If the first one fails, for example because Outx is
            ' left over from a run that stopped before the drops, the remaining ADDs are skipped
            ' and the error is ignored.
            Try
                sStatus = "ALTER TABLE tblFlightLogPPC ADD COLUMN Outx string"
                ExecSQL(sStatus, nRec, "New", Nothing)
                sStatus = "ALTER TABLE tblFlightLogPPC ADD COLUMN Offx string"
                ExecSQL(sStatus, nRec, "New", Nothing)
                sStatus = "ALTER TABLE tblFlightLogPPC ADD COLUMN Onx string"
                ExecSQL(sStatus, nRec, "New", Nothing)
                sStatus = "ALTER TABLE tblFlightLogPPC ADD COLUMN Inx string"
                ExecSQL(sStatus, nRec, "New", Nothing)
            Catch ex As Exception
            End Try

            ' Each table in the new database is emptied before its rows are inserted, so the
            ' copied key values do not collide with leftover rows.
            ExecSQL("DELETE FROM tblAuxFlightTime", nRec, "New", Nothing)
            ExecSQL("DELETE FROM tblEventAcc", nRec, "New", Nothing)
            ExecSQL("DELETE FROM tblOPRData", nRec, "New", Nothing)


            ExecSQL("DELETE FROM tblAcftType ", nRec, "New", Nothing)
            ExecSQL("DELETE FROM tblAnnualTotals ", nRec, "New", Nothing)
            ExecSQL("DELETE FROM tblEventInfo ", nRec, "New", Nothing) 'have to do because different versions.
            ExecSQL("DELETE FROM tblEventType ", nRec, "New", Nothing)
            ExecSQL("DELETE FROM tblICAO ", nRec, "New", Nothing)
            ExecSQL("DELETE FROM tblPeriodName ", nRec, "New", Nothing)
            ExecSQL("DELETE FROM tblUserPref ", nRec, "New", Nothing)

            'now we have to build all the new data
            strTableName = "Aircraft Type"
            ' With AcceptChangesDuringFill off, the filled rows stay in the Added state, so the
            ' Update on the New adapter inserts every one of them into the new database. If it
            ' were left on, the rows would be Unchanged and Update would write nothing.
            daAcftOld.AcceptChangesDuringFill = False
            daAcftOld.Fill(dsTempLoader, "tblAcftType")
            daAcftNew.Update(dsTempLoader, "tblAcftType")

            strTableName = "Annual Totals"
            daAnnTotOld.AcceptChangesDuringFill = False
            daAnnTotOld.Fill(dsTempLoader, "tblAnnualTotals")
            daAnnTotNew.Update(dsTempLoader, "tblAnnualTotals")

            strTableName = "Aux Flight" 'Aux Flight MUST GO BEFORE Flight Log
            daAuxFltOld.AcceptChangesDuringFill = False
            daAuxFltOld.Fill(dsTempLoader, "tblAuxFlightTime")
            daAuxFltNew.Update(dsTempLoader, "tblAuxFlightTime")

            strTableName = "Currency Info"

            strTableName = "Event Acc"
            daEvntAccOld.AcceptChangesDuringFill = False
            daEvntAccOld.Fill(dsTempLoader, "tblEventAcc")
            daEvntAccNew.Update(dsTempLoader, "tblEventAcc")

            strTableName = "Event Info"
            daEvntInfOld.AcceptChangesDuringFill = False
            daEvntInfOld.Fill(dsTempLoader, "tblEventInfo")
            daEvntInfNew.Update(dsTempLoader, "tblEventInfo")

            strTableName = "Event Type"
            daEvntTypeOld.AcceptChangesDuringFill = False
            daEvntTypeOld.Fill(dsTempLoader, "tblEventType")
            daEvntTypeNew.Update(dsTempLoader, "tblEventType")

            strTableName = "Flight Log"
            'daFlightLogOLD and daFlightLogNEW work on the real tables, not on views.

            'the previous version of ACOM had a different time format.  We use a char datatype - see Flight Log form.
            'so we need to parse this out - 
            dtOutx = New DataColumn("Outx", System.Type.GetType("System.String"))
            dtOffx = New DataColumn("Offx", System.Type.GetType("System.String"))
            dtOnx = New DataColumn("Onx", System.Type.GetType("System.String"))
            dtInx = New DataColumn("Inx", System.Type.GetType("System.String"))

            daFlightLogOLD.AcceptChangesDuringFill = False
            daFlightLogOLD.Fill(dsTempLoader, "tblFlightLogPPC")

            'We dynamically add temp columns to this dataset table to hold the extracted time as a string value.
            'The temp columns are dropped again after the Flight Log update.
            dsTempLoader.Tables("tblFlightlogPPC").Columns.Add(dtOutx)
            dsTempLoader.Tables("tblFlightlogPPC").Columns.Add(dtOffx)
            dsTempLoader.Tables("tblFlightlogPPC").Columns.Add(dtOnx)
            dsTempLoader.Tables("tblFlightlogPPC").Columns.Add(dtInx)

            Dim dtTempTime As Date 'the column order is not fixed, so values are written BY NAME

            'overwrite the time fields with an extractable string
            For nRec = 0 To dsTempLoader.Tables("tblFlightLogPPC").Rows.Count - 1
                If Not (dsTempLoader.Tables("tblFlightLogPPC").Rows(nRec).IsNull("dteOut")) Then
                    dtTempTime = dsTempLoader.Tables("tblFlightLogPPC").Rows(nRec).Item("dteOut")
                    dsTempLoader.Tables("tblFlightLogPPC").Rows(nRec)("Outx") = dtTempTime.ToShortTimeString
                End If
            Next
            For nRec = 0 To dsTempLoader.Tables("tblFlightLogPPC").Rows.Count - 1
                If Not (dsTempLoader.Tables("tblFlightLogPPC").Rows(nRec).IsNull("dteOff")) Then
                    dtTempTime = dsTempLoader.Tables("tblFlightLogPPC").Rows(nRec).Item("dteOff")
                    dsTempLoader.Tables("tblFlightLogPPC").Rows(nRec)("Offx") = dtTempTime.ToShortTimeString
                End If
            Next
            For nRec = 0 To dsTempLoader.Tables("tblFlightLogPPC").Rows.Count - 1
                If Not (dsTempLoader.Tables("tblFlightLogPPC").Rows(nRec).IsNull("dteOn")) Then
                    dtTempTime = dsTempLoader.Tables("tblFlightLogPPC").Rows(nRec).Item("dteOn")
                    dsTempLoader.Tables("tblFlightLogPPC").Rows(nRec)("Onx") = dtTempTime.ToShortTimeString
                End If
            Next
            For nRec = 0 To dsTempLoader.Tables("tblFlightLogPPC").Rows.Count - 1
                If Not (dsTempLoader.Tables("tblFlightLogPPC").Rows(nRec).IsNull("dteIn")) Then
                    dtTempTime = dsTempLoader.Tables("tblFlightLogPPC").Rows(nRec).Item("dteIn")
                    dsTempLoader.Tables("tblFlightLogPPC").Rows(nRec)("Inx") = dtTempTime.ToShortTimeString
                End If
            Next

            ' Rows go in with the time text in the x columns. The UPDATE below then copies that
            ' text into the dte fields in the new database, and Jet converts it there. The UPDATE
            ' has no WHERE clause, so it touches every row.
            daFlightLogNEW.Update(dsTempLoader, "tblFlightLogPPC")
            sStatus = "UPDATE tblFlightLogPPC SET tblFlightLogPPC.dteOut = [tblFlightLogPPC].[Outx], tblFlightLogPPC.dteOff = [tblFlightLogPPC].[Offx], tblFlightLogPPC.dteOn = [tblFlightLogPPC].[Onx], tblFlightLogPPC.dteIn = [tblFlightLogPPC].[Inx];"
            ExecSQL(sStatus, nRec, "New", Nothing)
            ' The drops must come after the UPDATE, because the UPDATE reads these columns.
            sStatus = "ALTER TABLE tblFlightLogPPC DROP Outx"
            ExecSQL(sStatus, nRec, "New", Nothing)
            sStatus = "ALTER TABLE tblFlightLogPPC DROP Offx"
            ExecSQL(sStatus, nRec, "New", Nothing)
            sStatus = "ALTER TABLE tblFlightLogPPC DROP Onx"
            ExecSQL(sStatus, nRec, "New", Nothing)
            sStatus = "ALTER TABLE tblFlightLogPPC DROP Inx"
            ExecSQL(sStatus, nRec, "New", Nothing)

            strTableName = "ICAO"
            'KDOV is kept as ICAOID 1
            ExecSQL("SELECT tblICAO.ICAO FROM(tblICAO) WHERE (((tblICAO.ICAO)=""KDOV""))", nRec, "", dsTempLoader)
            If nRec > 1 Then
                ExecSQL("DELETE FROM tblICAO WHERE (ICAOID = 1)", nRec, "", Nothing)
                ExecSQL("INSERT INTO tblICAO(ICAOID, ICAO) VALUES(1,""KDOV"")", nRec, "", Nothing)
            End If

            daICAOOld.AcceptChangesDuringFill = False
            daICAOOld.Fill(dsTempLoader, "tblICAO")
            daICAONew.Update(dsTempLoader, "tblICAO")

            strTableName = "OPR Data"
            daOPROld.AcceptChangesDuringFill = False
            daOPROld.Fill(dsTempLoader, "tblOPRData")
            daOPRNew.Update(dsTempLoader, "tblOPRData")

            strTableName = "Period Name"
            daPeriodOld.AcceptChangesDuringFill = False
            daPeriodOld.Fill(dsTempLoader, "tblPeriodName")
            ' Rows(5) is the sixth row. With fewer rows this throws, and the whole rebuild reports
            ' a failure on "Period Name".
            dsTempLoader.Tables("tblPeriodName").Rows(5).Item("PeriodID") = 6
            daPeriodNew.Update(dsTempLoader, "tblPeriodName")

            strTableName = "User Pref"
            daUserPrefOld.AcceptChangesDuringFill = False
            daUserPrefOld.Fill(dsTempLoader, "tblUserPref")
            daUserPrefNew.Update(dsTempLoader, "tblUserPref")
            dsTempLoader = Nothing

        Catch ex As Exception
            ' strTableName names the step that failed. Tables deleted or copied before the failure
            ' stay as they are, because nothing here rolls them back.
            MsgBox(ex.Message & vbCr & "Please Try Again", MsgBoxStyle.Critical, "Table:" & strTableName & " Index Error")
            Return False
        End Try

        Return True
    End Function
#Region "OnClick"

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        'This can only be the OK button click event.
        m_activesync = m_rapi.ActiveSync

        If m_activesync.Version < "3.7.1" Then
            'msgbox will not make msg box on desktop, it will be stranded behind Form1 which is an airzone.
            MsgBox("You must Upgrade to ActiveSync version 3.7.1 or later to use this product.  " & vbCrLf & "Visit www.software-updates.example for a link to update your software'", MsgBoxStyle.Exclamation, "ActiveSync is Outdated")
            Exit Sub
        End If

        If Not m_rapi.DevicePresent Then
            MsgBox("Please connect to your device with ActiveSync and try again.", MsgBoxStyle.Information, "ActiveSync Not Connected")
            Exit Sub
        End If

        ' Connect is attempted only when no connection exists, and the state is checked again
        ' afterwards because Connect can return without connecting.
        If Not m_rapi.Connected Then
            m_rapi.Connect()
            If Not m_rapi.Connected Then
                MsgBox("Please connect to your device with ActiveSync and try againg.", MsgBoxStyle.Information, "ActiveSync Not Connected")
                Exit Sub
            End If
        End If


        If lblIntro.Height = 150 Then
            'we've been asked if we want to set path info.
            Me.MaximumSize = New Size(999, 450)
            Try
                sDeviceInstalledDir = GetDeviceInstalledDir(m_rapi)
                sPFLDeviceDataPath = sDeviceInstalledDir & "\Data"
                sCDBPath = GetDeviceDBPath(m_rapi)
            Catch ex As Exception
                ' If the registry lookup fails, whatever path values were already held are still
                ' shown, and the user can edit them before clicking again.
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Can't Find Device Registry Inputs")
            End Try
            TextBox1.Text = sCDBPath
            TextBox2.Text = sMDBPath
            ShowButtons(StepNo.SetUpPathBegin)

            lblIntro.Location = New Point(10, 96)
            lblIntro.Size = New Size(373, 32)
            lblIntro.Text = "Examine the paths below.  Click on the Set Paths button to adjust the paths or click OK to continue."
        Else
            'this is the path we want to start with. 
            sCDBPath = TextBox1.Text
            sMDBPath = TextBox2.Text
            'save the directory paths we get here.

            ' Returning here, before the controls are disabled, lets the user correct the paths
            ' and click OK again.
            If SavePathsToRegistry(sCDBPath) = False Then
                Exit Sub
            End If

            ShowButtons(StepNo.AllOff)
            TextBox1.Enabled = False
            TextBox2.Enabled = False
            GroupBox1.Enabled = False

            '''''' When to start the big loop
            MainLoop.IsBackground = False

            pbDesktopToDevice.Visible = True
            pbDeviceToDesktop.Visible = True

            MainLoop.Start()
        End If

    End Sub
    Private Sub OKLoopStuff()
        'redundant but necessary - the loop variable determines if this loop needs to restart or not

        lblIntro.Visible = False
        btnOK.Visible = False
        Button3.Visible = False

        ' The direction is read again from the radio button at the moment the copy begins.
        If rdoDeviceToDesktop.Checked = True Then
            OverWriteDesktopOnCopy = True
        Else
            OverWriteDesktopOnCopy = False
        End If

        Refresh()

        If Not StartupStuff() Then
            GoTo ExitSub
        End If


        If OverWriteDesktopOnCopy Then
            ' This sets Check on Program Start flag on and copys DB from device.
            'we check on CopyFromDevice that all events have been migrated and the databases have succesfully been migrated
            'Action Triggers Copy desktop to Device and Backup to Device and SyncOptions

            If Not CopyFromDevice() Then GoTo ExitSub
            If Not SetupSync() Then GoTo ExitSub

        Else
            ' Backup device data folder - note - backup PRIOR to copy since database will be removed by copy on device.
            If Not BackupPFL2(m_rapi, sDeviceInstalledDir) Then GoTo ExitSub
            If Not SetupSync() Then GoTo ExitSub
        End If

' Every branch, whether it succeeds or fails, ends the application here.
ExitSub:
        Application.Exit()

    End Sub
#End Region

    Private Sub StopThread()
        If timerThread IsNot Nothing Then
            ' Interrupt takes effect only when the thread is blocked in Sleep, Wait or Join. The
            ' reference is cleared either way, so a second call does nothing.
            timerThread.Interrupt()
            timerThread = Nothing
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If Not m_rapi.Connected Then
            ' The folder browser needs a live device connection, so one is made before showing it.
            m_rapi.Connect()
        End If
        frmFB.ShowDialog(Me)
    End Sub

    Public Sub UpdateFolderPath(ByVal sender As Object, ByVal e As System.EventArgs) Handles frmFB.FolderPathUpdated
        ' The file name is appended directly to the folder, so sDevFolderPath must end with a
        ' separator. For example, "\My Documents\" gives "\My Documents\PFL2.cdb".
        TextBox1.Text = sDevFolderPath & "PFL2" & ".cdb"
        sPFLDeviceDataPath = sDevFolderPath

    End Sub

    Private Sub rdoDeviceToDesktop_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDeviceToDesktop.CheckedChanged
        If rdoDeviceToDesktop.Checked = True Then
            OverWriteDesktopOnCopy = True
            ' The two pictures overlap, and whichever is brought to the front shows the chosen
            ' direction.
            pbDeviceToDesktop.BringToFront()

        Else
            OverWriteDesktopOnCopy = False
            pbDesktopToDevice.BringToFront()

        End If
    End Sub

    Private Sub rdoDesktopToDevice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDesktopToDevice.CheckedChanged
        ' Both radio handlers derive the flag from rdoDeviceToDesktop alone, so either event
        ' leaves the same value.
        If rdoDeviceToDesktop.Checked = True Then
            OverWriteDesktopOnCopy = True
        Else
            OverWriteDesktopOnCopy = False
        End If
    End Sub


End Class
