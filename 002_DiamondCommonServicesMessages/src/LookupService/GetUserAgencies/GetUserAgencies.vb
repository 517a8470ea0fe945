' Defines the WCF message contracts to list user agencies. RequestData has no members of its own,
' and ResponseData returns UserAgencies as a collection of GetUserAgency objects, registered as a
' known type.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Lookup
Imports Diamond.Common.Objects

Namespace LookupService.GetUserAgencies
#Region " RequestData "
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

	End Class
#End Region

#Region " ResponseData "
	<DataContract(), KnownType(GetType(GetUserAgency))> _
	Public Class ResponseData
		Inherits ResponseDataBase

#Region " UserAgencies "
		<DataMember(Name:="UserAgencies", EmitDefaultValue:=False)> Dim m_UserAgencies As InsCollection(Of GetUserAgency)
		''' <summary>
		''' There is no lazy creation here, so the collection stays Nothing until set. A Nothing
		''' value is omitted from the message and the receiver sees Nothing, so readers must check
		''' before iterating.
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

		''' <summary>
		''' The serializer calls these methods before writing, after writing and after reading.
		''' Their bodies are empty, so fields are written and read exactly as set.
		''' </summary>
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
	<MessageContract(WrapperName:="GetUserAgencies.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

		Public Sub New()

		End Sub
	End Class
#End Region

#Region " Response "
	<MessageContract(WrapperName:="GetUserAgencies.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

		Public Sub New()

		End Sub
	End Class
#End Region

End Namespace
