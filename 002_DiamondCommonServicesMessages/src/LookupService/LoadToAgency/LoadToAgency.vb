' Defines the WCF message contracts for LoadToAgency. RequestData has no members of its own, and
' ResponseData returns Agencies as a collection of Lookup.LoadToAgency objects, registered as a
' known type.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Lookup
Imports Diamond.Common.Objects

Namespace LookupService.LoadToAgency
#Region " RequestData "
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

	End Class
#End Region

#Region " ResponseData "
	<DataContract(), KnownType(GetType(Diamond.Common.Objects.Lookup.LoadToAgency))> _
	Public Class ResponseData
		Inherits ResponseDataBase

#Region " Agencies "
		<DataMember(Name:="Agencies", EmitDefaultValue:=False)> Dim m_Agencies As InsCollection(Of Diamond.Common.Objects.Lookup.LoadToAgency)
		''' <summary>
		''' The collection stays Nothing until assigned, with no lazy creation. A Nothing collection
		''' is omitted from the message and arrives as Nothing.
		''' </summary>
		Public Property Agencies() As InsCollection(Of Diamond.Common.Objects.Lookup.LoadToAgency)
			Get
				Return m_Agencies
			End Get
			Set(ByVal value As InsCollection(Of Diamond.Common.Objects.Lookup.LoadToAgency))
				m_Agencies = value
			End Set
		End Property
#End Region
		''' <summary>
		''' The serializer calls these methods before writing, after writing and after reading.
		''' Their bodies are empty, so they change no field.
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
	''' <summary>
	''' The wrapper name sets the element that wraps the message body, so client and service must
	''' agree on the name LoadToAgency.Request.
	''' </summary>
	<MessageContract(WrapperName:="LoadToAgency.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

		Public Sub New()
		End Sub
	End Class
#End Region

#Region " Response "
	<MessageContract(WrapperName:="LoadToAgency.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

		Public Sub New()
		End Sub
	End Class
#End Region

End Namespace
