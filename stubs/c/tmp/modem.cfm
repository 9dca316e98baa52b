; Stand-in session file for c:\tmp\modem.cfm, read by OpenSessionFile.
Port=COM1
BaudRate=19200
FlowControl=3
Number=5551234
