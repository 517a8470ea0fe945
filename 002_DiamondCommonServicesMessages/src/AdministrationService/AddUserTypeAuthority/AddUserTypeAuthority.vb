' Defines the payloads and message wrappers for adding one UserTypeAuthority record through the
' administration service. The request carries the record in UserTypeAuthorityRecord, and the reply
' reports only a Success flag. Request and Response bind these payloads through their generic
' bases, under the AddUserTypeAuthority wrapper names.
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Services.Objects
Imports Diamond.Common.Objects

Namespace AdministrationService.AddUserTypeAuthority
#Region " Request Data "

	<DataContract()> <KnownType(GetType(UserTypeAuthority))>
	Public Class RequestData
		Inherits RequestDataBase
#Region " Private Member Variables "
		''' <summary>
		''' Left as Nothing, the record is omitted from the message, so the service receives no
		''' record rather than an empty one.
		''' </summary>
		<DataMember(Name:="UserTypeAuthorityRecord", EmitDefaultValue:=False)> _
		Private m_UserTypeAuthorityRecord As UserTypeAuthority
#End Region

#Region " Public Properties "
		Public Property UserTypeAuthorityRecord() As Administration.UserTypeAuthority
			Get
				Return m_UserTypeAuthorityRecord
			End Get
			Set(ByVal value As UserTypeAuthority)
				m_UserTypeAuthorityRecord = value
			End Set
		End Property
#End Region

	End Class

#End Region

#Region " Response Data "

	<DataContract()> <KnownType(GetType(UserTypeAuthority))>
	Public Class ResponseData
		Inherits ResponseDataBase
#Region " Private Member Variables "
		''' <summary>
		''' False is not emitted, so a receiver cannot tell an omitted flag from an explicit False;
		''' both read back as False.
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
	''' This class holds the Request Message for the AddUserTypeAuthority API Service.
	''' </summary>
	<MessageContract(WrapperName:="AddUserTypeAuthority.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <summary>
	''' This class holds the Response Message for the AddUserTypeAuthority API Service.
	''' </summary>
	<MessageContract(WrapperName:="AddUserTypeAuthority.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class
End Namespace
