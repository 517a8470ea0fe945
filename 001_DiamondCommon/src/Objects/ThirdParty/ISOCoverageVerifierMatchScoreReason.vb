' Represents one match score record tied to an ISO transmission id: an integer score, up to three
' reason strings and an added date. The fields are tagged with data field names for the
' ISOCoverageVerifierMatchScoreReason table on Connection_Company, keyed by isotransmission_id,
' and every setter routes through the inherited SetFieldValue. The serialization callbacks work as
' a pair around each write: blank reasons become Nothing so they are dropped from the output, then
' are restored to String.Empty. After a read, any missing reason also becomes String.Empty.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty

    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("Connection_Company", "ISOCoverageVerifierMatchScoreReason")>
    <DataTable("Connection_Company", "ISOCoverageVerifierMatchScoreReason", "", "isotransmission_id")>
    Partial Public Class ISOCoverageVerifierMatchScoreReason
        Inherits InsObject

        <DataField("isotransmission_id")>
        <DataMember(Name:="ISOTransmissionId", EmitDefaultValue:=False)>
        Protected m_ISOTransmissionId As IdValue

        ''' <summary>
        ''' With EmitDefaultValue off, a score of 0 is omitted from the output and reads back as 0.
        ''' </summary>
        <DataField("match_score")>
        <DataMember(Name:="Score", EmitDefaultValue:=False)>
        Protected m_Score As Integer

        <DataField("match_reason_1")>
        <DataMember(Name:="Reason1", EmitDefaultValue:=False)>
        Protected m_Reason1 As String = String.Empty

        <DataField("match_reason_2")>
        <DataMember(Name:="Reason2", EmitDefaultValue:=False)>
        Protected m_Reason2 As String = String.Empty

        <DataField("match_reason_3")>
        <DataMember(Name:="Reason3", EmitDefaultValue:=False)>
        Protected m_Reason3 As String = String.Empty

        ''' <summary>
        ''' 1800-01-01 is not Date.MinValue, so with EmitDefaultValue off this date is still written
        ''' out. A deserializer that skips field initializers leaves an absent date at Date.MinValue
        ''' rather than 1800-01-01.
        ''' </summary>
        <DataField("pcadded_date")>
        <DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)>
        Protected m_PCAddedDate As Date = New Date(1800, 1, 1)

        Public Property ISOTransmissionId() As IdValue
            Get
                ' An empty IdValue is created lazily on first read, so this getter does not return
                ' Nothing, even when the field was never set or was absent from a deserialized
                ' stream.
                If m_ISOTransmissionId Is Nothing Then m_ISOTransmissionId = New IdValue
                Return m_ISOTransmissionId
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_ISOTransmissionId, value, "ISOTransmissionId", True)
            End Set
        End Property

        Public Property Score() As Integer
            Get
                Return m_Score
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_Score, value, "Score", True)
            End Set
        End Property

        Public Property Reason1() As String
            Get
                Return m_Reason1
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Reason1, value, "Reason1", True)
            End Set
        End Property

        Public Property Reason2() As String
            Get
                Return m_Reason2
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Reason2, value, "Reason2", True)
            End Set
        End Property

        Public Property Reason3() As String
            Get
                Return m_Reason3
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Reason3, value, "Reason3", True)
            End Set
        End Property

        Public Property PCAddedDate() As Date
            Get
                Return m_PCAddedDate
            End Get
            Set(ByVal value As Date)
                SetFieldValue(m_PCAddedDate, value, "PCAddedDate", True)
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' For example, Reason2 = "   " becomes Nothing here, so the Reason2 member is omitted.
            ' OnSerializedMethod then sets it to String.Empty, so after the write the object no
            ' longer holds the original spaces.
            If String.IsNullOrWhiteSpace(m_Reason1) Then m_Reason1 = Nothing
            If String.IsNullOrWhiteSpace(m_Reason2) Then m_Reason2 = Nothing
            If String.IsNullOrWhiteSpace(m_Reason3) Then m_Reason3 = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' This runs after each write to undo the Nothing assignments made in
            ' OnSerializingMethod, so the live object goes back to empty strings.
            If m_Reason1 Is Nothing Then m_Reason1 = String.Empty
            If m_Reason2 Is Nothing Then m_Reason2 = String.Empty
            If m_Reason3 Is Nothing Then m_Reason3 = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A reason omitted from the stream arrives as Nothing because field initializers are
            ' not run during deserialization. This step restores the String.Empty default.
            If m_Reason1 Is Nothing Then m_Reason1 = String.Empty
            If m_Reason2 Is Nothing Then m_Reason2 = String.Empty
            If m_Reason3 Is Nothing Then m_Reason3 = String.Empty
        End Sub
    End Class
End Namespace
