' Maps a row of the ClaimsInsuredSubmissionQuestion table, holding the question text, its type id
' and display order, to a serializable object. Unlike the other IdValue id getters in these claims
' objects, the question id getter does not create a value, so it returns Nothing until one is set
' or deserialized. The question text is normalized around serialization: blank text is left out of
' the output and comes back as an empty string.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims

    <Serializable()>
    <DataContract(Name:="ClaimsInsuredSubmissionQuestion", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimsInsuredSubmissionQuestion", "claimsinsuredsubmissionquestion_id", _
        New String() {"question", "claimsinsuredsubmissionquestiontype_id", "displayorder"})>
    <DataFieldMissing({"pcadded_date", "last_modified_date"})>
    Public Class ClaimsInsuredSubmissionQuestion
        Inherits InsObject

        Public Sub New()
            MyBase.New()
        End Sub

        <DataField("claimsinsuredsubmissionquestion_id")>
        <DataMember(Name:="ClaimsInsuredSubmissionQuestionId", EmitDefaultValue:=False)>
        Protected m_ClaimsInsuredSubmissionQuestionId As IdValue
        Public Property ClaimsInsuredSubmissionQuestionId As IdValue
            Get
                ' There is no on-demand creation here, so callers must check for Nothing before
                ' using this id.
                Return m_ClaimsInsuredSubmissionQuestionId
            End Get
            Set(value As IdValue)
                SetFieldValue(m_ClaimsInsuredSubmissionQuestionId, value, NameOf(ClaimsInsuredSubmissionQuestionId), True)
            End Set
        End Property

        <DataField("question")>
        <DataMember(Name:="Question", EmitDefaultValue:=False)>
        Protected m_Question As String
        Public Property Question As String
            Get
                Return m_Question
            End Get
            Set(value As String)
                SetFieldValue(m_Question, value, NameOf(Question), True)
            End Set
        End Property

        <DataField("claimsinsuredsubmissionquestiontype_id")>
        <DataMember(Name:="ClaimsInsuredSubmissionQuestionTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimsInsuredSubmissionQuestionTypeId As Integer
        Public Property ClaimsInsuredSubmissionQuestionTypeId As Integer
            Get
                Return m_ClaimsInsuredSubmissionQuestionTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimsInsuredSubmissionQuestionTypeId, value, NameOf(ClaimsInsuredSubmissionQuestionTypeId), True)
            End Set
        End Property

        ''' <summary>
        ''' A display order or type id of zero is omitted when serialized and reads back as zero, so
        ''' a zero value cannot be told apart from an absent one.
        ''' </summary>
        <DataField("displayorder")>
        <DataMember(Name:="DisplayOrder", EmitDefaultValue:=False)>
        Protected m_DisplayOrder As Integer
        Public Property DisplayOrder As Integer
            Get
                Return m_DisplayOrder
            End Get
            Set(value As Integer)
                SetFieldValue(m_DisplayOrder, value, NameOf(DisplayOrder), True)
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' "", "  " and Nothing are all written as an absent Question member.
            If String.IsNullOrWhiteSpace(m_Question) Then
                m_Question = Nothing
            End If
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' This puts back an empty string after writing, so a question whose text was only
            ' spaces is left holding "".
            If m_Question Is Nothing Then
                m_Question = String.Empty
            End If
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A deserialized question gets an empty string rather than Nothing when the member was
            ' absent.
            If m_Question Is Nothing Then
                m_Question = String.Empty
            End If
        End Sub
    End Class
End Namespace
