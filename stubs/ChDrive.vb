' Stand-in for one member of Visual Basic's run-time library, compiled into 004 (VBNETDSP) in its root namespace so
' that Form3's ChDrive(Mydrv) calls reach it before Microsoft.VisualBasic.FileSystem.ChDrive: this machine has no drive
' letters, Mono's ChDrive refuses every other drive, and 004 computes its drive from the program folder. There is no
' drive to change to here, so it does nothing.
Module DriveStandIn
	Public Sub ChDrive(ByVal Drive As String)
	End Sub
End Module
