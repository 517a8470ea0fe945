' Defines the message pair that asks for the version id tied to one claim control id. The id goes
' out in RequestData inside Request, and the version id returns in ResponseData inside Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.GetVersionIdForClaimControlId

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Private m_ClaimControlId As Int32

		Public Property ClaimControlId() As Int32
			Get
				Return m_ClaimControlId
			End Get
			Set(Value As Int32)
				m_ClaimControlId = value
			End Set
		End Property

	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' A version id of zero is left out of the response and reads back as zero, so a zero
		''' cannot be told apart from a value that was never set.
		''' </summary>
		<DataMember(Name:="VersionId", EmitDefaultValue:=False)> Private m_VersionId As Integer

		Public Property VersionId() As Integer
			Get
				Return m_VersionId
			End Get
			Set(Value As Integer)
				m_VersionId = value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="GetVersionIdForClaimControlId.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)


	End Class

	<MessageContract(WrapperName:="GetVersionIdForClaimControlId.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class


End Namespace
