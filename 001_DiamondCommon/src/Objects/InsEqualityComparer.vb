' IEqualityComparer built from delegates, for LINQ operators and hash-based collections that need
' an ad hoc equality rule.
Namespace Objects

	Public Class InsEqualityComparer(Of T)
		Implements IEqualityComparer(Of T)

		Private ReadOnly _comparer As Func(Of T, T, Boolean)
		Private ReadOnly _hash As Func(Of T, Integer)

		Public Sub New(comparer As Func(Of T, T, Boolean))
			If comparer Is Nothing Then Throw New ArgumentNullException("comparer")
			_comparer = comparer
		End Sub

		Public Sub New(comparer As Func(Of T, T, Boolean), hash As Func(Of T, Integer))
			Me.New(comparer)
			If hash Is Nothing Then Throw New ArgumentNullException("hash")
			_hash = hash
		End Sub

		Public Overloads Function Equals(x As T, y As T) As Boolean Implements IEqualityComparer(Of T).Equals
			Return _comparer(x, y)
		End Function

		Public Overloads Function GetHashCode(obj As T) As Integer Implements IEqualityComparer(Of T).GetHashCode
			If _hash IsNot Nothing Then
				Return _hash(obj)
			Else
				' Without a hash delegate, the object's own hash is used. If the comparer treats
				' two objects as equal but their hashes differ, Distinct or a Dictionary never
				' compares them.
				Return obj.GetHashCode()
			End If
		End Function
	End Class
End Namespace
