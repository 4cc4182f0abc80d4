Partial Public Class frmAutoSetup
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    '''<summary>
    ''' Required method for Designer support - do not modify
    ''' the contents of this method with the code editor.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAutoSetup))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.daFlightLogNEW = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.cnNew = New System.Data.OleDb.OleDbConnection
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.daFlightLogOLD = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand
        Me.cnOldx = New System.Data.OleDb.OleDbConnection
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.daAcftOld = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.daAnnTotOld = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand
        Me.daAuxFltOld = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand
        Me.daEvntAccOld = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand12 = New System.Data.OleDb.OleDbCommand
        Me.daEvntInfOld = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand11 = New System.Data.OleDb.OleDbCommand
        Me.daEvntTypeOld = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand10 = New System.Data.OleDb.OleDbCommand
        Me.daICAOOld = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand9 = New System.Data.OleDb.OleDbCommand
        Me.daOPROld = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand8 = New System.Data.OleDb.OleDbCommand
        Me.daPeriodOld = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand7 = New System.Data.OleDb.OleDbCommand
        Me.daUserPrefOld = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand
        Me.daAcftNew = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand14 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand
        Me.daAnnTotNew = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand15 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand
        Me.daAuxFltNew = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand16 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand
        Me.daCurInfNew = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand17 = New System.Data.OleDb.OleDbCommand
        Me.daEvntAccNew = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand18 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand6 = New System.Data.OleDb.OleDbCommand
        Me.daEvntInfNew = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand8 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand19 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand7 = New System.Data.OleDb.OleDbCommand
        Me.daEvntTypeNew = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand8 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand9 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand20 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand8 = New System.Data.OleDb.OleDbCommand
        Me.daICAONew = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand9 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand10 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand21 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand9 = New System.Data.OleDb.OleDbCommand
        Me.daOPRNew = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand10 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand11 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand22 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand10 = New System.Data.OleDb.OleDbCommand
        Me.daPeriodNew = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand11 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand12 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand23 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand11 = New System.Data.OleDb.OleDbCommand
        Me.daUserPrefNew = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand12 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand13 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand24 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand12 = New System.Data.OleDb.OleDbCommand
        Me.daCurInfOld = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand13 = New System.Data.OleDb.OleDbCommand
        Me.cnOld = New System.Data.OleDb.OleDbConnection
        Me.lblIntro = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rdoDesktopToDevice = New System.Windows.Forms.RadioButton
        Me.rdoDeviceToDesktop = New System.Windows.Forms.RadioButton
        Me.pbDeviceToDesktop = New System.Windows.Forms.PictureBox
        Me.pbDesktopToDevice = New System.Windows.Forms.PictureBox
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(139, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(115, 85)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(87, 104)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(224, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(61, 104)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(16, 23)
        Me.Label2.TabIndex = 2
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(315, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(16, 23)
        Me.Label3.TabIndex = 3
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.Enabled = False
        Me.TextBox1.Location = New System.Drawing.Point(8, 216)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(376, 20)
        Me.TextBox1.TabIndex = 4
        Me.TextBox1.Text = ""
        Me.ToolTip1.SetToolTip(Me.TextBox1, "This is the path to PFL2.cdb on your Pocket PC.  DO NOT INCLUDE A DRIVE LETTER!")
        Me.TextBox1.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox2.Enabled = False
        Me.TextBox2.Location = New System.Drawing.Point(8, 160)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(376, 20)
        Me.TextBox2.TabIndex = 5
        Me.TextBox2.Text = ""
        Me.ToolTip1.SetToolTip(Me.TextBox2, "This is the path to PFL2.mdb on your desktop computer")
        Me.TextBox2.Visible = False
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 192)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(368, 23)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Device Location:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 136)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(368, 23)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Desktop Location:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.Location = New System.Drawing.Point(296, 136)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 24)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "Browse..."
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(159, 248)
        Me.Button2.Name = "Button2"
        Me.Button2.TabIndex = 9
        Me.Button2.Text = "Set Paths"
        '
        'Button3
        '
        Me.Button3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Button3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button3.Location = New System.Drawing.Point(312, 248)
        Me.Button3.Name = "Button3"
        Me.Button3.TabIndex = 10
        Me.Button3.Text = "Cancel"
        '
        'StatusBar1
        '
        Me.StatusBar1.Location = New System.Drawing.Point(0, 394)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Size = New System.Drawing.Size(392, 22)
        Me.StatusBar1.TabIndex = 11
        '
        'daFlightLogNEW
        '
        Me.daFlightLogNEW.DeleteCommand = Me.OleDbDeleteCommand1
        Me.daFlightLogNEW.InsertCommand = Me.OleDbInsertCommand1
        Me.daFlightLogNEW.SelectCommand = Me.OleDbSelectCommand1
        Me.daFlightLogNEW.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblFlightLogPPC", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Block", "Block"), New System.Data.Common.DataColumnMapping("booCommander", "booCommander"), New System.Data.Common.DataColumnMapping("booDeadhead", "booDeadhead"), New System.Data.Common.DataColumnMapping("booSIC", "booSIC"), New System.Data.Common.DataColumnMapping("dteDate", "dteDate"), New System.Data.Common.DataColumnMapping("dteIn", "dteIn"), New System.Data.Common.DataColumnMapping("dteOff", "dteOff"), New System.Data.Common.DataColumnMapping("dteOn", "dteOn"), New System.Data.Common.DataColumnMapping("dteOut", "dteOut"), New System.Data.Common.DataColumnMapping("EventID", "EventID"), New System.Data.Common.DataColumnMapping("Flight", "Flight"), New System.Data.Common.DataColumnMapping("IFR", "IFR"), New System.Data.Common.DataColumnMapping("intFrom", "intFrom"), New System.Data.Common.DataColumnMapping("intTo", "intTo"), New System.Data.Common.DataColumnMapping("intType", "intType"), New System.Data.Common.DataColumnMapping("Inx", "Inx"), New System.Data.Common.DataColumnMapping("memCrew", "memCrew"), New System.Data.Common.DataColumnMapping("Night", "Night"), New System.Data.Common.DataColumnMapping("Notes", "Notes"), New System.Data.Common.DataColumnMapping("Offx", "Offx"), New System.Data.Common.DataColumnMapping("Onx", "Onx"), New System.Data.Common.DataColumnMapping("Outx", "Outx"), New System.Data.Common.DataColumnMapping("Sim", "Sim"), New System.Data.Common.DataColumnMapping("strTail", "strTail"), New System.Data.Common.DataColumnMapping("Training", "Training"), New System.Data.Common.DataColumnMapping("txtFlightNumber", "txtFlightNumber")})})
        Me.daFlightLogNEW.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tblFlightLogPPC WHERE (EventID = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.cnNew
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventID", System.Data.DataRowVersion.Original, Nothing))
        '
        'cnNew
        '
        Me.cnNew.ConnectionString = "Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Registry Path=;Jet OLEDB:Database Lo" & _
            "cking Mode=1;Jet OLEDB:Database Password=;Data Source=""C:\Program Files\Pocket F" & _
            "light Log\Data\PFL2.mdb"";Password=;Jet OLEDB:Engine Type=5;Jet OLEDB:Global Bul" & _
            "k Transactions=1;Provider=""Microsoft.Jet.OLEDB.4.0"";Jet OLEDB:System database=;" & _
            "Jet OLEDB:SFP=False;Extended Properties=;Mode=Share Deny None;Jet OLEDB:New Da" & _
            "tabase Password=;Jet OLEDB:Create System Database=False;Jet OLEDB:Don't Copy Loc" & _
            "ale on Compact=False;Jet OLEDB:Compact Without Replica Repair=False;User ID=Admi" & _
            "n;Jet OLEDB:Encrypt Database=False"
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tblFlightLogPPC(Block, booCommander, booDeadhead, booSIC, dteDate, dt" & _
            "eIn, dteOff, dteOn, dteOut, EventID, Flight, IFR, intFrom, intTo, intType, Inx, " & _
            "memCrew, Night, Notes, Offx, Onx, Outx, Sim, strTail, Training, txtFlightNumber)" & _
            " VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
            "?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.cnNew
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Block", System.Data.OleDb.OleDbType.[Integer], 0, "Block"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("booCommander", System.Data.OleDb.OleDbType.[Boolean], 2, "booCommander"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("booDeadhead", System.Data.OleDb.OleDbType.[Boolean], 2, "booDeadhead"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("booSIC", System.Data.OleDb.OleDbType.[Boolean], 2, "booSIC"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("dteDate", System.Data.OleDb.OleDbType.DBDate, 0, "dteDate"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("dteIn", System.Data.OleDb.OleDbType.DBDate, 0, "dteIn"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("dteOff", System.Data.OleDb.OleDbType.DBDate, 0, "dteOff"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("dteOn", System.Data.OleDb.OleDbType.DBDate, 0, "dteOn"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("dteOut", System.Data.OleDb.OleDbType.DBDate, 0, "dteOut"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("EventID", System.Data.OleDb.OleDbType.[Integer], 0, "EventID"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Flight", System.Data.OleDb.OleDbType.[Integer], 0, "Flight"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IFR", System.Data.OleDb.OleDbType.[Integer], 0, "IFR"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("intFrom", System.Data.OleDb.OleDbType.[Integer], 0, "intFrom"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("intTo", System.Data.OleDb.OleDbType.[Integer], 0, "intTo"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("intType", System.Data.OleDb.OleDbType.[Integer], 0, "intType"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Inx", System.Data.OleDb.OleDbType.VarChar, 50, "Inx"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("memCrew", System.Data.OleDb.OleDbType.VarWChar, 0, "memCrew"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Night", System.Data.OleDb.OleDbType.[Integer], 0, "Night"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Notes", System.Data.OleDb.OleDbType.VarWChar, 0, "Notes"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Offx", System.Data.OleDb.OleDbType.VarChar, 50, "Offx"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Onx", System.Data.OleDb.OleDbType.VarChar, 50, "Onx"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Outx", System.Data.OleDb.OleDbType.VarChar, 50, "Outx"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Sim", System.Data.OleDb.OleDbType.[Boolean], 2, "Sim"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("strTail", System.Data.OleDb.OleDbType.VarWChar, 10, "strTail"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Training", System.Data.OleDb.OleDbType.[Boolean], 2, "Training"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("txtFlightNumber", System.Data.OleDb.OleDbType.VarWChar, 50, "txtFlightNumber"))
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT Block, booCommander, booDeadhead, booSIC, dteDate, dteIn, dteOff, dteOn, d" & _
            "teOut, EventID, Flight, IFR, intFrom, intTo, intType, Inx, memCrew, Night, Notes" & _
            ", Offx, Onx, Outx, Sim, strTail, Training, txtFlightNumber FROM tblFlightLogPPC"
        Me.OleDbSelectCommand1.Connection = Me.cnNew
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tblFlightLogPPC SET Block = ?, booCommander = ?, booDeadhead = ?, booSIC = " & _
            "?, dteDate = ?, dteIn = ?, dteOff = ?, dteOn = ?, dteOut = ?, EventID = ?, Fligh" & _
            "t = ?, IFR = ?, intFrom = ?, intTo = ?, intType = ?, Inx = ?, memCrew = ?, Night" & _
            " = ?, Notes = ?, Offx = ?, Onx = ?, Outx = ?, Sim = ?, strTail = ?, Training = ?" & _
            ", txtFlightNumber = ? WHERE (EventID = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.cnNew
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Block", System.Data.OleDb.OleDbType.[Integer], 0, "Block"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("booCommander", System.Data.OleDb.OleDbType.[Boolean], 2, "booCommander"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("booDeadhead", System.Data.OleDb.OleDbType.[Boolean], 2, "booDeadhead"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("booSIC", System.Data.OleDb.OleDbType.[Boolean], 2, "booSIC"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("dteDate", System.Data.OleDb.OleDbType.DBDate, 0, "dteDate"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("dteIn", System.Data.OleDb.OleDbType.DBDate, 0, "dteIn"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("dteOff", System.Data.OleDb.OleDbType.DBDate, 0, "dteOff"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("dteOn", System.Data.OleDb.OleDbType.DBDate, 0, "dteOn"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("dteOut", System.Data.OleDb.OleDbType.DBDate, 0, "dteOut"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("EventID", System.Data.OleDb.OleDbType.[Integer], 0, "EventID"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Flight", System.Data.OleDb.OleDbType.[Integer], 0, "Flight"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IFR", System.Data.OleDb.OleDbType.[Integer], 0, "IFR"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("intFrom", System.Data.OleDb.OleDbType.[Integer], 0, "intFrom"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("intTo", System.Data.OleDb.OleDbType.[Integer], 0, "intTo"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("intType", System.Data.OleDb.OleDbType.[Integer], 0, "intType"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Inx", System.Data.OleDb.OleDbType.VarChar, 50, "Inx"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("memCrew", System.Data.OleDb.OleDbType.VarWChar, 0, "memCrew"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Night", System.Data.OleDb.OleDbType.[Integer], 0, "Night"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Notes", System.Data.OleDb.OleDbType.VarWChar, 0, "Notes"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Offx", System.Data.OleDb.OleDbType.VarChar, 50, "Offx"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Onx", System.Data.OleDb.OleDbType.VarChar, 50, "Onx"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Outx", System.Data.OleDb.OleDbType.VarChar, 50, "Outx"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Sim", System.Data.OleDb.OleDbType.[Boolean], 2, "Sim"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("strTail", System.Data.OleDb.OleDbType.VarWChar, 10, "strTail"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Training", System.Data.OleDb.OleDbType.[Boolean], 2, "Training"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("txtFlightNumber", System.Data.OleDb.OleDbType.VarWChar, 50, "txtFlightNumber"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventID", System.Data.DataRowVersion.Original, Nothing))
        '
        'daFlightLogOLD
        '
        Me.daFlightLogOLD.InsertCommand = Me.OleDbInsertCommand2
        Me.daFlightLogOLD.SelectCommand = Me.OleDbSelectCommand2
        Me.daFlightLogOLD.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblFlightLogPPC", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Block", "Block"), New System.Data.Common.DataColumnMapping("booCommander", "booCommander"), New System.Data.Common.DataColumnMapping("booDeadhead", "booDeadhead"), New System.Data.Common.DataColumnMapping("booSIC", "booSIC"), New System.Data.Common.DataColumnMapping("dteDate", "dteDate"), New System.Data.Common.DataColumnMapping("dteIn", "dteIn"), New System.Data.Common.DataColumnMapping("dteOff", "dteOff"), New System.Data.Common.DataColumnMapping("dteOn", "dteOn"), New System.Data.Common.DataColumnMapping("dteOut", "dteOut"), New System.Data.Common.DataColumnMapping("EventID", "EventID"), New System.Data.Common.DataColumnMapping("Flight", "Flight"), New System.Data.Common.DataColumnMapping("IFR", "IFR"), New System.Data.Common.DataColumnMapping("intFrom", "intFrom"), New System.Data.Common.DataColumnMapping("intTo", "intTo"), New System.Data.Common.DataColumnMapping("intType", "intType"), New System.Data.Common.DataColumnMapping("memCrew", "memCrew"), New System.Data.Common.DataColumnMapping("Night", "Night"), New System.Data.Common.DataColumnMapping("Notes", "Notes"), New System.Data.Common.DataColumnMapping("Sim", "Sim"), New System.Data.Common.DataColumnMapping("strTail", "strTail"), New System.Data.Common.DataColumnMapping("Training", "Training"), New System.Data.Common.DataColumnMapping("txtFlightNumber", "txtFlightNumber")})})
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO tblFlightLogPPC(Block, booCommander, booDeadhead, booSIC, dteDate, dt" & _
            "eIn, dteOff, dteOn, dteOut, EventID, Flight, IFR, intFrom, intTo, intType, memCr" & _
            "ew, Night, Notes, Sim, strTail, Training, txtFlightNumber) VALUES (?, ?, ?, ?, ?" & _
            ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.cnOldx
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Block", System.Data.OleDb.OleDbType.[Integer], 0, "Block"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("booCommander", System.Data.OleDb.OleDbType.[Boolean], 2, "booCommander"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("booDeadhead", System.Data.OleDb.OleDbType.[Boolean], 2, "booDeadhead"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("booSIC", System.Data.OleDb.OleDbType.[Boolean], 2, "booSIC"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("dteDate", System.Data.OleDb.OleDbType.DBDate, 0, "dteDate"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("dteIn", System.Data.OleDb.OleDbType.DBDate, 0, "dteIn"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("dteOff", System.Data.OleDb.OleDbType.DBDate, 0, "dteOff"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("dteOn", System.Data.OleDb.OleDbType.DBDate, 0, "dteOn"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("dteOut", System.Data.OleDb.OleDbType.DBDate, 0, "dteOut"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("EventID", System.Data.OleDb.OleDbType.[Integer], 0, "EventID"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Flight", System.Data.OleDb.OleDbType.[Integer], 0, "Flight"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IFR", System.Data.OleDb.OleDbType.[Integer], 0, "IFR"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("intFrom", System.Data.OleDb.OleDbType.[Integer], 0, "intFrom"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("intTo", System.Data.OleDb.OleDbType.[Integer], 0, "intTo"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("intType", System.Data.OleDb.OleDbType.[Integer], 0, "intType"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("memCrew", System.Data.OleDb.OleDbType.VarWChar, 0, "memCrew"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Night", System.Data.OleDb.OleDbType.[Integer], 0, "Night"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Notes", System.Data.OleDb.OleDbType.VarWChar, 0, "Notes"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Sim", System.Data.OleDb.OleDbType.[Boolean], 2, "Sim"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("strTail", System.Data.OleDb.OleDbType.VarWChar, 10, "strTail"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Training", System.Data.OleDb.OleDbType.[Boolean], 2, "Training"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("txtFlightNumber", System.Data.OleDb.OleDbType.VarWChar, 50, "txtFlightNumber"))
        '
        'cnOldx
        '
        Me.cnOldx.ConnectionString = "Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Registry Path=;Jet OLEDB:Database Lo" & _
            "cking Mode=1;Jet OLEDB:Database Password=;Data Source=""C:\Program Files\Pocket F" & _
            "light Log\Data\PFL2Old.mdb"";Password=;Jet OLEDB:Engine Type=5;Jet OLEDB:Global " & _
            "Bulk Transactions=1;Provider=""Microsoft.Jet.OLEDB.4.0"";Jet OLEDB:System databas" & _
            "e=;Jet OLEDB:SFP=False;Extended Properties=;Mode=Share Deny None;Jet OLEDB:New" & _
            " Database Password=;Jet OLEDB:Create System Database=False;Jet OLEDB:Don't Copy" & _
            " Locale on Compact=False;Jet OLEDB:Compact Without Replica Repair=False;User ID=" & _
            "Admin;Jet OLEDB:Encrypt Database=False"
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT Block, booCommander, booDeadhead, booSIC, dteDate, dteIn, dteOff, dteOn, d" & _
            "teOut, EventID, Flight, IFR, intFrom, intTo, intType, memCrew, Night, Notes, Sim" & _
            ", strTail, Training, txtFlightNumber FROM tblFlightLogPPC"
        Me.OleDbSelectCommand2.Connection = Me.cnOldx
        '
        'daAcftOld
        '
        Me.daAcftOld.SelectCommand = Me.OleDbSelectCommand3
        Me.daAcftOld.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblAcftType", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("AcftTypeID", "AcftTypeID"), New System.Data.Common.DataColumnMapping("AcftTypeName", "AcftTypeName"), New System.Data.Common.DataColumnMapping("booFighter", "booFighter"), New System.Data.Common.DataColumnMapping("booHeavy", "booHeavy"), New System.Data.Common.DataColumnMapping("booHighPerformance", "booHighPerformance"), New System.Data.Common.DataColumnMapping("booMilitary", "booMilitary"), New System.Data.Common.DataColumnMapping("booMultiEngine", "booMultiEngine"), New System.Data.Common.DataColumnMapping("booRetractable", "booRetractable"), New System.Data.Common.DataColumnMapping("booTurbine", "booTurbine"), New System.Data.Common.DataColumnMapping("booTurboProp", "booTurboProp"), New System.Data.Common.DataColumnMapping("intSeatConfig", "intSeatConfig"), New System.Data.Common.DataColumnMapping("txtActMaker", "txtActMaker"), New System.Data.Common.DataColumnMapping("txtLongAcftName", "txtLongAcftName")})})
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT AcftTypeID, AcftTypeName, booFighter, booHeavy, booHighPerformance, booMil" & _
            "itary, booMultiEngine, booRetractable, booTurbine, booTurboProp, intSeatConfig, " & _
            "txtActMaker, txtLongAcftName FROM tblAcftType"
        Me.OleDbSelectCommand3.Connection = Me.cnOldx
        '
        'daAnnTotOld
        '
        Me.daAnnTotOld.SelectCommand = Me.OleDbSelectCommand4
        Me.daAnnTotOld.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblAnnualTotals", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("AnnTotalID", "AnnTotalID"), New System.Data.Common.DataColumnMapping("CheckArray", "CheckArray"), New System.Data.Common.DataColumnMapping("dblYTDTotals", "dblYTDTotals"), New System.Data.Common.DataColumnMapping("intYear", "intYear"), New System.Data.Common.DataColumnMapping("SubCat1", "SubCat1"), New System.Data.Common.DataColumnMapping("SubCat10", "SubCat10"), New System.Data.Common.DataColumnMapping("SubCat11", "SubCat11"), New System.Data.Common.DataColumnMapping("SubCat12", "SubCat12"), New System.Data.Common.DataColumnMapping("SubCat13", "SubCat13"), New System.Data.Common.DataColumnMapping("SubCat14", "SubCat14"), New System.Data.Common.DataColumnMapping("SubCat15", "SubCat15"), New System.Data.Common.DataColumnMapping("SubCat16", "SubCat16"), New System.Data.Common.DataColumnMapping("SubCat17", "SubCat17"), New System.Data.Common.DataColumnMapping("SubCat18", "SubCat18"), New System.Data.Common.DataColumnMapping("SubCat19", "SubCat19"), New System.Data.Common.DataColumnMapping("SubCat2", "SubCat2"), New System.Data.Common.DataColumnMapping("SubCat20", "SubCat20"), New System.Data.Common.DataColumnMapping("SubCat3", "SubCat3"), New System.Data.Common.DataColumnMapping("SubCat4", "SubCat4"), New System.Data.Common.DataColumnMapping("SubCat5", "SubCat5"), New System.Data.Common.DataColumnMapping("SubCat6", "SubCat6"), New System.Data.Common.DataColumnMapping("SubCat7", "SubCat7"), New System.Data.Common.DataColumnMapping("SubCat8", "SubCat8"), New System.Data.Common.DataColumnMapping("SubCat9", "SubCat9")})})
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = "SELECT AnnTotalID, CheckArray, dblYTDTotals, intYear, SubCat1, SubCat10, SubCat11" & _
            ", SubCat12, SubCat13, SubCat14, SubCat15, SubCat16, SubCat17, SubCat18, SubCat19" & _
            ", SubCat2, SubCat20, SubCat3, SubCat4, SubCat5, SubCat6, SubCat7, SubCat8, SubCa" & _
            "t9 FROM tblAnnualTotals"
        Me.OleDbSelectCommand4.Connection = Me.cnOldx
        '
        'daAuxFltOld
        '
        Me.daAuxFltOld.SelectCommand = Me.OleDbSelectCommand5
        Me.daAuxFltOld.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblAuxFLightTime", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("AuxFlightTimeID", "AuxFlightTimeID"), New System.Data.Common.DataColumnMapping("dblCustom02", "dblCustom02"), New System.Data.Common.DataColumnMapping("dblCustom01", "dblCustom01"), New System.Data.Common.DataColumnMapping("dblDualReceived", "dblDualReceived"), New System.Data.Common.DataColumnMapping("dblEvaluatorTime", "dblEvaluatorTime"), New System.Data.Common.DataColumnMapping("dblFormation", "dblFormation"), New System.Data.Common.DataColumnMapping("dblIPTime", "dblIPTime"), New System.Data.Common.DataColumnMapping("dblOtherTime", "dblOtherTime"), New System.Data.Common.DataColumnMapping("dblPrimaryTime", "dblPrimaryTime"), New System.Data.Common.DataColumnMapping("EventID", "EventID"), New System.Data.Common.DataColumnMapping("dblXCountry", "dblXCountry"), New System.Data.Common.DataColumnMapping("dblSolo", "dblSolo"), New System.Data.Common.DataColumnMapping("dblSimular", "dblSimular"), New System.Data.Common.DataColumnMapping("dblSimIFR", "dblSimIFR"), New System.Data.Common.DataColumnMapping("dblSecondaryTime", "dblSecondaryTime")})})
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.CommandText = "SELECT AuxFlightTimeID, dblCustom02, dblCustom01, dblDualReceived, dblEvaluatorTi" & _
            "me, dblFormation, dblIPTime, dblOtherTime, dblPrimaryTime, EventID, dblXCountry," & _
            " dblSolo, dblSimular, dblSimIFR, dblSecondaryTime FROM tblAuxFLightTime"
        Me.OleDbSelectCommand5.Connection = Me.cnOldx
        '
        'daEvntAccOld
        '
        Me.daEvntAccOld.SelectCommand = Me.OleDbSelectCommand12
        Me.daEvntAccOld.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblEventAcc", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("DayOrNt", "DayOrNt"), New System.Data.Common.DataColumnMapping("EvenAccID", "EvenAccID"), New System.Data.Common.DataColumnMapping("EventInfoID", "EventInfoID"), New System.Data.Common.DataColumnMapping("LogEventID", "LogEventID"), New System.Data.Common.DataColumnMapping("NumAcc", "NumAcc"), New System.Data.Common.DataColumnMapping("Seat", "Seat")})})
        '
        'OleDbSelectCommand12
        '
        Me.OleDbSelectCommand12.CommandText = "SELECT DayOrNt, EvenAccID, EventInfoID, LogEventID, NumAcc, Seat FROM tblEventAcc"
        Me.OleDbSelectCommand12.Connection = Me.cnOldx
        '
        'daEvntInfOld
        '
        Me.daEvntInfOld.SelectCommand = Me.OleDbSelectCommand11
        Me.daEvntInfOld.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblEventInfo", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("EventInfoID", "EventInfoID"), New System.Data.Common.DataColumnMapping("EventName", "EventName"), New System.Data.Common.DataColumnMapping("EventType", "EventType"), New System.Data.Common.DataColumnMapping("LongName", "LongName")})})
        '
        'OleDbSelectCommand11
        '
        Me.OleDbSelectCommand11.CommandText = "SELECT EventInfoID, EventName, EventType, LongName FROM tblEventInfo"
        Me.OleDbSelectCommand11.Connection = Me.cnOldx
        '
        'daEvntTypeOld
        '
        Me.daEvntTypeOld.SelectCommand = Me.OleDbSelectCommand10
        Me.daEvntTypeOld.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblEventType", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("EventTypeName", "EventTypeName"), New System.Data.Common.DataColumnMapping("EventTypeID", "EventTypeID")})})
        '
        'OleDbSelectCommand10
        '
        Me.OleDbSelectCommand10.CommandText = "SELECT EventTypeName, EventTypeID FROM tblEventType"
        Me.OleDbSelectCommand10.Connection = Me.cnOldx
        '
        'daICAOOld
        '
        Me.daICAOOld.SelectCommand = Me.OleDbSelectCommand9
        Me.daICAOOld.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblICAO", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("AirportName", "AirportName"), New System.Data.Common.DataColumnMapping("DateLast", "DateLast"), New System.Data.Common.DataColumnMapping("ICAO", "ICAO"), New System.Data.Common.DataColumnMapping("ICAOID", "ICAOID"), New System.Data.Common.DataColumnMapping("LatLong", "LatLong")})})
        '
        'OleDbSelectCommand9
        '
        Me.OleDbSelectCommand9.CommandText = "SELECT AirportName, DateLast, ICAO, ICAOID, LatLong FROM tblICAO"
        Me.OleDbSelectCommand9.Connection = Me.cnOldx
        '
        'daOPROld
        '
        Me.daOPROld.SelectCommand = Me.OleDbSelectCommand8
        Me.daOPROld.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblOPRData", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("dblCargo", "dblCargo"), New System.Data.Common.DataColumnMapping("dblPAX", "dblPAX"), New System.Data.Common.DataColumnMapping("EventID", "EventID"), New System.Data.Common.DataColumnMapping("OPRInfoID", "OPRInfoID")})})
        '
        'OleDbSelectCommand8
        '
        Me.OleDbSelectCommand8.CommandText = "SELECT dblCargo, dblPAX, EventID, OPRInfoID FROM tblOPRData"
        Me.OleDbSelectCommand8.Connection = Me.cnOldx
        '
        'daPeriodOld
        '
        Me.daPeriodOld.SelectCommand = Me.OleDbSelectCommand7
        Me.daPeriodOld.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblPeriodName", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Name", "Name"), New System.Data.Common.DataColumnMapping("NickName", "NickName"), New System.Data.Common.DataColumnMapping("PeriodID", "PeriodID")})})
        '
        'OleDbSelectCommand7
        '
        Me.OleDbSelectCommand7.CommandText = "SELECT Name, NickName, PeriodID FROM tblPeriodName"
        Me.OleDbSelectCommand7.Connection = Me.cnOldx
        '
        'daUserPrefOld
        '
        Me.daUserPrefOld.SelectCommand = Me.OleDbSelectCommand6
        Me.daUserPrefOld.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblUserPref", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("PrefID", "PrefID"), New System.Data.Common.DataColumnMapping("PrefText", "PrefText")})})
        '
        'OleDbSelectCommand6
        '
        Me.OleDbSelectCommand6.CommandText = "SELECT PrefID, PrefText FROM tblUserPref"
        Me.OleDbSelectCommand6.Connection = Me.cnOldx
        '
        'daAcftNew
        '
        Me.daAcftNew.DeleteCommand = Me.OleDbDeleteCommand2
        Me.daAcftNew.InsertCommand = Me.OleDbInsertCommand3
        Me.daAcftNew.SelectCommand = Me.OleDbSelectCommand14
        Me.daAcftNew.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblAcftType", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("AcftTypeID", "AcftTypeID"), New System.Data.Common.DataColumnMapping("AcftTypeName", "AcftTypeName"), New System.Data.Common.DataColumnMapping("booFighter", "booFighter"), New System.Data.Common.DataColumnMapping("booHeavy", "booHeavy"), New System.Data.Common.DataColumnMapping("booHighPerformance", "booHighPerformance"), New System.Data.Common.DataColumnMapping("booMilitary", "booMilitary"), New System.Data.Common.DataColumnMapping("booMultiEngine", "booMultiEngine"), New System.Data.Common.DataColumnMapping("booRetractable", "booRetractable"), New System.Data.Common.DataColumnMapping("booTurbine", "booTurbine"), New System.Data.Common.DataColumnMapping("booTurboProp", "booTurboProp"), New System.Data.Common.DataColumnMapping("intSeatConfig", "intSeatConfig"), New System.Data.Common.DataColumnMapping("txtActMaker", "txtActMaker"), New System.Data.Common.DataColumnMapping("txtLongAcftName", "txtLongAcftName")})})
        Me.daAcftNew.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM tblAcftType WHERE (AcftTypeID = ?) AND (AcftTypeName = ? OR ? IS NULL" & _
            " AND AcftTypeName IS NULL) AND (booFighter = ?) AND (booHeavy = ?) AND (booHighP" & _
            "erformance = ?) AND (booMilitary = ?) AND (booMultiEngine = ?) AND (booRetractab" & _
            "le = ?) AND (booTurbine = ?) AND (booTurboProp = ?) AND (intSeatConfig = ? OR ? " & _
            "IS NULL AND intSeatConfig IS NULL) AND (txtActMaker = ? OR ? IS NULL AND txtActMa" & _
            "ker IS NULL) AND (txtLongAcftName = ? OR ? IS NULL AND txtLongAcftName IS NULL)"
        Me.OleDbDeleteCommand2.Connection = Me.cnNew
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_AcftTypeID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AcftTypeID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_AcftTypeName", System.Data.OleDb.OleDbType.VarWChar, 25, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AcftTypeName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_AcftTypeName1", System.Data.OleDb.OleDbType.VarWChar, 25, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AcftTypeName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_booFighter", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "booFighter", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_booHeavy", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "booHeavy", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_booHighPerformance", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "booHighPerformance", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_booMilitary", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "booMilitary", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_booMultiEngine", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "booMultiEngine", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_booRetractable", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "booRetractable", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_booTurbine", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "booTurbine", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_booTurboProp", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "booTurboProp", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_intSeatConfig", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "intSeatConfig", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_intSeatConfig1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "intSeatConfig", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_txtActMaker", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "txtActMaker", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_txtActMaker1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "txtActMaker", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_txtLongAcftName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "txtLongAcftName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_txtLongAcftName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "txtLongAcftName", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.CommandText = "INSERT INTO tblAcftType(AcftTypeID, AcftTypeName, booFighter, booHeavy, booHighPe" & _
            "rformance, booMilitary, booMultiEngine, booRetractable, booTurbine, booTurboProp," & _
            " intSeatConfig, txtActMaker, txtLongAcftName) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?," & _
            " ?, ?, ?, ?)"
        Me.OleDbInsertCommand3.Connection = Me.cnNew
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("AcftTypeID", System.Data.OleDb.OleDbType.[Integer], 0, "AcftTypeID"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("AcftTypeName", System.Data.OleDb.OleDbType.VarWChar, 25, "AcftTypeName"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("booFighter", System.Data.OleDb.OleDbType.[Boolean], 2, "booFighter"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("booHeavy", System.Data.OleDb.OleDbType.[Boolean], 2, "booHeavy"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("booHighPerformance", System.Data.OleDb.OleDbType.[Boolean], 2, "booHighPerformance"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("booMilitary", System.Data.OleDb.OleDbType.[Boolean], 2, "booMilitary"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("booMultiEngine", System.Data.OleDb.OleDbType.[Boolean], 2, "booMultiEngine"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("booRetractable", System.Data.OleDb.OleDbType.[Boolean], 2, "booRetractable"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("booTurbine", System.Data.OleDb.OleDbType.[Boolean], 2, "booTurbine"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("booTurboProp", System.Data.OleDb.OleDbType.[Boolean], 2, "booTurboProp"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("intSeatConfig", System.Data.OleDb.OleDbType.SmallInt, 0, "intSeatConfig"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("txtActMaker", System.Data.OleDb.OleDbType.VarWChar, 50, "txtActMaker"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("txtLongAcftName", System.Data.OleDb.OleDbType.VarWChar, 50, "txtLongAcftName"))
        '
        'OleDbSelectCommand14
        '
        Me.OleDbSelectCommand14.CommandText = "SELECT AcftTypeID, AcftTypeName, booFighter, booHeavy, booHighPerformance, booMil" & _
            "itary, booMultiEngine, booRetractable, booTurbine, booTurboProp, intSeatConfig, " & _
            "txtActMaker, txtLongAcftName FROM tblAcftType"
        Me.OleDbSelectCommand14.Connection = Me.cnNew
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE tblAcftType SET AcftTypeID = ?, AcftTypeName = ?, booFighter = ?, booHeavy" & _
            " = ?, booHighPerformance = ?, booMilitary = ?, booMultiEngine = ?, booRetractable" & _
            " = ?, booTurbine = ?, booTurboProp = ?, intSeatConfig = ?, txtActMaker = ?, txtL" & _
            "ongAcftName = ? WHERE (AcftTypeID = ?) AND (AcftTypeName = ? OR ? IS NULL AND Ac" & _
            "ftTypeName IS NULL) AND (booFighter = ?) AND (booHeavy = ?) AND (booHighPerforma" & _
            "nce = ?) AND (booMilitary = ?) AND (booMultiEngine = ?) AND (booRetractable = ?)" & _
            " AND (booTurbine = ?) AND (booTurboProp = ?) AND (intSeatConfig = ? OR ? IS NULL" & _
            " AND intSeatConfig IS NULL) AND (txtActMaker = ? OR ? IS NULL AND txtActMaker IS" & _
            " NULL) AND (txtLongAcftName = ? OR ? IS NULL AND txtLongAcftName IS NULL)"
        Me.OleDbUpdateCommand2.Connection = Me.cnNew
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("AcftTypeID", System.Data.OleDb.OleDbType.[Integer], 0, "AcftTypeID"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("AcftTypeName", System.Data.OleDb.OleDbType.VarWChar, 25, "AcftTypeName"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("booFighter", System.Data.OleDb.OleDbType.[Boolean], 2, "booFighter"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("booHeavy", System.Data.OleDb.OleDbType.[Boolean], 2, "booHeavy"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("booHighPerformance", System.Data.OleDb.OleDbType.[Boolean], 2, "booHighPerformance"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("booMilitary", System.Data.OleDb.OleDbType.[Boolean], 2, "booMilitary"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("booMultiEngine", System.Data.OleDb.OleDbType.[Boolean], 2, "booMultiEngine"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("booRetractable", System.Data.OleDb.OleDbType.[Boolean], 2, "booRetractable"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("booTurbine", System.Data.OleDb.OleDbType.[Boolean], 2, "booTurbine"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("booTurboProp", System.Data.OleDb.OleDbType.[Boolean], 2, "booTurboProp"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("intSeatConfig", System.Data.OleDb.OleDbType.SmallInt, 0, "intSeatConfig"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("txtActMaker", System.Data.OleDb.OleDbType.VarWChar, 50, "txtActMaker"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("txtLongAcftName", System.Data.OleDb.OleDbType.VarWChar, 50, "txtLongAcftName"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_AcftTypeID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AcftTypeID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_AcftTypeName", System.Data.OleDb.OleDbType.VarWChar, 25, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AcftTypeName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_AcftTypeName1", System.Data.OleDb.OleDbType.VarWChar, 25, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AcftTypeName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_booFighter", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "booFighter", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_booHeavy", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "booHeavy", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_booHighPerformance", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "booHighPerformance", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_booMilitary", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "booMilitary", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_booMultiEngine", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "booMultiEngine", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_booRetractable", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "booRetractable", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_booTurbine", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "booTurbine", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_booTurboProp", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "booTurboProp", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_intSeatConfig", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "intSeatConfig", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_intSeatConfig1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "intSeatConfig", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_txtActMaker", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "txtActMaker", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_txtActMaker1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "txtActMaker", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_txtLongAcftName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "txtLongAcftName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_txtLongAcftName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "txtLongAcftName", System.Data.DataRowVersion.Original, Nothing))
        '
        'daAnnTotNew
        '
        Me.daAnnTotNew.DeleteCommand = Me.OleDbDeleteCommand3
        Me.daAnnTotNew.InsertCommand = Me.OleDbInsertCommand4
        Me.daAnnTotNew.SelectCommand = Me.OleDbSelectCommand15
        Me.daAnnTotNew.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblAnnualTotals", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("AnnTotalID", "AnnTotalID"), New System.Data.Common.DataColumnMapping("CheckArray", "CheckArray"), New System.Data.Common.DataColumnMapping("dblYTDTotals", "dblYTDTotals"), New System.Data.Common.DataColumnMapping("intYear", "intYear"), New System.Data.Common.DataColumnMapping("SubCat1", "SubCat1"), New System.Data.Common.DataColumnMapping("SubCat10", "SubCat10"), New System.Data.Common.DataColumnMapping("SubCat11", "SubCat11"), New System.Data.Common.DataColumnMapping("SubCat12", "SubCat12"), New System.Data.Common.DataColumnMapping("SubCat13", "SubCat13"), New System.Data.Common.DataColumnMapping("SubCat14", "SubCat14"), New System.Data.Common.DataColumnMapping("SubCat15", "SubCat15"), New System.Data.Common.DataColumnMapping("SubCat16", "SubCat16"), New System.Data.Common.DataColumnMapping("SubCat17", "SubCat17"), New System.Data.Common.DataColumnMapping("SubCat18", "SubCat18"), New System.Data.Common.DataColumnMapping("SubCat19", "SubCat19"), New System.Data.Common.DataColumnMapping("SubCat2", "SubCat2"), New System.Data.Common.DataColumnMapping("SubCat20", "SubCat20"), New System.Data.Common.DataColumnMapping("SubCat3", "SubCat3"), New System.Data.Common.DataColumnMapping("SubCat4", "SubCat4"), New System.Data.Common.DataColumnMapping("SubCat5", "SubCat5"), New System.Data.Common.DataColumnMapping("SubCat6", "SubCat6"), New System.Data.Common.DataColumnMapping("SubCat7", "SubCat7"), New System.Data.Common.DataColumnMapping("SubCat8", "SubCat8"), New System.Data.Common.DataColumnMapping("SubCat9", "SubCat9")})})
        Me.daAnnTotNew.UpdateCommand = Me.OleDbUpdateCommand3
        '
        'OleDbDeleteCommand3
        '
        Me.OleDbDeleteCommand3.CommandText = "DELETE FROM tblAnnualTotals WHERE (AnnTotalID = ?) AND (CheckArray = ? OR ? IS NU" & _
            "LL AND CheckArray IS NULL) AND (SubCat1 = ? OR ? IS NULL AND SubCat1 IS NULL) AN" & _
            "D (SubCat10 = ? OR ? IS NULL AND SubCat10 IS NULL) AND (SubCat11 = ? OR ? IS NUL" & _
            "L AND SubCat11 IS NULL) AND (SubCat12 = ? OR ? IS NULL AND SubCat12 IS NULL) AND" & _
            " (SubCat13 = ? OR ? IS NULL AND SubCat13 IS NULL) AND (SubCat14 = ? OR ? IS NULL " & _
            "AND SubCat14 IS NULL) AND (SubCat15 = ? OR ? IS NULL AND SubCat15 IS NULL) AND (S" & _
            "ubCat16 = ? OR ? IS NULL AND SubCat16 IS NULL) AND (SubCat17 = ? OR ? IS NULL AND" & _
            " SubCat17 IS NULL) AND (SubCat18 = ? OR ? IS NULL AND SubCat18 IS NULL) AND (SubC" & _
            "at19 = ? OR ? IS NULL AND SubCat19 IS NULL) AND (SubCat2 = ? OR ? IS NULL AND Sub" & _
            "Cat2 IS NULL) AND (SubCat20 = ? OR ? IS NULL AND SubCat20 IS NULL) AND (SubCat3 =" & _
            " ? OR ? IS NULL AND SubCat3 IS NULL) AND (SubCat4 = ? OR ? IS NULL AND SubCat4 IS" & _
            " NULL) AND (SubCat5 = ? OR ? IS NULL AND SubCat5 IS NULL) AND (SubCat6 = ? OR ? I" & _
            "S NULL AND SubCat6 IS NULL) AND (SubCat7 = ? OR ? IS NULL AND SubCat7 IS NULL) AN" & _
            "D (SubCat8 = ? OR ? IS NULL AND SubCat8 IS NULL) AND (SubCat9 = ? OR ? IS NULL AN" & _
            "D SubCat9 IS NULL) AND (dblYTDTotals = ? OR ? IS NULL AND dblYTDTotals IS NULL) A" & _
            "ND (intYear = ? OR ? IS NULL AND intYear IS NULL)"
        Me.OleDbDeleteCommand3.Connection = Me.cnNew
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_AnnTotalID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AnnTotalID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CheckArray", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CheckArray", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CheckArray1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CheckArray", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat11", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat10", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat10", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat101", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat10", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat111", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat11", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat112", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat11", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat12", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat12", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat121", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat12", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat13", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat13", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat131", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat13", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat14", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat14", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat141", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat14", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat15", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat15", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat151", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat15", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat16", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat16", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat161", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat16", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat17", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat17", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat171", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat17", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat18", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat18", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat181", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat18", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat19", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat19", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat191", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat19", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat2", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat21", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat20", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat20", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat201", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat20", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat3", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat3", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat31", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat3", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat4", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat4", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat41", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat4", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat5", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat5", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat51", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat5", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat6", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat6", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat61", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat6", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat7", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat7", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat71", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat7", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat8", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat8", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat81", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat8", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat9", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat9", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat91", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat9", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblYTDTotals", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblYTDTotals", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblYTDTotals1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblYTDTotals", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_intYear", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "intYear", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_intYear1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "intYear", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand4
        '
        Me.OleDbInsertCommand4.CommandText = "INSERT INTO tblAnnualTotals(AnnTotalID, CheckArray, dblYTDTotals, intYear, SubCat" & _
            "1, SubCat10, SubCat11, SubCat12, SubCat13, SubCat14, SubCat15, SubCat16, SubCat17" & _
            ", SubCat18, SubCat19, SubCat2, SubCat20, SubCat3, SubCat4, SubCat5, SubCat6, SubC" & _
            "at7, SubCat8, SubCat9) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?" & _
            ", ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand4.Connection = Me.cnNew
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("AnnTotalID", System.Data.OleDb.OleDbType.[Integer], 0, "AnnTotalID"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("CheckArray", System.Data.OleDb.OleDbType.VarWChar, 50, "CheckArray"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblYTDTotals", System.Data.OleDb.OleDbType.[Integer], 0, "dblYTDTotals"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("intYear", System.Data.OleDb.OleDbType.[Integer], 0, "intYear"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubCat1", System.Data.OleDb.OleDbType.[Integer], 0, "SubCat1"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubCat10", System.Data.OleDb.OleDbType.[Integer], 0, "SubCat10"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubCat11", System.Data.OleDb.OleDbType.[Integer], 0, "SubCat11"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubCat12", System.Data.OleDb.OleDbType.[Integer], 0, "SubCat12"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubCat13", System.Data.OleDb.OleDbType.[Integer], 0, "SubCat13"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubCat14", System.Data.OleDb.OleDbType.[Integer], 0, "SubCat14"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubCat15", System.Data.OleDb.OleDbType.[Integer], 0, "SubCat15"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubCat16", System.Data.OleDb.OleDbType.[Integer], 0, "SubCat16"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubCat17", System.Data.OleDb.OleDbType.[Integer], 0, "SubCat17"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubCat18", System.Data.OleDb.OleDbType.[Integer], 0, "SubCat18"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubCat19", System.Data.OleDb.OleDbType.[Integer], 0, "SubCat19"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubCat2", System.Data.OleDb.OleDbType.[Integer], 0, "SubCat2"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubCat20", System.Data.OleDb.OleDbType.[Integer], 0, "SubCat20"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubCat3", System.Data.OleDb.OleDbType.[Integer], 0, "SubCat3"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubCat4", System.Data.OleDb.OleDbType.[Integer], 0, "SubCat4"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubCat5", System.Data.OleDb.OleDbType.[Integer], 0, "SubCat5"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubCat6", System.Data.OleDb.OleDbType.[Integer], 0, "SubCat6"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubCat7", System.Data.OleDb.OleDbType.[Integer], 0, "SubCat7"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubCat8", System.Data.OleDb.OleDbType.[Integer], 0, "SubCat8"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubCat9", System.Data.OleDb.OleDbType.[Integer], 0, "SubCat9"))
        '
        'OleDbSelectCommand15
        '
        Me.OleDbSelectCommand15.CommandText = "SELECT AnnTotalID, CheckArray, dblYTDTotals, intYear, SubCat1, SubCat10, SubCat11" & _
            ", SubCat12, SubCat13, SubCat14, SubCat15, SubCat16, SubCat17, SubCat18, SubCat19" & _
            ", SubCat2, SubCat20, SubCat3, SubCat4, SubCat5, SubCat6, SubCat7, SubCat8, SubCa" & _
            "t9 FROM tblAnnualTotals"
        Me.OleDbSelectCommand15.Connection = Me.cnNew
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.CommandText = "UPDATE tblAnnualTotals SET AnnTotalID = ?, CheckArray = ?, dblYTDTotals = ?, intY" & _
            "ear = ?, SubCat1 = ?, SubCat10 = ?, SubCat11 = ?, SubCat12 = ?, SubCat13 = ?, Su" & _
            "bCat14 = ?, SubCat15 = ?, SubCat16 = ?, SubCat17 = ?, SubCat18 = ?, SubCat19 = ?" & _
            ", SubCat2 = ?, SubCat20 = ?, SubCat3 = ?, SubCat4 = ?, SubCat5 = ?, SubCat6 = ?," & _
            " SubCat7 = ?, SubCat8 = ?, SubCat9 = ? WHERE (AnnTotalID = ?) AND (CheckArray = " & _
            "? OR ? IS NULL AND CheckArray IS NULL) AND (SubCat1 = ? OR ? IS NULL AND SubCat1" & _
            " IS NULL) AND (SubCat10 = ? OR ? IS NULL AND SubCat10 IS NULL) AND (SubCat11 = ?" & _
            " OR ? IS NULL AND SubCat11 IS NULL) AND (SubCat12 = ? OR ? IS NULL AND SubCat12 " & _
            "IS NULL) AND (SubCat13 = ? OR ? IS NULL AND SubCat13 IS NULL) AND (SubCat14 = ? " & _
            "OR ? IS NULL AND SubCat14 IS NULL) AND (SubCat15 = ? OR ? IS NULL AND SubCat15 I" & _
            "S NULL) AND (SubCat16 = ? OR ? IS NULL AND SubCat16 IS NULL) AND (SubCat17 = ? O" & _
            "R ? IS NULL AND SubCat17 IS NULL) AND (SubCat18 = ? OR ? IS NULL AND SubCat18 IS " & _
            "NULL) AND (SubCat19 = ? OR ? IS NULL AND SubCat19 IS NULL) AND (SubCat2 = ? OR ?" & _
            " IS NULL AND SubCat2 IS NULL) AND (SubCat20 = ? OR ? IS NULL AND SubCat20 IS NULL" & _
            ") AND (SubCat3 = ? OR ? IS NULL AND SubCat3 IS NULL) AND (SubCat4 = ? OR ? IS NU" & _
            "LL AND SubCat4 IS NULL) AND (SubCat5 = ? OR ? IS NULL AND SubCat5 IS NULL) AND (S" & _
            "ubCat6 = ? OR ? IS NULL AND SubCat6 IS NULL) AND (SubCat7 = ? OR ? IS NULL AND Su" & _
            "bCat7 IS NULL) AND (SubCat8 = ? OR ? IS NULL AND SubCat8 IS NULL) AND (SubCat9 = " & _
            "? OR ? IS NULL AND SubCat9 IS NULL) AND (dblYTDTotals = ? OR ? IS NULL AND dblYTD" & _
            "Totals IS NULL) AND (intYear = ? OR ? IS NULL AND intYear IS NULL)"
        Me.OleDbUpdateCommand3.Connection = Me.cnNew
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("AnnTotalID", System.Data.OleDb.OleDbType.[Integer], 0, "AnnTotalID"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("CheckArray", System.Data.OleDb.OleDbType.VarWChar, 50, "CheckArray"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblYTDTotals", System.Data.OleDb.OleDbType.[Integer], 0, "dblYTDTotals"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("intYear", System.Data.OleDb.OleDbType.[Integer], 0, "intYear"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubCat1", System.Data.OleDb.OleDbType.[Integer], 0, "SubCat1"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubCat10", System.Data.OleDb.OleDbType.[Integer], 0, "SubCat10"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubCat11", System.Data.OleDb.OleDbType.[Integer], 0, "SubCat11"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubCat12", System.Data.OleDb.OleDbType.[Integer], 0, "SubCat12"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubCat13", System.Data.OleDb.OleDbType.[Integer], 0, "SubCat13"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubCat14", System.Data.OleDb.OleDbType.[Integer], 0, "SubCat14"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubCat15", System.Data.OleDb.OleDbType.[Integer], 0, "SubCat15"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubCat16", System.Data.OleDb.OleDbType.[Integer], 0, "SubCat16"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubCat17", System.Data.OleDb.OleDbType.[Integer], 0, "SubCat17"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubCat18", System.Data.OleDb.OleDbType.[Integer], 0, "SubCat18"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubCat19", System.Data.OleDb.OleDbType.[Integer], 0, "SubCat19"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubCat2", System.Data.OleDb.OleDbType.[Integer], 0, "SubCat2"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubCat20", System.Data.OleDb.OleDbType.[Integer], 0, "SubCat20"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubCat3", System.Data.OleDb.OleDbType.[Integer], 0, "SubCat3"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubCat4", System.Data.OleDb.OleDbType.[Integer], 0, "SubCat4"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubCat5", System.Data.OleDb.OleDbType.[Integer], 0, "SubCat5"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubCat6", System.Data.OleDb.OleDbType.[Integer], 0, "SubCat6"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubCat7", System.Data.OleDb.OleDbType.[Integer], 0, "SubCat7"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubCat8", System.Data.OleDb.OleDbType.[Integer], 0, "SubCat8"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubCat9", System.Data.OleDb.OleDbType.[Integer], 0, "SubCat9"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_AnnTotalID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AnnTotalID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CheckArray", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CheckArray", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CheckArray1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CheckArray", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat11", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat10", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat10", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat101", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat10", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat111", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat11", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat112", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat11", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat12", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat12", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat121", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat12", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat13", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat13", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat131", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat13", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat14", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat14", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat141", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat14", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat15", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat15", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat151", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat15", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat16", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat16", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat161", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat16", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat17", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat17", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat171", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat17", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat18", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat18", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat181", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat18", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat19", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat19", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat191", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat19", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat2", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat21", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat20", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat20", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat201", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat20", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat3", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat3", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat31", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat3", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat4", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat4", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat41", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat4", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat5", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat5", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat51", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat5", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat6", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat6", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat61", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat6", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat7", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat7", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat71", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat7", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat8", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat8", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat81", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat8", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat9", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat9", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubCat91", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubCat9", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblYTDTotals", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblYTDTotals", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblYTDTotals1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblYTDTotals", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_intYear", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "intYear", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_intYear1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "intYear", System.Data.DataRowVersion.Original, Nothing))
        '
        'daAuxFltNew
        '
        Me.daAuxFltNew.DeleteCommand = Me.OleDbDeleteCommand4
        Me.daAuxFltNew.InsertCommand = Me.OleDbInsertCommand5
        Me.daAuxFltNew.SelectCommand = Me.OleDbSelectCommand16
        Me.daAuxFltNew.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblAuxFLightTime", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("AuxFlightTimeID", "AuxFlightTimeID"), New System.Data.Common.DataColumnMapping("dblCustom02", "dblCustom02"), New System.Data.Common.DataColumnMapping("dblCustom01", "dblCustom01"), New System.Data.Common.DataColumnMapping("dblDualReceived", "dblDualReceived"), New System.Data.Common.DataColumnMapping("dblEvaluatorTime", "dblEvaluatorTime"), New System.Data.Common.DataColumnMapping("dblFormation", "dblFormation"), New System.Data.Common.DataColumnMapping("dblIPTime", "dblIPTime"), New System.Data.Common.DataColumnMapping("dblOtherTime", "dblOtherTime"), New System.Data.Common.DataColumnMapping("dblPrimaryTime", "dblPrimaryTime"), New System.Data.Common.DataColumnMapping("EventID", "EventID"), New System.Data.Common.DataColumnMapping("dblXCountry", "dblXCountry"), New System.Data.Common.DataColumnMapping("dblSolo", "dblSolo"), New System.Data.Common.DataColumnMapping("dblSimular", "dblSimular"), New System.Data.Common.DataColumnMapping("dblSimIFR", "dblSimIFR"), New System.Data.Common.DataColumnMapping("dblSecondaryTime", "dblSecondaryTime")})})
        Me.daAuxFltNew.UpdateCommand = Me.OleDbUpdateCommand4
        '
        'OleDbDeleteCommand4
        '
        Me.OleDbDeleteCommand4.CommandText = "DELETE FROM tblAuxFLightTime WHERE (AuxFlightTimeID = ?) AND (EventID = ? OR ? IS" & _
            " NULL AND EventID IS NULL) AND (dblCustom01 = ? OR ? IS NULL AND dblCustom01 IS " & _
            "NULL) AND (dblCustom02 = ? OR ? IS NULL AND dblCustom02 IS NULL) AND (dblDualRec" & _
            "eived = ? OR ? IS NULL AND dblDualReceived IS NULL) AND (dblEvaluatorTime = ? OR" & _
            " ? IS NULL AND dblEvaluatorTime IS NULL) AND (dblFormation = ? OR ? IS NULL AND " & _
            "dblFormation IS NULL) AND (dblIPTime = ? OR ? IS NULL AND dblIPTime IS NULL) AND" & _
            " (dblOtherTime = ? OR ? IS NULL AND dblOtherTime IS NULL) AND (dblPrimaryTime = " & _
            "? OR ? IS NULL AND dblPrimaryTime IS NULL) AND (dblSecondaryTime = ? OR ? IS NUL" & _
            "L AND dblSecondaryTime IS NULL) AND (dblSimIFR = ? OR ? IS NULL AND dblSimIFR IS" & _
            " NULL) AND (dblSimular = ? OR ? IS NULL AND dblSimular IS NULL) AND (dblSolo = ?" & _
            " OR ? IS NULL AND dblSolo IS NULL) AND (dblXCountry = ? OR ? IS NULL AND dblXCoun" & _
            "try IS NULL)"
        Me.OleDbDeleteCommand4.Connection = Me.cnNew
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_AuxFlightTimeID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AuxFlightTimeID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblCustom01", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblCustom01", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblCustom011", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblCustom01", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblCustom02", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblCustom02", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblCustom021", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblCustom02", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblDualReceived", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblDualReceived", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblDualReceived1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblDualReceived", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblEvaluatorTime", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblEvaluatorTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblEvaluatorTime1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblEvaluatorTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblFormation", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblFormation", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblFormation1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblFormation", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblIPTime", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblIPTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblIPTime1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblIPTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblOtherTime", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblOtherTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblOtherTime1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblOtherTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblPrimaryTime", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblPrimaryTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblPrimaryTime1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblPrimaryTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblSecondaryTime", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblSecondaryTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblSecondaryTime1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblSecondaryTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblSimIFR", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblSimIFR", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblSimIFR1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblSimIFR", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblSimular", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblSimular", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblSimular1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblSimular", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblSolo", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblSolo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblSolo1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblSolo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblXCountry", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblXCountry", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblXCountry1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblXCountry", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand5
        '
        Me.OleDbInsertCommand5.CommandText = "INSERT INTO tblAuxFLightTime(AuxFlightTimeID, dblCustom02, dblCustom01, dblDualRec" & _
            "eived, dblEvaluatorTime, dblFormation, dblIPTime, dblOtherTime, dblPrimaryTime, E" & _
            "ventID, dblXCountry, dblSolo, dblSimular, dblSimIFR, dblSecondaryTime) VALUES (?," & _
            " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand5.Connection = Me.cnNew
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("AuxFlightTimeID", System.Data.OleDb.OleDbType.[Integer], 0, "AuxFlightTimeID"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblCustom02", System.Data.OleDb.OleDbType.[Integer], 0, "dblCustom02"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblCustom01", System.Data.OleDb.OleDbType.[Integer], 0, "dblCustom01"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblDualReceived", System.Data.OleDb.OleDbType.[Integer], 0, "dblDualReceived"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblEvaluatorTime", System.Data.OleDb.OleDbType.[Integer], 0, "dblEvaluatorTime"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblFormation", System.Data.OleDb.OleDbType.[Integer], 0, "dblFormation"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblIPTime", System.Data.OleDb.OleDbType.[Integer], 0, "dblIPTime"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblOtherTime", System.Data.OleDb.OleDbType.[Integer], 0, "dblOtherTime"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblPrimaryTime", System.Data.OleDb.OleDbType.[Integer], 0, "dblPrimaryTime"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("EventID", System.Data.OleDb.OleDbType.[Integer], 0, "EventID"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblXCountry", System.Data.OleDb.OleDbType.[Integer], 0, "dblXCountry"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblSolo", System.Data.OleDb.OleDbType.[Integer], 0, "dblSolo"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblSimular", System.Data.OleDb.OleDbType.[Integer], 0, "dblSimular"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblSimIFR", System.Data.OleDb.OleDbType.[Integer], 0, "dblSimIFR"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblSecondaryTime", System.Data.OleDb.OleDbType.[Integer], 0, "dblSecondaryTime"))
        '
        'OleDbSelectCommand16
        '
        Me.OleDbSelectCommand16.CommandText = "SELECT AuxFlightTimeID, dblCustom02, dblCustom01, dblDualReceived, dblEvaluatorTi" & _
            "me, dblFormation, dblIPTime, dblOtherTime, dblPrimaryTime, EventID, dblXCountry," & _
            " dblSolo, dblSimular, dblSimIFR, dblSecondaryTime FROM tblAuxFLightTime"
        Me.OleDbSelectCommand16.Connection = Me.cnNew
        '
        'OleDbUpdateCommand4
        '
        Me.OleDbUpdateCommand4.CommandText = "UPDATE tblAuxFLightTime SET AuxFlightTimeID = ?, dblCustom02 = ?, dblCustom01 = ?" & _
            ", dblDualReceived = ?, dblEvaluatorTime = ?, dblFormation = ?, dblIPTime = ?, db" & _
            "lOtherTime = ?, dblPrimaryTime = ?, EventID = ?, dblXCountry = ?, dblSolo = ?, d" & _
            "blSimular = ?, dblSimIFR = ?, dblSecondaryTime = ? WHERE (AuxFlightTimeID = ?) A" & _
            "ND (EventID = ? OR ? IS NULL AND EventID IS NULL) AND (dblCustom01 = ? OR ? IS N" & _
            "ULL AND dblCustom01 IS NULL) AND (dblCustom02 = ? OR ? IS NULL AND dblCustom02 I" & _
            "S NULL) AND (dblDualReceived = ? OR ? IS NULL AND dblDualReceived IS NULL) AND (d" & _
            "blEvaluatorTime = ? OR ? IS NULL AND dblEvaluatorTime IS NULL) AND (dblFormation" & _
            " = ? OR ? IS NULL AND dblFormation IS NULL) AND (dblIPTime = ? OR ? IS NULL AND " & _
            "dblIPTime IS NULL) AND (dblOtherTime = ? OR ? IS NULL AND dblOtherTime IS NULL) " & _
            "AND (dblPrimaryTime = ? OR ? IS NULL AND dblPrimaryTime IS NULL) AND (dblSecondar" & _
            "yTime = ? OR ? IS NULL AND dblSecondaryTime IS NULL) AND (dblSimIFR = ? OR ? IS N" & _
            "ULL AND dblSimIFR IS NULL) AND (dblSimular = ? OR ? IS NULL AND dblSimular IS NUL" & _
            "L) AND (dblSolo = ? OR ? IS NULL AND dblSolo IS NULL) AND (dblXCountry = ? OR ? " & _
            "IS NULL AND dblXCountry IS NULL)"
        Me.OleDbUpdateCommand4.Connection = Me.cnNew
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("AuxFlightTimeID", System.Data.OleDb.OleDbType.[Integer], 0, "AuxFlightTimeID"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblCustom02", System.Data.OleDb.OleDbType.[Integer], 0, "dblCustom02"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblCustom01", System.Data.OleDb.OleDbType.[Integer], 0, "dblCustom01"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblDualReceived", System.Data.OleDb.OleDbType.[Integer], 0, "dblDualReceived"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblEvaluatorTime", System.Data.OleDb.OleDbType.[Integer], 0, "dblEvaluatorTime"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblFormation", System.Data.OleDb.OleDbType.[Integer], 0, "dblFormation"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblIPTime", System.Data.OleDb.OleDbType.[Integer], 0, "dblIPTime"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblOtherTime", System.Data.OleDb.OleDbType.[Integer], 0, "dblOtherTime"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblPrimaryTime", System.Data.OleDb.OleDbType.[Integer], 0, "dblPrimaryTime"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("EventID", System.Data.OleDb.OleDbType.[Integer], 0, "EventID"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblXCountry", System.Data.OleDb.OleDbType.[Integer], 0, "dblXCountry"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblSolo", System.Data.OleDb.OleDbType.[Integer], 0, "dblSolo"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblSimular", System.Data.OleDb.OleDbType.[Integer], 0, "dblSimular"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblSimIFR", System.Data.OleDb.OleDbType.[Integer], 0, "dblSimIFR"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblSecondaryTime", System.Data.OleDb.OleDbType.[Integer], 0, "dblSecondaryTime"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_AuxFlightTimeID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AuxFlightTimeID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblCustom01", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblCustom01", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblCustom011", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblCustom01", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblCustom02", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblCustom02", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblCustom021", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblCustom02", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblDualReceived", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblDualReceived", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblDualReceived1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblDualReceived", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblEvaluatorTime", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblEvaluatorTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblEvaluatorTime1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblEvaluatorTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblFormation", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblFormation", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblFormation1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblFormation", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblIPTime", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblIPTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblIPTime1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblIPTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblOtherTime", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblOtherTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblOtherTime1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblOtherTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblPrimaryTime", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblPrimaryTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblPrimaryTime1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblPrimaryTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblSecondaryTime", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblSecondaryTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblSecondaryTime1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblSecondaryTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblSimIFR", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblSimIFR", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblSimIFR1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblSimIFR", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblSimular", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblSimular", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblSimular1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblSimular", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblSolo", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblSolo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblSolo1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblSolo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblXCountry", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblXCountry", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblXCountry1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblXCountry", System.Data.DataRowVersion.Original, Nothing))
        '
        'daCurInfNew
        '
        Me.daCurInfNew.SelectCommand = Me.OleDbSelectCommand17
        '
        'OleDbSelectCommand17
        '
        Me.OleDbSelectCommand17.CommandText = "SELECT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    tblCurrencyInfo.CurrencyInfoID, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    tblCurrencyInfo.EventInfoID, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    tblCurrencyInfo.intAcftType, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    tblCurrencyInfo.NumOfPdsBasic, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    tblCurrencyInfo.PeriodBasic, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    tblCurrencyInfo.FreqBasic, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    tblCurrencyInfo.NumOfPdsExtnd, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   " & _
            " tblCurrencyInfo.PeriodExtended, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    tblCurrencyInfo.FreqExtended" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    tblCurrencyInfo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "; "
        Me.OleDbSelectCommand17.Connection = Me.cnNew
        '
        'daEvntAccNew
        '
        Me.daEvntAccNew.DeleteCommand = Me.OleDbDeleteCommand6
        Me.daEvntAccNew.InsertCommand = Me.OleDbInsertCommand7
        Me.daEvntAccNew.SelectCommand = Me.OleDbSelectCommand18
        Me.daEvntAccNew.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblEventAcc", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("DayOrNt", "DayOrNt"), New System.Data.Common.DataColumnMapping("EvenAccID", "EvenAccID"), New System.Data.Common.DataColumnMapping("EventInfoID", "EventInfoID"), New System.Data.Common.DataColumnMapping("LogEventID", "LogEventID"), New System.Data.Common.DataColumnMapping("NumAcc", "NumAcc"), New System.Data.Common.DataColumnMapping("Seat", "Seat")})})
        Me.daEvntAccNew.UpdateCommand = Me.OleDbUpdateCommand6
        '
        'OleDbDeleteCommand6
        '
        Me.OleDbDeleteCommand6.CommandText = "DELETE FROM tblEventAcc WHERE (EvenAccID = ?) AND (DayOrNt = ?) AND (EventInfoID " & _
            "= ? OR ? IS NULL AND EventInfoID IS NULL) AND (LogEventID = ? OR ? IS NULL AND L" & _
            "ogEventID IS NULL) AND (NumAcc = ? OR ? IS NULL AND NumAcc IS NULL) AND (Seat = " & _
            "? OR ? IS NULL AND Seat IS NULL)"
        Me.OleDbDeleteCommand6.Connection = Me.cnNew
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EvenAccID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EvenAccID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DayOrNt", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DayOrNt", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventInfoID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventInfoID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventInfoID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventInfoID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LogEventID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LogEventID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LogEventID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LogEventID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_NumAcc", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NumAcc", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_NumAcc1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NumAcc", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Seat", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Seat", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Seat1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Seat", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand7
        '
        Me.OleDbInsertCommand7.CommandText = "INSERT INTO tblEventAcc(DayOrNt, EvenAccID, EventInfoID, LogEventID, NumAcc, Seat)" & _
            " VALUES (?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand7.Connection = Me.cnNew
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("DayOrNt", System.Data.OleDb.OleDbType.[Boolean], 2, "DayOrNt"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("EvenAccID", System.Data.OleDb.OleDbType.[Integer], 0, "EvenAccID"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("EventInfoID", System.Data.OleDb.OleDbType.[Integer], 0, "EventInfoID"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("LogEventID", System.Data.OleDb.OleDbType.[Integer], 0, "LogEventID"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("NumAcc", System.Data.OleDb.OleDbType.SmallInt, 0, "NumAcc"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Seat", System.Data.OleDb.OleDbType.SmallInt, 0, "Seat"))
        '
        'OleDbSelectCommand18
        '
        Me.OleDbSelectCommand18.CommandText = "SELECT DayOrNt, EvenAccID, EventInfoID, LogEventID, NumAcc, Seat FROM tblEventAcc"
        Me.OleDbSelectCommand18.Connection = Me.cnNew
        '
        'OleDbUpdateCommand6
        '
        Me.OleDbUpdateCommand6.CommandText = "UPDATE tblEventAcc SET DayOrNt = ?, EvenAccID = ?, EventInfoID = ?, LogEventID = " & _
            "?, NumAcc = ?, Seat = ? WHERE (EvenAccID = ?) AND (DayOrNt = ?) AND (EventInfoID" & _
            " = ? OR ? IS NULL AND EventInfoID IS NULL) AND (LogEventID = ? OR ? IS NULL AND " & _
            "LogEventID IS NULL) AND (NumAcc = ? OR ? IS NULL AND NumAcc IS NULL) AND (Seat =" & _
            " ? OR ? IS NULL AND Seat IS NULL)"
        Me.OleDbUpdateCommand6.Connection = Me.cnNew
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("DayOrNt", System.Data.OleDb.OleDbType.[Boolean], 2, "DayOrNt"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("EvenAccID", System.Data.OleDb.OleDbType.[Integer], 0, "EvenAccID"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("EventInfoID", System.Data.OleDb.OleDbType.[Integer], 0, "EventInfoID"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("LogEventID", System.Data.OleDb.OleDbType.[Integer], 0, "LogEventID"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("NumAcc", System.Data.OleDb.OleDbType.SmallInt, 0, "NumAcc"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Seat", System.Data.OleDb.OleDbType.SmallInt, 0, "Seat"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EvenAccID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EvenAccID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DayOrNt", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DayOrNt", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventInfoID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventInfoID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventInfoID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventInfoID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LogEventID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LogEventID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LogEventID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LogEventID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_NumAcc", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NumAcc", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_NumAcc1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NumAcc", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Seat", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Seat", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Seat1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Seat", System.Data.DataRowVersion.Original, Nothing))
        '
        'daEvntInfNew
        '
        Me.daEvntInfNew.DeleteCommand = Me.OleDbDeleteCommand7
        Me.daEvntInfNew.InsertCommand = Me.OleDbInsertCommand8
        Me.daEvntInfNew.SelectCommand = Me.OleDbSelectCommand19
        Me.daEvntInfNew.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblEventInfo", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("EventInfoID", "EventInfoID"), New System.Data.Common.DataColumnMapping("EventName", "EventName"), New System.Data.Common.DataColumnMapping("EventType", "EventType"), New System.Data.Common.DataColumnMapping("LongName", "LongName")})})
        Me.daEvntInfNew.UpdateCommand = Me.OleDbUpdateCommand7
        '
        'OleDbDeleteCommand7
        '
        Me.OleDbDeleteCommand7.CommandText = "DELETE FROM tblEventInfo WHERE (EventInfoID = ?) AND (EventName = ? OR ? IS NULL " & _
            "AND EventName IS NULL) AND (EventType = ? OR ? IS NULL AND EventType IS NULL) AN" & _
            "D (LongName = ? OR ? IS NULL AND LongName IS NULL)"
        Me.OleDbDeleteCommand7.Connection = Me.cnNew
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventInfoID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventInfoID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventType", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventType", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventType1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventType", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LongName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LongName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LongName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LongName", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand8
        '
        Me.OleDbInsertCommand8.CommandText = "INSERT INTO tblEventInfo(EventInfoID, EventName, EventType, LongName) VALUES (?, " & _
            "?, ?, ?)"
        Me.OleDbInsertCommand8.Connection = Me.cnNew
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("EventInfoID", System.Data.OleDb.OleDbType.[Integer], 0, "EventInfoID"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("EventName", System.Data.OleDb.OleDbType.VarWChar, 50, "EventName"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("EventType", System.Data.OleDb.OleDbType.[Integer], 0, "EventType"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("LongName", System.Data.OleDb.OleDbType.VarWChar, 50, "LongName"))
        '
        'OleDbSelectCommand19
        '
        Me.OleDbSelectCommand19.CommandText = "SELECT EventInfoID, EventName, EventType, LongName FROM tblEventInfo"
        Me.OleDbSelectCommand19.Connection = Me.cnNew
        '
        'OleDbUpdateCommand7
        '
        Me.OleDbUpdateCommand7.CommandText = "UPDATE tblEventInfo SET EventInfoID = ?, EventName = ?, EventType = ?, LongName =" & _
            " ? WHERE (EventInfoID = ?) AND (EventName = ? OR ? IS NULL AND EventName IS NULL" & _
            ") AND (EventType = ? OR ? IS NULL AND EventType IS NULL) AND (LongName = ? OR ? " & _
            "IS NULL AND LongName IS NULL)"
        Me.OleDbUpdateCommand7.Connection = Me.cnNew
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("EventInfoID", System.Data.OleDb.OleDbType.[Integer], 0, "EventInfoID"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("EventName", System.Data.OleDb.OleDbType.VarWChar, 50, "EventName"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("EventType", System.Data.OleDb.OleDbType.[Integer], 0, "EventType"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("LongName", System.Data.OleDb.OleDbType.VarWChar, 50, "LongName"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventInfoID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventInfoID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventType", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventType", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventType1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventType", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LongName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LongName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LongName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LongName", System.Data.DataRowVersion.Original, Nothing))
        '
        'daEvntTypeNew
        '
        Me.daEvntTypeNew.DeleteCommand = Me.OleDbDeleteCommand8
        Me.daEvntTypeNew.InsertCommand = Me.OleDbInsertCommand9
        Me.daEvntTypeNew.SelectCommand = Me.OleDbSelectCommand20
        Me.daEvntTypeNew.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblEventType", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("EventTypeName", "EventTypeName"), New System.Data.Common.DataColumnMapping("EventTypeID", "EventTypeID")})})
        Me.daEvntTypeNew.UpdateCommand = Me.OleDbUpdateCommand8
        '
        'OleDbDeleteCommand8
        '
        Me.OleDbDeleteCommand8.CommandText = "DELETE FROM tblEventType WHERE (EventTypeID = ?) AND (EventTypeName = ? OR ? IS N" & _
            "ULL AND EventTypeName IS NULL)"
        Me.OleDbDeleteCommand8.Connection = Me.cnNew
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventTypeID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventTypeID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventTypeName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventTypeName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventTypeName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventTypeName", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand9
        '
        Me.OleDbInsertCommand9.CommandText = "INSERT INTO tblEventType(EventTypeName, EventTypeID) VALUES (?, ?)"
        Me.OleDbInsertCommand9.Connection = Me.cnNew
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("EventTypeName", System.Data.OleDb.OleDbType.VarWChar, 50, "EventTypeName"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("EventTypeID", System.Data.OleDb.OleDbType.[Integer], 0, "EventTypeID"))
        '
        'OleDbSelectCommand20
        '
        Me.OleDbSelectCommand20.CommandText = "SELECT EventTypeName, EventTypeID FROM tblEventType"
        Me.OleDbSelectCommand20.Connection = Me.cnNew
        '
        'OleDbUpdateCommand8
        '
        Me.OleDbUpdateCommand8.CommandText = "UPDATE tblEventType SET EventTypeName = ?, EventTypeID = ? WHERE (EventTypeID = ?" & _
            ") AND (EventTypeName = ? OR ? IS NULL AND EventTypeName IS NULL)"
        Me.OleDbUpdateCommand8.Connection = Me.cnNew
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("EventTypeName", System.Data.OleDb.OleDbType.VarWChar, 50, "EventTypeName"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("EventTypeID", System.Data.OleDb.OleDbType.[Integer], 0, "EventTypeID"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventTypeID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventTypeID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventTypeName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventTypeName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventTypeName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventTypeName", System.Data.DataRowVersion.Original, Nothing))
        '
        'daICAONew
        '
        Me.daICAONew.DeleteCommand = Me.OleDbDeleteCommand9
        Me.daICAONew.InsertCommand = Me.OleDbInsertCommand10
        Me.daICAONew.SelectCommand = Me.OleDbSelectCommand21
        Me.daICAONew.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblICAO", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("AirportName", "AirportName"), New System.Data.Common.DataColumnMapping("DateLast", "DateLast"), New System.Data.Common.DataColumnMapping("ICAO", "ICAO"), New System.Data.Common.DataColumnMapping("ICAOID", "ICAOID"), New System.Data.Common.DataColumnMapping("LatLong", "LatLong")})})
        Me.daICAONew.UpdateCommand = Me.OleDbUpdateCommand9
        '
        'OleDbDeleteCommand9
        '
        Me.OleDbDeleteCommand9.CommandText = "DELETE FROM tblICAO WHERE (ICAOID = ?) AND (AirportName = ? OR ? IS NULL AND Airp" & _
            "ortName IS NULL) AND (DateLast = ? OR ? IS NULL AND DateLast IS NULL) AND (ICAO " & _
            "= ? OR ? IS NULL AND ICAO IS NULL) AND (LatLong = ? OR ? IS NULL AND LatLong IS " & _
            "NULL)"
        Me.OleDbDeleteCommand9.Connection = Me.cnNew
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ICAOID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ICAOID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_AirportName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AirportName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_AirportName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AirportName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DateLast", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DateLast", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DateLast1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DateLast", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ICAO", System.Data.OleDb.OleDbType.VarWChar, 6, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ICAO", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ICAO1", System.Data.OleDb.OleDbType.VarWChar, 6, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ICAO", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LatLong", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LatLong", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LatLong1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LatLong", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand10
        '
        Me.OleDbInsertCommand10.CommandText = "INSERT INTO tblICAO(AirportName, DateLast, ICAO, ICAOID, LatLong) VALUES (?, ?, ?" & _
            ", ?, ?)"
        Me.OleDbInsertCommand10.Connection = Me.cnNew
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("AirportName", System.Data.OleDb.OleDbType.VarWChar, 50, "AirportName"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("DateLast", System.Data.OleDb.OleDbType.DBDate, 0, "DateLast"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("ICAO", System.Data.OleDb.OleDbType.VarWChar, 6, "ICAO"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("ICAOID", System.Data.OleDb.OleDbType.[Integer], 0, "ICAOID"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("LatLong", System.Data.OleDb.OleDbType.VarWChar, 50, "LatLong"))
        '
        'OleDbSelectCommand21
        '
        Me.OleDbSelectCommand21.CommandText = "SELECT AirportName, DateLast, ICAO, ICAOID, LatLong FROM tblICAO"
        Me.OleDbSelectCommand21.Connection = Me.cnNew
        '
        'OleDbUpdateCommand9
        '
        Me.OleDbUpdateCommand9.CommandText = "UPDATE tblICAO SET AirportName = ?, DateLast = ?, ICAO = ?, ICAOID = ?, LatLong =" & _
            " ? WHERE (ICAOID = ?) AND (AirportName = ? OR ? IS NULL AND AirportName IS NULL)" & _
            " AND (DateLast = ? OR ? IS NULL AND DateLast IS NULL) AND (ICAO = ? OR ? IS NULL" & _
            " AND ICAO IS NULL) AND (LatLong = ? OR ? IS NULL AND LatLong IS NULL)"
        Me.OleDbUpdateCommand9.Connection = Me.cnNew
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("AirportName", System.Data.OleDb.OleDbType.VarWChar, 50, "AirportName"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("DateLast", System.Data.OleDb.OleDbType.DBDate, 0, "DateLast"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("ICAO", System.Data.OleDb.OleDbType.VarWChar, 6, "ICAO"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("ICAOID", System.Data.OleDb.OleDbType.[Integer], 0, "ICAOID"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("LatLong", System.Data.OleDb.OleDbType.VarWChar, 50, "LatLong"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ICAOID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ICAOID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_AirportName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AirportName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_AirportName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AirportName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DateLast", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DateLast", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DateLast1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DateLast", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ICAO", System.Data.OleDb.OleDbType.VarWChar, 6, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ICAO", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ICAO1", System.Data.OleDb.OleDbType.VarWChar, 6, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ICAO", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LatLong", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LatLong", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LatLong1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LatLong", System.Data.DataRowVersion.Original, Nothing))
        '
        'daOPRNew
        '
        Me.daOPRNew.DeleteCommand = Me.OleDbDeleteCommand10
        Me.daOPRNew.InsertCommand = Me.OleDbInsertCommand11
        Me.daOPRNew.SelectCommand = Me.OleDbSelectCommand22
        Me.daOPRNew.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblOPRData", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("dblCargo", "dblCargo"), New System.Data.Common.DataColumnMapping("dblPAX", "dblPAX"), New System.Data.Common.DataColumnMapping("EventID", "EventID"), New System.Data.Common.DataColumnMapping("OPRInfoID", "OPRInfoID")})})
        Me.daOPRNew.UpdateCommand = Me.OleDbUpdateCommand10
        '
        'OleDbDeleteCommand10
        '
        Me.OleDbDeleteCommand10.CommandText = "DELETE FROM tblOPRData WHERE (OPRInfoID = ?) AND (EventID = ? OR ? IS NULL AND Ev" & _
            "entID IS NULL) AND (dblCargo = ? OR ? IS NULL AND dblCargo IS NULL) AND (dblPAX " & _
            "= ? OR ? IS NULL AND dblPAX IS NULL)"
        Me.OleDbDeleteCommand10.Connection = Me.cnNew
        Me.OleDbDeleteCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_OPRInfoID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OPRInfoID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblCargo", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblCargo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblCargo1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblCargo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblPAX", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblPAX", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblPAX1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblPAX", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand11
        '
        Me.OleDbInsertCommand11.CommandText = "INSERT INTO tblOPRData(dblCargo, dblPAX, EventID, OPRInfoID) VALUES (?, ?, ?, ?)"
        Me.OleDbInsertCommand11.Connection = Me.cnNew
        Me.OleDbInsertCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblCargo", System.Data.OleDb.OleDbType.[Integer], 0, "dblCargo"))
        Me.OleDbInsertCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblPAX", System.Data.OleDb.OleDbType.[Integer], 0, "dblPAX"))
        Me.OleDbInsertCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("EventID", System.Data.OleDb.OleDbType.[Integer], 0, "EventID"))
        Me.OleDbInsertCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("OPRInfoID", System.Data.OleDb.OleDbType.[Integer], 0, "OPRInfoID"))
        '
        'OleDbSelectCommand22
        '
        Me.OleDbSelectCommand22.CommandText = "SELECT dblCargo, dblPAX, EventID, OPRInfoID FROM tblOPRData"
        Me.OleDbSelectCommand22.Connection = Me.cnNew
        '
        'OleDbUpdateCommand10
        '
        Me.OleDbUpdateCommand10.CommandText = "UPDATE tblOPRData SET dblCargo = ?, dblPAX = ?, EventID = ?, OPRInfoID = ? WHERE " & _
            "(OPRInfoID = ?) AND (EventID = ? OR ? IS NULL AND EventID IS NULL) AND (dblCargo" & _
            " = ? OR ? IS NULL AND dblCargo IS NULL) AND (dblPAX = ? OR ? IS NULL AND dblPAX " & _
            "IS NULL)"
        Me.OleDbUpdateCommand10.Connection = Me.cnNew
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblCargo", System.Data.OleDb.OleDbType.[Integer], 0, "dblCargo"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblPAX", System.Data.OleDb.OleDbType.[Integer], 0, "dblPAX"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("EventID", System.Data.OleDb.OleDbType.[Integer], 0, "EventID"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("OPRInfoID", System.Data.OleDb.OleDbType.[Integer], 0, "OPRInfoID"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_OPRInfoID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OPRInfoID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblCargo", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblCargo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblCargo1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblCargo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblPAX", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblPAX", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblPAX1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblPAX", System.Data.DataRowVersion.Original, Nothing))
        '
        'daPeriodNew
        '
        Me.daPeriodNew.DeleteCommand = Me.OleDbDeleteCommand11
        Me.daPeriodNew.InsertCommand = Me.OleDbInsertCommand12
        Me.daPeriodNew.SelectCommand = Me.OleDbSelectCommand23
        Me.daPeriodNew.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblPeriodName", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Name", "Name"), New System.Data.Common.DataColumnMapping("NickName", "NickName"), New System.Data.Common.DataColumnMapping("PeriodID", "PeriodID")})})
        Me.daPeriodNew.UpdateCommand = Me.OleDbUpdateCommand11
        '
        'OleDbDeleteCommand11
        '
        Me.OleDbDeleteCommand11.CommandText = "DELETE FROM tblPeriodName WHERE (PeriodID = ?) AND (Name = ? OR ? IS NULL AND Nam" & _
            "e IS NULL) AND (NickName = ? OR ? IS NULL AND NickName IS NULL)"
        Me.OleDbDeleteCommand11.Connection = Me.cnNew
        Me.OleDbDeleteCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PeriodID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PeriodID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Name", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Name1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_NickName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NickName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_NickName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NickName", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand12
        '
        Me.OleDbInsertCommand12.CommandText = "INSERT INTO tblPeriodName(Name, NickName, PeriodID) VALUES (?, ?, ?)"
        Me.OleDbInsertCommand12.Connection = Me.cnNew
        Me.OleDbInsertCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 50, "Name"))
        Me.OleDbInsertCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("NickName", System.Data.OleDb.OleDbType.VarWChar, 50, "NickName"))
        Me.OleDbInsertCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PeriodID", System.Data.OleDb.OleDbType.[Integer], 0, "PeriodID"))
        '
        'OleDbSelectCommand23
        '
        Me.OleDbSelectCommand23.CommandText = "SELECT Name, NickName, PeriodID FROM tblPeriodName"
        Me.OleDbSelectCommand23.Connection = Me.cnNew
        '
        'OleDbUpdateCommand11
        '
        Me.OleDbUpdateCommand11.CommandText = "UPDATE tblPeriodName SET Name = ?, NickName = ?, PeriodID = ? WHERE (PeriodID = ?)" & _
            " AND (Name = ? OR ? IS NULL AND Name IS NULL) AND (NickName = ? OR ? IS NULL AND" & _
            " NickName IS NULL)"
        Me.OleDbUpdateCommand11.Connection = Me.cnNew
        Me.OleDbUpdateCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 50, "Name"))
        Me.OleDbUpdateCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("NickName", System.Data.OleDb.OleDbType.VarWChar, 50, "NickName"))
        Me.OleDbUpdateCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("PeriodID", System.Data.OleDb.OleDbType.[Integer], 0, "PeriodID"))
        Me.OleDbUpdateCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PeriodID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PeriodID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Name", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Name1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_NickName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NickName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_NickName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NickName", System.Data.DataRowVersion.Original, Nothing))
        '
        'daUserPrefNew
        '
        Me.daUserPrefNew.DeleteCommand = Me.OleDbDeleteCommand12
        Me.daUserPrefNew.InsertCommand = Me.OleDbInsertCommand13
        Me.daUserPrefNew.SelectCommand = Me.OleDbSelectCommand24
        Me.daUserPrefNew.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblUserPref", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("PrefID", "PrefID"), New System.Data.Common.DataColumnMapping("PrefText", "PrefText")})})
        Me.daUserPrefNew.UpdateCommand = Me.OleDbUpdateCommand12
        '
        'OleDbDeleteCommand12
        '
        Me.OleDbDeleteCommand12.CommandText = "DELETE FROM tblUserPref WHERE (PrefID = ?)"
        Me.OleDbDeleteCommand12.Connection = Me.cnNew
        Me.OleDbDeleteCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PrefID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PrefID", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand13
        '
        Me.OleDbInsertCommand13.CommandText = "INSERT INTO tblUserPref(PrefID, PrefText) VALUES (?, ?)"
        Me.OleDbInsertCommand13.Connection = Me.cnNew
        Me.OleDbInsertCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("PrefID", System.Data.OleDb.OleDbType.[Integer], 0, "PrefID"))
        Me.OleDbInsertCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("PrefText", System.Data.OleDb.OleDbType.VarWChar, 0, "PrefText"))
        '
        'OleDbSelectCommand24
        '
        Me.OleDbSelectCommand24.CommandText = "SELECT PrefID, PrefText FROM tblUserPref"
        Me.OleDbSelectCommand24.Connection = Me.cnNew
        '
        'OleDbUpdateCommand12
        '
        Me.OleDbUpdateCommand12.CommandText = "UPDATE tblUserPref SET PrefID = ?, PrefText = ? WHERE (PrefID = ?)"
        Me.OleDbUpdateCommand12.Connection = Me.cnNew
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PrefID", System.Data.OleDb.OleDbType.[Integer], 0, "PrefID"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PrefText", System.Data.OleDb.OleDbType.VarWChar, 0, "PrefText"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PrefID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PrefID", System.Data.DataRowVersion.Original, Nothing))
        '
        'daCurInfOld
        '
        Me.daCurInfOld.SelectCommand = Me.OleDbSelectCommand13
        Me.daCurInfOld.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblCurrencyInfo", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("EventInfoID", "EventInfoID"), New System.Data.Common.DataColumnMapping("EventName", "EventName"), New System.Data.Common.DataColumnMapping("EventType", "EventType"), New System.Data.Common.DataColumnMapping("FreqBasic", "FreqBasic"), New System.Data.Common.DataColumnMapping("FreqExtended", "FreqExtended"), New System.Data.Common.DataColumnMapping("LongName", "LongName"), New System.Data.Common.DataColumnMapping("PeriodBasic", "PeriodBasic"), New System.Data.Common.DataColumnMapping("PeriodExtended", "PeriodExtended")})})
        '
        'OleDbSelectCommand13
        '
        Me.OleDbSelectCommand13.CommandText = "SELECT EventInfoID, EventName, EventType, FreqBasic, FreqExtended, LongName, Peri" & _
            "odBasic, PeriodExtended FROM tblCurrencyInfo"
        Me.OleDbSelectCommand13.Connection = Me.cnOld
        '
        'cnOld
        '
        Me.cnOld.ConnectionString = "Jet OLEDB:Registry Path=;User ID=Admin;Jet OLEDB:Database Password=;Data Source=""" & _
            "C:\Program Files\Pocket Flight Log\Data\PFL2Old.mdb"";Provider=""Microsoft.Jet.O" & _
            "LEDB.3.51"";Persist Security Info=False;Jet OLEDB:System database=;Jet OLEDB:Glob" & _
            "al Partial Bulk Ops=2;Mode=Share Deny None;Extended Properties="";COUNTRY=0;CP=1" & _
            "252;LANGID=0x0409"""
        '
        'lblIntro
        '
        Me.lblIntro.BackColor = System.Drawing.Color.LightBlue
        Me.lblIntro.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblIntro.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblIntro.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIntro.Location = New System.Drawing.Point(10, 16)
        Me.lblIntro.Name = "lblIntro"
        Me.lblIntro.Size = New System.Drawing.Size(373, 16)
        Me.lblIntro.TabIndex = 12
        '
        'btnOK
        '
        Me.btnOK.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnOK.Location = New System.Drawing.Point(16, 248)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.TabIndex = 13
        Me.btnOK.Text = "OK"
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button4.Location = New System.Drawing.Point(296, 192)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(88, 24)
        Me.Button4.TabIndex = 14
        Me.Button4.Text = "Browse..."
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.rdoDesktopToDevice)
        Me.GroupBox1.Controls.Add(Me.rdoDeviceToDesktop)
        Me.GroupBox1.Location = New System.Drawing.Point(96, 320)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 72)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Copy Direction"
        '
        'rdoDesktopToDevice
        '
        Me.rdoDesktopToDevice.Location = New System.Drawing.Point(8, 40)
        Me.rdoDesktopToDevice.Name = "rdoDesktopToDevice"
        Me.rdoDesktopToDevice.Size = New System.Drawing.Size(184, 24)
        Me.rdoDesktopToDevice.TabIndex = 2
        Me.rdoDesktopToDevice.Text = "Copy From Desktop To Device"
        '
        'rdoDeviceToDesktop
        '
        Me.rdoDeviceToDesktop.Checked = True
        Me.rdoDeviceToDesktop.Location = New System.Drawing.Point(8, 16)
        Me.rdoDeviceToDesktop.Name = "rdoDeviceToDesktop"
        Me.rdoDeviceToDesktop.Size = New System.Drawing.Size(184, 24)
        Me.rdoDeviceToDesktop.TabIndex = 1
        Me.rdoDeviceToDesktop.TabStop = True
        Me.rdoDeviceToDesktop.Text = "Copy From Device To Desktop"
        '
        'pbDeviceToDesktop
        '
        Me.pbDeviceToDesktop.Image = CType(resources.GetObject("pbDeviceToDesktop.Image"), System.Drawing.Image)
        Me.pbDeviceToDesktop.Location = New System.Drawing.Point(88, 280)
        Me.pbDeviceToDesktop.Name = "pbDeviceToDesktop"
        Me.pbDeviceToDesktop.Size = New System.Drawing.Size(216, 32)
        Me.pbDeviceToDesktop.TabIndex = 16
        Me.pbDeviceToDesktop.TabStop = False
        Me.pbDeviceToDesktop.Visible = False
        '
        'pbDesktopToDevice
        '
        Me.pbDesktopToDevice.Image = CType(resources.GetObject("pbDesktopToDevice.Image"), System.Drawing.Image)
        Me.pbDesktopToDevice.Location = New System.Drawing.Point(88, 280)
        Me.pbDesktopToDevice.Name = "pbDesktopToDevice"
        Me.pbDesktopToDevice.Size = New System.Drawing.Size(216, 32)
        Me.pbDesktopToDevice.TabIndex = 16
        Me.pbDesktopToDevice.TabStop = False
        Me.pbDesktopToDevice.Visible = False
        '
        'frmAutoSetup
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.Button3
        Me.ClientSize = New System.Drawing.Size(392, 416)
        Me.ControlBox = False
        Me.Controls.Add(Me.pbDeviceToDesktop)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblIntro)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.pbDesktopToDevice)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(400, 450)
        Me.MinimumSize = New System.Drawing.Size(400, 450)
        Me.Name = "frmAutoSetup"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "PFL Database Transfer Utility"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
