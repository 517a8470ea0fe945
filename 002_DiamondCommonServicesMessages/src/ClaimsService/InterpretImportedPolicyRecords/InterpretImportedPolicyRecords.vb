' Contracts for passing one LegacyPolicyCoverage object together with a claim control id, and for
' returning a single success flag. The serializer works on the private fields under the names
' given in the DataMember attributes. Renaming a property therefore leaves the wire format
' unchanged, while changing a Name value breaks it.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.InterpretImportedPolicyRecords
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
		Private m_ClaimControlId As Integer
		<DataMember(Name:="DCPolicyCoverages", EmitDefaultValue:=False)>
		Private m_DCPolicyCoverages As LegacyPolicyCoverage

		Public Sub New()

		End Sub

		Public Property ClaimControlId() As Integer
			Get
				Return m_ClaimControlId
			End Get
			Set(ByVal value As Integer)
				m_ClaimControlId = value
			End Set
		End Property

		Public Property DCPolicyCoverages() As LegacyPolicyCoverage
			Get
				Return m_DCPolicyCoverages
			End Get
			Set(ByVal value As LegacyPolicyCoverage)
				m_DCPolicyCoverages = value
			End Set
		End Property

	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' False is the Boolean default, so a failed result is not written at all and the receiver
		''' reads False from the missing element.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

		Public Sub New()

		End Sub

		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal value As Boolean)
				m_Success = value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="InterpretImportedPolicyRecords.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="InterpretImportedPolicyRecords.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
