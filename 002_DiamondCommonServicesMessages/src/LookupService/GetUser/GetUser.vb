' Defines the WCF message contracts to fetch one user by id: RequestData carries UsersId, and
' ResponseData returns the user as a Lookup.GetUser object.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Lookup

Namespace LookupService.GetUser
#Region " RequestData "
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

#Region " UsersId "
		''' <summary>
		''' A UsersId of 0 is omitted from the message and reads back as 0.
		''' </summary>
		<DataMember(Name:="UsersId", EmitDefaultValue:=False)> Dim m_UsersId As Integer
		Public Property UsersId() As Integer
			Get
				Return m_UsersId
			End Get
			Set(ByVal value As Integer)
				m_UsersId = value
			End Set
		End Property
#End Region

	End Class
#End Region

#Region " ResponseData "
	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

#Region " User "
		<DataMember(Name:="User", EmitDefaultValue:=False)> Dim m_User As Diamond.Common.Objects.Lookup.GetUser
		Public Property User() As Diamond.Common.Objects.Lookup.GetUser
			Get
				' The getter builds an empty GetUser when none is set, so it never returns
				' Nothing. A missing user therefore cannot be detected with a Nothing check, and
				' reading User before sending makes the empty object serialize.
				If m_User Is Nothing Then
					m_User = New Diamond.Common.Objects.Lookup.GetUser
				End If
				Return m_User
			End Get
			Set(ByVal value As Diamond.Common.Objects.Lookup.GetUser)
				m_User = value
			End Set
		End Property
#End Region

	End Class
#End Region

#Region " Request "
	<MessageContract(WrapperName:="GetUser.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

		Public Sub New()

		End Sub
	End Class
#End Region

#Region " Response "
	<MessageContract(WrapperName:="GetUser.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

		Public Sub New()

		End Sub
	End Class
#End Region

End Namespace
