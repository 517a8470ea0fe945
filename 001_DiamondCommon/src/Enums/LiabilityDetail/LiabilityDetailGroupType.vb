' Groups run from 1 to 5 with no zero member. The last two share names with
' LiabilityDetailCategoryType members 2 and 3 but not their numbers, so convert by name rather
' than by casting.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization

Namespace Enums.LiabilityDetail

<Serializable> 
<DataContract(Name:="LiabilityDetailGroupType")> 
Public Enum LiabilityDetailGroupType
    <EnumMember([Value]:="1")> 
    PremisesOperations = 1
    <EnumMember([Value]:="2")> 
    ProductsCompletedOperations = 2
    <EnumMember([Value]:="3")> 
    LiquorLiability = 3
    <EnumMember([Value]:="4")> 
    AutoAndGarageOwnersPremiumRatedInformation = 4
    <EnumMember([Value]:="5")> 
    BusinessOwnersLiabilityInformationContractors = 5
End Enum
End Namespace
