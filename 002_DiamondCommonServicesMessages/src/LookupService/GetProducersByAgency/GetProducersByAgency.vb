' Defines the WCF message contracts to list producers for one agency. RequestData carries AgencyId
' and a flag for leaving out deleted producers. ResponseData returns Producers as a collection of
' Lookup.GetProducersByAgency objects.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Lookup
Imports Diamond.Common.Objects

Namespace LookupService.GetProducersByAgency

#Region " RequestData "
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

#Region " AgencyId "
		''' <summary>
		''' An AgencyId of 0 is the default value, so it is omitted from the message and arrives as
		''' 0.
		''' </summary>
		<DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Dim m_AgencyId As Integer
		Public Property AgencyId() As Integer
			Get
				Return m_AgencyId
			End Get
			Set(ByVal value As Integer)
				m_AgencyId = value
			End Set
		End Property
#End Region
	    ''' <summary>
	    ''' With no Name argument, the wire name is the property name, ExcludeDeletedProducers.
	    ''' False is the default, so only True is written, and an omitted flag reads as False.
	    ''' </summary>
	    <DataMember(EmitDefaultValue:=False)>
	    Public Property ExcludeDeletedProducers() As Boolean
	End Class
#End Region

#Region " ResponseData "
	<DataContract(), KnownType(GetType(Diamond.Common.Objects.Lookup.GetProducersByAgency))> _
	Public Class ResponseData
		Inherits ResponseDataBase

#Region " Producers "
		<DataMember(Name:="Producers", EmitDefaultValue:=False)> Dim m_Producers As InsCollection(Of Diamond.Common.Objects.Lookup.GetProducersByAgency)
		''' <summary>
		''' There is no lazy creation, so the collection stays Nothing until set. While Nothing it
		''' is omitted from the message, and it arrives as Nothing.
		''' </summary>
		Public Property Producers() As InsCollection(Of Diamond.Common.Objects.Lookup.GetProducersByAgency)
			Get
				Return m_Producers
			End Get
			Set(ByVal value As InsCollection(Of Diamond.Common.Objects.Lookup.GetProducersByAgency))
				m_Producers = value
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
	<MessageContract(WrapperName:="GetProducersByAgency.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

		Public Sub New()

		End Sub
	End Class
#End Region

#Region " Response "
	<MessageContract(WrapperName:="GetProducersByAgency.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

		Public Sub New()

		End Sub
	End Class
#End Region

End Namespace
