Namespace Objects.Interfaces
    ''' <summary>
    ''' A policy detail object that carries rating modifiers.
    ''' </summary>
    Public Interface IPDetObjWithModifiers
        Inherits IPDetObjWithUnitNum

        Property Modifiers As InsCollection(Of Policy.Modifier)
    End Interface
End Namespace
