Imports System.Runtime.Serialization

Namespace Enums.Transactions
	''' <summary>
	''' Represents the different types of changes that can be made and how the change should be handled
	''' - Auditable: The differences WILL create an audit transaction if needed
	''' - Non Auditable: The change should NOT create an audit transaction
	''' - Both: Although the difference WILL create trailer(s), they may OR may not cause needed.
	''' </summary>
	<DataContract(Name:="ApplyChangesType"), Serializable()>
	Public Enum ApplyChangesType As Integer
		''' <summary>
		''' Auditable is 0, so an unset or defaulted value of this type means the differences are
		''' treated as auditable.
		''' </summary>
		<EnumMember(Value:="0")>
		Auditable = 0 'The differences WILL create an audit transaction if needed
		<EnumMember(Value:="1")>
		NonAuditable = 1 'The change should NOT create an audit transaction
		<EnumMember(Value:="2")>
		Both = 2 'Although the difference WILL create trailer(s), they may OR may not cause needed.
	End Enum
End Namespace
