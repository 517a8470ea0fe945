Namespace Objects.Interfaces
    ''' <summary>
    ''' A policy detail object that carries the fire inspections of its property.
    ''' </summary>
    Public Interface IPDetObjWithFireInfo
        Inherits IInsPolicyDetailObject

        Property PropertyInspections As InsCollection(Of Policy.PropertyInspection)
    End Interface
End Namespace
