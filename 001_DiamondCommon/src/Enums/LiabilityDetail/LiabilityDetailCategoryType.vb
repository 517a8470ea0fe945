' Numbered from 1 with no zero member, so an unset field names no category. Values 2 and 3 reuse
' names that LiabilityDetailGroupType numbers 4 and 5.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization

Namespace Enums.LiabilityDetail

<Serializable> 
<DataContract(Name:="LiabilityDetailCategoryType")> 
Public Enum LiabilityDetailCategoryType
    <EnumMember([Value]:="1")> 
    GeneralLiabilityInformation = 1
    <EnumMember([Value]:="2")> 
    AutoAndGarageOwnersPremiumRatedInformation = 2
    <EnumMember([Value]:="3")> 
    BusinessOwnersLiabilityInformationContractors = 3
End Enum
End Namespace
