' Defines the WCF message contracts for a city, state, ZIP and county lookup. The caller puts a
' CityStateZipCountyLookup into RequestData.SearchInfo as the criteria, and the matches come back
' in the CityStateZipCountyLookups collection of ResponseData. Request and Response are typed by
' these two data classes through their generic base classes. Each member is a private field marked
' as a DataMember with EmitDefaultValue False, so a field left as Nothing is not written and
' arrives as Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Lookup

Namespace LookupService.CityStateZipCountyLookup
#Region " RequestData "
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase
#Region " CityStateZipCountyLookup "
		''' <summary>
		''' The wire name stays CityStateZipCountyLookup even though the property is called
		''' SearchInfo. Renaming the property leaves the contract unchanged, but changing the Name
		''' argument changes it.
		''' </summary>
		<DataMember(Name:="CityStateZipCountyLookup", EmitDefaultValue:=False)> Dim m_CityStateZipCountyLookup As Diamond.Common.Objects.Lookup.CityStateZipCountyLookup
		Public Property SearchInfo() As Diamond.Common.Objects.Lookup.CityStateZipCountyLookup
			Get
				Return m_CityStateZipCountyLookup
			End Get
			Set(ByVal value As Diamond.Common.Objects.Lookup.CityStateZipCountyLookup)
				m_CityStateZipCountyLookup = value
			End Set
		End Property
#End Region
	End Class
#End Region

#Region " ResponseData "
	<DataContract()> _
	<KnownType(GetType(Address))>
	Public Class ResponseData
		Inherits ResponseDataBase

#Region " GetStateAndCountyByZipCode "
		<DataMember(Name:="CityStateZipCountyLookups", EmitDefaultValue:=False)> Dim m_CityStateZipCountyLookups As InsCollection(Of Diamond.Common.Objects.Lookup.CityStateZipCountyLookup)
		Public Property CityStateZipCountyLookups() As InsCollection(Of Diamond.Common.Objects.Lookup.CityStateZipCountyLookup)
			Get
				' Lazy creation means the getter never returns Nothing, even after the setter was
				' given Nothing. Reading the property before sending turns an omitted member into
				' an empty collection on the wire.
				If m_CityStateZipCountyLookups Is Nothing Then
					m_CityStateZipCountyLookups = New InsCollection(Of Diamond.Common.Objects.Lookup.CityStateZipCountyLookup)
				End If
				Return m_CityStateZipCountyLookups
			End Get
			Set(ByVal value As InsCollection(Of Diamond.Common.Objects.Lookup.CityStateZipCountyLookup))
				m_CityStateZipCountyLookups = value
			End Set
		End Property
#End Region

		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			'Nothing to do for now on base object.
		End Sub
		<OnSerialized()>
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
	<MessageContract(WrapperName:="CityStateZipCountyLookup.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

		Public Sub New()
		End Sub

	End Class
#End Region

#Region " Response "
	<MessageContract(WrapperName:="CityStateZipCountyLookup.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

		Public Sub New()
		End Sub

	End Class
#End Region

End Namespace
