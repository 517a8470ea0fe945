' Outcomes and states of a contact import.
Imports System.Runtime.Serialization

Namespace Enums.ContactManagement
<Serializable()>
<DataContractAttribute(Name:="ContactImportResult")>
Public Enum ContactImportResult As Integer
	''' <summary>
	''' The serialized strings here run one higher than the numbers. Cancelled is 0 but is written
	''' as "1", and Processing is 5 but is written as "6", so a numeric cast and a data-contract
	''' read disagree.
	''' </summary>
	<EnumMember(Value:="1")> Cancelled = 0
	<EnumMember(Value:="2")> CompletedSuccessfully = 1
	<EnumMember(Value:="3")> CompletedWithErrors = 2
	<EnumMember(Value:="4")> Failed = 3
	<EnumMember(Value:="5")> Idle = 4
	<EnumMember(Value:="6")> Processing = 5
End Enum
End Namespace
