' An insurance object for a blackout location, whose SetIsNewValue lets callers set the IsNew flag
' directly.
Namespace Objects.Interfaces

    Public Interface IBlackoutLocation
        Inherits IInsObject

        Property CompareId() As Integer

        Property Description() As String

        Property BlackoutId() As Integer

        Property StatusCodeId() As Integer

        Sub SetIsNewValue(ByVal value As Boolean)

    End Interface
End Namespace
