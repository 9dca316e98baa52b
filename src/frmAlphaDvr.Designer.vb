<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmAlphaDvr
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip

	Public WithEvents cmdOpenSessionSSH As System.Windows.Forms.Button
	Public WithEvents cmdCreateSSH As System.Windows.Forms.Button
	Public WithEvents fraSSH As System.Windows.Forms.GroupBox
	Public WithEvents _stsStatusBar_Panel1 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents stsStatusBar As System.Windows.Forms.StatusStrip
	Public WithEvents cmdSetFocus As System.Windows.Forms.Button
	Public WithEvents cmdReceiveFile As System.Windows.Forms.Button
	Public WithEvents cmdShow As System.Windows.Forms.Button
	Public WithEvents cmdSend As System.Windows.Forms.Button
	Public WithEvents cmdReadScreen As System.Windows.Forms.Button
	Public WithEvents cmdGetRow As System.Windows.Forms.Button
	Public WithEvents cmdWait As System.Windows.Forms.Button
	Public WithEvents cmdHide As System.Windows.Forms.Button
	Public WithEvents cmdConnect As System.Windows.Forms.Button
	Public WithEvents cmdDisconnect As System.Windows.Forms.Button
	Public WithEvents cmdSendKeystroke As System.Windows.Forms.Button
	Public WithEvents cmdSendFile As System.Windows.Forms.Button
	Public WithEvents fraCommon As System.Windows.Forms.GroupBox
	Public WithEvents cmdTest As System.Windows.Forms.Button
	Public WithEvents cmdSetHost As System.Windows.Forms.Button
	Public WithEvents cmdGetHost As System.Windows.Forms.Button
	Public WithEvents cmdCreateTelnetObject As System.Windows.Forms.Button
	Public WithEvents fraTelnet As System.Windows.Forms.GroupBox
	Public WithEvents cmdGetPortName As System.Windows.Forms.Button
	Public WithEvents cmdGetCurrentPort As System.Windows.Forms.Button
	Public WithEvents cmdSetCurrentPort As System.Windows.Forms.Button
	Public WithEvents cmdGetBaudRate As System.Windows.Forms.Button
	Public WithEvents cmdSetBaudRate As System.Windows.Forms.Button
	Public WithEvents cmdGetFlowControl As System.Windows.Forms.Button
	Public WithEvents cmdSetFlowControl As System.Windows.Forms.Button
	Public WithEvents cmdGetTele As System.Windows.Forms.Button
	Public WithEvents SetTele As System.Windows.Forms.Button
	Public WithEvents cmdOpenSession As System.Windows.Forms.Button
	Public WithEvents cmdHangup As System.Windows.Forms.Button
	Public WithEvents cmdCreateObject As System.Windows.Forms.Button
	Public WithEvents cmdNewSession As System.Windows.Forms.Button
	Public WithEvents fraRS232 As System.Windows.Forms.GroupBox
	Public WithEvents cmdExit As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAlphaDvr))
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.fraSSH = New System.Windows.Forms.GroupBox
		Me.cmdOpenSessionSSH = New System.Windows.Forms.Button
		Me.cmdCreateSSH = New System.Windows.Forms.Button
		Me.stsStatusBar = New System.Windows.Forms.StatusStrip
		Me._stsStatusBar_Panel1 = New System.Windows.Forms.ToolStripStatusLabel
		Me.fraCommon = New System.Windows.Forms.GroupBox
		Me.cmdSetFocus = New System.Windows.Forms.Button
		Me.cmdReceiveFile = New System.Windows.Forms.Button
		Me.cmdShow = New System.Windows.Forms.Button
		Me.cmdSend = New System.Windows.Forms.Button
		Me.cmdReadScreen = New System.Windows.Forms.Button
		Me.cmdGetRow = New System.Windows.Forms.Button
		Me.cmdWait = New System.Windows.Forms.Button
		Me.cmdHide = New System.Windows.Forms.Button
		Me.cmdConnect = New System.Windows.Forms.Button
		Me.cmdDisconnect = New System.Windows.Forms.Button
		Me.cmdSendKeystroke = New System.Windows.Forms.Button
		Me.cmdSendFile = New System.Windows.Forms.Button
		Me.fraTelnet = New System.Windows.Forms.GroupBox
		Me.cmdTest = New System.Windows.Forms.Button
		Me.cmdSetHost = New System.Windows.Forms.Button
		Me.cmdGetHost = New System.Windows.Forms.Button
		Me.cmdCreateTelnetObject = New System.Windows.Forms.Button
		Me.fraRS232 = New System.Windows.Forms.GroupBox
		Me.cmdGetPortName = New System.Windows.Forms.Button
		Me.cmdGetCurrentPort = New System.Windows.Forms.Button
		Me.cmdSetCurrentPort = New System.Windows.Forms.Button
		Me.cmdGetBaudRate = New System.Windows.Forms.Button
		Me.cmdSetBaudRate = New System.Windows.Forms.Button
		Me.cmdGetFlowControl = New System.Windows.Forms.Button
		Me.cmdSetFlowControl = New System.Windows.Forms.Button
		Me.cmdGetTele = New System.Windows.Forms.Button
		Me.SetTele = New System.Windows.Forms.Button
		Me.cmdOpenSession = New System.Windows.Forms.Button
		Me.cmdHangup = New System.Windows.Forms.Button
		Me.cmdCreateObject = New System.Windows.Forms.Button
		Me.cmdNewSession = New System.Windows.Forms.Button
		Me.cmdExit = New System.Windows.Forms.Button
		Me.fraSSH.SuspendLayout()
		Me.stsStatusBar.SuspendLayout()
		Me.fraCommon.SuspendLayout()
		Me.fraTelnet.SuspendLayout()
		Me.fraRS232.SuspendLayout()
		Me.SuspendLayout()
		Me.ToolTip1.Active = True
		Me.Text = "Alpha Driver"
		Me.ClientSize = New System.Drawing.Size(528, 500)
		Me.Location = New System.Drawing.Point(4, 23)
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultLocation
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
		Me.ControlBox = True
		Me.Enabled = True
		Me.KeyPreview = False
		Me.MaximizeBox = True
		Me.MinimizeBox = True
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = True
		Me.HelpButton = False
		Me.WindowState = System.Windows.Forms.FormWindowState.Normal
		Me.Name = "frmAlphaDvr"
		Me.fraSSH.Text = "Alpha.SSH"
		Me.fraSSH.Size = New System.Drawing.Size(505, 73)
		Me.fraSSH.Location = New System.Drawing.Point(8, 368)
		Me.fraSSH.TabIndex = 34
		Me.fraSSH.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraSSH.BackColor = System.Drawing.SystemColors.Control
		Me.fraSSH.Enabled = True
		Me.fraSSH.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraSSH.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraSSH.Visible = True
		Me.fraSSH.Name = "fraSSH"
		Me.cmdOpenSessionSSH.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdOpenSessionSSH.Text = "OpenSession"
		Me.cmdOpenSessionSSH.Size = New System.Drawing.Size(89, 25)
		Me.cmdOpenSessionSSH.Location = New System.Drawing.Point(112, 24)
		Me.cmdOpenSessionSSH.TabIndex = 36
		Me.cmdOpenSessionSSH.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdOpenSessionSSH.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOpenSessionSSH.CausesValidation = True
		Me.cmdOpenSessionSSH.Enabled = True
		Me.cmdOpenSessionSSH.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOpenSessionSSH.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOpenSessionSSH.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOpenSessionSSH.TabStop = True
		Me.cmdOpenSessionSSH.Name = "cmdOpenSessionSSH"
		Me.cmdCreateSSH.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdCreateSSH.Text = "CreateObject"
		Me.cmdCreateSSH.Size = New System.Drawing.Size(89, 25)
		Me.cmdCreateSSH.Location = New System.Drawing.Point(16, 24)
		Me.cmdCreateSSH.TabIndex = 35
		Me.cmdCreateSSH.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCreateSSH.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCreateSSH.CausesValidation = True
		Me.cmdCreateSSH.Enabled = True
		Me.cmdCreateSSH.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCreateSSH.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCreateSSH.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCreateSSH.TabStop = True
		Me.cmdCreateSSH.Name = "cmdCreateSSH"
		Me.stsStatusBar.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.stsStatusBar.Size = New System.Drawing.Size(528, 17)
		Me.stsStatusBar.Location = New System.Drawing.Point(0, 483)
		Me.stsStatusBar.TabIndex = 31
		Me.stsStatusBar.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.stsStatusBar.Name = "stsStatusBar"
		Me._stsStatusBar_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me._stsStatusBar_Panel1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		Me._stsStatusBar_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me._stsStatusBar_Panel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
		Me._stsStatusBar_Panel1.Margin = New System.Windows.Forms.Padding(0)
		Me._stsStatusBar_Panel1.Size = New System.Drawing.Size(96, 17)
		Me._stsStatusBar_Panel1.AutoSize = True
		Me._stsStatusBar_Panel1.Spring = True
		Me.fraCommon.Text = "Common Functions"
		Me.fraCommon.Size = New System.Drawing.Size(505, 129)
		Me.fraCommon.Location = New System.Drawing.Point(8, 8)
		Me.fraCommon.TabIndex = 19
		Me.fraCommon.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraCommon.BackColor = System.Drawing.SystemColors.Control
		Me.fraCommon.Enabled = True
		Me.fraCommon.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraCommon.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraCommon.Visible = True
		Me.fraCommon.Name = "fraCommon"
		Me.cmdSetFocus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdSetFocus.Text = "SetFocus"
		Me.cmdSetFocus.Size = New System.Drawing.Size(89, 25)
		Me.cmdSetFocus.Location = New System.Drawing.Point(112, 24)
		Me.cmdSetFocus.TabIndex = 33
		Me.cmdSetFocus.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdSetFocus.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSetFocus.CausesValidation = True
		Me.cmdSetFocus.Enabled = True
		Me.cmdSetFocus.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSetFocus.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSetFocus.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSetFocus.TabStop = True
		Me.cmdSetFocus.Name = "cmdSetFocus"
		Me.cmdReceiveFile.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdReceiveFile.Text = "ReceiveFile"
		Me.cmdReceiveFile.Size = New System.Drawing.Size(89, 25)
		Me.cmdReceiveFile.Location = New System.Drawing.Point(112, 88)
		Me.cmdReceiveFile.TabIndex = 30
		Me.cmdReceiveFile.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdReceiveFile.BackColor = System.Drawing.SystemColors.Control
		Me.cmdReceiveFile.CausesValidation = True
		Me.cmdReceiveFile.Enabled = True
		Me.cmdReceiveFile.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdReceiveFile.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdReceiveFile.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdReceiveFile.TabStop = True
		Me.cmdReceiveFile.Name = "cmdReceiveFile"
		Me.cmdShow.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdShow.Text = "Show"
		Me.cmdShow.Size = New System.Drawing.Size(89, 25)
		Me.cmdShow.Location = New System.Drawing.Point(16, 24)
		Me.cmdShow.TabIndex = 29
		Me.cmdShow.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdShow.BackColor = System.Drawing.SystemColors.Control
		Me.cmdShow.CausesValidation = True
		Me.cmdShow.Enabled = True
		Me.cmdShow.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdShow.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdShow.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdShow.TabStop = True
		Me.cmdShow.Name = "cmdShow"
		Me.cmdSend.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdSend.Text = "Send"
		Me.cmdSend.Size = New System.Drawing.Size(89, 25)
		Me.cmdSend.Location = New System.Drawing.Point(400, 56)
		Me.cmdSend.TabIndex = 28
		Me.cmdSend.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdSend.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSend.CausesValidation = True
		Me.cmdSend.Enabled = True
		Me.cmdSend.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSend.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSend.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSend.TabStop = True
		Me.cmdSend.Name = "cmdSend"
		Me.cmdReadScreen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdReadScreen.Text = "ReadScreen"
		Me.cmdReadScreen.Size = New System.Drawing.Size(89, 25)
		Me.cmdReadScreen.Location = New System.Drawing.Point(208, 56)
		Me.cmdReadScreen.TabIndex = 27
		Me.cmdReadScreen.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdReadScreen.BackColor = System.Drawing.SystemColors.Control
		Me.cmdReadScreen.CausesValidation = True
		Me.cmdReadScreen.Enabled = True
		Me.cmdReadScreen.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdReadScreen.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdReadScreen.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdReadScreen.TabStop = True
		Me.cmdReadScreen.Name = "cmdReadScreen"
		Me.cmdGetRow.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdGetRow.Text = "GetRow/Col"
		Me.cmdGetRow.Size = New System.Drawing.Size(89, 25)
		Me.cmdGetRow.Location = New System.Drawing.Point(112, 56)
		Me.cmdGetRow.TabIndex = 26
		Me.cmdGetRow.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdGetRow.BackColor = System.Drawing.SystemColors.Control
		Me.cmdGetRow.CausesValidation = True
		Me.cmdGetRow.Enabled = True
		Me.cmdGetRow.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdGetRow.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdGetRow.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdGetRow.TabStop = True
		Me.cmdGetRow.Name = "cmdGetRow"
		Me.cmdWait.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdWait.Text = "WaitFor"
		Me.cmdWait.Size = New System.Drawing.Size(89, 25)
		Me.cmdWait.Location = New System.Drawing.Point(304, 56)
		Me.cmdWait.TabIndex = 25
		Me.cmdWait.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdWait.BackColor = System.Drawing.SystemColors.Control
		Me.cmdWait.CausesValidation = True
		Me.cmdWait.Enabled = True
		Me.cmdWait.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdWait.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdWait.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdWait.TabStop = True
		Me.cmdWait.Name = "cmdWait"
		Me.cmdHide.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdHide.Text = "Hide"
		Me.cmdHide.Size = New System.Drawing.Size(89, 25)
		Me.cmdHide.Location = New System.Drawing.Point(208, 24)
		Me.cmdHide.TabIndex = 24
		Me.cmdHide.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdHide.BackColor = System.Drawing.SystemColors.Control
		Me.cmdHide.CausesValidation = True
		Me.cmdHide.Enabled = True
		Me.cmdHide.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdHide.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdHide.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdHide.TabStop = True
		Me.cmdHide.Name = "cmdHide"
		Me.cmdConnect.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdConnect.Text = "Connect"
		Me.cmdConnect.Size = New System.Drawing.Size(89, 25)
		Me.cmdConnect.Location = New System.Drawing.Point(304, 24)
		Me.cmdConnect.TabIndex = 23
		Me.cmdConnect.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdConnect.BackColor = System.Drawing.SystemColors.Control
		Me.cmdConnect.CausesValidation = True
		Me.cmdConnect.Enabled = True
		Me.cmdConnect.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdConnect.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdConnect.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdConnect.TabStop = True
		Me.cmdConnect.Name = "cmdConnect"
		Me.cmdDisconnect.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdDisconnect.Text = "Disconnect"
		Me.cmdDisconnect.Size = New System.Drawing.Size(89, 25)
		Me.cmdDisconnect.Location = New System.Drawing.Point(400, 24)
		Me.cmdDisconnect.TabIndex = 22
		Me.cmdDisconnect.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdDisconnect.BackColor = System.Drawing.SystemColors.Control
		Me.cmdDisconnect.CausesValidation = True
		Me.cmdDisconnect.Enabled = True
		Me.cmdDisconnect.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdDisconnect.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdDisconnect.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdDisconnect.TabStop = True
		Me.cmdDisconnect.Name = "cmdDisconnect"
		Me.cmdSendKeystroke.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdSendKeystroke.Text = "SendKeystroke"
		Me.cmdSendKeystroke.Size = New System.Drawing.Size(89, 25)
		Me.cmdSendKeystroke.Location = New System.Drawing.Point(16, 56)
		Me.cmdSendKeystroke.TabIndex = 21
		Me.cmdSendKeystroke.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdSendKeystroke.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSendKeystroke.CausesValidation = True
		Me.cmdSendKeystroke.Enabled = True
		Me.cmdSendKeystroke.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSendKeystroke.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSendKeystroke.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSendKeystroke.TabStop = True
		Me.cmdSendKeystroke.Name = "cmdSendKeystroke"
		Me.cmdSendFile.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdSendFile.Text = "SendFile"
		Me.cmdSendFile.Size = New System.Drawing.Size(89, 25)
		Me.cmdSendFile.Location = New System.Drawing.Point(16, 88)
		Me.cmdSendFile.TabIndex = 20
		Me.cmdSendFile.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdSendFile.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSendFile.CausesValidation = True
		Me.cmdSendFile.Enabled = True
		Me.cmdSendFile.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSendFile.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSendFile.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSendFile.TabStop = True
		Me.cmdSendFile.Name = "cmdSendFile"
		Me.fraTelnet.Text = "Alpha.Telnet"
		Me.fraTelnet.Size = New System.Drawing.Size(505, 73)
		Me.fraTelnet.Location = New System.Drawing.Point(8, 288)
		Me.fraTelnet.TabIndex = 15
		Me.fraTelnet.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraTelnet.BackColor = System.Drawing.SystemColors.Control
		Me.fraTelnet.Enabled = True
		Me.fraTelnet.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraTelnet.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraTelnet.Visible = True
		Me.fraTelnet.Name = "fraTelnet"
		Me.cmdTest.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdTest.Text = "Test"
		Me.cmdTest.Size = New System.Drawing.Size(89, 25)
		Me.cmdTest.Location = New System.Drawing.Point(304, 24)
		Me.cmdTest.TabIndex = 32
		Me.cmdTest.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdTest.BackColor = System.Drawing.SystemColors.Control
		Me.cmdTest.CausesValidation = True
		Me.cmdTest.Enabled = True
		Me.cmdTest.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTest.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdTest.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdTest.TabStop = True
		Me.cmdTest.Name = "cmdTest"
		Me.cmdSetHost.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdSetHost.Text = "SetHost"
		Me.cmdSetHost.Size = New System.Drawing.Size(89, 25)
		Me.cmdSetHost.Location = New System.Drawing.Point(208, 24)
		Me.cmdSetHost.TabIndex = 18
		Me.cmdSetHost.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdSetHost.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSetHost.CausesValidation = True
		Me.cmdSetHost.Enabled = True
		Me.cmdSetHost.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSetHost.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSetHost.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSetHost.TabStop = True
		Me.cmdSetHost.Name = "cmdSetHost"
		Me.cmdGetHost.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdGetHost.Text = "GetHost"
		Me.cmdGetHost.Size = New System.Drawing.Size(89, 25)
		Me.cmdGetHost.Location = New System.Drawing.Point(112, 24)
		Me.cmdGetHost.TabIndex = 17
		Me.cmdGetHost.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdGetHost.BackColor = System.Drawing.SystemColors.Control
		Me.cmdGetHost.CausesValidation = True
		Me.cmdGetHost.Enabled = True
		Me.cmdGetHost.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdGetHost.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdGetHost.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdGetHost.TabStop = True
		Me.cmdGetHost.Name = "cmdGetHost"
		Me.cmdCreateTelnetObject.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdCreateTelnetObject.Text = "CreateObject"
		Me.cmdCreateTelnetObject.Size = New System.Drawing.Size(89, 25)
		Me.cmdCreateTelnetObject.Location = New System.Drawing.Point(16, 24)
		Me.cmdCreateTelnetObject.TabIndex = 16
		Me.cmdCreateTelnetObject.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCreateTelnetObject.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCreateTelnetObject.CausesValidation = True
		Me.cmdCreateTelnetObject.Enabled = True
		Me.cmdCreateTelnetObject.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCreateTelnetObject.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCreateTelnetObject.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCreateTelnetObject.TabStop = True
		Me.cmdCreateTelnetObject.Name = "cmdCreateTelnetObject"
		Me.fraRS232.Text = "Alpha.RS232"
		Me.fraRS232.Size = New System.Drawing.Size(505, 137)
		Me.fraRS232.Location = New System.Drawing.Point(8, 144)
		Me.fraRS232.TabIndex = 1
		Me.fraRS232.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraRS232.BackColor = System.Drawing.SystemColors.Control
		Me.fraRS232.Enabled = True
		Me.fraRS232.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraRS232.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraRS232.Visible = True
		Me.fraRS232.Name = "fraRS232"
		Me.cmdGetPortName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdGetPortName.Text = "GetPortName"
		Me.cmdGetPortName.Size = New System.Drawing.Size(89, 25)
		Me.cmdGetPortName.Location = New System.Drawing.Point(208, 88)
		Me.cmdGetPortName.TabIndex = 14
		Me.cmdGetPortName.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdGetPortName.BackColor = System.Drawing.SystemColors.Control
		Me.cmdGetPortName.CausesValidation = True
		Me.cmdGetPortName.Enabled = True
		Me.cmdGetPortName.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdGetPortName.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdGetPortName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdGetPortName.TabStop = True
		Me.cmdGetPortName.Name = "cmdGetPortName"
		Me.cmdGetCurrentPort.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdGetCurrentPort.Text = "GetCurrentPort"
		Me.cmdGetCurrentPort.Size = New System.Drawing.Size(89, 25)
		Me.cmdGetCurrentPort.Location = New System.Drawing.Point(400, 24)
		Me.cmdGetCurrentPort.TabIndex = 13
		Me.cmdGetCurrentPort.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdGetCurrentPort.BackColor = System.Drawing.SystemColors.Control
		Me.cmdGetCurrentPort.CausesValidation = True
		Me.cmdGetCurrentPort.Enabled = True
		Me.cmdGetCurrentPort.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdGetCurrentPort.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdGetCurrentPort.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdGetCurrentPort.TabStop = True
		Me.cmdGetCurrentPort.Name = "cmdGetCurrentPort"
		Me.cmdSetCurrentPort.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdSetCurrentPort.Text = "SetCurrentPort"
		Me.cmdSetCurrentPort.Size = New System.Drawing.Size(89, 25)
		Me.cmdSetCurrentPort.Location = New System.Drawing.Point(400, 56)
		Me.cmdSetCurrentPort.TabIndex = 12
		Me.cmdSetCurrentPort.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdSetCurrentPort.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSetCurrentPort.CausesValidation = True
		Me.cmdSetCurrentPort.Enabled = True
		Me.cmdSetCurrentPort.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSetCurrentPort.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSetCurrentPort.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSetCurrentPort.TabStop = True
		Me.cmdSetCurrentPort.Name = "cmdSetCurrentPort"
		Me.cmdGetBaudRate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdGetBaudRate.Text = "GetBaudRate"
		Me.cmdGetBaudRate.Size = New System.Drawing.Size(89, 25)
		Me.cmdGetBaudRate.Location = New System.Drawing.Point(16, 88)
		Me.cmdGetBaudRate.TabIndex = 11
		Me.cmdGetBaudRate.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdGetBaudRate.BackColor = System.Drawing.SystemColors.Control
		Me.cmdGetBaudRate.CausesValidation = True
		Me.cmdGetBaudRate.Enabled = True
		Me.cmdGetBaudRate.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdGetBaudRate.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdGetBaudRate.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdGetBaudRate.TabStop = True
		Me.cmdGetBaudRate.Name = "cmdGetBaudRate"
		Me.cmdSetBaudRate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdSetBaudRate.Text = "SetBaudRate"
		Me.cmdSetBaudRate.Size = New System.Drawing.Size(89, 25)
		Me.cmdSetBaudRate.Location = New System.Drawing.Point(112, 88)
		Me.cmdSetBaudRate.TabIndex = 10
		Me.cmdSetBaudRate.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdSetBaudRate.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSetBaudRate.CausesValidation = True
		Me.cmdSetBaudRate.Enabled = True
		Me.cmdSetBaudRate.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSetBaudRate.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSetBaudRate.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSetBaudRate.TabStop = True
		Me.cmdSetBaudRate.Name = "cmdSetBaudRate"
		Me.cmdGetFlowControl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdGetFlowControl.Text = "GetFlowControl"
		Me.cmdGetFlowControl.Size = New System.Drawing.Size(89, 25)
		Me.cmdGetFlowControl.Location = New System.Drawing.Point(208, 56)
		Me.cmdGetFlowControl.TabIndex = 9
		Me.cmdGetFlowControl.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdGetFlowControl.BackColor = System.Drawing.SystemColors.Control
		Me.cmdGetFlowControl.CausesValidation = True
		Me.cmdGetFlowControl.Enabled = True
		Me.cmdGetFlowControl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdGetFlowControl.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdGetFlowControl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdGetFlowControl.TabStop = True
		Me.cmdGetFlowControl.Name = "cmdGetFlowControl"
		Me.cmdSetFlowControl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdSetFlowControl.Text = "SetFlowControl"
		Me.cmdSetFlowControl.Size = New System.Drawing.Size(89, 25)
		Me.cmdSetFlowControl.Location = New System.Drawing.Point(304, 56)
		Me.cmdSetFlowControl.TabIndex = 8
		Me.cmdSetFlowControl.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdSetFlowControl.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSetFlowControl.CausesValidation = True
		Me.cmdSetFlowControl.Enabled = True
		Me.cmdSetFlowControl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSetFlowControl.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSetFlowControl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSetFlowControl.TabStop = True
		Me.cmdSetFlowControl.Name = "cmdSetFlowControl"
		Me.cmdGetTele.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdGetTele.Text = "GetTele"
		Me.cmdGetTele.Size = New System.Drawing.Size(89, 25)
		Me.cmdGetTele.Location = New System.Drawing.Point(16, 56)
		Me.cmdGetTele.TabIndex = 7
		Me.cmdGetTele.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdGetTele.BackColor = System.Drawing.SystemColors.Control
		Me.cmdGetTele.CausesValidation = True
		Me.cmdGetTele.Enabled = True
		Me.cmdGetTele.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdGetTele.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdGetTele.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdGetTele.TabStop = True
		Me.cmdGetTele.Name = "cmdGetTele"
		Me.SetTele.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.SetTele.Text = "SetTele"
		Me.SetTele.Size = New System.Drawing.Size(89, 25)
		Me.SetTele.Location = New System.Drawing.Point(112, 56)
		Me.SetTele.TabIndex = 6
		Me.SetTele.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SetTele.BackColor = System.Drawing.SystemColors.Control
		Me.SetTele.CausesValidation = True
		Me.SetTele.Enabled = True
		Me.SetTele.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SetTele.Cursor = System.Windows.Forms.Cursors.Default
		Me.SetTele.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SetTele.TabStop = True
		Me.SetTele.Name = "SetTele"
		Me.cmdOpenSession.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdOpenSession.Text = "GetObject"
		Me.cmdOpenSession.Size = New System.Drawing.Size(89, 25)
		Me.cmdOpenSession.Location = New System.Drawing.Point(112, 24)
		Me.cmdOpenSession.TabIndex = 5
		Me.cmdOpenSession.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdOpenSession.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOpenSession.CausesValidation = True
		Me.cmdOpenSession.Enabled = True
		Me.cmdOpenSession.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOpenSession.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOpenSession.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOpenSession.TabStop = True
		Me.cmdOpenSession.Name = "cmdOpenSession"
		Me.cmdHangup.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdHangup.Text = "Hang up"
		Me.cmdHangup.Size = New System.Drawing.Size(89, 25)
		Me.cmdHangup.Location = New System.Drawing.Point(304, 24)
		Me.cmdHangup.TabIndex = 4
		Me.cmdHangup.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdHangup.BackColor = System.Drawing.SystemColors.Control
		Me.cmdHangup.CausesValidation = True
		Me.cmdHangup.Enabled = True
		Me.cmdHangup.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdHangup.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdHangup.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdHangup.TabStop = True
		Me.cmdHangup.Name = "cmdHangup"
		Me.cmdCreateObject.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdCreateObject.Text = "OpenSession"
		Me.cmdCreateObject.Size = New System.Drawing.Size(89, 25)
		Me.cmdCreateObject.Location = New System.Drawing.Point(208, 24)
		Me.cmdCreateObject.TabIndex = 3
		Me.cmdCreateObject.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCreateObject.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCreateObject.CausesValidation = True
		Me.cmdCreateObject.Enabled = True
		Me.cmdCreateObject.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCreateObject.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCreateObject.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCreateObject.TabStop = True
		Me.cmdCreateObject.Name = "cmdCreateObject"
		Me.cmdNewSession.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdNewSession.Text = "CreateObject"
		Me.cmdNewSession.Size = New System.Drawing.Size(89, 25)
		Me.cmdNewSession.Location = New System.Drawing.Point(16, 24)
		Me.cmdNewSession.TabIndex = 2
		Me.cmdNewSession.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdNewSession.BackColor = System.Drawing.SystemColors.Control
		Me.cmdNewSession.CausesValidation = True
		Me.cmdNewSession.Enabled = True
		Me.cmdNewSession.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdNewSession.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdNewSession.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdNewSession.TabStop = True
		Me.cmdNewSession.Name = "cmdNewSession"
		Me.cmdExit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdExit.Text = "E&xit"
		Me.cmdExit.Size = New System.Drawing.Size(89, 25)
		Me.cmdExit.Location = New System.Drawing.Point(216, 448)
		Me.cmdExit.TabIndex = 0
		Me.cmdExit.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
		Me.cmdExit.CausesValidation = True
		Me.cmdExit.Enabled = True
		Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdExit.TabStop = True
		Me.cmdExit.Name = "cmdExit"
		Me.Controls.Add(fraSSH)
		Me.Controls.Add(stsStatusBar)
		Me.Controls.Add(fraCommon)
		Me.Controls.Add(fraTelnet)
		Me.Controls.Add(fraRS232)
		Me.Controls.Add(cmdExit)
		Me.fraSSH.Controls.Add(cmdOpenSessionSSH)
		Me.fraSSH.Controls.Add(cmdCreateSSH)
		Me.stsStatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem(){Me._stsStatusBar_Panel1})
		Me.fraCommon.Controls.Add(cmdSetFocus)
		Me.fraCommon.Controls.Add(cmdReceiveFile)
		Me.fraCommon.Controls.Add(cmdShow)
		Me.fraCommon.Controls.Add(cmdSend)
		Me.fraCommon.Controls.Add(cmdReadScreen)
		Me.fraCommon.Controls.Add(cmdGetRow)
		Me.fraCommon.Controls.Add(cmdWait)
		Me.fraCommon.Controls.Add(cmdHide)
		Me.fraCommon.Controls.Add(cmdConnect)
		Me.fraCommon.Controls.Add(cmdDisconnect)
		Me.fraCommon.Controls.Add(cmdSendKeystroke)
		Me.fraCommon.Controls.Add(cmdSendFile)
		Me.fraTelnet.Controls.Add(cmdTest)
		Me.fraTelnet.Controls.Add(cmdSetHost)
		Me.fraTelnet.Controls.Add(cmdGetHost)
		Me.fraTelnet.Controls.Add(cmdCreateTelnetObject)
		Me.fraRS232.Controls.Add(cmdGetPortName)
		Me.fraRS232.Controls.Add(cmdGetCurrentPort)
		Me.fraRS232.Controls.Add(cmdSetCurrentPort)
		Me.fraRS232.Controls.Add(cmdGetBaudRate)
		Me.fraRS232.Controls.Add(cmdSetBaudRate)
		Me.fraRS232.Controls.Add(cmdGetFlowControl)
		Me.fraRS232.Controls.Add(cmdSetFlowControl)
		Me.fraRS232.Controls.Add(cmdGetTele)
		Me.fraRS232.Controls.Add(SetTele)
		Me.fraRS232.Controls.Add(cmdOpenSession)
		Me.fraRS232.Controls.Add(cmdHangup)
		Me.fraRS232.Controls.Add(cmdCreateObject)
		Me.fraRS232.Controls.Add(cmdNewSession)
		Me.fraSSH.ResumeLayout(False)
		Me.stsStatusBar.ResumeLayout(False)
		Me.fraCommon.ResumeLayout(False)
		Me.fraTelnet.ResumeLayout(False)
		Me.fraRS232.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
