' Defines the RemoveChecks messages. The request names a CheckType and the checks to remove, and
' the response declares no members of its own.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Diagnostics

Imports Diamond.Common.Enums.Checks
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Checks

Namespace CheckService.RemoveChecks

	''' <summary>
	''' KnownType registers Diamond.Common.Objects.Checks.Checks with the serializer for ChecksArray.
	''' </summary>
	<DataContract()>
	<KnownType(GetType(Diamond.Common.Objects.Checks.Checks))>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' The CheckType member equal to zero is omitted when sent and comes back as zero on
		''' receipt.
		''' </summary>
		<DataMember(Name:="CheckType", EmitDefaultValue:=False)>
		Private m_CheckType As CheckType

		<DataMember(Name:="ChecksArray", EmitDefaultValue:=False)>
		Private m_ChecksArray As InsCollection(Of Diamond.Common.Objects.Checks.Checks)

		Public Property CheckType As CheckType
			Get
				Return Me.m_CheckType
			End Get
			Set(value As CheckType)
				Me.m_CheckType = value
			End Set
		End Property

		Public Property ChecksArray As InsCollection(Of Diamond.Common.Objects.Checks.Checks)
			Get
				' Lazily creates an empty collection when none was set or received, so callers get
				' a collection even for a request that carried no checks. Reading the property
				' before sending means an empty collection, not Nothing, is then serialized as an
				' empty element.
				If (Me.m_ChecksArray Is Nothing) Then
					Me.m_ChecksArray = New InsCollection(Of Diamond.Common.Objects.Checks.Checks)()
				End If

				Return Me.m_ChecksArray
			End Get
			Set(value As InsCollection(Of Diamond.Common.Objects.Checks.Checks))
				Me.m_ChecksArray = value
			End Set
		End Property

		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)

		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)

		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)

		End Sub

	End Class

	''' <summary>
	''' The reply body is limited to what ResponseDataBase serializes.
	''' </summary>
	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

	End Class

	' Message request/response classes

	<MessageContract(WrapperName:="RemoveChecks.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="RemoveChecks.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
