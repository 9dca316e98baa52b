' Stand-in for the VB run-time's GetObject(path, class), which throws here for want of a running-object
' table. AlphaDvr's own call finds it first, since it stands in namespace AlphaDvr.
Imports AlphaTerminal

Namespace Global.AlphaDvr
	Public Module SessionObjects
		'Returns the running session of that class with that session file; else creates the class, opens
		'the file in it and returns it. A session runs until its CloseApp.
		Public Function GetObject(PathName As String, [Class] As String) As Object
			Dim key = [Class] & "|" & PathName
			Dim found As Session = Nothing
			SyncLock Session.Running
				If Not Session.Running.TryGetValue(key, found) Then
					found = CType(CreateObject([Class]), Session)
					found.OpenSessionFile(PathName)
					found.RunningKey = key
					Session.Running.Add(key, found)
				End If
			End SyncLock
			Return found
		End Function
	End Module
End Namespace
