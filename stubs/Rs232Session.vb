' Stand-in for the terminal program's Alpha.RS232 session. No serial device is opened: the line is a
' loopback, so what is sent while it is up comes back as received text.
Imports System.IO.Ports
Imports System.Runtime.InteropServices

<ProgId("Alpha.RS232")>
Public Class Rs232Session
	Inherits Session
	Private CurrentPort As String, BaudRate As Integer, FlowControl As Integer, DialNumber As String

	Public Overrides Sub NewSession()
		CurrentPort = ""
		BaudRate = 9600
		FlowControl = 0
		DialNumber = ""
		MyBase.NewSession()
	End Sub

	Protected Overrides Sub Apply(key As String, value As String)
		Select Case key
			Case "Port" : SetCurrentPort(value)
			Case "BaudRate" : SetBaudRate(CInt(value))
			Case "FlowControl" : SetFlowControl(CInt(value))
			Case "Number" : SetDial(value)
		End Select
	End Sub

	Protected Overrides Function Where() As String
		Return CurrentPort
	End Function

	'Dials the number given, or the stored one when it is empty, and brings the line up.
	Public Sub Dial(number As String)
		If number <> "" Then SetDial(number)
		Connect()
	End Sub

	Public Sub Hangup()
		Disconnect()
	End Sub

	Public Function GetDial() As String
		Return DialNumber
	End Function

	Public Sub SetDial(number As String)
		DialNumber = number
	End Sub

	Public Function GetBaudRate() As Integer
		Return BaudRate
	End Function

	Public Sub SetBaudRate(rate As Integer)
		If rate > 0 Then BaudRate = rate
	End Sub

	'Bits: 1 = DTRDSR, 2 = RTSCTS, 4 = XONXOFF.
	Public Function GetFlowControl() As Integer
		Return FlowControl
	End Function

	Public Sub SetFlowControl(bits As Integer)
		FlowControl = bits
	End Sub

	Public Function GetCurrentPort() As String
		Return CurrentPort
	End Function

	Public Sub SetCurrentPort(name As String)
		CurrentPort = name
		RefreshWindow()
	End Sub

	'This machine's serial ports, numbered from 1.
	Public Function GetPortCount() As Integer
		Return SerialPort.GetPortNames().Length
	End Function

	Public Function GetPortName(index As Integer) As String
		Return SerialPort.GetPortNames()(index - 1)
	End Function
End Class
