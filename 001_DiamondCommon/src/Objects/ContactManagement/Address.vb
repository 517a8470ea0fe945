' Models a contact-management address that keeps a cached one-line text summary built from street,
' PO box, city, state, zip and country data. The type and country setters store their value
' directly and then rebuild the summary. The DisplayAddress getter builds the summary only when
' the cache is empty. The overridden BuildStandardDisplayAddress calls the no-newline overload,
' which looks up state and country names through CountryData. Serialization callbacks set an empty
' cache to Nothing and restore it afterwards.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Services.Validations

Namespace Objects.ContactManagement
	<Serializable> <DataContract(Name:="ContactManagementAddress", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	<DataTable("ContactManagement", "Address", "address_id", "address_id")>
	<DataFieldMissing("added_date")>
	Public Class Address
		Inherits AddressCore

		<DataField("addresstype_id")> <DataMember(Name:="AddressTypeId", EmitDefaultValue:=False)>
		Protected m_AddressTypeId As Integer

		''' <summary>
		''' Defaults to 1, and EmitDefaultValue:=True writes it out even when it is 0. A country id
		''' of 1 is the only one for which no country name is appended.
		''' </summary>
		<DataField("country_id")> <DataMember(Name:="CountryId", EmitDefaultValue:=True)>
		Protected m_CountryId As Integer = 1

		''' <summary>
		''' Has no DataField attribute, so this cached text travels only through DataMember and is
		''' not paired with a column like the fields above.
		''' </summary>
		<DataMember(Name:="DisplayAddress", EmitDefaultValue:=False)>
		Protected m_DisplayAddress As String = String.Empty


		Public Sub New()
			MyBase.New()
		End Sub

		Public Property AddressTypeId() As Integer
			Get
				Return Me.m_AddressTypeId
			End Get
			Set(ByVal value As Integer)
				' Assigned directly rather than through SetFieldValue, then the cached summary is
				' rebuilt at once.
				Me.m_AddressTypeId = value
				BuildStandardDisplayAddress()
			End Set
		End Property

		Public Property CountryId() As Integer
			Get
				Return Me.m_CountryId
			End Get
			Set(ByVal value As Integer)
				Me.m_CountryId = value
				BuildStandardDisplayAddress()
			End Set
		End Property

		Public ReadOnly Property DisplayAddress() As String
			Get
				' Rebuilds only when the cache is empty. A non-empty cache is returned as it is,
				' even if other address parts changed since it was built.
				If (String.IsNullOrEmpty(Me.m_DisplayAddress)) Then BuildStandardDisplayAddress()
				Return m_DisplayAddress
			End Get
		End Property

		Public Overrides Sub Clear()
			MyBase.Clear()
			' Goes through the property setter, so the summary is rebuilt. Because -1 differs from
			' 1, the country lookup runs on that rebuild.
			Me.CountryId = -1
		End Sub

		Protected Overrides Sub BuildStandardDisplayAddress()
			Me.m_DisplayAddress = BuildStandardDisplayAddress(False)
		End Sub

		''' <summary>
		''' Example: HouseNumber "12", StreetName "Main St", City "Springfield", StateId 63, Zip
		''' "12345" (not a default zip) and CountryId 1 give "12 Main St Springfield  12345". For
		''' state id 63 there is no comma and no state name, two spaces follow the city, and for
		''' country 1 no country name is added.
		''' </summary>
		Protected Overloads Function BuildStandardDisplayAddress(ByVal formatWithNewLineCharacters As Boolean) As String

			Dim builder As New System.Text.StringBuilder
			builder.Append(BuildStandardAddressLine1())
			If (Not String.IsNullOrEmpty(Me.POBox)) Then
				If (formatWithNewLineCharacters AndAlso builder.Length > 0) Then builder.Append(Environment.NewLine)
				builder.Append(Me.POBox).Append(" ")
			End If
			' A newline is added only when text already precedes it, so the newline format never
			' starts with a blank line.
			If (formatWithNewLineCharacters AndAlso builder.Length > 0) Then builder.Append(Environment.NewLine)
			builder.Append(Me.City)
			If (Not String.IsNullOrEmpty(Me.City) AndAlso Me.StateId <> 63) Then builder.Append(", ")
			If (Me.StateId <> 63 AndAlso Me.StateId > 0) Then
				Dim state As StateInfo = CountryData.GetStateData(Me.CountryId, Me.StateId)
				If (Not state Is Nothing) Then builder.Append(state.State)
			End If
			If (Not String.IsNullOrEmpty(Me.City) OrElse Me.StateId <> 63) Then builder.Append("  ")
			If (Not String.IsNullOrEmpty(Me.Zip) AndAlso Me.Zip <> DefaultZip AndAlso Me.Zip <> DefaultCanadianZip) Then builder.Append(Me.Zip).Append(" ")

			If (formatWithNewLineCharacters AndAlso builder.Length > 0) Then builder.Append(Environment.NewLine)
			If (Me.CountryId <> 1) Then
				Dim country As CountryInfo = CountryData.GetCountryData(Me.CountryId)
				If (Not country Is Nothing) Then builder.Append(country.CountryName)
			End If

			' Trim removes the trailing spaces left by each Append(" ") and any trailing newline.
			Return builder.ToString.Trim

		End Function

		''' <summary>
		''' Each non-empty part is followed by one space, so the result is either empty or ends in a
		''' space.
		''' </summary>
		Protected Function BuildStandardAddressLine1() As String
			Dim builder As New System.Text.StringBuilder
			If (Not String.IsNullOrEmpty(Me.HouseNumber)) Then
				builder.Append(Me.HouseNumber)
				builder.Append(" ")
			End If
			If (Not String.IsNullOrEmpty(Me.StreetName)) Then
				builder.Append(Me.StreetName)
				builder.Append(" ")
			End If
			If (Not String.IsNullOrEmpty(Me.ApartmentNumber)) Then
				builder.Append(Me.ApartmentNumber)
				builder.Append(" ")
			End If
			If (Not String.IsNullOrEmpty(Me.Other)) Then
				builder.Append(Me.Other)
				builder.Append(" ")
			End If
			Return builder.ToString
		End Function

		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			'Convert empty strings to null for serialization purposes
			If (String.IsNullOrWhiteSpace(Me.m_DisplayAddress)) Then Me.m_DisplayAddress = Nothing
		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			'convert nulls back to empty strings: serialization finished
			If (Me.m_DisplayAddress Is Nothing) Then Me.m_DisplayAddress = String.Empty
		End Sub

		''' <summary>
		''' A payload without DisplayAddress leaves the field Nothing. Restoring String.Empty makes
		''' the getter rebuild the summary on its first read.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			'convert nulls back to empty strings: deserialization finished
			If (Me.m_DisplayAddress Is Nothing) Then Me.m_DisplayAddress = String.Empty
		End Sub

	End Class
End Namespace
