' Holds the payloads and message wrappers for adding one UsersAuthority record. The request
' carries the record and the reply a Success flag, and Request and Response wrap them through
' their generic bases. The wrappers are named AddAuthority.Request and AddAuthority.Response, so
' clients must use those element names rather than the namespace name.
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Services.Objects
Imports Diamond.Common.Objects

Namespace AdministrationService.AddUsersAuthority
#Region " Request Data "

	<DataContract()> <KnownType(GetType(UsersAuthority))>
	Public Class RequestData
		Inherits RequestDataBase
#Region " Private Member Variables "
		''' <summary>
		''' There is no lazy creation here, so the property returns Nothing until it is set, and a
		''' Nothing record is dropped from the serialized request.
		''' </summary>
		<DataMember(Name:="UsersAuthorityRecord", EmitDefaultValue:=False)> _
		Private m_UsersAuthorityRecord As UsersAuthority
#End Region

#Region " Public Properties "
		Public Property UsersAuthorityRecord() As UsersAuthority
			Get
				Return m_UsersAuthorityRecord
			End Get
			Set(ByVal value As UsersAuthority)
				m_UsersAuthorityRecord = value
			End Set
		End Property
#End Region

	End Class

#End Region

#Region " Response Data "

	<DataContract()> <KnownType(GetType(UsersAuthority))>
	Public Class ResponseData
		Inherits ResponseDataBase
#Region " Private Member Variables "
		''' <summary>
		''' Success False is omitted when serialized and reads back as False on the receiving side.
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

	''' <summary>
	''' This class holds the Request Message for the AddUsersAuthority API Service.
	''' </summary>
	<MessageContract(WrapperName:="AddAuthority.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <summary>
	''' This class holds the Response Message for the AddUsersAuthority API Service.
	''' </summary>
	<MessageContract(WrapperName:="AddAuthority.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class
End Namespace
