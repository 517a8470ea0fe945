' Holds a liability decision as Blank (-1), NA (0) or Yes (1).
Imports System.Runtime.Serialization
Namespace Enums.Claims
	<DataContract(Name:="ClaimLiabilityDecisionType")>
	<Serializable()>
	Public Enum ClaimLiabilityDecisionType
        <EnumMember(Value:="-1")> Blank = -1
        <EnumMember(Value:="0")> NA = 0
        ''' <summary>
        ''' Yes gets the value 1 implicitly because it follows NA = 0.
        ''' </summary>
        <EnumMember(Value:="1")> Yes
    End Enum
End Namespace
