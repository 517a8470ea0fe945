' Exposes session values through a default String-keyed indexer, so callers can write
' access("key"), with a read-only IsAccessible flag beside it.
Namespace Objects.Interfaces
    Public Interface ISessionAccess
        Default Property Session(ByVal id As String) As Object

        ReadOnly Property IsAccessible() As Boolean
    End Interface
End Namespace
