' Maps a single integer, relationshiptype_id, from the RelationshipType table, and that column
' name is also passed as the DataTable attribute's second argument. It is serialized as
' RelationshipTypeId under the ClaimWitnessRelationshipType contract, and a value of 0 is omitted
' because EmitDefaultValue is false.
Imports Diamond.Common.Objects.Hybrid
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Witness

<Serializable>
<Runtime.Serialization.DataContract(Name:="ClaimWitnessRelationshipType", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<DataTable("connection_company", "RelationshipType", "relationshiptype_id", New String() {})>
Public Class RelationshipType
    Inherits Common.Objects.InsObject

	#Region "Attributes"
	
	<DataField("relationshiptype_id")>
    <Runtime.Serialization.DataMember(Name:="RelationshipTypeId", EmitDefaultValue:=false)>
    Protected m_RelationshipTypeId As Integer
	#End Region

    Public Property RelationshipTypeId As Integer
        Get
            Return m_RelationshipTypeId
        End Get
        Set
            SetFieldValue(m_RelationshipTypeId, value, "RelationshipTypeId", True)
        End Set
    End Property
End Class

End Namespace
