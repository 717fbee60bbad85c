' Stand-in for System.Management's ManagementObject (WMI), which Mono does not implement: Form9's
' Check_DiskSize asks a Win32_LogicalDisk for its FreeSpace, here the free bytes of the file system the program runs on.
Namespace System.Management

	Public Class ManagementObject
		Implements IDisposable
		Private ReadOnly free As ULong

		Public Sub New(ByVal path As String)
			free = CULng(New System.IO.DriveInfo(AppDomain.CurrentDomain.BaseDirectory).AvailableFreeSpace)
		End Sub

		Public ReadOnly Property Properties(ByVal propertyName As String) As PropertyData
			Get
				Return New PropertyData(free)
			End Get
		End Property

		' The stand-in holds no WMI connection, so there is nothing to release.
		Public Sub Dispose() Implements IDisposable.Dispose
		End Sub
	End Class

	Public Class PropertyData
		Public ReadOnly Value As Object

		Public Sub New(ByVal value As Object)
			Me.Value = value
		End Sub
	End Class

End Namespace
