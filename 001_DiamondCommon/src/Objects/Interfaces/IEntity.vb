' A named, addressed entity with read-only formatted display text for both, and Clear to reset it.
Namespace Objects.Interfaces
    Public Interface IEntity
        Property Name() As Name
        Property Address() As Address
        ReadOnly Property FormattedDisplayName() As String
        ReadOnly Property FormattedDisplayAddress() As String

        Sub Clear()
    End Interface
End Namespace
