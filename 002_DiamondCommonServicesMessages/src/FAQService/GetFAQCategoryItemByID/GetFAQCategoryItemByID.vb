' Defines the message pair for fetching one FAQ category by id. The request carries the id in
' RequestData, and the response returns the category in ResponseData. Each data class is wrapped
' by a MessageContract class through a generic base type.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Portal.FrequentlyAskedQuestions

Namespace FAQService.GetFAQCategoryItemByID
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An id of 0 is not written, so the receiver sees the Int32 default of 0.
        ''' </summary>
        <DataMember(Name:="FAQCategoryId", EmitDefaultValue:=False)> Private m_FAQCategoryId As Int32

        Public Property FAQCategoryId As Int32
            Get
                Return m_FAQCategoryId
            End Get
            Set(value As Int32)
                m_FAQCategoryId = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' KnownType registers FAQCategoryItem with the serializer, while the member itself is declared
    ''' as CategoryType.
    ''' </summary>
    <DataContract(), KnownType(GetType(Messages.FAQService.FAQCategoryItem))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="FAQCategoryItem", EmitDefaultValue:=False)> Private m_FAQCategoryItem As Diamond.Common.Objects.Portal.FrequentlyAskedQuestions.CategoryType

        Public Property FAQCategoryItem As Diamond.Common.Objects.Portal.FrequentlyAskedQuestions.CategoryType
            Get
                ' Creates an empty CategoryType on first read and keeps it, so callers never get
                ' Nothing. This holds even after deserializing a response that omitted the member.
                If m_FAQCategoryItem Is Nothing Then m_FAQCategoryItem = New Diamond.Common.Objects.Portal.FrequentlyAskedQuestions.CategoryType
                Return m_FAQCategoryItem
            End Get
            Set(value As Diamond.Common.Objects.Portal.FrequentlyAskedQuestions.CategoryType)
                m_FAQCategoryItem = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' WrapperName sets the element that wraps the message body.
    ''' </summary>
    <MessageContract(WrapperName:="GetFAQCategoryItemByID.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="GetFAQCategoryItemByID.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
