Namespace Objects.Interfaces
    ''' <summary>
    ''' An object with a unit number whose parent numbers are set from the parents' data.
    ''' </summary>
    Public Interface IObjWithParentUnitNum
        Inherits IObjWithUnitNum

        Sub SetParentNums(ByVal parentDatas As ParentData())
    End Interface
End Namespace
