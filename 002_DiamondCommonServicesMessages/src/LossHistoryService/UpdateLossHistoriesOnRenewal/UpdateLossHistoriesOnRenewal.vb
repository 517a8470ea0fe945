' Defines the messages for a renewal loss-history update call: a request body with a policy Image,
' a surcharge id and two switches, and a response body that returns an Image. Request and Response
' carry these bodies through the generic base message types, and their MessageContract wrapper
' names set the element names on the wire.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Services
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Namespace LossHistoryService.UpdateLossHistoriesOnRenewal

	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase
		''' <summary>
		''' DataMember sits on the private fields, so the serializer reads and writes the fields
		''' directly, and the wire names drop the m_ prefix; the properties below only pass values
		''' through.
		''' </summary>
		<DataMember(Name:="Image", EmitDefaultValue:=False)> _
		Private m_Image As Common.Objects.Policy.Image

		''' <summary>
		''' With EmitDefaultValue False, a zero id, like each False flag below, is left out of the
		''' message and arrives as the type default.
		''' </summary>
		<DataMember(Name:="LossHistorySurchargeId", EmitDefaultValue:=False)> _
		Private m_LossHistorySurchargeId As Integer

		<DataMember(Name:="LoadClaimsFromRewrittenPolicies", EmitDefaultValue:=False)> _
		Private m_LoadClaimsFromRewrittenPolicies As Boolean

		<DataMember(Name:="ExcludeSave", EmitDefaultValue:=False)> _
		Private m_ExcludeSave As Boolean

		Public Property Image() As Common.Objects.Policy.Image
			Get
				Return m_Image
			End Get
			Set(value As Common.Objects.Policy.Image)
				m_Image = value
			End Set
		End Property
		Public Property LossHistorySurchargeId() As Integer
			Get
				Return m_LossHistorySurchargeId
			End Get
			Set(value As Integer)
				m_LossHistorySurchargeId = value
			End Set
		End Property
		Public Property LoadClaimsFromRewrittenPolicies() As Boolean
			Get
				Return m_LoadClaimsFromRewrittenPolicies
			End Get
			Set(value As Boolean)
				m_LoadClaimsFromRewrittenPolicies = value
			End Set
		End Property
		Public Property ExcludeSave() As Boolean
			Get
				Return m_ExcludeSave
			End Get
			Set(value As Boolean)
				m_ExcludeSave = value
			End Set
		End Property

	End Class

	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="Image", EmitDefaultValue:=False)> _
		Private m_Image As Common.Objects.Policy.Image

		Public Property Image() As Common.Objects.Policy.Image
			Get
				Return m_Image
			End Get
			Set(value As Common.Objects.Policy.Image)
				m_Image = value
			End Set
		End Property
	End Class

	<MessageContract(WrapperName:="UpdateLossHistoriesOnRenewal.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="UpdateLossHistoriesOnRenewal.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
