' Maps the ClaimWitnessIncidentRelationship table by its claimwitnessincidentrelationship_id
' column. Witness holds that same column as a plain Integer, but here it is kept as an IdValue.
Imports Diamond.Common.Objects.Hybrid
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Witness

<Serializable>
<Runtime.Serialization.DataContract(Name:="ClaimWitnessIncidentRelationship", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<DataTable("connection_company", "ClaimWitnessIncidentRelationship", "claimwitnessincidentrelationship_id", New String() {"claimwitnessincidentrelationship_id", "version_id"})>
Public Class WitnessIncidentRelationship
    Inherits Common.Objects.InsObject

	#Region "Attributes"
	
	''' <summary>
	''' Serialized under ClaimWitnessIncidentRelationshipId, while the property name and the name
	''' passed to SetFieldValue are WitnessIncidentRelationshipId.
	''' </summary>
	<DataField("claimwitnessincidentrelationship_id")>
    <Runtime.Serialization.DataMember(Name:="ClaimWitnessIncidentRelationshipId", EmitDefaultValue:=false)>
    Protected m_WitnessIncidentRelationshipId As IdValue
	#End Region

    Public Property WitnessIncidentRelationshipId As IdValue
        Get
            ' Builds an empty IdValue on first read so the getter never returns Nothing. The read
            ' leaves the field non-Nothing, so it is then serialized.
            If m_WitnessIncidentRelationshipId Is Nothing Then m_WitnessIncidentRelationshipId = New IdValue()
            Return m_WitnessIncidentRelationshipId
        End Get
        Set
            SetFieldValue(m_WitnessIncidentRelationshipId, value, "WitnessIncidentRelationshipId", True)
        End Set
    End Property
End Class

End Namespace
