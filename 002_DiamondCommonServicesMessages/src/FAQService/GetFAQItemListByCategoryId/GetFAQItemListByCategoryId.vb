' Defines the messages for fetching the FAQ entries of one category. The request carries a
' category id, and the response returns Question objects in a collection created on first access.
' Request and Response wrap the data classes in MessageContract envelopes through generic base
' types.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Portal.FrequentlyAskedQuestions

Namespace FAQService.GetFAQItemListByCategoryId
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An id of 0 is omitted from the message and reads back as 0.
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
    ''' KnownType registers FAQItem with the serializer, while the list itself holds Question
    ''' objects.
    ''' </summary>
    <DataContract(), KnownType(GetType(Messages.FAQService.FAQItem))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="FAQItemList", EmitDefaultValue:=False)> Private m_ItemList As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Portal.FrequentlyAskedQuestions.Question)

        Public Property FAQItemList() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Portal.FrequentlyAskedQuestions.Question)
            Get
                ' Creates and keeps an empty collection on first read. A response with no entries,
                ' or one whose member was omitted, still returns a usable list.
                If m_ItemList Is Nothing Then m_ItemList = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Portal.FrequentlyAskedQuestions.Question)
                Return m_ItemList
            End Get
            Set(value As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Portal.FrequentlyAskedQuestions.Question))
                m_ItemList = value
            End Set
        End Property

        ''' <summary>
        ''' These callbacks are empty; nothing is adjusted around serialization.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

    End Class

    <MessageContract(WrapperName:="GetFAQItemListByCategoryId.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="GetFAQItemListByCategoryId.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
