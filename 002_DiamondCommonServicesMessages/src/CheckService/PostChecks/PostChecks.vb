' Defines the PostChecks messages. The request carries a collection of checks, a CheckType and an
' automation flag, and the response reports success and how many checks were posted. Request and
' Response wrap these data classes through the generic message bases.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Diagnostics

Imports Diamond.Common.Enums.Checks
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Checks

Namespace CheckService.PostChecks

	''' <summary>
	''' KnownType registers Diamond.Common.Objects.Checks.Checks with the serializer for ChecksArray.
	''' </summary>
	<DataContract()>
	<KnownType(GetType(Diamond.Common.Objects.Checks.Checks))>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="ChecksArray", EmitDefaultValue:=False)>
		Private m_ChecksArray As InsCollection(Of Diamond.Common.Objects.Checks.Checks)

		''' <summary>
		''' Default values are omitted on the wire: CheckType's zero member and an IsAutomated of
		''' False are not written, and both read back as those defaults.
		''' </summary>
		<DataMember(Name:="CheckType", EmitDefaultValue:=False)>
		Private m_CheckType As CheckType

		<DataMember(Name:="IsAutomated", EmitDefaultValue:=False)>
		Private m_IsAutomated As Boolean

		Public Property ChecksArray As InsCollection(Of Diamond.Common.Objects.Checks.Checks)
			Get
				' A request received without ChecksArray has Nothing here because deserialization
				' skips initializers. The getter substitutes an empty collection so callers can
				' iterate without a null check.
				If (Me.m_ChecksArray Is Nothing) Then
					Me.m_ChecksArray = New InsCollection(Of Diamond.Common.Objects.Checks.Checks)()
				End If

				Return Me.m_ChecksArray
			End Get
			Set(value As InsCollection(Of Diamond.Common.Objects.Checks.Checks))
				Me.m_ChecksArray = value
			End Set
		End Property

		Public Property CheckType As CheckType
			Get
				Return Me.m_CheckType
			End Get
			Set(value As CheckType)
				Me.m_CheckType = value
			End Set
		End Property

		Public Property IsAutomated As Boolean
			Get
				Return Me.m_IsAutomated
			End Get
			Set(value As Boolean)
				Me.m_IsAutomated = value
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

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' A Success of False and a PostedCount of 0 are not written, so a receiver of a message
		''' without these members sees False and 0.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

		<DataMember(Name:="PostedCount", EmitDefaultValue:=False)>
		Private m_PostedCount As Integer

		Public Property Success As Boolean
			Get
				Return Me.m_Success
			End Get
			Set(value As Boolean)
				Me.m_Success = value
			End Set
		End Property

		Public Property PostedCount As Integer
			Get
				Return Me.m_PostedCount
			End Get
			Set(value As Integer)
				Me.m_PostedCount = value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="PostChecks.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="PostChecks.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
