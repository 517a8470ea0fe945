' Defines a serializable witness record for a claim, holding the claim id, witness number,
' relationship ids, a favorable indicator id, free-text remarks and an enabled flag. Setters go
' through the inherited SetFieldValue helper. Serialization callbacks drop blank remarks from the
' output and turn a missing value back into an empty string. After any serialization or
' deserialization pass, Remarks is therefore not Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.ClaimControl
    
    ''' <summary>
    ''' The DataTable attribute lists claimcontrol_id and claimwitness_num, the columns behind the
    ''' first two fields.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="ClaimControlWitness", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimWitness", "", "claimcontrol_id", "claimwitness_num")>
    Public Class Witness
        Inherits InsObject

        <DataField("claimcontrol_id")> <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Protected m_ClaimControlId As Int32
        <DataField("claimwitness_num")> <DataMember(Name:="ClaimWitnessNum", EmitDefaultValue:=False)> Protected m_ClaimWitnessNum As Int32
        <DataField("claimwitnessincidentrelationship_id")> <DataMember(Name:="ClaimWitnessIncidentRelationshipId", EmitDefaultValue:=False)> Protected m_ClaimWitnessIncidentRelationshipId As Int32
        <DataField("relationship_id")> <DataMember(Name:="RelationshipId", EmitDefaultValue:=False)> Protected m_RelationshipId As Int32
        ''' <summary>
        ''' The FavorableId property is stored in the favorable_yesno_id column.
        ''' </summary>
        <DataField("favorable_yesno_id")> <DataMember(Name:="FavorableId", EmitDefaultValue:=False)> Protected m_FavorableId As Int32
        <DataField("remarks")> <DataMember(Name:="Remarks", EmitDefaultValue:=False)> Protected m_Remarks As String
        <DataField("enabled")> <DataMember(Name:="Enabled", EmitDefaultValue:=False)> Protected m_Enabled As Boolean

        Public Sub New()
        End Sub

#Region "Public Properties"

        Public Property ClaimControlId As Int32
            Get
                Return m_ClaimControlId
            End Get
            Set
                SetFieldValue(m_ClaimControlId, Value, NameOf(ClaimControlId))
            End Set
        End Property

        Public Property ClaimWitnessNum As Int32
            Get
                Return m_ClaimWitnessNum
            End Get
            Set
                SetFieldValue(m_ClaimWitnessNum, Value, NameOf(ClaimWitnessNum))
            End Set
        End Property

        Public Property ClaimWitnessIncidentRelationshipId As Int32
            Get
                Return m_ClaimWitnessIncidentRelationshipId
            End Get
            Set
                SetFieldValue(m_ClaimWitnessIncidentRelationshipId, Value, NameOf(ClaimWitnessIncidentRelationshipId))
            End Set
        End Property

        Public Property RelationshipId As Int32
            Get
                Return m_RelationshipId
            End Get
            Set
                SetFieldValue(m_RelationshipId, Value, NameOf(RelationshipId))
            End Set
        End Property

        Public Property FavorableId As Int32
            Get
                Return m_FavorableId
            End Get
            Set
                SetFieldValue(m_FavorableId, Value, NameOf(FavorableId))
            End Set
        End Property

        Public Property Remarks As String
            Get
                ' Returns the raw field. On a newly constructed witness this is Nothing until a
                ' value is set or a serialization callback runs, unlike DisplayName on
                ' ClaimControlVehicle, whose getter replaces Nothing with an empty string.
                Return m_Remarks
            End Get
            Set
                SetFieldValue(m_Remarks, Value, NameOf(Remarks))
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return m_Enabled
            End Get
            Set
                SetFieldValue(m_Enabled, Value, NameOf(Enabled))
            End Set
        End Property

#End Region

#Region "Serialization Handling"
        ' The following methods are run when the container class is actually doing the serializing.
        ' Manually serialized classes will not trigger the OnSerializing event. Note also that OnSerializing is NOT
        ' run when using InsCollection.ToXml, only the RunSerialization() version, as we are using the same XmlWriter
        ' built by the Container class, which will call the RunSerialization() routine.

        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Empty or whitespace-only remarks become Nothing so the member is omitted from the
            ' output; a value such as two spaces comes back as an empty string afterwards. The
            ' callbacks write the field directly, not through SetFieldValue.
            If String.IsNullOrWhiteSpace(m_Remarks) Then
                m_Remarks = Nothing
            End If
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Runs even when Remarks was Nothing before serialization began, so a witness that
            ' never had remarks ends up with an empty string.
            If m_Remarks Is Nothing Then
                m_Remarks = String.Empty
            End If
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' A payload without Remarks leaves the field Nothing; this gives it an empty string
            ' instead.
            If m_Remarks Is Nothing Then
                m_Remarks = String.Empty
            End If
        End Sub
#End Region

    End Class

End Namespace
