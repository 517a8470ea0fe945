' Carries one user's security question and its answer, keyed by a users id and a security question
' id. The data member names for the question id, answer and question are lower-case and differ
' from the property names; serialized callers see those lower-case names. Answer and Question
' start as Nothing. The hooks omit them when blank and set them to String.Empty after a save or
' load.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration
<Serializable()>
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
Public Class UsersUserSecurityQuestionLinkForLoginName
    Inherits InsObject

#Region "Data Fields"
    <DataField("users_id")>
    <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
    Protected m_UsersId As Integer

    <DataField("usersecurityquestion_id")>
    <DataMember(Name:="usersecurityquestion_id", EmitDefaultValue:=False)>
    Protected m_UserSecurityQuestionID As Integer

    <DataField("answer")>
    <DataMember(Name:="answer", EmitDefaultValue:=False)>
    Protected m_Answer As String

    <DataField("question")>
    <DataMember(Name:="question", EmitDefaultValue:=False)>
    Protected m_Question As String


#End Region
    Public Property UsersId() As Integer
        Get
            Return m_UsersId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_UsersId, Value, "UsersId", True)
        End Set
    End Property

    Public Property UserSecurityQuestionID() As Integer
        Get
            Return m_UserSecurityQuestionID
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_UserSecurityQuestionID, Value, "UserSecurityQuestionID", True)
        End Set
    End Property

    Public Property Answer() As String
        Get
            Return m_Answer
        End Get
        Set(ByVal Value As String)
            SetFieldValue(m_Answer, Value, "Answer", True)
        End Set
    End Property

    Public Property Question() As String
        Get
            Return m_Question
        End Get
        Set(ByVal Value As String)
            SetFieldValue(m_Question, Value, "Question", True)
        End Set
    End Property

    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        ' An empty or whitespace-only answer or question is omitted from the output. A whitespace
        ' answer is then left as String.Empty by OnSerialized.
        If String.IsNullOrWhiteSpace(m_Answer) Then m_Answer = Nothing
        If String.IsNullOrWhiteSpace(m_Question) Then m_Question = Nothing
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If m_Answer Is Nothing Then m_Answer = String.Empty
        If m_Question Is Nothing Then m_Question = String.Empty
    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        ' Members absent from the input stay Nothing after deserialization, so both are forced to
        ' String.Empty here.
        If m_Answer Is Nothing Then m_Answer = String.Empty
        If m_Question Is Nothing Then m_Question = String.Empty
    End Sub

End Class
End Namespace
