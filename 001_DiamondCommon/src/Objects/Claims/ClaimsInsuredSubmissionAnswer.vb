' Maps a row of the ClaimsInsuredSubmissionAnswer table, an answer description tied to a question
' id, to a serializable object. Serialization callbacks keep the description consistent. A blank
' value is dropped from the output, and after serializing or deserializing the field holds an
' empty string rather than Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims

    <Serializable()>
    <DataContract(Name:="ClaimsInsuredSubmissionAnswer", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimsInsuredSubmissionAnswer", "claimsinsuredsubmissionanswer_id", _
        New String() {"dscr", "claimsinsuredsubmissionquestion_id"})>
    <DataFieldMissing({"pcadded_date", "last_modified_date"})>
    Public Class ClaimsInsuredSubmissionAnswer
        Inherits InsObject

        Public Sub New()
            MyBase.New()
        End Sub

        <DataField("claimsinsuredsubmissionanswer_id")>
        <DataMember(Name:="ClaimsInsuredSubmissionAnswerId", EmitDefaultValue:=False)>
        Protected m_ClaimsInsuredSubmissionAnswerId As IdValue
        Public Property ClaimsInsuredSubmissionAnswerId As IdValue
            Get
                ' The id is created on demand, so reads never yield Nothing, even when the id was
                ' omitted from incoming data.
                If m_ClaimsInsuredSubmissionAnswerId Is Nothing Then
                    m_ClaimsInsuredSubmissionAnswerId = New IdValue
                End If
                Return m_ClaimsInsuredSubmissionAnswerId
            End Get
            Set(value As IdValue)
                SetFieldValue(m_ClaimsInsuredSubmissionAnswerId, value, NameOf(ClaimsInsuredSubmissionAnswerId), True)
            End Set
        End Property

        <DataField("dscr")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String
        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue(m_Description, value, NameOf(Description), True)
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

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Whitespace-only text counts as blank: "  " becomes Nothing here, which
            ' EmitDefaultValue False then omits from the output.
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' This runs after the write and turns the Nothing set above into an empty string.
            ' Serializing "  " therefore leaves the live object holding "" rather than its
            ' original text, and an unset description also ends up as "".
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' An omitted description arrives as Nothing and is replaced by an empty string, so
            ' readers of a deserialized answer never see Nothing here.
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub
    End Class
End Namespace
