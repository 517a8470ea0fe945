' Contracts for fetching one claim contractor by its id. The response declares Contractor as a
' known type and lazily builds an empty Contractor when the property is read.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.LoadClaimContractor
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="ClaimContractorId", EmitDefaultValue:=False)>
		Private m_ClaimContractorId As Integer

		Public Sub New()

		End Sub

		Public Property ClaimContractorId() As Integer
			Get
				Return m_ClaimContractorId
			End Get
			Set(ByVal value As Integer)
				m_ClaimContractorId = value
			End Set
		End Property

	End Class

	<DataContract()> _
<KnownType(GetType(Contractor))> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' The serializer reads this field directly, so a Contractor never touched through the
		''' getter is sent as absent.
		''' </summary>
		<DataMember(Name:="Contractor", EmitDefaultValue:=False)>
		Private m_Contractor As Contractor

		Public Sub New()

		End Sub

		Public Property Contractor() As Contractor
			Get
				' Reading the property never returns Nothing: an empty Contractor is created and
				' kept, so a reply without contractor data yields a blank object.
				If m_Contractor Is Nothing Then
					m_Contractor = New Contractor
				End If
				Return m_Contractor

			End Get
			Set(ByVal value As Contractor)
				m_Contractor = value
			End Set

		End Property

	End Class

	<MessageContract(WrapperName:="LoadClaimContractor.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="LoadClaimContractor.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
