' Defines the WCF message contracts to fetch one agency by id: RequestData carries AgencyId, and
' ResponseData returns the matching AgencyData in Agency.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace LookupService.GetAgencyDataForAgencyId
#Region "RequestData"
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		' Specifies the agency for which we are searching
		<DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Dim m_AgencyId As Integer
		''' <summary>
		''' An AgencyId of 0 is the default, so it is left out of the message and arrives as 0.
		''' </summary>
		Public Property AgencyId() As Integer
			Get
				Return m_AgencyId
			End Get
			Set(ByVal value As Integer)
				m_AgencyId = value
			End Set
		End Property

	End Class
#End Region

#Region "ResponseData"
	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		' The results of the search
		<DataMember(Name:="Agency", EmitDefaultValue:=False)> Dim m_Agency As AgencyData
		''' <summary>
		''' There is no lazy creation, so Agency stays Nothing when the service sets nothing, and a
		''' Nothing value is omitted from the message.
		''' </summary>
		Public Property Agency() As AgencyData
			Get
				Return m_Agency
			End Get
			Set(ByVal value As AgencyData)
				m_Agency = value
			End Set
		End Property

	End Class
#End Region

#Region "Request"
	<MessageContract(WrapperName:="GetAgencyDataForAgencyId.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

		Public Sub New()
		End Sub
	End Class
#End Region

#Region "Response"
	<MessageContract(WrapperName:="GetAgencyDataForAgencyId.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

		Public Sub New()
		End Sub
	End Class
#End Region

End Namespace
