Imports System.IO
Imports System.Windows.Forms
Imports Xunit

'Drives AlphaDvr's form as a user does: the form shown, its buttons clicked, its InputBoxes answered.
Public Class FormTests
	Implements IDisposable
	''' <summary>
	''' Tests that drive AlphaDvr's main form as a user would, reading results from the first status
	''' bar panel and from the session window's text box. Each test gets a new form, shown in the
	''' constructor. Dispose clicks Exit and then disposes every form still open. Click answers
	''' InputBoxes from a timer while the button's handler runs. StartHost points Telnet sessions at
	''' a local listener through ALPHA_TELNET_HOST, and Eventually waits for effects that arrive
	''' later, such as window activation and text from the session's reader thread.
	''' </summary>
	Private ReadOnly Main As New AlphaDvr.frmAlphaDvr

	Public Sub New()
		Main.Show()
	End Sub

	Public Sub Dispose() Implements IDisposable.Dispose
		' Some tests click Exit themselves, so it is clicked here only while the form still lives.
		' Leftover session windows are then disposed, so the next test's SessionWindows sees only
		' its own. ToArray takes a copy first, because disposing a form changes OpenForms.
		If Not Main.IsDisposed Then Main.cmdExit.PerformClick()
		For Each open In Application.OpenForms.Cast(Of Form)().ToArray()
			open.Dispose()
		Next
	End Sub

	'Clicks the button and answers its InputBoxes, in order, from a timer.
	Private Sub Click(button As Button, ParamArray answers As String())
		' PerformClick returns only when the handler and its modal InputBoxes are done, so the
		' answers come from timer ticks that run inside the dialog's message loop. Each answer is
		' used once, for the next modal form that has no result yet.
		Dim pending As New Queue(Of String)(answers)
		Using timer As New Timer With {.Interval = 20}
			AddHandler timer.Tick, Sub()
									   For Each box In Application.OpenForms.Cast(Of Form)().ToArray()
										   ' Checking for DialogResult.None stops a dialog that is
										   ' already closing from taking a second answer.
										   If box.Modal AndAlso box.DialogResult = DialogResult.None AndAlso pending.Count > 0 Then
											   box.Controls.OfType(Of TextBox)().First().Text = pending.Dequeue()
											   box.DialogResult = DialogResult.OK
										   End If
									   Next
								   End Sub
			timer.Start()
			button.PerformClick()
		End Using
	End Sub

	'Lets the window system and the session's reader catch up, for three seconds at most.
	Private Function Eventually(condition As Func(Of Boolean)) As Boolean
		Dim deadline = DateTime.UtcNow.AddSeconds(3)
		' The condition is checked once more after the loop, so a condition that becomes true
		' right at the deadline still counts.
		Do Until condition() OrElse DateTime.UtcNow > deadline
			Application.DoEvents()
			Threading.Thread.Sleep(10)
		Loop
		Return condition()
	End Function

	'A host on 127.0.0.1 that takes the next Telnet connection: it says the first prompt, echoes what it
	'hears (a CR as CR LF) and says the next prompt after each CR.
	Private Function StartHost(heard As Text.StringBuilder, ParamArray prompts As String()) As Threading.Thread
		' Port 0 lets the system pick a free port. The environment variable then sends every
		' TelnetSession.Connect to that port, whatever host the form gives. The variable stays set
		' for later tests in the same process.
		Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
		listener.Start()
		Environment.SetEnvironmentVariable("ALPHA_TELNET_HOST", "127.0.0.1:" & CType(listener.LocalEndpoint, Net.IPEndPoint).Port)
		Dim host As New Threading.Thread(
			Sub()
				Using client = listener.AcceptTcpClient(), stream = client.GetStream()
					' The listener stops after the first accept, so only one connection is served.
					listener.Stop()
					Dim said = 0, b = 0
					Do
						' The first prompt is sent before any input arrives, and each later one
						' after a CR (byte 13). For example, with three prompts, "login: " goes
						' first, "Password: " after the first CR and the third prompt after the
						' second CR; a third CR sends nothing.
						If said < prompts.Length AndAlso (said = 0 OrElse b = 13) Then
							stream.Write(Text.Encoding.ASCII.GetBytes(prompts(said)), 0, prompts(said).Length)
							said += 1
						End If
						b = stream.ReadByte()
						' ReadByte returns -1 when the client closes the connection. The thread
						' then ends, which lets host.Join return.
						If b < 0 Then Exit Do
						' The byte is echoed back; for a CR the count is 2, so LF (10) follows it
						' and the session screen moves down a row.
						stream.Write({CByte(b), 10}, 0, If(b = 13, 2, 1))
						' The lock is needed because the test thread reads the builder while this
						' thread appends to it.
						SyncLock heard
							heard.Append(ChrW(b))
						End SyncLock
					Loop
				End Using
			End Sub) With {.IsBackground = True}
		host.Start()
		Return host
	End Function

	Private ReadOnly Property Status As String
		Get
			Return Main._stsStatusBar_Panel1.Text
		End Get
	End Property

	Private Function SessionWindows() As Form()
		Return Application.OpenForms.Cast(Of Form)().Where(Function(open) open IsNot Main).ToArray()
	End Function

	'The rows on the session window's screen.
	Private Function Screen() As String
		' Single throws unless exactly one session window and exactly one text box exist.
		Return SessionWindows().Single().Controls.OfType(Of TextBox)().Single().Text
	End Function

	<Fact>
	Public Sub StartOpensTheWindowWithItsFourFrames()
		Assert.Equal(GetType(AlphaDvr.frmAlphaDvr), Main.GetType().Assembly.EntryPoint.DeclaringType)
		Assert.Equal("Alpha Driver", Main.Text)
		Assert.Equal({"Alpha.RS232", "Alpha.SSH", "Alpha.Telnet", "Common Functions"}, Main.Controls.OfType(Of GroupBox)().Select(Function(frame) frame.Text).OrderBy(Function(t) t))
	End Sub

	<Fact>
	Public Sub ExitWithoutSessionEndsTheProgram()
		Main.cmdExit.PerformClick()
		Assert.True(Main.IsDisposed)
	End Sub

	<Fact>
	Public Sub GetObjectOpensModemSessionAndReturnsItAgain()
		Click(Main.cmdOpenSession)
		Click(Main.cmdReadScreen)
		' Seven characters from row 1, column 1 of the screen show "Executi"; the cursor is then
		' at the start of row 2.
		Assert.Equal("Seven characters at 1,1 are Executi", Status)
		Click(Main.cmdGetRow)
		Assert.Equal("Cursor position is 2, 1", Status)
		Click(Main.cmdGetBaudRate)
		Assert.Equal("Baud rate is 19200", Status)
		' GetObject keys running sessions by class and file, so the second open returns the same
		' session, and the same text appears on its screen a second time.
		Click(Main.cmdOpenSession)
		Assert.StartsWith("Executing cmdOpenSession_Click() Event" & vbCrLf & "Executing cmdOpenSession_Click() Event" & vbCrLf, Screen())
	End Sub
	<Fact>
	Public Sub ExitClosesTheSessionAndEndsTheProgram()
		Click(Main.cmdCreateObject)
		Assert.True(SessionWindows().Single().Visible)
		Main.cmdExit.PerformClick()
		Assert.True(Main.IsDisposed)
		Assert.Empty(SessionWindows())
	End Sub

	<Fact>
	Public Sub CreateObjectStartsNewSerialSession()
		Click(Main.cmdNewSession)
		Click(Main.cmdGetBaudRate)
		Assert.Equal("Baud rate is 9600", Status)
	End Sub

	<Fact>
	Public Sub OpenSessionAppliesModemFileAndDialsUntilHangup()
		Click(Main.cmdCreateObject)
		' The title is the ProgId followed by Where(), which for a serial session is the port set
		' by the session file.
		Assert.Equal("Alpha.RS232 COM1", SessionWindows().Single().Text)
		Click(Main.cmdGetTele)
		Assert.Equal("Telephone number is 5551234", Status)
		Click(Main.cmdGetFlowControl)
		Assert.Equal("DTRDSR  RTSCTS  ", Status)
		Click(Main.cmdSend, "up")
		' Hangup brings the line down, so SendLine drops "down" and only the echoed "up" begins
		' the screen.
		Click(Main.cmdHangup)
		Click(Main.cmdSend, "down")
		Assert.StartsWith("up" & vbCrLf, Screen())
	End Sub

	<Fact>
	Public Sub SshCreateObjectShowsAndHidesItsWindow()
		Click(Main.cmdCreateSSH)
		' CreateObject opens no window; the window is created only by ShowWindow.
		Assert.Empty(SessionWindows())
		Click(Main.cmdShow)
		Assert.True(SessionWindows().Single().Visible)
		Click(Main.cmdHide)
		Assert.False(SessionWindows().Single().Visible)
	End Sub

	<Fact>
	Public Sub SshOpenSessionAppliesItsFileAndConnects()
		Click(Main.cmdOpenSessionSSH)
		Assert.Equal("Alpha.SSH localhost", SessionWindows().Single().Text)
		Click(Main.cmdSend, "ls")
		Assert.StartsWith("ls" & vbCrLf, Screen())
	End Sub

	<Fact>
	Public Sub SetFocusBringsSessionWindowToFront()
		Click(Main.cmdCreateSSH)
		Click(Main.cmdShow)
		Assert.True(Eventually(Function() Form.ActiveForm Is SessionWindows().Single()))
		Main.Activate()
		Assert.True(Eventually(Function() Form.ActiveForm Is Main))
		Click(Main.cmdSetFocus)
		Assert.True(Eventually(Function() Form.ActiveForm Is SessionWindows().Single()))
	End Sub

	<Fact>
	Public Sub LoopbackLineEchoesOnlyWhileConnected()
		Click(Main.cmdNewSession)
		Click(Main.cmdShow)
		' "before" is sent while the line is down, so it is dropped and never echoed.
		Click(Main.cmdSend, "before")
		Click(Main.cmdConnect)
		Click(Main.cmdSend, "hello world")
		Click(Main.cmdDisconnect)
		Click(Main.cmdSend, "after")
		Assert.StartsWith("hello world" & vbCrLf, Screen())
	End Sub

	<Fact>
	Public Sub SendKeystrokeSendsWhatTheKeyTypes()
		Click(Main.cmdNewSession)
		Click(Main.cmdConnect)
		' Key 65 is Keys.A; without shift or ctrl, 65 + 32 gives "a". The rest of the seven
		' characters read back as spaces.
		Click(Main.cmdSendKeystroke, "65")
		Click(Main.cmdReadScreen)
		Assert.Equal("Seven characters at 1,1 are a      ", Status)
		Click(Main.cmdSendKeystroke, "13")
		Click(Main.cmdSendKeystroke, "x")
		Click(Main.cmdGetRow)
		' "a" moved the cursor to column 2, and the CR from key 13 moved it back to column 1 of
		' the same row.
		Assert.Equal("Cursor position is 1, 1", Status)
	End Sub

	<Fact>
	Public Sub WaitForFindsEchoedTextOrTimesOut()
		Click(Main.cmdNewSession)
		Click(Main.cmdConnect)
		' On the loopback line, "ping pong" comes straight back into the received text, so "pong"
		' is found. "zzz" never arrives, so the wait reaches its timeout.
		Click(Main.cmdWait, "ping pong", "pong")
		Assert.Equal("found pong", Status)
		Click(Main.cmdWait, "a", "zzz")
		Assert.Equal("timeout: did not find zzz", Status)
	End Sub

	<Fact>
	Public Sub FileGoesOverTheLineAndLandsInTheFolder()
		Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
		Dim sent = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
		File.WriteAllBytes(sent, {0, 1, 255})
		Click(Main.cmdNewSession)
		Click(Main.cmdSendFile, sent, "1")
		' CanTransfer needs the line up, so the transfer fails before Connect.
		Assert.Equal("Transfer failed", Status)
		Click(Main.cmdConnect)
		For Each protocol In {"1", "3", "5"}
			Click(Main.cmdSendFile, sent, protocol)
			Assert.Equal("Successful transfer", Status)
			Click(Main.cmdReceiveFile, folder, protocol)
			Assert.Equal("Successful transfer", Status)
			Assert.Equal({CByte(0), CByte(1), CByte(255)}, File.ReadAllBytes(Path.Combine(folder, Path.GetFileName(sent))))
		Next
		' Each receive consumes the file held on the line, so with nothing pending this receive
		' fails.
		Click(Main.cmdReceiveFile, folder, "1")
		Assert.Equal("Transfer failed", Status)
		Click(Main.cmdSendFile, sent & ".missing", "1")
		Assert.Equal("Transfer failed", Status)
		Click(Main.cmdSendFile, sent, "x")
		Assert.Equal("Transfer failed", Status)
		Click(Main.cmdSendFile, sent, "1")
		' A file is on the line here, but the folder does not exist, so the transfer still fails.
		Click(Main.cmdReceiveFile, folder & ".missing", "1")
		Assert.Equal("Transfer failed", Status)
	End Sub

	<Fact>
	Public Sub SetTeleChangesTheNumber()
		Click(Main.cmdNewSession)
		Click(Main.SetTele, "5551234")
		Click(Main.SetTele, "5559876")
		Click(Main.cmdGetTele)
		Assert.Equal("Telephone number is 5559876", Status)
	End Sub

	<Fact>
	Public Sub FlowControlListsEachBitSet()
		Click(Main.cmdNewSession)
		Click(Main.cmdSetFlowControl, "0")
		Click(Main.cmdGetFlowControl)
		Assert.Equal("No Flow Control", Status)
		Click(Main.cmdSetFlowControl, "5")
		Click(Main.cmdGetFlowControl)
		Assert.Equal("DTRDSR  XONXOFF  ", Status)
	End Sub

	<Fact>
	Public Sub SetBaudRateKeepsTheLastPositiveRate()
		Click(Main.cmdNewSession)
		Click(Main.cmdSetBaudRate, "19200")
		Click(Main.cmdSetBaudRate, "2400")
		' SetBaudRate ignores rates that are not above zero, so 2400 is kept.
		Click(Main.cmdSetBaudRate, "0")
		Click(Main.cmdGetBaudRate)
		Assert.Equal("Baud rate is 2400", Status)
		Application.DoEvents()
		Assert.True(Main._stsStatusBar_Panel1.Width > 400)
	End Sub

	<Fact>
	Public Sub PortsAreThisMachinesAndTheOneSet()
		Click(Main.cmdNewSession)
		Click(Main.cmdSetCurrentPort, "/dev/ttyUSB7")
		Click(Main.cmdGetCurrentPort)
		Assert.Equal("Current port is /dev/ttyUSB7", Status)
		Click(Main.cmdGetPortName)
		Assert.Equal("Available ports are " & String.Concat(IO.Ports.SerialPort.GetPortNames().Select(Function(port) port & " ")), Status)
	End Sub
	<Fact>
	Public Sub TelnetSessionKeepsItsHost()
		Click(Main.cmdCreateTelnetObject)
		Click(Main.cmdGetHost)
		' A new Telnet session starts with an empty host.
		Assert.Equal("Host name is ", Status)
		Click(Main.cmdSetHost, "devhost")
		Click(Main.cmdSetHost, "127.0.0.1")
		Click(Main.cmdGetHost)
		Assert.Equal("Host name is 127.0.0.1", Status)
	End Sub

	<Fact>
	Public Sub TelnetLineReachesTheHostOnlyWhileConnected()
		Dim heard As New Text.StringBuilder
		Dim host = StartHost(heard)
		Click(Main.cmdCreateTelnetObject)
		Click(Main.cmdSetHost, "devhost")
		' The connection goes to StartHost's listener through the environment variable, not to
		' "devhost".
		Click(Main.cmdConnect)
		Click(Main.cmdWait, "ping pong", "pong")
		Assert.Equal("found pong", Status)
		Click(Main.cmdDisconnect)
		Click(Main.cmdSend, "after")
		Assert.True(host.Join(3000))
		' After Disconnect the line is down, so "after" is never sent. The host hears only "ping
		' pong", and its thread ends when the client closes.
		Assert.Equal("ping pong", heard.ToString())
	End Sub

	<Fact>
	Public Sub TestLogsInAndStartsTheTransfer()
		Dim heard As New Text.StringBuilder
		StartHost(heard, "login: ", "Password: ", "devhost:/u/tester> ")
		Click(Main.cmdTest)
		Click(Main.cmdShow)
		' Each reply reaches the host followed by a CR, and the host answers each CR with its next
		' prompt.
		Assert.True(Eventually(Function() heard.ToString() = "tester" & vbCr & "YOUR_PASSWORD" & vbCr & "sz poo.txt" & vbCr))
		Assert.True(Eventually(Function() Screen().StartsWith("login: tester" & vbCrLf & "Password: YOUR_PASSWORD" & vbCrLf & "devhost:/u/tester> sz poo.txt")))
	End Sub

	<Fact>
	Public Sub TestTimesOutWithoutLoginPrompt()
		' With no prompts, "ogin:" never arrives, so the wait times out.
		StartHost(New Text.StringBuilder)
		Click(Main.cmdTest)
		Assert.Equal("timeout: did not find ogin:", Status)
	End Sub
End Class
