' Defines the request and response payloads and message wrappers for adding billing
' pay-plan-to-agency links through a WCF service. The caller fills
' RequestData.BillingPayPlanAgencyLink with link records, and the reply reports only a Success
' flag. Request and Response are typed by these payload classes through their generic bases, under
' the AddAgencyPayPlanLink wrapper names.
#Region "Imports"

Imports System.Xml.Serialization
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Objects

#End Region

Namespace AdministrationService.AddAgencyPayPlanLink
#Region " Request/Response Data "
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

#Region "Constructors"
		Public Sub New()
			' Pre-creating the collection lets code that builds a request add links at once.
			' DataContractSerializer does not run constructors when reading, so the lazy getter
			' below covers deserialized instances.
			m_BillingPayPlanAgencyLink = New InsCollection(Of Administration.BillingPayPlanAgencyLink)()
		End Sub
#End Region

#Region " Private Member Variables "

		''' <summary>
		''' With EmitDefaultValue False, a Nothing collection is left out of the message, while an
		''' empty collection is still written.
		''' </summary>
		<DataMember(Name:="BillingPayPlanAgencyLink", EmitDefaultValue:=False)> _
		Private m_BillingPayPlanAgencyLink As InsCollection(Of Administration.BillingPayPlanAgencyLink)
#End Region

#Region " Public Properties "

		Public Property BillingPayPlanAgencyLink() As InsCollection(Of Administration.BillingPayPlanAgencyLink)
			Get
				' The setter accepts Nothing, and the next read replaces it with a fresh empty
				' collection, so this getter never returns Nothing.
				If m_BillingPayPlanAgencyLink Is Nothing Then
					m_BillingPayPlanAgencyLink = New InsCollection(Of Administration.BillingPayPlanAgencyLink)()
				End If
				Return m_BillingPayPlanAgencyLink
			End Get
			Set(ByVal value As InsCollection(Of Administration.BillingPayPlanAgencyLink))
				m_BillingPayPlanAgencyLink = value
			End Set
		End Property

#End Region

	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase
#Region " Private Member Variables "

		''' <summary>
		''' False is the default and is not emitted, so a failed result is absent from the wire and
		''' the receiver reads it as False anyway.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean
#End Region

#Region " Public Properties "

		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal value As Boolean)
				m_Success = value
			End Set
		End Property

#End Region

	End Class
#End Region

#Region " Request/Response Message "
	''' <summary>
	''' This class holds the Request Message for the AddAgencyPayPlanLink API Service.
	''' </summary>
	<MessageContract(WrapperName:="AddAgencyPayPlanLink.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <summary>
	''' This class holds the Response Message for the AddAgencyPayPlanLink API Service.
	''' </summary>
	<MessageContract(WrapperName:="AddAgencyPayPlanLink.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class
#End Region

End Namespace
