' Carries a request that sends a collection of UsersAllAuthorities along with UsersId and
' UsersCompanyBranchDeptUserTypeId values, and a response that holds a success flag. Both payloads
' travel inside MessageContract wrappers built on RequestBase and ResponseBase. Zero IDs, a False
' flag and a Nothing collection are omitted from the XML.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService.SaveUsersAuthorities
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Collection of Users & Authorities
		''' </summary>
		<DataMember(Name:="UsersAuthorities", EmitDefaultValue:=False)>
		Private m_UsersAuthorities As New InsCollection(Of Objects.Administration.UsersAllAuthorities)
		''' <summary>
		''' As New creates the collection when the object is built in code. A deserialized request
		''' that lacked UsersAuthorities has a field of Nothing, and this getter returns that
		''' Nothing unchanged.
		''' </summary>
		Public Property UsersAuthorities As InsCollection(Of Objects.Administration.UsersAllAuthorities)
			Get
				Return m_UsersAuthorities
			End Get
			Set(value As InsCollection(Of Objects.Administration.UsersAllAuthorities))
				m_UsersAuthorities = value
			End Set
		End Property

		''' <summary>
		''' Both integer IDs below are serialized from their fields, and each is omitted when it is
		''' 0.
		''' </summary>
		<DataMember(Name:="UsersCompanyBranchDeptUserTypeId", EmitDefaultValue:=False)>
		Private m_UsersCompanyBranchDeptUserTypeId As Integer
		Public Property UsersCompanyBranchDeptUserTypeId As Integer
			Get
				Return m_UsersCompanyBranchDeptUserTypeId
			End Get
			Set(value As Integer)
				m_UsersCompanyBranchDeptUserTypeId = value
			End Set
		End Property

		<DataMember(Name:="UsersId", EmitDefaultValue:=False)>
		Private m_UsersId As Integer
		Public Property UsersId As Integer
			Get
				Return m_UsersId
			End Get
			Set(value As Integer)
				m_UsersId = value
			End Set
		End Property
	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' A False Success is not emitted, so a receiver reads a missing element as False.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean
		Public Property Success As Boolean
			Get
				Return m_Success
			End Get
			Set(value As Boolean)
				m_Success = value
			End Set
		End Property
	End Class

	<MessageContract(WrapperName:="SaveUsersAuthorities.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="SaveUsersAuthorities.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class
End Namespace
