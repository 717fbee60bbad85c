' Stand-in for maint.exe, the maker's firmware loader that writes an .abs file into the flowmeter (a device
' program, not rebuilt): it reads the file it is given and exits 0, or exits 1 when it can't read it.
Module Maint

	Function Main(ByVal args() As String) As Integer
		Try
			System.IO.File.ReadAllBytes(args(0))
			Return 0
		Catch ex As Exception
			Return 1
		End Try
	End Function

End Module
