' Lists liability detail options numbered 1 to 12 with no zero member. Several names repeat names
' from the group and category enums under different numbers; LiquorLiability, for example, is 7
' here and 3 in LiabilityDetailGroupType.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization

Namespace Enums.LiabilityDetail

<Serializable> 
<DataContract(Name:="LiabilityDetailOption")> 
Public Enum LiabilityDetailOption
    <EnumMember([Value]:="1")> 
    Table1 = 1
    <EnumMember([Value]:="2")> 
    Table2 = 2
    <EnumMember([Value]:="3")> 
    Table3 = 3
    ''' <summary>
    ''' The lettered tables continue the numbering, so TableA is 4, not 1.
    ''' </summary>
    <EnumMember([Value]:="4")> 
    TableA = 4
    <EnumMember([Value]:="5")> 
    TableB = 5
    <EnumMember([Value]:="6")> 
    TableC = 6
    <EnumMember([Value]:="7")> 
    LiquorLiability = 7
    <EnumMember([Value]:="8")> 
    AutoLiabilityPrivatePassengerLightMediumTrucks = 8
    <EnumMember([Value]:="9")> 
    AutoLiabilityHeavyTrucks = 9
    <EnumMember([Value]:="10")> 
    AutoLiabilityExtraHeavyTrucksTruckTractors = 10
    <EnumMember([Value]:="11")> 
    GarageLiability = 11
    <EnumMember([Value]:="12")> 
    BOPContractors = 12
End Enum
End Namespace
