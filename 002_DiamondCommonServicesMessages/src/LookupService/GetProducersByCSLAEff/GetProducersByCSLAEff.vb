' Defines the WCF message contracts to list producers by company, state, line of business, agency
' and effective date. RequestData carries those five criteria, and ResponseData returns Producers
' as a collection of Lookup.GetProducersByCSLAEff objects. Every request member uses
' EmitDefaultValue False. An Integer left at 0, or a Date left at its default of 1/1/0001 00:00,
' is not written, and the receiver reads the same default back.
Imports Diamond.Common.Objects.Lookup
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace LookupService.GetProducersByCSLAEff
#Region " RequestData "
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase
#Region " CompanyId "
		''' <summary>
		''' For example, CompanyId 2, StateId 14, LobId 0 and AgencyId 0 put only CompanyId and
		''' StateId in the message. The service sees 0 for the other two and cannot tell them from
		''' unset ids.
		''' </summary>
		<DataMember(Name:="CompanyId", EmitDefaultValue:=False)> Dim m_CompanyId As Integer
		Public Property CompanyId() As Integer
			Get
				Return m_CompanyId
			End Get
			Set(ByVal value As Integer)
				m_CompanyId = value
			End Set
		End Property
#End Region
#Region " StateId "
		<DataMember(Name:="StateId", EmitDefaultValue:=False)> Dim m_StateId As Integer
		Public Property StateId() As Integer
			Get
				Return m_StateId
			End Get
			Set(ByVal value As Integer)
				m_StateId = value
			End Set
		End Property
#End Region
#Region " LobId "
		<DataMember(Name:="LobId", EmitDefaultValue:=False)> Dim m_LobId As Integer
		Public Property LobId() As Integer
			Get
				Return m_LobId
			End Get
			Set(ByVal value As Integer)
				m_LobId = value
			End Set
		End Property
#End Region
#Region " AgencyId "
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
#Region " EffectiveDate "
		''' <summary>
		''' A Date is a value type, so an unset EffectiveDate is Date.MinValue rather than Nothing.
		''' That value is omitted from the message and read back as Date.MinValue.
		''' </summary>
		<DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)> Dim m_EffectiveDate As Date
		Public Property EffectiveDate() As Date
			Get
				Return m_EffectiveDate
			End Get
			Set(ByVal value As Date)
				m_EffectiveDate = value
			End Set
		End Property
#End Region
	End Class
#End Region

#Region " ResponseData "
	<DataContract(), KnownType(GetType(Diamond.Common.Objects.Lookup.GetProducersByCSLAEff))> _
	Public Class ResponseData
		Inherits ResponseDataBase

#Region " Producers "
		<DataMember(Name:="Producers", EmitDefaultValue:=False)> Dim m_Producers As InsCollection(Of Diamond.Common.Objects.Lookup.GetProducersByCSLAEff)
		''' <summary>
		''' There is no lazy creation, so the collection stays Nothing until set. A Nothing
		''' collection is omitted from the message and arrives as Nothing.
		''' </summary>
		Public Property Producers() As InsCollection(Of Diamond.Common.Objects.Lookup.GetProducersByCSLAEff)
			Get
				Return m_Producers
			End Get
			Set(ByVal value As InsCollection(Of Diamond.Common.Objects.Lookup.GetProducersByCSLAEff))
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
	<MessageContract(WrapperName:="GetProducersByCSLAEff.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

		Public Sub New()

		End Sub
	End Class
#End Region

#Region " Response "
	<MessageContract(WrapperName:="GetProducersByCSLAEff.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

		Public Sub New()

		End Sub
	End Class
#End Region

End Namespace
