' Stand-in for the terminal program's Alpha.SSH session. No encrypted transport is rebuilt: the line is
' a loopback, as on Alpha.RS232, and the session file gives the host.
Imports System.Runtime.InteropServices

<ProgId("Alpha.SSH")>
Public Class SshSession
	Inherits Session
End Class
