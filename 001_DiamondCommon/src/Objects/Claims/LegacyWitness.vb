' Records one witness to a claim: the witness entity, an integer incident-relationship id, a
' relationship type, a favorable yes/no answer and remarks, serialized by data contract from the
' protected fields. The Person getter creates an empty entity when the field is Nothing, so
' reading it on a new or deserialized witness never gives Nothing.
Imports System.Runtime.Serialization

Namespace Objects.Claims
	<Serializable, DataContract(Name:="LegacyWitness", [namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class LegacyWitness
		<DataMember(Name:="Person", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_Person As LegacyEntity
		Public Property Person() As LegacyEntity
			Get
				If m_Person Is Nothing Then m_Person = New LegacyEntity
				Return m_Person
			End Get
			Set(ByVal value As LegacyEntity)
				m_Person = value
			End Set
		End Property

		''' <summary>
		''' ClaimWitnessIncidentRelationshipId is a plain Integer, while RelationshipId is a
		''' Common.Enums.RelationshipType. They are separate fields, and neither is derived from the
		''' other.
		''' </summary>
		<DataMember(Name:="ClaimWitnessIncidentRelationshipId", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_ClaimWitnessIncidentRelationshipId As Integer
		Public Property ClaimWitnessIncidentRelationshipId() As Integer
			Get
				Return m_ClaimWitnessIncidentRelationshipId
			End Get
			Set(ByVal value As Integer)
				m_ClaimWitnessIncidentRelationshipId = value
			End Set
		End Property

		<DataMember(Name:="RelationshipId", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_RelationshipId As Common.Enums.RelationshipType
		Public Property RelationshipId() As Common.Enums.RelationshipType
			Get
				Return m_RelationshipId
			End Get
			Set(ByVal value As Common.Enums.RelationshipType)
				m_RelationshipId = value
			End Set
		End Property

		''' <summary>
		''' An unset FavorableId holds the enum's numeric 0, which is its default, so it is omitted
		''' on write and an absent element reads back the same way.
		''' </summary>
		<DataMember(Name:="FavorableId", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_FavorableId As Common.Enums.YesNo
		Public Property FavorableId() As Common.Enums.YesNo
			Get
				Return m_FavorableId
			End Get
			Set(ByVal value As Common.Enums.YesNo)
				m_FavorableId = value
			End Set
		End Property

		''' <summary>
		''' Remarks starts as String.Empty on construction, but a deserialized witness without this
		''' element holds Nothing, since field initializers are not run.
		''' </summary>
		<DataMember(Name:="Remarks", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_Remarks As String = String.Empty
		Public Property Remarks() As String
			Get
				Return m_Remarks
			End Get
			Set(ByVal value As String)
				m_Remarks = value
			End Set
		End Property
	End Class
End Namespace
