' Numbers nine node kinds from Claimant (0) to Airport (8). Unlike the enums around it, its
' members carry neither EnumMember nor Description attributes.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Enums.Claims
	<DataContract(Name:="AddTreeViewNode")>
	<Serializable()>
	Public Enum AddTreeViewNode
        Claimant = 0
        Feature = 1
        Transaction = 2
        Vehicle = 3
        Prop = 4
        Witness = 5
        Attachment = 6
        Aircraft = 7
        Airport = 8
    End Enum
End Namespace
