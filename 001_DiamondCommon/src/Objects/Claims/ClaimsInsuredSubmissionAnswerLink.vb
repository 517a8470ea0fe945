' Maps a row of the ClaimsInsuredSubmissionAnswerLink table, which references a submission, a
' question and an answer by id and carries a text answer, to a serializable object. The three
' IdValue properties create their value on first read, while the question id stays a plain
' Integer. The text answer goes through the same blank-to-Nothing-to-empty cycle around
' serialization as the description on the answer object.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims

    <Serializable()>
    <DataContract(Name:="ClaimsInsuredSubmissionAnswerLink", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimsInsuredSubmissionAnswerLink", "claimsinsuredsubmissionanswerlink_id", _
        New String() {"claimsinsuredsubmissionanswer_id", "claimsinsuredsubmissionquestion_id", _
            "claimsinsuredsubmission_id", "textanswer"})>
    <DataFieldMissing({"pcadded_date", "last_modified_date"})>
    Public Class ClaimsInsuredSubmissionAnswerLink
        Inherits InsObject

        Public Sub New()
            MyBase.New()
        End Sub

        <DataField("claimsinsuredsubmissionanswerlink_id")>
        <DataMember(Name:="ClaimsInsuredSubmissionAnswerLinkId", EmitDefaultValue:=False)>
        Protected m_ClaimsInsuredSubmissionAnswerLinkId As IdValue
        Public Property ClaimsInsuredSubmissionAnswerLinkId As IdValue
            Get
                ' This uses the same on-demand creation as the other id properties; the new value
                ' is assigned to the field directly, so it does not pass through SetFieldValue.
                If m_ClaimsInsuredSubmissionAnswerLinkId Is Nothing Then
                    m_ClaimsInsuredSubmissionAnswerLinkId = New IdValue
                End If
                Return m_ClaimsInsuredSubmissionAnswerLinkId
            End Get
            Set(value As IdValue)
                SetFieldValue(m_ClaimsInsuredSubmissionAnswerLinkId, value, NameOf(ClaimsInsuredSubmissionAnswerLinkId), True)
            End Set
        End Property

        <DataField("claimsinsuredsubmissionanswer_id")>
        <DataMember(Name:="ClaimsInsuredSubmissionAnswerId", EmitDefaultValue:=False)>
        Protected m_ClaimsInsuredSubmissionAnswerId As IdValue
        Public Property ClaimsInsuredSubmissionAnswerId As IdValue
            Get
                ' The answer and submission ids are IdValue and never read back as Nothing. The
                ' question id below is an Integer, where zero is the unset value and is omitted on
                ' output.
                If m_ClaimsInsuredSubmissionAnswerId Is Nothing Then
                    m_ClaimsInsuredSubmissionAnswerId = New IdValue
                End If
                Return m_ClaimsInsuredSubmissionAnswerId
            End Get
            Set(value As IdValue)
                SetFieldValue(m_ClaimsInsuredSubmissionAnswerId, value, NameOf(ClaimsInsuredSubmissionAnswerId), True)
            End Set
        End Property

        <DataField("claimsinsuredsubmissionquestion_id")>
        <DataMember(Name:="ClaimsInsuredSubmissionQuestionId", EmitDefaultValue:=False)>
        Protected m_ClaimsInsuredSubmissionQuestionId As Integer
        Public Property ClaimsInsuredSubmissionQuestionId As Integer
            Get
                Return m_ClaimsInsuredSubmissionQuestionId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimsInsuredSubmissionQuestionId, value, NameOf(ClaimsInsuredSubmissionQuestionId), True)
            End Set
        End Property

        <DataField("claimsinsuredsubmission_id")>
        <DataMember(Name:="ClaimsInsuredSubmissionId", EmitDefaultValue:=False)>
        Protected m_ClaimsInsuredSubmissionId As IdValue
        Public Property ClaimsInsuredSubmissionId As IdValue
            Get
                If m_ClaimsInsuredSubmissionId Is Nothing Then
                    ' This id is created on demand like the link id, so the link always has a
                    ' submission id object to read, even before one is assigned.
                    m_ClaimsInsuredSubmissionId = New IdValue
                End If
                Return m_ClaimsInsuredSubmissionId
            End Get
            Set(value As IdValue)
                SetFieldValue(m_ClaimsInsuredSubmissionId, value, NameOf(ClaimsInsuredSubmissionId), True)
            End Set
        End Property

        <DataField("textanswer")>
        <DataMember(Name:="TextAnswer", EmitDefaultValue:=False)>
        Protected m_TextAnswer As String
        Public Property TextAnswer As String
            Get
                Return m_TextAnswer
            End Get
            Set(value As String)
                SetFieldValue(m_TextAnswer, value, NameOf(TextAnswer), True)
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Blank or whitespace-only text is cleared to Nothing so the TextAnswer member is left
            ' out of the serialized data.
            If String.IsNullOrWhiteSpace(m_TextAnswer) Then
                m_TextAnswer = Nothing
            End If
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' This restores an empty string after the write, so serialization changes a whitespace
            ' answer such as " " to "" on the original object.
            If m_TextAnswer Is Nothing Then
                m_TextAnswer = String.Empty
            End If
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A missing TextAnswer element deserializes as Nothing and is set to an empty string,
            ' matching the state OnSerializedMethod leaves behind.
            If m_TextAnswer Is Nothing Then
                m_TextAnswer = String.Empty
            End If
        End Sub
    End Class
End Namespace
