Namespace Objects.Interfaces
    ''' <summary>
    ''' The base of the policy detail objects with a unit number: policy keys, detail status,
    ''' unit number and parent numbers.
    ''' </summary>
    Public Interface IPDetObjBase
        Inherits IInsPolicyDetailObject, IObjWithParentUnitNum
    End Interface
End Namespace
