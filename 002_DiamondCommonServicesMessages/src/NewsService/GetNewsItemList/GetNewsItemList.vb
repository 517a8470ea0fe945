' Messages for listing news articles: RequestData carries a date range plus agency, article type
' and route filters, and ResponseData returns an InsCollection of NewsItem. Request and Response
' wrap them as message contracts named GetNewsItemList.Request and GetNewsItemList.Response. Every
' request member omits its default, so unset filters are simply absent from the message.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace NewsService.GetNewsItemList
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Private data "
        ''' <summary>
        ''' The wire name is EffectivDate, spelled as here, and clients must send exactly that
        ''' element name. A date left at its default, Date.MinValue, is not emitted and deserializes
        ''' back to Date.MinValue.
        ''' </summary>
        <DataMember(Name:="EffectivDate", EmitDefaultValue:=False)> Private m_EffectivDate As Date
        <DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)> Private m_ExpirationDate As Date
        ''' <summary>
        ''' Ids of 0 are omitted and read back as 0, so the receiver cannot tell an unset filter
        ''' from an explicit 0.
        ''' </summary>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Private m_AgencyId As Integer
        <DataMember(Name:="ArticleType", EmitDefaultValue:=False)> Private m_ArticleType As Integer
        <DataMember(Name:="RouteId", EmitDefaultValue:=False)> Private m_RouteId As Integer
#End Region ' Private data
	
#Region " Public methods -- Contract "
        Public Property EffectivDate As Date
            Get
                Return m_EffectivDate
            End Get
            Set(ByVal value As Date)
                m_EffectivDate = value
            End Set
        End Property

        Public Property ExpirationDate As Date
            Get
                Return m_ExpirationDate
            End Get
            Set(ByVal value As Date)
                m_ExpirationDate = value
            End Set
        End Property

        Public Property AgencyId As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Integer)
                m_AgencyId = value
            End Set
        End Property

        Public Property ArticleType As Integer
            Get
                Return m_ArticleType
            End Get
            Set(ByVal value As Integer)
                m_ArticleType = value
            End Set
        End Property

        Public Property RouteId As Integer
            Get
                Return m_RouteId
            End Get
            Set(ByVal value As Integer)
                m_RouteId = value
            End Set
        End Property
#End Region ' Public methods -- Contract
    End Class

    <DataContract(), KnownType(GetType(NewsItem))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Private data "
        <DataMember(Name:="NewsItemList", EmitDefaultValue:=False)> Private m_NewsItems As InsCollection(Of NewsItem)
#End Region ' Private data

#Region " Public methods -- Contract "
        Public Property NewsItemList As InsCollection(Of NewsItem)
            Get
                ' The serializer bypasses this getter and constructors, so an omitted list leaves
                ' the field Nothing. The getter substitutes an empty collection, after which it is
                ' written out as an empty list rather than omitted.
                If m_NewsItems Is Nothing Then m_NewsItems = New InsCollection(Of NewsItem)()
                Return m_NewsItems
            End Get
            Set(ByVal value As InsCollection(Of NewsItem))
                m_NewsItems = value
            End Set
        End Property
#End Region ' Public methods -- Contract

#Region " Serialization Methods "
        ''' <summary>
        ''' These callbacks are empty, so each serialization stage leaves the list as it is.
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
#End Region ' Serialization Methods
    End Class

    <MessageContract(WrapperName:="GetNewsItemList.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="GetNewsItemList.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
