' Saves one ComposerUser along with NewUser and NewRole flags, and returns Success plus a
' ComposerUsersId. Unlike the role message, User has no lazy creation, so an unset user is omitted
' and arrives as Nothing.
#Region "Imports"
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Composer.Objects
#End Region

Namespace DiamondComposerService.SaveComposerUser
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase
#Region "Class Members"
		<DataMember(Name:="User", EmitDefaultValue:=False)> _
		Private m_User As ComposerUser

		''' <summary>
		''' This flag and NewRole below are written only when True, and otherwise read as False.
		''' </summary>
		<DataMember(Name:="NewUser", EmitDefaultValue:=False)> _
		Private m_NewUser As Boolean

		<DataMember(Name:="NewRole", EmitDefaultValue:=False)> _
		Private m_NewRole As Boolean
#End Region

#Region "Properties"
		Public Property User() As ComposerUser
			Get
				Return m_User
			End Get
			Set(value As ComposerUser)
				m_User = value
			End Set
		End Property

		Public Property NewUser() As Boolean
			Get
				Return m_NewUser
			End Get
			Set(value As Boolean)
				m_NewUser = Value
			End Set
		End Property

		Public Property NewRole() As Boolean
			Get
				Return m_NewRole
			End Get
			Set(value As Boolean)
				m_NewRole = Value
			End Set
		End Property
#End Region
	End Class

	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase
#Region "Class Members"
		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean

		''' <summary>
		''' Zero is omitted, so a receiver reading 0 cannot tell whether the service left the id
		''' unset or sent 0.
		''' </summary>
		<DataMember(Name:="ComposerUsersId", EmitDefaultValue:=False)> _
		Private m_ComposerUsersId As Integer
#End Region

#Region "Properties"
		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(value As Boolean)
				m_Success = Value
			End Set
		End Property

		Public Property ComposerUsersId As Integer
			Get
				Return m_ComposerUsersId
			End Get
			Set(value As Integer)
				m_ComposerUsersId = value
			End Set
		End Property

#End Region
	End Class

	<MessageContract(WrapperName:="SaveComposerUser.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
	<MessageContract(WrapperName:="SaveComposerUser.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
