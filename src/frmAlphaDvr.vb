Option Strict Off
Option Explicit On
Imports System.Math
''' <summary>
''' Every handler except cmdExit calls a late-bound member on Session without checking it, so a
''' session must be created or opened first; with no session the call throws a
''' NullReferenceException.
''' </summary>
Friend Class frmAlphaDvr
	Inherits System.Windows.Forms.Form
'Module: Visual Basic code to show how to use the Alpha Terminal 
'        Driver Extensions with an Object Send demo
'
'Description: This form shows how to use the Terminal Driver Extensions.
'
'File Transfer Types:
'    1 = FT_XMODEM
'    2 = FT_YMODEM
'    3 = FT_ZMODEM
'    4 = FT_KERMIT
'    5 = FT_XMODEM1K

Dim Session As Object  'Use the Alpha Terminal Driver Extensions library (ATDE) to find the object

'FileTransferTypes
Private Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)
Const FT_XMODEM As Short = 1
Const FT_YMODEM As Short = 2
Const FT_ZMODEM As Short = 3
Const FT_KERMIT As Short = 4

Const FT_XMODEM1K As Short = 5
''' <summary>
''' Transfer states compared against Session.GetTransferState in the send and receive loops.
''' </summary>
Const TRS_NORMAL As Short = 0
Const TRS_SENDING As Short = 1
Const TRS_RECEIVING As Short = 2
Const TRS_SUCCESS As Short = 3
Const TRS_FAILURE As Short = 4


'This subroutine connects to the default session.

Private Sub cmdConnect_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdConnect.Click

	Session.Connect()
	
End Sub

'This subroutine opens the default session by using ATDE..Session.OpenSessionFile.

Private Sub cmdCreateObject_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCreateObject.Click


	Session = Nothing
	
	' Only the reference is dropped above; the earlier session is not closed, since CloseApp is
	' called only from cmdExit.
	Session = CreateObject("Alpha.RS232")
	

	'The next lines of code open a default session and start it.
	Session.ShowWindow(1)
	' Connect and Dial come after OpenSessionFile so they act on the session that file sets up.
	Session.OpenSessionFile("c:\tmp\modem.cfm")
	Session.Connect()
	Session.Dial("")
	
End Sub

Private Sub cmdCreateSSH_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCreateSSH.Click


	Session = Nothing
	
	Session = CreateObject("Alpha.SSH")
	
	Session.NewSession()
	
End Sub

Private Sub cmdCreateTelnetObject_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCreateTelnetObject.Click

	Session = Nothing
	
	Session = CreateObject("Alpha.Telnet")
	
	Session.NewSession()
	
End Sub

'This subroutine disconnect from the default session

Private Sub cmdDisconnect_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDisconnect.Click


	Session.Disconnect()
	
End Sub

'This subroutine closes the default session, if one was opened from this
'application.   It then terminates the application.

Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click

	
	If (Session IsNot Nothing) Then
		' CloseApp runs before Close so the session is shut while the reference is still held;
		' FormClosed clears it again either way.
		Session.CloseApp()
		Session = Nothing
	End If
	
	Close()
	
End Sub

'This subroutine gets the baud rate

Private Sub cmdGetBaudRate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGetBaudRate.Click


	stsStatusBar.Text = "Baud rate is " & Session.GetBaudRate()
	
End Sub

'This subroutine gets the current port ID.

Private Sub cmdGetCurrentPort_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGetCurrentPort.Click


	stsStatusBar.Text = "Current port is " & Session.GetCurrentPort()
	
End Sub

'This subroutine gets the current flow control settings.

Private Sub cmdGetFlowControl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGetFlowControl.Click
	
	Dim FlowC As Short, RetVal As String
	' CShort throws an OverflowException if the library returns a value above 32767.
	FlowC = CShort(Session.GetFlowControl())
	
	' The result is a bit set: 1 = DTRDSR, 2 = RTSCTS, 4 = XONXOFF. For example, 3 lists DTRDSR
	' and RTSCTS, and 0 gives only "No Flow Control".
	If FlowC = 0 Then
		RetVal = "No Flow Control"
	End If
	
	' With Option Strict Off, the And result is converted to Boolean, so any nonzero masked bit
	' counts as set.
	If FlowC And 1 Then
		RetVal = RetVal & "DTRDSR " & vbCrLf
	End If
	
	If FlowC And 2 Then
		RetVal = RetVal & "RTSCTS " & vbCrLf
	End If
	
	If FlowC And 4 Then
		RetVal = RetVal & "XONXOFF " & vbCrLf
	End If
	
	stsStatusBar.Text = RetVal
	
End Sub

'This subroutine gets the session's host name,

Private Sub cmdGetHost_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGetHost.Click


	stsStatusBar.Text = "Host name is " & Session.GetHost()
	
End Sub

'This subroutine lists the names of the available ports.

Private Sub cmdGetPortName_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGetPortName.Click
	Dim TempString As String
	Dim i As Short, NumPorts As Short
	
	NumPorts = CShort(Session.GetPortCount())
	
	' Ports are numbered from 1; when the count is 0 the loop does not run and only the prefix
	' text is shown.
	For i = 1 To NumPorts
		
		TempString = TempString & Session.GetPortName(i) & " "
		
	Next i
	
    stsStatusBar.Text = "Available ports are " & TempString
	
End Sub

'This subroutine gets the current screen's cursor row and column

Private Sub cmdGetRow_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGetRow.Click


	stsStatusBar.Text = "Cursor position is " & Session.GetCursorRow() & ", " & Session.GetCursorColumn()
	
End Sub

'This subroutine gets the phone number from the default session, and display
'it in the form's StatusBar.
Private Sub cmdGetTele_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGetTele.Click

	stsStatusBar.Text = "Telephone number is " & Session.GetDial()
	
End Sub

'This subroutine hangs up the default session.
Private Sub cmdHangup_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHangup.Click

	Session.Hangup()
	
End Sub

'This subroutine hides the default session if it was opened from this
'application.
Private Sub cmdHide_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHide.Click

	
	Session.HideWindow(1)
	
End Sub

'This subroutine opens a new session.
Private Sub cmdNewSession_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNewSession.Click


	Session = Nothing
	
	Session = CreateObject("Alpha.RS232")
	
	Session.NewSession()
	
End Sub

'This subroutine gets an object for command processing.  If the specifid
'session is already running, the same session is returned.  If the
'specified session is not running, the session is started, and
'the newly started session is returned.

Private Sub cmdOpenSession_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOpenSession.Click


	Session = Nothing
	
	Session = GetObject("c:\tmp\modem.cfm", "Alpha.RS232")
	
	Session.ShowWindow(1)
	
	Session.Display("Executing cmdOpenSession_Click() Event\r\n")
	
End Sub

'This subroutine opens a secure shell session.

Private Sub cmdOpenSessionSSH_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOpenSessionSSH.Click


	Session = Nothing
	
	Session = CreateObject("Alpha.SSH")
	
	Session.OpenSessionFile("c:\ssh.cfs")
	Session.Connect()
	Session.ShowWindow(1)
	
End Sub

'This subroutine reads seven characters from the default screen and
'displays them in the StatusBar.

Private Sub cmdReadScreen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdReadScreen.Click


	' Reads from row 1, column 1 for a length of 7.
	stsStatusBar.Text = "Seven characters at 1,1 are " & Session.ReadScreen(1, 1, 7) 
	
End Sub

'This subroutine transfer the specified file by using the file transfer
'protocol.
'FT_XMODEM = 1, FT_YMODEM = 2, FT_ZMODEM = 3, FT_KERMIT = 4, FT_XMODEM1K = 5

Private Sub cmdReceiveFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdReceiveFile.Click
	Dim Protocol As String
	Dim FType As Short
	Dim FullPathToFile As String
	
	FullPathToFile = InputBox("Local directory to place file:")
	
	Protocol = InputBox("1 = XMODEM" & vbCrLf & "3 = ZMODEM" & vbCrLf & "5 = XMODEM1K" & vbCrLf & vbCrLf & "Select a protocol:")
	' Val turns non-numeric text into 0, and CShort throws an OverflowException above 32767; the
	' number is passed to the library without checking it against the listed protocols.
	FType = CShort(Val(Protocol)) 'Echo in terminal window
	Session.ReceiveFile("", FullPathToFile, FType, True)
		
	' A success or failure state ends this loop, and so does TRS_NORMAL, which means the transfer did not
	' start; the sending and receiving states keep polling on the UI thread.
	Do
		
		Select Case Session.GetTransferState
			Case TRS_NORMAL
			    stsStatusBar.Text = "Unable to transfer " & FullPathToFile
					Exit Do
			Case TRS_SENDING
                        stsStatusBar.Text = "Sending " & FullPathToFile 
					
			Case TRS_RECEIVING
			    stsStatusBar.Text = "Receiving " & FullPathToFile 
			Case TRS_SUCCESS
                        stsStatusBar.Text = "Successful transfer" 
					Exit Do
			Case TRS_FAILURE
               stsStatusBar.Text = "Transfer failed"
                Exit Do
		End Select
		
	Loop 
	
End Sub

'This subroutine sends text in the InputBox to a remote computer through
'the default session.
Private Sub cmdSend_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSend.Click
	
	Dim TextToSend As String
	
	TextToSend = InputBox("Text to send:")
	Session.Send(TextToSend)
	
End Sub

'This subroutine transfers the specified file to the instance of Alpha Terminal
'Driver Extensions,.
'FT_XMODEM = 1, FT_YMODEM = 2, FT_ZMODEM = 3, FT_KERMIT = 4, FT_XMODEM1K = 5

Private Sub cmdSendFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSendFile.Click
	Dim Protocol As String
	Dim FType As Short
	Dim FullPathToFile As String
	
	FullPathToFile = InputBox("Full path of file to send:")
	Protocol = InputBox("1 = XMODEM" & vbCrLf & "3 = ZMODEM" & vbCrLf & "5 = XMODEM1K" & vbCrLf & vbCrLf & "Select a protocol:")
	' As in cmdReceiveFile, the typed number is passed as the protocol without checking, so values
	' the prompt does not list still reach SendFile.
	FType = CShort(Val(Protocol)) 'echo in session
	Session.SendFile(FullPathToFile, "", FType, True)
	
	Do
		
		Select Case Session.GetTransferState
			Case TRS_NORMAL
			    stsStatusBar.Text = "Unable to transfer " & FullPathToFile
					Exit Do
			Case TRS_SENDING
                stsStatusBar.Text = "Sending " & FullPathToFile
			Case TRS_RECEIVING
			    stsStatusBar.Text = "Receiving " & FullPathToFile
			Case TRS_SUCCESS
                stsStatusBar.Text = "Successful transfer"
					Exit Do
			Case TRS_FAILURE
			    stsStatusBar.Text = "Transfer failed"
			Exit Do
		End Select
		
	Loop 
	
End Sub

'This subroutine sends the virtual key code in the InputBox to the default
'session by using ATDE...SendKeystroke.
Private Sub cmdSendKeystroke_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSendKeystroke.Click

	Dim Keystroke As String
	
	Keystroke = InputBox("Virtual Key to send:")
	
	' Val gives a Double, for example "13" gives 13, and any text that is not numeric gives 0.
	Session.SendKeystroke(Val(Keystroke), False, False, False)
	
End Sub

'This subroutine sets the baud rate

Private Sub cmdSetBaudRate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetBaudRate.Click


	Dim TempString As String
	TempString = InputBox("Baud rate:")
	
	Session.SetBaudRate(Val(TempString))
	
End Sub

Private Sub cmdSetCurrentPort_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetCurrentPort.Click

	Dim DeviceName As String
	DeviceName = InputBox("Port name:")
	Session.SetCurrentPort(DeviceName)
	
End Sub

'This subroutine sets the flow control settings

Private Sub cmdSetFlowControl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetFlowControl.Click


	Dim TempString As String
	
	TempString = InputBox("1=DTRDSR" & vbCrLf & "2=CTSRTS" & vbCrLf & "4=XONXOFF" & vbCrLf & "Enter Value:")
	 
	
	' The value may combine the flags by adding them, for example 6 for CTSRTS plus XONXOFF.
	Session.SetFlowControl(Val(TempString))
	
End Sub

'This subroutine tries to set the focus to the session

Private Sub cmdSetFocus_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetFocus.Click

	Session.SetForegroundWindow()
	
End Sub

'This subroutine sets the session's host

Private Sub cmdSetHost_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetHost.Click


	Dim HostName As String
	HostName = InputBox("Host name:")
	
	Session.SetHost(HostName)
	
End Sub

'This subroutine shows the default session if one was opened from this
'application.
Private Sub cmdShow_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdShow.Click

	
	Session.ShowWindow(1)
	
End Sub

'This subroutine opens a Telnet session, logs in to a host and starts
'a file transfer.
Private Sub cmdTest_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdTest.Click
	Dim bFound As Boolean
	Session = Nothing
	
	Session = CreateObject("Alpha.Telnet")
	
	Session.NewSession()
	Session.ShowWindow(1)
	
	Session.SetHost("203.0.113.1")
	Session.Connect()
	' Each WaitFor sends its first argument and then watches for the second, so each step answers
	' the prompt the previous step waited for.
	Session.WaitFor("", "ogin:", 3000, 0)
	
	Do 
		
		' WaitFound is checked before WaitTimeOut, so a match is taken even when both report at
		' once.
		bFound = Session.WaitFound()
		If bFound Then
			Exit Do
		End If
		
		bFound = Session.WaitTimeOut()
		If bFound Then
			stsStatusBar.Text = ("timeout: did not find ogin:")
			Exit Sub
		End If
	Loop 
	' VB strings have no escape sequences, so "\r" reaches the library as a backslash followed by
	' r.
	Session.WaitFor("tester\r", "assword:", 3000, 0)
	
	Do 
		
		bFound = Session.WaitFound()
		If bFound Then
			Exit Do
		End If
		
		bFound = Session.WaitTimeOut()
		If bFound Then
			stsStatusBar.Text = ("timeout: did not find assword:")
			Exit Sub
		End If
	Loop 
	' A timeout at any of the three prompts leaves the sub before anything further is sent.
	Session.WaitFor("YOUR_PASSWORD\r", "devhost:/u/tester>", 3000, 0)
	
	Do 
		
		bFound = Session.WaitFound()
		If bFound Then
			Exit Do
		End If
		
		bFound = Session.WaitTimeOut()
		If bFound Then
			stsStatusBar.Text = ("timeout: did not find UNIX prompt:")
			Exit Sub
		End If
	Loop 
	Session.Send("sz poo.txt\r")

End Sub

'This subroutine sends the text from the first InputBox and waits for the
'text from the second one.  The result is displayed in the StatusBar.

Private Sub cmdWait_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdWait.Click
	Dim   DidFind As Boolean
	Dim TextToSend As String, TextToWaitFor As String
	
	TextToSend = InputBox("Text to send")
	TextToWaitFor = InputBox("Text to waitfor:")
	
	stsStatusBar.Text = "Waiting for " & TextToWaitFor
	
	' The same 3000 argument is used by every WaitFor call in this form.
	Session.WaitFor(TextToSend, TextToWaitFor, 3000, 0)
	
	Do
		
		DidFind = Session.WaitFound()
		
		' The loop ends only when the text is found or the wait times out.
		If DidFind = True Then
			stsStatusBar.Text = "found " & TextToWaitFor
			Exit Do
		End If
		
		DidFind = Session.WaitTimeOut()
		
		If DidFind = True Then
			stsStatusBar.Text = "timeout: did not find " & TextToWaitFor
			Exit Do
		End If
		
		
	Loop 
End Sub

Private Sub frmAlphaDvr_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

	Session = Nothing
	
End Sub

'The strip does not draw its own Text: its panel shows it, on one line.
Private Sub stsStatusBar_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles stsStatusBar.TextChanged

	_stsStatusBar_Panel1.Text = Replace(stsStatusBar.Text, vbCrLf, " ")
	
End Sub

'This subroutine sets the phone number and tries to set the session's
'phone number.
Private Sub SetTele_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SetTele.Click

	Dim DialNum As String
	DialNum = InputBox("Enter telephone number:")
	Session.SetDial(DialNum)
	
End Sub
End Class
