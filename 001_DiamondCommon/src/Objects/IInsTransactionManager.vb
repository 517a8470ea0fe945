' Covariant (Out T) transaction control over an insurance object: begin with Start and end with
' Commit or RollBack, while IsInTransaction and Changed report state.
Imports Diamond.Common.Objects.Interfaces

Namespace Objects

    Public Interface IInsTransactionManager(Of Out T As IInsObject)
        Inherits IIsEqualTo

        Overloads Function Changed() As Boolean
        ReadOnly Property IsInTransaction As Boolean
        Sub Start()
        Sub Start(ByVal mode As InsTransactionManager.ModeType)
        Sub RollBack()
        Sub Commit()

    End Interface
End Namespace
