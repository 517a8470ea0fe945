' Holds one claim witness record as a tree of child objects: two ClaimEntity instances, the
' witness, its incident relationship, relationship type, favorability, name, address, phone and
' email, plus a scalar VersionId. Each property setter hands the new value and the member name to
' the inherited SetFieldValue. The Children property exposes the child members by name through
' getter and setter delegates. The lazily built children table is kept out of binary serialization
' and is rebuilt on first access.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Witness

	<Serializable()>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimWitnessData")>
	Public Class WitnessData
		Inherits InsObject

#Region "DEFINITIONS"

		''' <summary>
		''' EmitDefaultValue False leaves a zero VersionId, or a Nothing reference in any member
		''' below, out of the serialized output, and a missing element leaves the field at its
		''' default when read back.
		''' </summary>
		<DataMember(Name:="VersionId", EmitDefaultValue:=False)>
		Protected m_VersionId As Integer

		''' <summary>
		''' The New initializers run only when the object is constructed; DataContractSerializer
		''' creates instances without running them, so a child absent from the payload stays Nothing
		''' after deserialization and callers of the getters must allow for that.
		''' </summary>
		<DataMember(Name:="ClaimWitness", EmitDefaultValue:=False)>
		Protected m_ClaimWitness As New ClaimEntity

		<DataMember(Name:="ClaimLnWitness", EmitDefaultValue:=False)>
		Protected m_ClaimLnWitness As New ClaimEntity

		<DataMember(Name:="Witness", EmitDefaultValue:=False)>
		Protected m_Witness As New Witness

		<DataMember(Name:="WitnessIncidentRelationship", EmitDefaultValue:=False)>
		Protected m_WitnessIncidentRelationship As WitnessIncidentRelationship

		<DataMember(Name:="RelationshipType", EmitDefaultValue:=False)>
		Protected m_RelationshipType As RelationshipType

		<DataMember(Name:="Favorable", EmitDefaultValue:=False)>
		Protected m_Favorable As Favorable

		<DataMember(Name:="Name", EmitDefaultValue:=False)>
		Protected m_Name As New Name

		<DataMember(Name:="WitnessAddress", EmitDefaultValue:=False)>
		Protected m_WitnessAddress As New Address

		<DataMember(Name:="Phone", EmitDefaultValue:=False)>
		Protected m_Phone As New Phone

		<DataMember(Name:="Email", EmitDefaultValue:=False)>
		Protected m_Email As New Email

#End Region
#Region "PROPERTIES"

		Public Property VersionId() As Integer
			Get
				Return m_VersionId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_VersionId, value, "VersionId", True)
			End Set
		End Property

		Public Property ClaimWitness() As ClaimEntity
			Get
				Return m_ClaimWitness
			End Get
			Set(ByVal value As ClaimEntity)
				SetFieldValue(m_ClaimWitness, value, "ClaimWitness", False)
			End Set
		End Property

		Public Property ClaimLnWitness() As ClaimEntity
			Get
				Return m_ClaimLnWitness
			End Get
			Set(ByVal value As ClaimEntity)
				SetFieldValue(m_ClaimLnWitness, value, "ClaimLnWitness", False)
			End Set
		End Property

		Public Property Witness() As Witness
			Get
				Return m_Witness
			End Get
			Set(ByVal value As Witness)
				SetFieldValue(m_Witness, value, "Witness", False)
			End Set
		End Property

		Public Property WitnessIncidentRelationship() As WitnessIncidentRelationship
			Get
				Return m_WitnessIncidentRelationship
			End Get
			Set(ByVal value As WitnessIncidentRelationship)
				SetFieldValue(m_WitnessIncidentRelationship, value, "WitnessIncidentRelationship", False)
			End Set
		End Property

		Public Property RelationshipType() As RelationshipType
			Get
				Return m_RelationshipType
			End Get
			Set(ByVal value As RelationshipType)
				SetFieldValue(m_RelationshipType, value, "RelationshipType", True)
			End Set
		End Property

		Public Property Favorable() As Favorable
			Get
				Return m_Favorable
			End Get
			Set(ByVal value As Favorable)
				SetFieldValue(m_Favorable, value, "Favorable", False)
			End Set
		End Property

		Public Property Name() As Name
			Get
				Return m_Name
			End Get
			Set(ByVal value As Name)
				SetFieldValue(m_Name, value, "Name", False)
			End Set
		End Property

		Public Property WitnessAddress() As Address
			Get
				Return m_WitnessAddress
			End Get
			Set(ByVal value As Address)
				SetFieldValue(m_WitnessAddress, value, "WitnessAddress", False)
			End Set
		End Property

		Public Property Phone() As Phone
			Get
				Return m_Phone
			End Get
			Set(ByVal value As Phone)
				SetFieldValue(m_Phone, value, "Phone", False)
			End Set
		End Property

		Public Property Email() As Email
			Get
				Return m_Email
			End Get
			Set(ByVal value As Email)
				SetFieldValue(m_Email, value, "Email", False)
			End Set
		End Property

#End Region
#Region "Children"

		''' <summary>
		''' NonSerialized keeps the cached table out of binary serialization, so a deserialized
		''' instance starts with Nothing here and the getter builds a fresh one.
		''' </summary>
		<NonSerialized()>
		Private m_Children As Children(Of WitnessData)

		''' <summary>
		''' Built once per instance on first read, then the same cached object is returned; the
		''' wrapper is seeded with the base class's Children before this class adds its own entries.
		''' </summary>
		Public Overrides ReadOnly Property Children As Objects.Children
			Get
				If m_Children Is Nothing Then
					m_Children = New Children(Of WitnessData)(MyBase.Children)
					' Registers ten entries, one per child field; VersionId is the only data
					' member without one, so name-based child access cannot reach it. Each setter
					' lambda assigns through the public property, so replacements made this way
					' still pass through SetFieldValue.
					With m_Children
						.Add("ClaimWitness", Function(x) x.ClaimWitness, Sub(x, y) x.ClaimWitness = y)
						.Add("ClaimLnWitness", Function(x) x.ClaimLnWitness, Sub(x, y) x.ClaimLnWitness = y)
						.Add("Witness", Function(x) x.Witness, Sub(x, y) x.Witness = y)
						.Add("WitnessIncidentRelationship", Function(x) x.WitnessIncidentRelationship, Sub(x, y) x.WitnessIncidentRelationship = y)
						.Add("RelationshipType", Function(x) x.RelationshipType, Sub(x, y) x.RelationshipType = y)
						.Add("Favorable", Function(x) x.Favorable, Sub(x, y) x.Favorable = y)
						.Add("Name", Function(x) x.Name, Sub(x, y) x.Name = y)
						.Add("WitnessAddress", Function(x) x.WitnessAddress, Sub(x, y) x.WitnessAddress = y)
						.Add("Phone", Function(x) x.Phone, Sub(x, y) x.Phone = y)
						.Add("Email", Function(x) x.Email, Sub(x, y) x.Email = y)
					End With

				End If
				Return m_Children
			End Get
		End Property

#End Region

	End Class
End Namespace
