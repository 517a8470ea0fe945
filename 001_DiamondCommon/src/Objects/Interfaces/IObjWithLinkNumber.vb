' An insurance object that carries a link number held as text.
Namespace Objects.Interfaces
    Public Interface IObjWithLinkNumber
        Inherits IInsObject
        Property LinkNumber As String
    End Interface
End Namespace
