Imports System.Diagnostics

Namespace Objects
	''' <summary>
	''' The debugger shows only Name, without quotes.
	''' </summary>
	<DebuggerDisplay("{DebuggerDisplayValue,nq}")>
	Public Class FileInfo
		''' <summary>
		''' Kept private so it stays out of the public members; the DebuggerDisplay attribute reads
		''' it by name.
		''' </summary>
		Private ReadOnly Property DebuggerDisplayValue As String
			Get
				Return Name
			End Get
		End Property

		Public Property FullPath As String
		Public Property Name As String
		Public Property Extension As String
		Public Property Length As Long
		''' <summary>
		''' Set independently of LastWriteTimeUtc, and the class does nothing to keep the two times
		''' in agreement.
		''' </summary>
		Public Property LastWriteTime As DateTimeOffset
		Public Property LastWriteTimeUtc As Date
	End Class
End Namespace
