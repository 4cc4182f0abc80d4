Imports System
Imports OpenNETCF.Desktop.Communication


''' <summary>
''' Lets the user pick a folder on the connected device; OK stores the chosen path in
''' frmAutoSetup.sDevFolderPath.
''' </summary>
Public Class frmFolderBrowser

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        m_rapi = New OpenNETCF.Desktop.Communication.RAPI
        m_activesync = m_rapi.ActiveSync

    End Sub


    Private WithEvents m_rapi As OpenNETCF.Desktop.Communication.RAPI
    Private WithEvents m_activesync As OpenNETCF.Desktop.Communication.ActiveSync

    Public Event FolderPathUpdated(ByVal sender As Object, ByVal e As EventArgs)

    Private Sub m_activesync_Active() Handles m_activesync.Active
        Me.StatusBar1.Text = "Active Sync:  Connected"
    End Sub

    Private Sub m_activesync_Listen() Handles m_activesync.Listen
        Me.StatusBar1.Text = "Active Sync:  Not Connected"
    End Sub

    Private Sub m_activesync_Answer() Handles m_activesync.Answer
        Me.StatusBar1.Text = "Active Sync:  Connecting"
    End Sub


    Private Sub TreeView1_BeforeCollapse(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles TreeView1.BeforeCollapse
        e.Node.ImageIndex = 0
        e.Node.SelectedImageIndex = 0
    End Sub

    'Create new node with folder names and put in current
    'node. Also add a child node to make it expandable
    Private Sub EnumerateChildren(ByVal oParent As TreeNode)
        If Not m_rapi.Connected Then m_rapi.Connect()
        Dim sCurrentPath As String
        sCurrentPath = oParent.FullPath
        ' Strips the 9-character root text "My Device": "My Device\Windows" becomes "\Windows",
        ' and the root itself becomes "".
        sCurrentPath = Mid(sCurrentPath, 10, Len(sCurrentPath) - 9)

        Dim fileFolderList As OpenNETCF.Desktop.Communication.FileList

        'enumerate the child files
        If sCurrentPath = "" Then
            ' The root is listed as "\*". EnumFiles sits outside the Try below, so its errors are
            ' reported by TreeView1_BeforeExpand.
            fileFolderList = m_rapi.EnumFiles("\*")
        Else
            fileFolderList = m_rapi.EnumFiles(sCurrentPath + "\*")
        End If

        Try

            If Not fileFolderList Is Nothing Then

                Dim fileInfo As OpenNETCF.Desktop.Communication.FileInformation
                For Each fileInfo In fileFolderList

                    Dim oChild As New System.Windows.Forms.TreeNode
                    oChild.Text = fileInfo.FileName

                    ' Only entries with the directory bit set are added, whatever other
                    ' attributes they carry. Files never appear.
                    If (fileInfo.FileAttributes And IO.FileAttributes.Directory) = IO.FileAttributes.Directory Then
                        'folder
                        oChild.ImageIndex = 0
                        oChild.SelectedImageIndex = 0
                        ' Each folder gets one blank child so it shows an expand box.
                        ' TreeView1_BeforeExpand treats that lone blank child as not yet listed.
                        oParent.Nodes.Add(oChild)
                        'Add child to it so it can be expanded
                        oChild.Nodes.Add("")

                    End If

                Next

            End If


        Catch ex As System.Exception
            MsgBox("Cannot list folders of " & oParent.FullPath & ":" & ex.ToString)
        End Try
    End Sub
    Private Sub TreeView1_BeforeExpand(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles TreeView1.BeforeExpand

        If e.Node.ImageIndex = 2 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        'If already loaded children just display
        Try
            ' A lone blank child means the folder was never listed. Once real children exist,
            ' later expands do not query the device again.
            If e.Node.GetNodeCount(False) = 1 And e.Node.Nodes(0).Text = "" Then
                e.Node.Nodes(0).Remove()
                'child existsnow, so get rid of it.
                EnumerateChildren(e.Node)
            End If

        Catch ex As Exception
            MsgBox("Unable to expand " & e.Node.FullPath & ":" & ex.ToString)
        End Try

        'if child nodes exist, then change icon
        If e.Node.GetNodeCount(False) > 0 Then
            e.Node.ImageIndex = 1
            e.Node.SelectedImageIndex = 1
        End If
        ' Placed after the Try so the cursor is restored even when listing fails.
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        Dim sFullPath As String
        sFullPath = e.Node.FullPath
        ' This is the same 9-character strip, plus a trailing backslash: "My Device\Windows" gives
        ' "\Windows\", and the root gives "\".
        sFullPath = Mid(sFullPath, 10, Len(sFullPath) - 9)
        Me.TextBox1.Text = sFullPath + "\"
    End Sub

    Private Sub frmFolderBrowser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not m_rapi.Connected Then m_rapi.Connect()
        TreeView1.Nodes.Clear()
        Dim oRoot As System.Windows.Forms.TreeNode
        oRoot = New System.Windows.Forms.TreeNode

        'Add a root node
        Try
            oRoot.ImageIndex = 0
            oRoot.SelectedImageIndex = 0
            ' Keep this text exactly "My Device", because the 9-character path strips depend on
            ' its length.
            oRoot.Text = "My Device"
            TreeView1.Nodes.Add(oRoot)
            'Add something so node can be expanded
            oRoot.Nodes.Add("")

        Catch ex As System.Exception
            ' A failure here ends the whole application, not just this form.
            MsgBox("Cannot create initial node:" + ex.ToString)
            End
        End Try

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Set before raising the event so FolderPathUpdated handlers read the new path.
        frmAutoSetup.sDevFolderPath = Me.TextBox1.Text
        RaiseEvent FolderPathUpdated(Me, e)
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class
