' Stand-in for the Windows COM Scripting runtime (scrrun.dll), which Mono does not have:
' only the members that frmMain.LoadWords calls, reading the real file.
Namespace Scripting
Public Enum IOMode
	ForReading = 1
End Enum

Public Enum Tristate
	TristateFalse = 0
End Enum

Public Class FileSystemObject
	' create: False means a missing file is not created. TristateFalse reads the file as ASCII.
	Public Function OpenTextFile(ByVal FileName As String, ByVal IOMode As IOMode, ByVal Create As Boolean, ByVal Format As Tristate) As TextStream
		Return New TextStream(New System.IO.StreamReader(FileName, System.Text.Encoding.ASCII))
	End Function
End Class

Public Class TextStream
	Private Reader As System.IO.StreamReader

	Friend Sub New(ByVal Reader As System.IO.StreamReader)
		Me.Reader = Reader
	End Sub

	Public ReadOnly Property AtEndOfStream() As Boolean
		Get
			Return Reader.Peek() < 0
		End Get
	End Property

	Public Function ReadLine() As String
		Return Reader.ReadLine()
	End Function

	Public Sub Close()
		Reader.Close()
	End Sub
End Class
End Namespace
