' Attaches a settable integer relationship type id to a unit-numbered policy detail object.
Namespace Objects.Interfaces
    Public Interface IPDetObjWithRelationshipTypeId
        Inherits IPDetObjWithUnitNum

        Property RelationshipTypeId As Integer
    End Interface
End Namespace
