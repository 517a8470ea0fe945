' Carries one FAQ entry, a question and answer pair tied to a category id, as a data contract for
' the FAQ service messages. Private fields hold the state, and public properties pass straight
' through to them. Three serialization callbacks normalise the two text fields around each write
' and read. Every field carries both a DataField name and a DataMember wire name, and
' EmitDefaultValue:=False leaves out any value still at its type default.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Portal.FrequentlyAskedQuestions

Namespace FAQService
<DataContract()>
Public Class FAQItem
    Inherits InsObject

    ''' <summary>
    ''' An id of 0 is not written, so after deserialization it reads as the Int32 default of 0
    ''' whether it was sent or not.
    ''' </summary>
    <DataField("faq_id")> _
    <DataMember(Name:="FAQId", EmitDefaultValue:=False)> Private m_FAQId As Int32
    ''' <summary>
    ''' Uses the same DataField name and wire name as the category id in FAQCategoryItem.
    ''' </summary>
    <DataField("faqcategorytype_id")> _
    <DataMember(Name:="FAQCategoryTypeId", EmitDefaultValue:=False)> Private m_FAQCategoryTypeId As Int32
    <DataField("question")> _
    <DataMember(Name:="Question", EmitDefaultValue:=False)> Private m_Question As String
    <DataField("answer")> _
    <DataMember(Name:="Answer", EmitDefaultValue:=False)> Private m_Answer As String
    <DataField("active")> _
    <DataMember(Name:="Active", EmitDefaultValue:=False)> Private m_Active As Boolean
    <DataField("tableorder")> _
    <DataMember(Name:="TableOrder", EmitDefaultValue:=False)> Private m_TableOrder As Int32
    <DataField("pcadded_date")> _
    <DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)> Private m_PCAddedDate As DateTime
    <DataField("last_modified_date")> _
    <DataMember(Name:="LastModifiedDate", EmitDefaultValue:=False)> Private m_LastModifiedDate As DateTime

    Public Property FAQId As Int32
        Get
            Return m_FAQId
        End Get
        Set(value As Int32)
            m_FAQId = value
        End Set
    End Property

    Public Property FAQCategoryTypeId As Int32
        Get
            Return m_FAQCategoryTypeId
        End Get
        Set(value As Int32)
            m_FAQCategoryTypeId = value
        End Set
    End Property

    Public Property Question As String
        Get
            Return m_Question
        End Get
        Set(value As String)
            m_Question = value
        End Set
    End Property

    Public Property Answer As String
        Get
            Return m_Answer
        End Get
        Set(value As String)
            m_Answer = value
        End Set
    End Property

    Public Property Active As Boolean
        Get
            Return m_Active
        End Get
        Set(value As Boolean)
            m_Active = value
        End Set
    End Property

    Public Property TableOrder As Int32
        Get
            Return m_TableOrder
        End Get
        Set(value As Int32)
            m_TableOrder = value
        End Set
    End Property

    Public Property PCAddedDate As DateTime
        Get
            Return m_PCAddedDate
        End Get
        Set(value As DateTime)
            m_PCAddedDate = value
        End Set
    End Property


    Public Property LastModifiedDate As DateTime
        Get
            Return m_LastModifiedDate
        End Get
        Set(value As DateTime)
            m_LastModifiedDate = value
        End Set
    End Property


    ''' <summary>
    ''' Blank or whitespace-only question and answer text is set to Nothing before writing, so those
    ''' members are omitted. Each field is checked on its own: a real question with an answer of "
    ''' " sends only the question.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_Question) Then m_Question = Nothing
        If String.IsNullOrWhiteSpace(m_Answer) Then m_Answer = Nothing
    End Sub

    ''' <summary>
    ''' After writing, Nothing is restored to String.Empty in both fields, so neither is left
    ''' Nothing by the write. Text that was "  " comes back as "", not as its original spaces.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If m_Question Is Nothing Then m_Question = String.Empty
        If m_Answer Is Nothing Then m_Answer = String.Empty
    End Sub

    ''' <summary>
    ''' After reading, a missing question or answer is set to String.Empty, so both properties
    ''' return a string whether or not the sender included them.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If m_Question Is Nothing Then m_Question = String.Empty
        If m_Answer Is Nothing Then m_Answer = String.Empty
    End Sub

End Class
End Namespace
