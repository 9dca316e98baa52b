' Stand-in for the terminal program behind Alpha.RS232, Alpha.Telnet and Alpha.SSH, which is not on
' these machines: a plain session with a 24 x 80 screen, a line that is up or down, the received text
' that no WaitFor has used yet and the state of the last transfer, with only the members AlphaDvr calls.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Windows.Forms

Public MustInherit Class Session
	Friend Shared ReadOnly Running As New Dictionary(Of String, Session) 'Sessions started by GetObject
	Friend RunningKey As String
	Protected ReadOnly Gate As New Object
	Protected LineUp As Boolean
	Protected Host As String
	Private Screen() As Char
	Private CursorAt As Integer 'Offset of the cursor in Screen, from 0
	Private Received As String
	Private WaitTarget As String, WaitDeadline As DateTime, Found As Boolean
	Private TransferState As Integer
	Private Incoming As Tuple(Of String, Byte()) 'A file on the line: its name and bytes
	Private Window As Form, ScreenBox As TextBox

	Public Sub New()
		NewSession()
	End Sub

	Public Overridable Sub NewSession()
		Disconnect()
		SyncLock Gate
			Host = ""
			Screen = New String(" "c, 24 * 80).ToCharArray()
			CursorAt = 0
			Received = ""
			WaitTarget = Nothing
			TransferState = 0
			Incoming = Nothing
		End SyncLock
		RefreshWindow()
	End Sub

	'A path with a drive letter, such as c:\tmp\modem.cfm, stands in a folder named after the drive
	'beside AlphaDvr.exe; other paths stand as given.
	Friend Shared Function LocalPath(path As String) As String
		If Not path Like "[A-Za-z]:[\/]*" Then Return path
		Return IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, path.Substring(0, 1).ToLower(), path.Substring(3).Replace("\"c, IO.Path.DirectorySeparatorChar))
	End Function

	'A session file holds Key=Value lines.
	Public Sub OpenSessionFile(path As String)
		For Each line In File.ReadAllLines(LocalPath(path))
			Dim i = line.IndexOf("="c)
			If i > 0 Then Apply(line.Substring(0, i).Trim(), line.Substring(i + 1).Trim())
		Next
		RefreshWindow()
	End Sub

	Protected Overridable Sub Apply(key As String, value As String)
		If key = "Host" Then Host = value
	End Sub

	'What the window's title names beside the ProgId: the host, or the port of a serial session.
	Protected Overridable Function Where() As String
		Return Host
	End Function

	Public Overridable Sub Connect()
		LineUp = True
	End Sub

	Public Overridable Sub Disconnect()
		LineUp = False
	End Sub

	Public Sub ShowWindow(mode As Integer)
		If Window Is Nothing OrElse Window.IsDisposed Then
			ScreenBox = New TextBox With {.Multiline = True, .ReadOnly = True, .Dock = DockStyle.Fill, .Font = New Drawing.Font(Drawing.FontFamily.GenericMonospace, 9)}
			Window = New Form With {.ClientSize = New Drawing.Size(620, 350)}
			Window.Controls.Add(ScreenBox)
			RefreshWindow()
		End If
		Window.Show()
	End Sub

	Public Sub HideWindow(mode As Integer)
		If Window IsNot Nothing Then Window.Hide()
	End Sub

	'A window manager may refuse Activate just after the user clicked another window; BringToFront
	'raises the window all the same.
	Public Sub SetForegroundWindow()
		If Window IsNot Nothing Then Window.Activate() : Window.BringToFront()
	End Sub

	Public Sub CloseApp()
		Disconnect()
		If Window IsNot Nothing Then Window.Dispose()
		SyncLock Running
			If RunningKey IsNot Nothing Then Running.Remove(RunningKey)
		End SyncLock
	End Sub

	'Keeps the window's title and its 24 rows in step with the session; received text may arrive on
	'another thread.
	Protected Sub RefreshWindow()
		If Window Is Nothing OrElse Window.IsDisposed Then Return
		If Window.InvokeRequired Then
			Window.BeginInvoke(New MethodInvoker(AddressOf RefreshWindow))
			Return
		End If
		Dim progId = CType(Attribute.GetCustomAttribute(Me.GetType(), GetType(ProgIdAttribute)), ProgIdAttribute)
		Window.Text = progId.Value & " " & Where()
		SyncLock Gate
			ScreenBox.Text = String.Join(vbCrLf, Enumerable.Range(0, 24).Select(Function(row) New String(Screen, row * 80, 80).TrimEnd()))
		End SyncLock
	End Sub

	'AlphaDvr writes CR and LF as \r and \n.
	Private Shared Function Unescape(text As String) As String
		Return text.Replace("\r", vbCr).Replace("\n", vbLf)
	End Function

	'CR goes to column 1, LF a row down (scrolling at the bottom), BS back one, any other character
	'stands at the cursor, wrapping after column 80.
	Protected Sub Write(text As String)
		SyncLock Gate
			For Each c In text
				Select Case c
					Case ControlChars.Cr
						CursorAt -= CursorAt Mod 80
					Case ControlChars.Lf
						CursorAt += 80
					Case ControlChars.Back
						If CursorAt Mod 80 > 0 Then CursorAt -= 1
					Case Else
						Screen(CursorAt) = c
						CursorAt += 1
				End Select
				If CursorAt >= Screen.Length Then
					Array.Copy(Screen, 80, Screen, 0, Screen.Length - 80)
					Array.Copy(New String(" "c, 80).ToCharArray(), 0, Screen, Screen.Length - 80, 80)
					CursorAt -= 80
				End If
			Next
		End SyncLock
		RefreshWindow()
	End Sub

	'What comes off the line: it is written on the screen and kept for WaitFor.
	Protected Sub Receive(text As String)
		SyncLock Gate
			Received &= text
			Write(text)
		End SyncLock
	End Sub

	'A loopback line: what is sent comes back.
	Protected Overridable Sub Transmit(text As String)
		Receive(text)
	End Sub

	Protected Overridable Sub TransmitFile(name As String, bytes As Byte())
		Incoming = Tuple.Create(name, bytes)
	End Sub

	Private Sub SendLine(text As String)
		If LineUp Then Transmit(text)
	End Sub

	Public Sub Display(text As String)
		Write(Unescape(text))
	End Sub

	Public Sub Send(text As String)
		SendLine(Unescape(text))
	End Sub

	'Sends what the virtual key types: letters, digits, Space, Backspace, Tab, Enter (CR) and Esc.
	Public Sub SendKeystroke(key As Integer, shift As Boolean, ctrl As Boolean, alt As Boolean)
		Select Case key
			Case Keys.A To Keys.Z
				SendLine(ChrW(If(ctrl, key - 64, If(shift, key, key + 32))))
			Case Keys.D0 To Keys.D9, Keys.Space, Keys.Back, Keys.Tab, Keys.Enter, Keys.Escape
				SendLine(ChrW(key))
		End Select
	End Sub

	Public Function ReadScreen(row As Integer, column As Integer, length As Integer) As String
		SyncLock Gate
			Return Mid(New String(Screen), (row - 1) * 80 + column, length)
		End SyncLock
	End Function

	Public Function GetCursorRow() As Integer
		Return CursorAt \ 80 + 1
	End Function

	Public Function GetCursorColumn() As Integer
		Return CursorAt Mod 80 + 1
	End Function

	'Sends the text, then looks for the awaited text in the received text and in what arrives within
	'the timeout (milliseconds). WaitFound and WaitTimeOut need no message loop.
	Public Sub WaitFor(text As String, awaited As String, timeout As Integer, flags As Integer)
		SyncLock Gate
			WaitTarget = Unescape(awaited)
			WaitDeadline = DateTime.UtcNow.AddMilliseconds(timeout)
			Found = False
		End SyncLock
		SendLine(Unescape(text))
	End Sub

	Public Function WaitFound() As Boolean
		SyncLock Gate
			Dim i = If(Found OrElse WaitTarget Is Nothing, -1, Received.IndexOf(WaitTarget, StringComparison.Ordinal))
			If i >= 0 Then
				Received = Received.Substring(i + WaitTarget.Length)
				Found = True
			End If
			Return Found
		End SyncLock
	End Function

	Public Function WaitTimeOut() As Boolean
		Return Not WaitFound() AndAlso DateTime.UtcNow >= WaitDeadline
	End Function

	'No transfer protocol is rebuilt: the file's name and bytes go onto the line. The state is 3 for a
	'success and 4 for a failure.
	Private Function CanTransfer(protocol As Integer) As Boolean
		TransferState = 4
		Return protocol >= 1 AndAlso protocol <= 5 AndAlso LineUp
	End Function

	Public Sub SendFile(localFile As String, remoteFile As String, protocol As Integer, echo As Boolean)
		Dim path = LocalPath(localFile)
		If Not CanTransfer(protocol) OrElse Not File.Exists(path) Then Return
		TransmitFile(IO.Path.GetFileName(path), File.ReadAllBytes(path))
		TransferState = 3
	End Sub

	Public Sub ReceiveFile(remoteFile As String, folder As String, protocol As Integer, echo As Boolean)
		Dim path = LocalPath(folder)
		If Not CanTransfer(protocol) OrElse Not Directory.Exists(path) OrElse Incoming Is Nothing Then Return
		File.WriteAllBytes(IO.Path.Combine(path, Incoming.Item1), Incoming.Item2)
		Incoming = Nothing
		TransferState = 3
	End Sub

	Public Function GetTransferState() As Integer
		Return TransferState
	End Function
End Class
