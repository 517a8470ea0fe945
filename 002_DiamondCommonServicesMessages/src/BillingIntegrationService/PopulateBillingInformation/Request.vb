' Defines the message pair for sending a billing DBPolicy to be populated. RequestData carries a
' single policy object, ResponseData returns only a Success flag, and Request and Response wrap
' each of them through the generic base types.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace BillingIntegrationService.PopulateBillingInformation

	<DataContract(Name:="PopulateBillingInformationRequestData")>
	<KnownType(GetType(Diamond.Common.Objects.Billing.Integration.DBPolicy))>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="Policy", EmitDefaultValue:=False)>
		Private m_Policy As Diamond.Common.Objects.Billing.Integration.DBPolicy

		Public Sub New()

		End Sub

#Region "Public Properties"
		''' <summary>
		''' The getter creates an empty DBPolicy when the field is Nothing, so reading never yields
		''' Nothing. That read also stores the new object, which is then serialized as an empty
		''' policy instead of being left out. Setting Nothing clears the field until the next read.
		''' </summary>
		Public Property Policy As Diamond.Common.Objects.Billing.Integration.DBPolicy
			Get
				If (m_Policy Is Nothing) Then m_Policy = New Diamond.Common.Objects.Billing.Integration.DBPolicy()
				Return m_Policy
			End Get
			Set(ByVal value As Diamond.Common.Objects.Billing.Integration.DBPolicy)
				m_Policy = value
			End Set
		End Property

#End Region

	End Class

	<DataContract(Name:="PopulateBillingInformationResponseData")>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' Success is left out of the message when False, so a failed call reads back as False.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

#Region "Public Properties"
		Public Property Success As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal value As Boolean)
				m_Success = value
			End Set
		End Property

#End Region

	End Class

	<MessageContract(WrapperName:="PopulateBillingInformationRequest")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="PopulateBillingInformationResponse")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
