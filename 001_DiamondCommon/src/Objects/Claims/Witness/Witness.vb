' Maps one row of the ClaimWitness table, whose DataTable column list is claimcontrol_id and
' claimwitness_num, and serializes it under the ClaimWitness contract. The Entity attribute names
' ClaimWitnessNameLink, ClaimWitnessAddressLink, ClaimWitnessPhoneLink and ClaimWitnessEmailLink,
' which are the contract names of the four link classes in this namespace. Three serialization
' callbacks control Remarks. Just before serializing, an empty or blank value is set to Nothing so
' the member is left out. After serializing, and again after deserializing, a Nothing value is
' turned back into String.Empty.
Imports Diamond.Common.Objects.Hybrid
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Witness

<Serializable>
<Runtime.Serialization.DataContract(Name:="ClaimWitness", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<DataTable("connection_company", "ClaimWitness", "", New String() {"claimcontrol_id", "claimwitness_num"})>
<Diamond.Common.Attributes.Entity("ClaimWitnessNameLink", "ClaimWitnessAddressLink", "ClaimWitnessPhoneLink", "ClaimWitnessEmailLink", True, False, False, False, False)>
Public Class Witness
    Inherits ClaimEntity

	#Region "Attributes"
	
	''' <summary>
	''' Holds another Witness and carries only a DataMember attribute, with no DataField, unlike
	''' every other field here. When it is not Nothing, a second Witness is nested inside the
	''' serialized one.
	''' </summary>
	<Runtime.Serialization.DataMember(Name:="Original", EmitDefaultValue:=false)>
    Protected m_Original As Witness
	
	<DataField("claimcontrol_id")>
    <Runtime.Serialization.DataMember(Name:="ClaimControlId", EmitDefaultValue:=false)>
    Protected m_ClaimControlId As Integer
	
	<DataField("claimwitness_num")>
    <Runtime.Serialization.DataMember(Name:="ClaimWitnessNum", EmitDefaultValue:=false)>
    Protected m_ClaimWitnessNum As Integer
	
	''' <summary>
	''' Uses the same column name that WitnessIncidentRelationship maps as an IdValue, but here it
	''' is a plain Integer.
	''' </summary>
	<DataField("claimwitnessincidentrelationship_id")>
    <Runtime.Serialization.DataMember(Name:="ClaimWitnessIncidentRelationshipId", EmitDefaultValue:=false)>
    Protected m_ClaimWitnessIncidentRelationshipId As Integer
	
	<DataField("relationship_id")>
    <Runtime.Serialization.DataMember(Name:="RelationshipId", EmitDefaultValue:=false)>
    Protected m_RelationshipId As Integer
	
	''' <summary>
	''' Held as an Integer mapped to favorable_yesno_id, while the Favorable class keeps its
	''' yesno_id value as a Boolean.
	''' </summary>
	<DataField("favorable_yesno_id")>
    <Runtime.Serialization.DataMember(Name:="FavorableId", EmitDefaultValue:=false)>
    Protected m_FavorableId As Integer
	
	<DataField("remarks")>
    <Runtime.Serialization.DataMember(Name:="Remarks", EmitDefaultValue:=false)>
    Protected m_Remarks As String
	
	<DataField("enabled")>
    <Runtime.Serialization.DataMember(Name:="Enabled", EmitDefaultValue:=false)>
    Protected m_Enabled As Boolean
	#End Region

    Public Property Original As Witness
        Get
            Return m_Original
        End Get
        Set
            SetFieldValue(m_Original, value, "Original", True)
        End Set
    End Property

    Public Property ClaimControlId As Integer
        Get
            Return m_ClaimControlId
        End Get
        Set
            SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
        End Set
    End Property

    Public Property ClaimWitnessNum As Integer
        Get
            Return m_ClaimWitnessNum
        End Get
        Set
            SetFieldValue(m_ClaimWitnessNum, value, "ClaimWitnessNum", True)
        End Set
    End Property

    Public Property ClaimWitnessIncidentRelationshipId As Integer
        Get
            Return m_ClaimWitnessIncidentRelationshipId
        End Get
        Set
            SetFieldValue(m_ClaimWitnessIncidentRelationshipId, value, "ClaimWitnessIncidentRelationshipId", True)
        End Set
    End Property

    Public Property RelationshipId As Integer
        Get
            Return m_RelationshipId
        End Get
        Set
            SetFieldValue(m_RelationshipId, value, "RelationshipId", True)
        End Set
    End Property

    Public Property FavorableId As Integer
        Get
            Return m_FavorableId
        End Get
        Set
            SetFieldValue(m_FavorableId, value, "FavorableId", True)
        End Set
    End Property

    Public Property Remarks As String
        Get
            Return m_Remarks
        End Get
        Set
            SetFieldValue(m_Remarks, value, "Remarks", True)
        End Set
    End Property

    Public Property Enabled As Boolean
        Get
            Return m_Enabled
        End Get
        Set
            SetFieldValue(m_Enabled, value, "Enabled", True)
        End Set
    End Property

    ''' <summary>
    ''' The serializer calls this before it reads any member. Example: Remarks = "  " becomes
    ''' Nothing, and since EmitDefaultValue is false no Remarks member is written at all.
    ''' </summary>
    <Runtime.Serialization.OnSerializing>
    Friend Sub OnSerializingMethod(context As Runtime.Serialization.StreamingContext)
        If String.IsNullOrWhiteSpace(m_Remarks) Then
            m_Remarks = Nothing 'we do not want to send an empty string
        End If
    End Sub

    ''' <summary>
    ''' Runs once serialization has finished. In the example above, Remarks comes back as
    ''' String.Empty rather than the original "  ", so serializing can change the sending object's
    ''' Remarks.
    ''' </summary>
    <Runtime.Serialization.OnSerialized>
    Friend Sub OnSerializedMethod(context As Runtime.Serialization.StreamingContext)
        If m_Remarks Is Nothing Then
            m_Remarks = String.Empty 'turn Remarks back to an empty string because we set it to null before serializing.
        End If
    End Sub

    ''' <summary>
    ''' A payload with no Remarks member leaves the field Nothing after deserializing. This sets it
    ''' to String.Empty, matching the sender's state after OnSerializedMethod.
    ''' </summary>
    <Runtime.Serialization.OnDeserialized>
    Friend Sub OnDeserializedMethod(context As Runtime.Serialization.StreamingContext)
        If m_Remarks Is Nothing Then
            m_Remarks = String.Empty 'turn Remarks back to an empty string because we set it to null before serializing.
        End If
    End Sub

End Class

End Namespace
