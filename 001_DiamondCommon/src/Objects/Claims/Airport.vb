' Holds one airport on a claim. Scalar members map to columns through DataField and to serialized
' names through DataMember, and each setter passes its change to the inherited SetFieldValue. A
' single Address child, Location, is exposed both as a property and through the Children registry.
' The serialization hooks drop empty or whitespace strings before writing and restore them to
' empty strings after writing or reading.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Claims
	<Serializable()>
	<DataContract(Name:="ClaimAirport", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class Airport
		Inherits InsObject

#Region " Constructors "

#End Region

#Region " Class Members "

#Region " DB Fields "
#Region " InsObject Fields "
		''' <summary>
		''' MyAirportNum has a DataMember but no DataField, so it is serialized but, unlike
		''' AirportNum, is not tied to a column by attribute.
		''' </summary>
		<DataMember(Name:="MyAirportNum", EmitDefaultValue:=False)> Protected m_MyAirportNum As Integer
#End Region

		<DataField("airport_num"), DataMember(Name:="AirportNum", EmitDefaultValue:=False)> Protected m_AirportNum As Integer
		<DataField("address_id"), DataMember(Name:="AddressId", EmitDefaultValue:=False)> Protected m_AddressId As Integer
		<DataField("location_of_accident"), DataMember(Name:="LocationOfAccident", EmitDefaultValue:=False)> Protected m_LocationOfAccident As String
		<DataField("estimated_amount"), DataMember(Name:="EstimatedAmount", EmitDefaultValue:=False)> Protected m_EstimatedAmount As Decimal
		<DataField("damage_dscr"), DataMember(Name:="DamageDescription", EmitDefaultValue:=False)> Protected m_DamageDescription As String
		<DataField("claimlocationoflosstype_id"), DataMember(Name:="ClaimLocationOfLossTypeId", EmitDefaultValue:=False)> Protected m_ClaimLocationOfLossTypeId As Integer
		''' <summary>
		''' Location is not created on demand, so both its getter and the Children registry can
		''' return Nothing.
		''' </summary>
		<DataMember(Name:="Location", EmitDefaultValue:=False)> Protected m_Location As Address

#End Region

#Region " Properties "
#Region " DB Fields "
#Region " InsObject Fields "
		Public Property MyAirportNum As Integer
			Get
				Return m_MyAirportNum
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(Of Integer)(m_MyAirportNum, value, "MyAirportNum", True)
			End Set
		End Property
#End Region
		Public Property AirportNum As Integer
			Get
				Return m_AirportNum
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(Of Integer)(m_AirportNum, value, "AirportNum", True)
			End Set
		End Property
		Public Property AddressId As Integer
			Get
				Return m_AddressId
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(Of Integer)(m_AddressId, value, "AddressId", True)
			End Set
		End Property
		Public Property LocationOfAccident As String
			Get
				Return m_LocationOfAccident
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Of String)(m_LocationOfAccident, value, "LocationOfAccident", True)
			End Set
		End Property
		Public Property EstimatedAmount As Decimal
			Get
				Return m_EstimatedAmount
			End Get
			Set(ByVal value As Decimal)
				Me.SetFieldValue(Of Decimal)(m_EstimatedAmount, value, "EstimatedAmount", True)
			End Set
		End Property
		Public Property DamageDescription As String
			Get
				Return m_DamageDescription
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Of String)(m_DamageDescription, value, "DamageDescription", True)
			End Set
		End Property
		Public Property ClaimLocationOfLossTypeId As Integer
			Get
				Return m_ClaimLocationOfLossTypeId
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(Of Integer)(m_ClaimLocationOfLossTypeId, value, "ClaimLocationOfLossTypeId", True)
			End Set
		End Property
		Public Property Location As Address
			Get
				Return m_Location
			End Get
			Set(ByVal value As Address)
				Me.SetFieldValue(Of Address)(m_Location, value, "Location", False)
			End Set
		End Property

#End Region
#End Region

#Region " Children "

		''' <summary>
		''' This registry is kept out of serialization and is built once on first read, wrapping the
		''' base Children and registering Location with getter and setter lambdas.
		''' </summary>
		<NonSerialized()> Private m_Children As Children(Of Airport)
		Public Overrides ReadOnly Property Children As Children
			Get
				If (m_Children Is Nothing) Then
					m_Children = New Children(Of Airport)(MyBase.Children)
					m_Children.Add(Of Address)("Location", Function(x) x.Location, Sub(x, y) x.Location = y)
				End If
				Return m_Children
			End Get
		End Property
#End Region

#End Region

#Region " Serialization "

		''' <summary>
		''' Before writing, LocationOfAccident and DamageDescription are set to Nothing when they
		''' are empty or whitespace, so EmitDefaultValue False leaves them out. The fields are
		''' assigned directly, bypassing SetFieldValue.
		''' </summary>
		<OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_LocationOfAccident) Then m_LocationOfAccident = Nothing
			If String.IsNullOrWhiteSpace(m_DamageDescription) Then m_DamageDescription = Nothing
		End Sub

		''' <summary>
		''' After writing, both strings go back to String.Empty, so a whitespace-only description
		''' ends up empty rather than unchanged.
		''' </summary>
		<OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If (m_LocationOfAccident Is Nothing) Then m_LocationOfAccident = String.Empty
			If (m_DamageDescription Is Nothing) Then m_DamageDescription = String.Empty
		End Sub

		''' <summary>
		''' Strings that were omitted come back as Nothing and are replaced with String.Empty after
		''' reading.
		''' </summary>
		<OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If (m_LocationOfAccident Is Nothing) Then m_LocationOfAccident = String.Empty
			If (m_DamageDescription Is Nothing) Then m_DamageDescription = String.Empty
		End Sub

#End Region

	End Class
End Namespace
