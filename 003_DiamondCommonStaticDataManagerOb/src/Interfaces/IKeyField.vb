' Contract for objects exposing a read-write integer Id property.
Namespace Interfaces
    Public Interface IKeyField
        Property Id As Integer
    End Interface
End Namespace
