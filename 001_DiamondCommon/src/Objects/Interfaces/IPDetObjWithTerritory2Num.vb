Namespace Objects.Interfaces
    ''' <summary>
    ''' Through the territory contract, implementers must also expose TerritoryAddress and
    ''' SetParentNums. This contract adds only a second territory number.
    ''' </summary>
    Public Interface IPDetObjWithTerritory2Num
        Inherits IPDetObjWithTerritoryNum
        '****************************************************************************************
        '* Type:                Property (Get/Set)
        '* Name:                Territory2Num
        '* Purpose:             Holds the value of Territory2Num
        '* Coding Convention:   Follow guidelines set forth in VB A&D
        '****************************************************************************************
        Property Territory2Num As Integer
    End Interface
End Namespace
