' Models one party's contact record: a Name (tax number and birth date live there), one Address,
' and collections of Email and Phone records. Each child is created lazily on first read, so most
' getters return an object rather than Nothing. Setting NameAddressSourceId pushes the value down
' to every child that exists at that moment. FillEntity copies another entity's contact details
' into new child objects marked Active. The Children property registers getter/setter pairs for
' the four child members on top of the base class's list.
Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports Diamond.Common.Enums
Imports Diamond.Common.Interfaces.Copying
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Enums
Imports Diamond.Common.Objects.Interfaces

Namespace Objects
	<Serializable()> _
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
	 KnownType(GetType(Name)), _
	 KnownType(GetType(Address)), _
	 KnownType(GetType(Phone)), _
	 KnownType(GetType(Email))> _
	Partial Public Class Entity
		Inherits InsTableObject
		Implements IEntity

#Region " Private Members "

		''' <summary>
		''' With EmitDefaultValue False, a field still holding Nothing is left out of the
		''' data-contract output entirely, so lazily created children that were never touched are
		''' not written.
		''' </summary>
		<DataMember(Name:="Name", EmitDefaultValue:=False)> _
		Protected m_Name As Name 'Tax Number/Birthdate is Here

		<DataMember(Name:="Address", EmitDefaultValue:=False)> _
		Protected m_Address As Address

		<DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> _
		Protected m_NameAddressSourceId As NameAddressSource

#End Region 'Private Members

#Region " Construction "

		''' <summary>
		''' All four child fields start as Nothing; the property getters create them on first read.
		''' </summary>
		Public Sub New()
			m_Emails = Nothing
			m_Phones = Nothing
			m_Name = Nothing
			m_Address = Nothing
		End Sub

#End Region 'Construction

#Region "  Public Properties -ies "

		<DataMember(Name:="Emails", EmitDefaultValue:=False)>
		Protected m_Emails As InsCollection(Of Email)

		Public Property Emails() As InsCollection(Of Email)
			Get
				' Because of this lazy creation the getter never returns Nothing, so callers can
				' read Count or loop without a null check; assigning Nothing through the setter
				' only lasts until the next read.
				If m_Emails Is Nothing Then m_Emails = New InsCollection(Of Email)
				Return m_Emails
			End Get
			Set(ByVal Value As InsCollection(Of Email))
				SetFieldValue(m_Emails, Value, "Emails", False)
			End Set
		End Property

		<DataMember(Name:="Phones", EmitDefaultValue:=False)>
		Protected m_Phones As InsCollection(Of Phone)

		Public Property Phones() As InsCollection(Of Phone)
			Get
				If m_Phones Is Nothing Then m_Phones = New InsCollection(Of Phone)
				Return m_Phones
			End Get
			Set(ByVal Value As InsCollection(Of Phone))
				SetFieldValue(m_Phones, Value, "Phones", False)
			End Set
		End Property

#End Region 'Public Properties -ies

#Region "  Public Properties Objects "

		Public Overridable Property Name() As Name _
		Implements IEntity.Name
			Get
				' The new default Name has its changed state reset at once, so merely reading the
				' property leaves the entity's child looking unchanged.
				If m_Name Is Nothing Then
					m_Name = New Name
					m_Name.ResetIsChanged()
				End If
				Return m_Name
			End Get
			Set(ByVal value As Name)
				SetFieldValue(m_Name, value, "Name", False)
			End Set
		End Property

		Public Overridable Property Address() As Address _
		Implements IEntity.Address
			Get
				If m_Address Is Nothing Then
					m_Address = New Address
					m_Address.ResetIsChanged()
				End If
				Return m_Address
			End Get
			Set(ByVal value As Address)
				SetFieldValue(m_Address, value, "Address", False)
			End Set
		End Property


#End Region '  Public Properties Objects 

#Region " Public Properties "

		Public Property NameAddressSourceId() As NameAddressSource
			Get
				Return m_NameAddressSourceId
			End Get
			Set(ByVal value As NameAddressSource)
				SetFieldValue(m_NameAddressSourceId, value, "NameAddressSourceId", True)
				' In this class the Name and Address getters never return Nothing, so these checks
				' pass and reading them creates empty children as a side effect.
				If Name IsNot Nothing Then Name.NameAddressSourceId = value
				If Address IsNot Nothing Then Address.NameAddressSourceId = value
				' Only items already in the collections are updated here; an empty collection
				' gives zero iterations.
				For Each phone As Phone In Phones
					phone.NameAddressSourceId = value
				Next phone
				For Each email As Email In Emails
					email.NameAddressSourceId = value
				Next email
			End Set
		End Property

		''' <summary>
		''' Returns String.Empty rather than Nothing when there is no Name to ask.
		''' </summary>
		Public ReadOnly Property DisplayName() As String
			Get
				Dim result As String = String.Empty
				If Name IsNot Nothing Then result = Name.DisplayName
				Return result
			End Get
		End Property

		Public ReadOnly Property DisplayAddress() As String
			Get
				Dim result As String = String.Empty
				If Address IsNot Nothing Then result = Address.DisplayAddress
				Return result
			End Get
		End Property

		Public ReadOnly Property FormattedDisplayName() As String _
		Implements IEntity.FormattedDisplayName
			Get
				Dim result As String = String.Empty
				If Name IsNot Nothing Then result = Name.FormattedDisplayName
				Return result
			End Get

		End Property
		Public ReadOnly Property FormattedDisplayAddress() As String _
		Implements IEntity.FormattedDisplayAddress
			Get
				Dim result As String = String.Empty
				If Address IsNot Nothing Then result = Address.FormattedDisplayAddress
				Return result
			End Get
		End Property

		''' <summary>
		''' Reading Name and Address here creates them if absent; an entity with a blank name and
		''' address but one phone returns False because Phones.Count is 1.
		''' </summary>
		Public Overrides ReadOnly Property IsEmpty() As Boolean
			Get
				Return (Name Is Nothing OrElse Name.IsEmpty) AndAlso _
						(Address Is Nothing OrElse Address.IsEmpty) AndAlso _
						(Phones.Count = 0) AndAlso (Emails.Count = 0)
			End Get
		End Property
#End Region 'Public Properties

#Region " Methods "
		''' <summary>
		''' Clears children in place through the fields, so children that were never created stay
		''' Nothing; the collections keep their items, so Phones.Count and Emails.Count are
		''' unchanged afterwards.
		''' </summary>
		Public Sub Clear() Implements IEntity.Clear
			If m_Name IsNot Nothing Then m_Name.Clear()
			If m_Address IsNot Nothing Then m_Address.Clear()
			If m_Emails IsNot Nothing AndAlso m_Emails.Count > 0 Then
				For Each email As Email In Emails
					email.Clear()
				Next
			End If
			If m_Phones IsNot Nothing AndAlso m_Phones.Count > 0 Then
				For Each phone As Phone In Phones
					phone.Clear()
				Next
			End If
		End Sub
#End Region

#Region " Methods "

		''' <summary>
		''' entity must not be Nothing, since it is dereferenced at once. Emails and phones are
		''' appended to this entity's existing collections, so calling twice with the same source
		''' gives two copies of each.
		''' </summary>
		Public Sub FillEntity(ByVal entity As Entity)

			' Assigned first, so it propagates to any children this entity already has; the new
			' Name and Address built below then take the source child's own source id instead.
			Me.NameAddressSourceId = entity.NameAddressSourceId
			SetIsNewValue(True)

			If entity.Name IsNot Nothing Then
				' Only Commercial is kept; any other source TypeId, including Personal, gives a
				' Personal name.
				Select Case entity.Name.TypeId
					Case NameType.Commercial
						Name = New Name(NameType.Commercial)
					Case Else
						Name = New Name(NameType.Personal)
				End Select

				With Me.Name
					.BirthDate = entity.Name.BirthDate
					' Every copied child is set Active whatever the source child's status code.
					.DetailStatusCode = Diamond.Common.Enums.StatusCode.Active
					.FirstName = entity.Name.FirstName
					.LastName = entity.Name.LastName
					.MaritalStatusId = entity.Name.MaritalStatusId
					.MiddleName = entity.Name.MiddleName
					.NameAddressSourceId = entity.Name.NameAddressSourceId
					.PositionTitle = entity.Name.PositionTitle
					.PrefixName = entity.Name.PrefixName
					.Salutation = entity.Name.Salutation
					.SexId = entity.Name.SexId
					.SuffixName = entity.Name.SuffixName
					.TaxNumber = entity.Name.TaxNumber
					.TaxTypeId = entity.Name.TaxTypeId
				End With
			End If

			If entity.Address IsNot Nothing Then

				Me.Address = New Address
				With Me.Address
					.ApartmentNumber = entity.Address.ApartmentNumber
					.City = entity.Address.City
					.CountryId = entity.Address.CountryId
					.County = entity.Address.County
					.DetailStatusCode = Diamond.Common.Enums.StatusCode.Active
					.HouseNumber = entity.Address.HouseNumber
					.Latitude = entity.Address.Latitude
					.Longitude = entity.Address.Longitude
					.NameAddressSourceId = entity.Address.NameAddressSourceId
					.Other = entity.Address.Other
					.POBox = entity.Address.POBox
					.StateId = entity.Address.StateId
					.StreetName = entity.Address.StreetName
					.Township = entity.Address.Township
					.Zip = entity.Address.Zip
					.Verified = entity.Address.Verified
					.AttemptedVerify = entity.Address.AttemptedVerify
				End With

			End If

			If entity.Emails.Count > 0 Then
				For Each email As Email In entity.Emails
					Dim em As New Email
					With em
						.Address = email.Address
						.DetailStatusCode = Diamond.Common.Enums.StatusCode.Active
						.NameAddressSourceId = email.NameAddressSourceId
						' TypeId is copied only for Business, Home and Other; any other value
						' leaves the new Email with its default TypeId.
						Select Case email.TypeId
							Case EMailType.Business
								.TypeId = EMailType.Business
							Case EMailType.Home
								.TypeId = EMailType.Home
							Case EMailType.Other
								.TypeId = EMailType.Other
						End Select
					End With
					Emails.Add(em)
				Next
			End If

			If entity.Phones.Count > 0 Then
				For Each phone As Phone In entity.Phones
					Dim ph As New Phone
					With ph
						.DetailStatusCode = Diamond.Common.Enums.StatusCode.Active
						.Extension = phone.Extension
						.NameAddressSourceId = phone.NameAddressSourceId
						.Number = phone.Number
						' Only these six phone types are copied; any other value leaves the new
						' Phone's default TypeId.
						Select Case phone.TypeId
							Case PhoneType.Business
								.TypeId = PhoneType.Business
							Case PhoneType.Cellular
								.TypeId = PhoneType.Cellular
							Case PhoneType.Fax
								.TypeId = PhoneType.Fax
							Case PhoneType.Home
								.TypeId = PhoneType.Home
							Case PhoneType.Other
								.TypeId = PhoneType.Other
							Case PhoneType.Pager
								.TypeId = PhoneType.Pager
						End Select
					End With
					Phones.Add(ph)
				Next
			End If
		End Sub
#End Region 'Methods

#Region " Event Methods "
		''' <summary>
		''' When an item is added, stamps this entity's current NameAddressSourceId onto the new
		''' email at the added index.
		''' </summary>
		Private Sub emailList_Changed(ByVal sender As Object, ByVal e As ListChangedEventArgs)
			If e.ListChangedType = ListChangedType.ItemAdded Then
				Emails(e.NewIndex).NameAddressSourceId = NameAddressSourceId
			End If
		End Sub
		''' <summary>
		''' Same rule as emailList_Changed: a newly added phone takes the entity's
		''' NameAddressSourceId.
		''' </summary>
		Private Sub phoneList_Changed(ByVal sender As Object, ByVal e As ListChangedEventArgs)
			If e.ListChangedType = ListChangedType.ItemAdded Then
				Phones(e.NewIndex).NameAddressSourceId = NameAddressSourceId
			End If
		End Sub
#End Region 'Event Methods

#Region " Children "

		''' <summary>
		''' Excluded from binary serialization, so after deserializing the field is Nothing and the
		''' list is rebuilt on the next read of Children.
		''' </summary>
		<NonSerialized()> _
		Private m_Children As Children(Of Entity)
		''' <summary>
		''' Built once and cached: it wraps the base class's children, then adds each child member
		''' under its property name with a lambda that reads or assigns it on a given Entity.
		''' </summary>
		Public Overrides ReadOnly Property Children() As Children
			Get
				If m_Children Is Nothing Then
					m_Children = New Children(Of Entity)(MyBase.Children)

					m_Children.Add(Of InsCollection(Of Email))(NameOf(Me.Emails), Function(x) x.Emails, Sub(x, y) x.Emails = y)
					m_Children.Add(Of InsCollection(Of Phone))(NameOf(Me.Phones), Function(x) x.Phones, Sub(x, y) x.Phones = y)
					m_Children.Add(Of Name)(NameOf(Me.Name), Function(x) x.Name, Sub(x, y) x.Name = y)
					m_Children.Add(Of Address)(NameOf(Me.Address), Function(x) x.Address, Sub(x, y) x.Address = y)
				End If
				Return m_Children
			End Get
		End Property

#End Region 'Children

#Region " Serialization "

		''' <summary>
		''' The serialization callbacks are present but empty; any per-stage work would go in these
		''' methods.
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		End Sub

		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		End Sub

#End Region

	End Class
End Namespace
