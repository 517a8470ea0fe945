' Holds one score reason linked to an ISO transmission id: a code, a description, six message
' texts named for exclusive, independent and call-center agents, underwriting, direct and action
' use, and the date the row was added. Every property setter passes its field and name to the
' inherited SetFieldValue, and both IdValue getters create an empty IdValue on first read. The
' three serialization callbacks apply the same cycle to all eight string fields: blank values
' become Nothing before a write, and Nothing becomes String.Empty after the write and after a
' read. The callbacks leave the id fields and PCAddedDate alone.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports System.Xml.Serialization

Namespace Objects.ThirdParty
    ''' <summary>
    ''' The DataTable attribute gives rcposscorereason_id as the single id column, and its column
    ''' array lists isotransmission_id first and then rcposscorereason_id.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataLoader("Connection_Company", "RCPOSScoreReason")> _
    <DataTable("Connection_Company",
                "RCPOSScoreReason",
                "rcposscorereason_id",
                New String() {"isotransmission_id", "rcposscorereason_id"})> _
    Public Class RCPOSScoreReason
        Inherits InsObject

#Region " Class Data Members "

        ''' <summary>
        ''' RCPOSScoreSection carries an isotransmission_id field with the same DataMember name, so
        ''' rows of both classes can hold the same transmission id value.
        ''' </summary>
        <DataField("isotransmission_id")>
        <DataMember(name:="ISOTransmissionId", EmitDefaultValue:=False)>
        Protected m_ISOTransmissionId As IdValue

        <DataField("rcposscorereason_id")>
        <DataMember(name:="RCPOSScoreReasonId", EmitDefaultValue:=False)>
        Protected m_RCPOSScoreReasonId As IdValue

        <DataField("code")>
        <DataMember(name:="Code", EmitDefaultValue:=False)>
        Protected m_Code As String = String.Empty

        <DataField("dscr")>
        <DataMember(name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String = String.Empty

        <DataField("exclusive_agent_message")>
        <DataMember(name:="ExclusiveAgentMessage", EmitDefaultValue:=False)>
        Protected m_ExclusiveAgentMessage As String = String.Empty

        <DataField("independent_agent_message")>
        <DataMember(name:="IndependentAgentMessage", EmitDefaultValue:=False)>
        Protected m_IndependentAgentMessage As String = String.Empty

        <DataField("call_center_agent_message")>
        <DataMember(name:="CallCenterAgentMessage", EmitDefaultValue:=False)>
        Protected m_CallCenterAgentMessage As String = String.Empty

        <DataField("underwriting_message")>
        <DataMember(name:="UnderwritingMessage", EmitDefaultValue:=False)>
        Protected m_UnderwritingMessage As String = String.Empty

        <DataField("direct_message")>
        <DataMember(name:="DirectMessage", EmitDefaultValue:=False)>
        Protected m_DirectMessage As String = String.Empty

        <DataField("action_message")>
        <DataMember(name:="ActionMessage", EmitDefaultValue:=False)>
        Protected m_ActionMessage As String = String.Empty

        ''' <summary>
        ''' 1/1/1800 is not DateTime's default value, so EmitDefaultValue:=False does not drop it
        ''' and an unset date is still written; only DateTime.MinValue would be left out.
        ''' </summary>
        <DataField("pcadded_date")>
        <DataMember(name:="PCAddedDate", EmitDefaultValue:=False)>
        Protected m_PCAddedDate As DateTime = #1/1/1800#

#End Region

#Region "Properties"

        Public Property ISOTransmissionId() As IdValue
            Get
                ' If the field is Nothing, the getter creates and keeps an empty IdValue, so
                ' reading ISOTransmissionId on a new or freshly read object never returns Nothing.
                If m_ISOTransmissionId Is Nothing Then m_ISOTransmissionId = New IdValue()
                Return m_ISOTransmissionId
            End Get
            Set(value As IdValue)
                SetFieldValue(Of IdValue)(m_ISOTransmissionId, value, "ISOTransmissionId", True)
            End Set
        End Property

        Public Property RCPOSScoreReasonId As IdValue
            Get
                ' The same lazy creation applies to the reason id, so the two id getters behave
                ' alike on a new object.
                If m_RCPOSScoreReasonId Is Nothing Then m_RCPOSScoreReasonId = New IdValue()
                Return m_RCPOSScoreReasonId
            End Get
            Set(value As IdValue)
                SetFieldValue(Of IdValue)(m_RCPOSScoreReasonId, value, "RCPOSScoreReasonId", True)
            End Set
        End Property

        Public Property Code As String
            Get
                Return m_Code
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Code, value, "Code", True)
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Description, value, "Description", True)
            End Set
        End Property

        Public Property ExclusiveAgentMessage As String
            Get
                Return m_ExclusiveAgentMessage
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ExclusiveAgentMessage, value, "ExclusiveAgentMessage", True)
            End Set
        End Property

        Public Property IndependentAgentMessage As String
            Get
                Return m_IndependentAgentMessage
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_IndependentAgentMessage, value, "IndependentAgentMessage", True)
            End Set
        End Property

        Public Property CallCenterAgentMessage As String
            Get
                Return m_CallCenterAgentMessage
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_CallCenterAgentMessage, value, "CallCenterAgentMessage", True)
            End Set
        End Property

        Public Property UnderwritingMessage As String
            Get
                Return m_UnderwritingMessage
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_UnderwritingMessage, value, "UnderwritingMessage", True)
            End Set
        End Property

        Public Property DirectMessage As String
            Get
                Return m_DirectMessage
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_DirectMessage, value, "DirectMessage", True)
            End Set
        End Property

        Public Property ActionMessage As String
            Get
                Return m_ActionMessage
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ActionMessage, value, "ActionMessage", True)
            End Set
        End Property

        Public Property PCAddedDate As DateTime
            Get
                Return m_PCAddedDate
            End Get
            Set(value As DateTime)
                ' The date goes through SetFieldValue like the other fields. No callback handles
                ' it, since a DateTime field cannot hold Nothing.
                SetFieldValue(Of DateTime)(m_PCAddedDate, value, "PCAddedDate", True)
            End Set
        End Property

#End Region

#Region "Events"
#Region "Serialize Events"
        ''' <summary>
        ''' Code, Description and all six message fields each get the same test. A new string field
        ''' has to be added to all three callbacks to keep the rule that these fields are empty and
        ''' never Nothing outside a write.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Set empty strings to nothing to save space.
            If String.IsNullOrWhiteSpace(m_Code) Then
                m_Code = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ExclusiveAgentMessage) Then
                m_ExclusiveAgentMessage = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_IndependentAgentMessage) Then
                m_IndependentAgentMessage = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_CallCenterAgentMessage) Then
                m_CallCenterAgentMessage = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_UnderwritingMessage) Then
                m_UnderwritingMessage = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_DirectMessage) Then
                m_DirectMessage = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ActionMessage) Then
                m_ActionMessage = Nothing
            End If
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Set nothing to empty strings for standard use.
            If m_Code Is Nothing Then
                m_Code = String.Empty
            End If
            If (m_Description Is Nothing) Then
                m_Description = String.Empty
            End If
            If (m_ExclusiveAgentMessage Is Nothing) Then
                m_ExclusiveAgentMessage = String.Empty
            End If
            If (m_IndependentAgentMessage Is Nothing) Then
                m_IndependentAgentMessage = String.Empty
            End If
            If (m_CallCenterAgentMessage Is Nothing) Then
                m_CallCenterAgentMessage = String.Empty
            End If
            If (m_UnderwritingMessage Is Nothing) Then
                m_UnderwritingMessage = String.Empty
            End If
            If (m_DirectMessage Is Nothing) Then
                m_DirectMessage = String.Empty
            End If
            If (m_ActionMessage Is Nothing) Then
                m_ActionMessage = String.Empty
            End If
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Set nothing to empty strings for standard use.
            If m_Code Is Nothing Then
                m_Code = String.Empty
            End If
            If (m_Description Is Nothing) Then
                m_Description = String.Empty
            End If
            If (m_ExclusiveAgentMessage Is Nothing) Then
                m_ExclusiveAgentMessage = String.Empty
            End If
            If (m_IndependentAgentMessage Is Nothing) Then
                m_IndependentAgentMessage = String.Empty
            End If
            If (m_CallCenterAgentMessage Is Nothing) Then
                m_CallCenterAgentMessage = String.Empty
            End If
            If (m_UnderwritingMessage Is Nothing) Then
                m_UnderwritingMessage = String.Empty
            End If
            If (m_DirectMessage Is Nothing) Then
                m_DirectMessage = String.Empty
            End If
            If (m_ActionMessage Is Nothing) Then
                m_ActionMessage = String.Empty
            End If
        End Sub
#End Region
#End Region

    End Class
End Namespace
