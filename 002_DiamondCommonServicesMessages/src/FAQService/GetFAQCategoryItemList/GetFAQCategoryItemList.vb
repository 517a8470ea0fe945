' Defines the message pair for listing FAQ categories. The request passes a route id, a status
' flag and a result cap. The response returns a collection of CategoryType objects that is created
' on demand, so it can be filled or read without a null check. Request and Response wrap these
' data classes in MessageContract envelopes through generic base types.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Portal.FrequentlyAskedQuestions

Namespace FAQService.GetFAQCategoryItemList
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' All three request values are left out of the message when at their defaults. A route id
        ''' of 0, IgnoreStatus False and MaximumResultCount 0 therefore arrive as plain defaults
        ''' rather than as explicit values.
        ''' </summary>
        <DataMember(Name:="RouteId", EmitDefaultValue:=False)> Private m_RouteId As Int32
        <DataMember(Name:="IgnoreStatus", EmitDefaultValue:=False)> Private m_IgnoreStatus As Boolean
        <DataMember(Name:="MaximumResultCount", EmitDefaultValue:=False)> Private m_MaximumResultCount As Int32

        Public Property RouteId As Int32
            Get
                Return m_RouteId
            End Get
            Set(value As Int32)
                m_RouteId = value
            End Set
        End Property

        Public Property IgnoreStatus As Boolean
            Get
                Return m_IgnoreStatus
            End Get
            Set(value As Boolean)
                m_IgnoreStatus = value
            End Set
        End Property

        Public Property MaximumResultCount As Int32
            Get
                Return m_MaximumResultCount
            End Get
            Set(value As Int32)
                m_MaximumResultCount = value
            End Set
        End Property
    End Class


    <DataContract(), KnownType(GetType(Messages.FAQService.FAQCategoryItem))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Serialized under the wire name FAQCategoryItemList even though the field is called
        ''' m_ItemList.
        ''' </summary>
        <DataMember(Name:="FAQCategoryItemList", EmitDefaultValue:=False)> Private m_ItemList As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Portal.FrequentlyAskedQuestions.CategoryType)

        Public Property FAQCategoryItemList() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Portal.FrequentlyAskedQuestions.CategoryType)
            Get
                ' The first read of an empty or omitted list yields a new empty collection that
                ' later reads share, so items added through the getter are kept.
                If m_ItemList Is Nothing Then m_ItemList = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Portal.FrequentlyAskedQuestions.CategoryType)
                Return m_ItemList
            End Get
            Set(value As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Portal.FrequentlyAskedQuestions.CategoryType))
                m_ItemList = value
            End Set
        End Property

        ''' <summary>
        ''' The three callbacks are empty, so serialization of this class does no extra
        ''' normalisation.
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

    ''' <summary>
    ''' Sets GetFAQCategoryItemList.Request as the element that wraps the body.
    ''' </summary>
    <MessageContract(WrapperName:="GetFAQCategoryItemList.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="GetFAQCategoryItemList.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
