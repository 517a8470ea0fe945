' Contracts for loading what is needed to send one kind of system email. The request names the
' email type id and can carry a list of user ids. The response returns a Success flag, the mail
' server entry and the email configuration. All members are plain get/set pairs over fields
' serialized with EmitDefaultValue False, so zeros, False and Nothing are not sent and arrive as
' defaults.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SystemEmailService.LoadForExecution

#Region "Request Data"
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="Server", EmitDefaultValue:=False)>
		Private m_SystemEmailTypeId As Integer

		''' <summary>
		''' No default list is created. When the list is unset, the member is left out of the
		''' message and the property returns Nothing, so readers need a Nothing check before
		''' iterating.
		''' </summary>
		<DataMember(Name:="UserIdFilterValues", EmitDefaultValue:=False)>
		Private m_UserIdFilterValues As List(Of Integer)


		Public Property SystemEmailTypeId As Integer
			Get
				Return Me.m_SystemEmailTypeId
			End Get
			Set(value As Integer)
				Me.m_SystemEmailTypeId = value
			End Set
		End Property

		''' <summary>Collection of UserIdFilterValues for validation.  AKA List of users to send email to.</summary>
		Public Property UserIdFilterValues As List(Of Integer)
			Get
				Return Me.m_UserIdFilterValues
			End Get
			Set(value As List(Of Integer))
				Me.m_UserIdFilterValues = value
			End Set
		End Property

	End Class
#End Region

#Region "Response Data"
	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

		''' <summary>
		''' Server and Configuration are single objects, not collections, and are Nothing when the
		''' service supplies none.
		''' </summary>
		<DataMember(Name:="Server", EmitDefaultValue:=False)>
		Private m_Server As Diamond.Common.Objects.SystemEmail.ServerListItem

		<DataMember(Name:="Configuration", EmitDefaultValue:=False)>
		Private m_Configuration As Diamond.Common.Objects.SystemEmail.Configuration


		''' <summary>Indicates whether or not the call was successful.</summary>
		Public Property Success As Boolean
			Get
				Return Me.m_Success
			End Get
			Set(value As Boolean)
				Me.m_Success = value
			End Set
		End Property

		''' <summary>New or saved server.  Returned from Save and Load calls.</summary>
		Public Property Server As Diamond.Common.Objects.SystemEmail.ServerListItem
			Get
				Return Me.m_Server
			End Get
			Set(value As Diamond.Common.Objects.SystemEmail.ServerListItem)
				Me.m_Server = value
			End Set
		End Property

		Public Property Configuration As Diamond.Common.Objects.SystemEmail.Configuration
			Get
				Return Me.m_Configuration
			End Get
			Set(value As Diamond.Common.Objects.SystemEmail.Configuration)
				Me.m_Configuration = value
			End Set
		End Property

	End Class
#End Region

#Region "Request"
	<MessageContract(WrapperName:="LoadForExecution.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

#End Region

#Region "Response"
	<MessageContract(WrapperName:="LoadForExecution.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

#End Region

End Namespace
