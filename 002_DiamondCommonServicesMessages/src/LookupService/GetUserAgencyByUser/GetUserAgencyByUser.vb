' Defines the WCF message contracts to list agencies for one user. RequestData carries UsersId,
' and ResponseData returns UserAgencies as a collection of GetUserAgency objects, the same shape
' as the GetUserAgencies response.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Lookup
Imports Diamond.Common.Objects

Namespace LookupService.GetUserAgencyByUser
#Region " RequestData "
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

#Region " UsersId "
		''' <summary>
		''' A UsersId of 0 is the default value, so it is omitted from the message and the service
		''' reads it back as 0.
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
	''' <summary>
	''' GetUserAgency is registered as a known type for the items of the UserAgencies collection.
	''' </summary>
	<DataContract(), KnownType(GetType(GetUserAgency))> _
	Public Class ResponseData
		Inherits ResponseDataBase

#Region " UserAgencies "
		<DataMember(Name:="UserAgencies", EmitDefaultValue:=False)> Dim m_UserAgencies As InsCollection(Of GetUserAgency)
		''' <summary>
		''' The collection stays Nothing until set, with no lazy creation. A Nothing collection is
		''' omitted when sent and arrives as Nothing, so check for Nothing before iterating.
		''' </summary>
		Public Property UserAgencies() As InsCollection(Of GetUserAgency)
			Get
				Return m_UserAgencies
			End Get
			Set(ByVal value As InsCollection(Of GetUserAgency))
				m_UserAgencies = value
			End Set
		End Property
#End Region

		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			'Nothing to do for now on base object.
		End Sub
		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			'Nothing to do for now on base object.
		End Sub
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			'Nothing to do for now on base object.
		End Sub
	End Class
#End Region

#Region " Request "
	<MessageContract(WrapperName:="GetUserAgencyByUser.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

		Public Sub New()

		End Sub
	End Class
#End Region

#Region " Response "
	<MessageContract(WrapperName:="GetUserAgencyByUser.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

		Public Sub New()

		End Sub
	End Class
#End Region

End Namespace
