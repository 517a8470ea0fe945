' Carries one FAQ category as a data contract. Six private fields hold the values, and each public
' property reads or writes its field directly. Three serialization callbacks keep the description
' consistent across a round trip. Each field is tagged twice: once with a lowercase name through
' DataField, and once with a wire name through DataMember. EmitDefaultValue:=False drops any field
' still at its type default (0, False, Nothing or DateTime.MinValue) from the serialized output.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Portal.FrequentlyAskedQuestions

Namespace FAQService
<DataContract()>
Public Class FAQCategoryItem
    Inherits InsObject

    ''' <summary>
    ''' A category id of 0 is never written, so a reader cannot tell 0 from an absent value; both
    ''' deserialize to 0.
    ''' </summary>
    <DataField("faqcategorytype_id")> _
    <DataMember(Name:="FAQCategoryTypeId", EmitDefaultValue:=False)> Private m_FAQCategoryTypeId As Int32
    <DataField("dscr")> _
    <DataMember(Name:="Dscr", EmitDefaultValue:=False)> Private m_Dscr As String
    <DataField("active")> _
    <DataMember(Name:="Active", EmitDefaultValue:=False)> Private m_Active As Boolean
    <DataField("tableorder")> _
    <DataMember(Name:="TableOrder", EmitDefaultValue:=False)> Private m_TableOrder As Int32
    <DataField("pcadded_date")> _
    <DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)> Private m_PCAddedDate As DateTime
    <DataField("last_modified_date")> _
    <DataMember(Name:="LastModifiedDate", EmitDefaultValue:=False)> Private m_LastModifiedDate As DateTime

    Public Property FAQCategoryTypeId As Int32
        Get
            Return m_FAQCategoryTypeId
        End Get
        Set(value As Int32)
            m_FAQCategoryTypeId = value
        End Set
    End Property

    Public Property Dscr As String
        Get
            Return m_Dscr
        End Get
        Set(value As String)
            m_Dscr = value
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
    ''' Runs just before writing. An empty or whitespace-only description becomes Nothing, so the
    ''' member is left out; for example, Dscr = "   " is not sent at all.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_Dscr) Then m_Dscr = Nothing
    End Sub

    ''' <summary>
    ''' Runs after writing and turns Nothing back into String.Empty, so the live object holds ""
    ''' rather than Nothing. The original whitespace, such as "   ", is not restored.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If m_Dscr Is Nothing Then m_Dscr = String.Empty
    End Sub

    ''' <summary>
    ''' A description missing from incoming data arrives as Nothing and is set to String.Empty,
    ''' matching the state the sender has after writing.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If m_Dscr Is Nothing Then m_Dscr = String.Empty
    End Sub

End Class
End Namespace
