' Defines the WCF message contracts to fetch agency data. RequestData has no members of its own,
' and ResponseData returns Agencies as a collection of AgencyData, registered as a known type for
' the serializer.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace LookupService.GetAgencyData
#Region " RequestData "
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

	End Class
#End Region

#Region " ResponseData "
	<DataContract(), KnownType(GetType(AgencyData))> _
	Public Class ResponseData
		Inherits ResponseDataBase

#Region " Agencies "
		<DataMember(Name:="Agencies", EmitDefaultValue:=False)> Dim m_Agencies As InsCollection(Of AgencyData)
		''' <summary>
		''' This collection stays Nothing until it is set, so callers must check for Nothing. A
		''' Nothing value is omitted when sent and read back as Nothing.
		''' </summary>
		Public Property Agencies() As InsCollection(Of AgencyData)
			Get
				Return m_Agencies
			End Get
			Set(ByVal value As InsCollection(Of AgencyData))
				m_Agencies = value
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
	<MessageContract(WrapperName:="GetAgencyData.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

		Public Sub New()

		End Sub
	End Class
#End Region

#Region " Response "
	<MessageContract(WrapperName:="GetAgencyData.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

		Public Sub New()

		End Sub
	End Class
#End Region

End Namespace
