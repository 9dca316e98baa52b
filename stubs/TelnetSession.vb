' Stand-in for the terminal program's Alpha.Telnet session: a plain TCP stream to the host, on port 23
' unless the host is written host:port. When the environment variable ALPHA_TELNET_HOST is set, every
' connection goes to the host[:port] it gives instead.
Imports System.IO
Imports System.Net.Sockets
Imports System.Runtime.InteropServices
Imports System.Threading

<ProgId("Alpha.Telnet")>
Public Class TelnetSession
	Inherits Session
	Private Shared ReadOnly Latin1 As Text.Encoding = Text.Encoding.GetEncoding(28591)
	Private Client As TcpClient

	Public Function GetHost() As String
		Return Host
	End Function

	Public Sub SetHost(name As String)
		Host = name
		RefreshWindow()
	End Sub

	Public Overrides Sub Connect()
		Disconnect()
		Dim target = If(Environment.GetEnvironmentVariable("ALPHA_TELNET_HOST"), Host)
		Dim colon = target.LastIndexOf(":"c)
		Try
			Client = If(colon < 0, New TcpClient(target, 23), New TcpClient(target.Substring(0, colon), CInt(target.Substring(colon + 1))))
		Catch ex As Exception
			Write("Connect to " & target & " failed: " & ex.Message & vbCrLf)
			Return
		End Try
		MyBase.Connect()
		Dim reader As New Thread(AddressOf Read) With {.IsBackground = True}
		reader.Start(Client)
	End Sub

	Public Overrides Sub Disconnect()
		If Client IsNot Nothing Then Client.Close()
		Client = Nothing
		MyBase.Disconnect()
	End Sub

	'Writes what arrives to the screen and the received text until the connection closes.
	Private Sub Read(connection As Object)
		Dim buffer(4095) As Byte, count As Integer
		Try
			Dim stream = CType(connection, TcpClient).GetStream()
			Do
				count = stream.Read(buffer, 0, buffer.Length)
				If count > 0 Then Receive(Latin1.GetString(buffer, 0, count))
			Loop While count > 0
		Catch ex As IOException
		Catch ex As ObjectDisposedException
		End Try
		If connection Is Client Then LineUp = False
	End Sub

	Protected Overrides Sub Transmit(text As String)
		Dim bytes = Latin1.GetBytes(text)
		Client.GetStream().Write(bytes, 0, bytes.Length)
	End Sub

	Protected Overrides Sub TransmitFile(name As String, bytes As Byte())
		Transmit(name & vbCrLf)
		Client.GetStream().Write(bytes, 0, bytes.Length)
	End Sub
End Class
