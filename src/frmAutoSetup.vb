' Holds the controls and OleDb connections, adapters and commands of a Windows Forms window that
' moves tables between the desktop and a device reached through the OpenNETCF RAPI wrapper. The 24
' data adapters form 12 pairs by name, one Old and one New for each table name, next to the
' connections cnOld, cnOldx and cnNew. Two Ansi imports from adofiltr.dll each take a desktop
' location, a table list, a sync flag, an overwrite code and a device location, one for each
' transfer direction. Shared Main runs one instance of the form on an STA thread. Building that
' instance creates the RAPI object, the folder browser form and an unstarted worker thread before
' InitializeComponent builds the controls.
Imports OpenNETCF.Desktop.Communication
Imports System.Math
Imports System.Threading
Imports System.IO.IsolatedStorage
Imports System.Runtime.InteropServices

Partial Public Class frmAutoSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declaring these as WithEvents lets handler methods bind to them with Handles clauses; their
    ''' SQL text and connections are set when InitializeComponent runs, not here.
    ''' </summary>
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand24 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand13 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand21 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand16 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand5 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' Each adapter named ...New has a partner named ...Old for the same table name, so any change
    ''' to one side of a pair usually needs the matching change on the other.
    ''' </summary>
    Friend WithEvents daICAONew As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand23 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daEvntAccNew As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand18 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daEvntInfNew As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbUpdateCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand19 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand15 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daCurInfNew As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbUpdateCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand11 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' The form holds three connections, cnOldx, cnOld and cnNew; which adapter uses which is fixed
    ''' by the Connection set on its commands, not by its name.
    ''' </summary>
    Friend WithEvents cnOldx As System.Data.OleDb.OleDbConnection
    Friend WithEvents daCurInfOld As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand13 As System.Data.OleDb.OleDbCommand
    Friend WithEvents cnOld As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand17 As System.Data.OleDb.OleDbCommand
    Friend WithEvents btnOK As System.Windows.Forms.Button

    Friend WithEvents OleDbDeleteCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents lblIntro As System.Windows.Forms.Label

    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' These two radio buttons share their direction names with the DEVICETODESKTOP and
    ''' DESKTOPTODEVICE imports below.
    ''' </summary>
    Friend WithEvents rdoDeviceToDesktop As System.Windows.Forms.RadioButton
    Friend WithEvents rdoDesktopToDevice As System.Windows.Forms.RadioButton
    Friend WithEvents pbDeviceToDesktop As System.Windows.Forms.PictureBox
    Friend WithEvents pbDesktopToDevice As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Created as a field initializer, so the RAPI object exists once the base Form constructor
    ''' returns, before InitializeComponent runs; WithEvents lets Handles m_rapi clauses receive its
    ''' events.
    ''' </summary>
    Private WithEvents m_rapi As RAPI = New RAPI

    ''' <summary>
    ''' Public and created eagerly with this form, so other code can reach the same folder browser
    ''' instance through frmFB for as long as this form lives.
    ''' </summary>
    Public WithEvents frmFB As frmFolderBrowser = New frmFolderBrowser
    Friend WithEvents daUserPrefNew As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand20 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daAuxFltNew As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents daAnnTotNew As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbInsertCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daOPRNew As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents daAcftNew As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents daEvntTypeNew As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents OleDbSelectCommand22 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents daFlightLogNEW As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents daFlightLogOLD As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents cnNew As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daAcftOld As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents daAnnTotOld As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents daAuxFltOld As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents daEvntAccOld As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents daEvntInfOld As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbInsertCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daEvntTypeOld As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents daICAOOld As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents daOPROld As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents daUserPrefOld As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents daPeriodOld As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daPeriodNew As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbUpdateCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand10 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' Container that the Windows Forms designer uses to track components so they can be disposed
    ''' together with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The Thread object is created with the form but not started; a .NET Thread can be started
    ''' only once, so a second Start on this same object throws ThreadStateException.
    ''' </summary>
    Private MainLoop As New Thread(AddressOf OKLoopStuff)
    Private timerThread As Thread
    Public sDeviceInstalledDir As String
    Public sPFLDeviceDataPath As String
    Public sCDBPath As String
    ''' <summary>
    ''' Shared, so every instance and any other code reading frmAutoSetup.sDevFolderPath see one
    ''' value for the whole process.
    ''' </summary>
    Public Shared sDevFolderPath As String = ""
    ''' <summary>
    ''' Both redo flags start False on each new form instance.
    ''' </summary>
    Private bRedoDevToDesk As Boolean = False
    Private bRedoDeskToDev As Boolean = False
    ''' <summary>
    ''' Starts True; the imports below take overwrite as an Integer, and in Visual Basic CInt(True)
    ''' is -1 and CInt(False) is 0, not 1 and 0.
    ''' </summary>
    Private OverWriteDesktopOnCopy As Boolean = True

    ''' <summary>
    ''' Declare Ansi marshals each String as a single-byte character pointer; by default the Boolean
    ''' sync argument is marshalled as a 4-byte Win32 BOOL, and the Integer result is returned as it
    ''' comes from the native call.
    ''' </summary>
    Private Declare Ansi Function DEVICETODESKTOP Lib "adofiltr.dll" (ByVal desktoplocn As String, ByVal tablelist As String, ByVal sync As Boolean, ByVal overwrite As Integer, ByVal devicelocn As String) As Integer
    ''' <summary>
    ''' Same signature as DEVICETODESKTOP, so both calls take their arguments in the same order:
    ''' desktop location, table list, sync, overwrite, device location.
    ''' </summary>
    Private Declare Ansi Function DESKTOPTODEVICE Lib "adofiltr.dll" (ByVal desktoplocn As String, ByVal tablelist As String, ByVal sync As Boolean, ByVal overwrite As Integer, ByVal devicelocn As String) As Integer

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment on the UI thread for COM-based parts such as
    ''' FolderBrowserDialog and the clipboard.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        ' Application.Run shows the form and pumps messages on this thread, and Main returns only
        ' when that form closes.
        Application.Run(New frmAutoSetup)
    End Sub
    Public Sub New()
        ' After MyBase.New returns, Visual Basic runs the field initializers above, so m_rapi,
        ' frmFB and MainLoop already exist when InitializeComponent is called.
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
    End Sub


End Class
