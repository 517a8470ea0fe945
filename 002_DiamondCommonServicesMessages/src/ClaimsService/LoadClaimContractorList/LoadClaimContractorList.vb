' Contracts for a contractor list call. The request adds no fields to RequestDataBase, and the
' response returns a collection of Contractor.
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.LoadClaimContractorList
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		Public Sub New()

		End Sub

	End Class

	<DataContract()> _
<KnownType(GetType(Contractor))> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' The field is serialized under the name Contractor, not ContractorList, and clients must
		''' expect that element name.
		''' </summary>
		<DataMember(Name:="Contractor", EmitDefaultValue:=False)>
		Private m_ContractorList As InsCollection(Of Contractor)

		Public Sub New()
			' The serializer does not run constructors when deserializing, so after a reply
			' without this element the property can still be Nothing.
			m_ContractorList = New InsCollection(Of Contractor)

		End Sub

		Public Property ContractorList() As InsCollection(Of Contractor)
			Get
				Return m_ContractorList
			End Get
			Set(ByVal value As InsCollection(Of Contractor))
				m_ContractorList = value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="LoadClaimContractorList.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="LoadClaimContractorList.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
