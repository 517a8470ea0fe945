' Places a dashboard column: NA, left, middle, right, top or bottom.
Imports System.Runtime.Serialization

Namespace Enums.Claims
    <Serializable(), DataContract(Name:="ClaimsDashboardColumnType")>
    Public Enum ClaimsDashboardColumnType
        ''' <summary>
        ''' With no explicit values, members count up from 0 in order written, so inserting one
        ''' shifts every later number.
        ''' </summary>
        NA
        Left
        Middle
        Right
        Top
        Bottom
    End Enum
End Namespace
