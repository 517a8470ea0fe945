' Defines the request and response for loading open-task screen settings: the request names a user
' category and a user, and the response returns two UserSettings objects, one as defaults and one
' for the user. Neither response getter creates an object, so either may be Nothing, and members
' at their default are left off the wire.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Workflow.OpenTasksScreen

Namespace WorkflowService.LoadOpenTasksUserSettings

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		#Region " Private Members "

		<DataMember(Name:="UserCategoryId", EmitDefaultValue:=False)>
		Private m_UserCategoryId As Integer

		''' <summary>
		''' The wire name here is UserId, not the UsersId used by other WorkflowService requests, so
		''' a client must use this spelling for this message.
		''' </summary>
		<DataMember(Name:="UserId", EmitDefaultValue:=False)>
		Private m_UserId As Integer

		#End Region

		#Region " Public Properties "

		Public Property UserCategoryId As Integer
			Get
				Return m_UserCategoryId
			End Get
			Set(value As Integer)
				m_UserCategoryId = value
			End Set
		End Property

		Public Property UserId As Integer
			Get
				Return m_UserId
			End Get
			Set(value As Integer)
				m_UserId = value
			End Set
		End Property

		#End Region

	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		#Region " Private Members "

		<DataMember(Name:="DefaultSettings", EmitDefaultValue:=False)>
		Private m_DefaultSettings As UserSettings

		<DataMember(Name:="UserSettings", EmitDefaultValue:=False)>
		Private m_UserSettings As UserSettings

		#End Region

		#Region " Public Properties "

		Public Property DefaultSettings As UserSettings
			Get
				Return m_DefaultSettings
			End Get
			Set(value As UserSettings)
				m_DefaultSettings = value
			End Set
		End Property

		Public Property UserSettings As UserSettings
			Get
				Return m_UserSettings
			End Get
			Set(value As UserSettings)
				m_UserSettings = value
			End Set
		End Property

		#End Region

	End Class

	<System.ServiceModel.MessageContract(WrapperName:="LoadOpenTasksUserSettings.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<System.ServiceModel.MessageContract(WrapperName:="LoadOpenTasksUserSettings.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
