' Carries one property location on a claim: its number, a location entity, free-text accident
' location, an estimated amount, damage text, two integer type ids and a list of additional
' interests. The data contract serializes fields, so the lazy getters on Location and
' AdditionalInterests run only when code reads them. Until then those fields stay Nothing. Numeric
' members left at 0 are dropped when written.
Imports System.Runtime.Serialization

Namespace Objects.Claims
	<Serializable, DataContract(Name:="LegacyClaimControlProperty", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class LegacyClaimControlProperty

		''' <summary>
		''' A LocationNum of 0 equals the Integer default and is not emitted; an absent element also
		''' reads back as 0.
		''' </summary>
		<DataMember(Name:="LocationNum", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_LocationNum As Integer
		Public Property LocationNum() As Integer
			Get
				Return m_LocationNum
			End Get
			Set(ByVal value As Integer)
				m_LocationNum = value
			End Set
		End Property

		<DataMember(Name:="Location", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_Location As LegacyEntity
		Public Property Location() As LegacyEntity
			Get
				If m_Location Is Nothing Then m_Location = New LegacyEntity
				Return m_Location
			End Get
			Set(ByVal value As LegacyEntity)
				m_Location = value
			End Set
		End Property

		<DataMember(Name:="LocationOfAccident", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_LocationOfAccident As String = String.Empty
		Public Property LocationOfAccident() As String
			Get
				Return m_LocationOfAccident
			End Get
			Set(ByVal value As String)
				m_LocationOfAccident = value
			End Set
		End Property

		''' <summary>
		''' Zero and unset look the same here: an EstimatedAmount of 0D is skipped on write, and an
		''' absent element leaves the field at 0D on read.
		''' </summary>
		<DataMember(Name:="EstimatedAmount", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_EstimatedAmount As Decimal
		Public Property EstimatedAmount() As Decimal
			Get
				Return m_EstimatedAmount
			End Get
			Set(ByVal value As Decimal)
				m_EstimatedAmount = value
			End Set
		End Property

		<DataMember(Name:="DamageDescription", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_DamageDescription As String = String.Empty
		Public Property DamageDescription() As String
			Get
				Return m_DamageDescription
			End Get
			Set(ByVal value As String)
				m_DamageDescription = value
			End Set
		End Property


		<DataMember(Name:="DwellingTypeId", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_DwellingTypeId As Integer
		Public Property DwellingTypeId() As Integer
			Get
				Return m_DwellingTypeId
			End Get
			Set(ByVal value As Integer)
				m_DwellingTypeId = value
			End Set
		End Property

		<DataMember(Name:="ClaimLocationOfLossTypeId", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_ClaimLocationOfLossTypeId As Integer
		Public Property ClaimLocationOfLossTypeId() As Integer
			Get
				Return m_ClaimLocationOfLossTypeId
			End Get
			Set(ByVal value As Integer)
				m_ClaimLocationOfLossTypeId = value
			End Set
		End Property

		''' <summary>
		''' This member has no EmitDefaultValue:=False, so a Nothing list is still written, as a
		''' null element, rather than skipped.
		''' </summary>
		<System.Runtime.Serialization.DataMember(Name:="AdditionalInterests")> _
		Protected m_AdditionalInterests As List(Of LegacyAdditionalInterest)
		Public Property AdditionalInterests() As List(Of LegacyAdditionalInterest)
			Get
				' The getter returns the stored list itself, so items a caller adds land directly
				' in this object. A list passed to the setter is likewise kept by reference, not
				' copied.
				If m_AdditionalInterests Is Nothing Then m_AdditionalInterests = New List(Of LegacyAdditionalInterest)
				Return m_AdditionalInterests
			End Get
			Set(ByVal value As List(Of LegacyAdditionalInterest))
				m_AdditionalInterests = value
			End Set
		End Property


	End Class
End Namespace
