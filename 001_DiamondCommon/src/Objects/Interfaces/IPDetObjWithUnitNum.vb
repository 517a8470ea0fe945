Namespace Objects.Interfaces
    ''' <summary>
    ''' Every contract that inherits this one must implement SetParentNums as well.
    ''' </summary>
    Public Interface IPDetObjWithUnitNum
        Inherits IInsPolicyDetailObject, IObjWithUnitNum

        Sub SetParentNums(ByVal parentDatas As ParentData())
    End Interface
End Namespace
