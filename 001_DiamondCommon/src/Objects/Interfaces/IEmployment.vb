' Marks an object that carries a Policy.Employment value.
Namespace Objects.Interfaces
    Public Interface IEmployment
        Property Employment() As Policy.Employment
    End Interface
End Namespace
