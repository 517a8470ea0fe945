' Defines the messages for fetching a company's featured merchandise category list. RequestData
' carries a CompanyId, and ResponseData returns an InsCollection of MerchandiseCategoryItem,
' declared as a known type so the serializer can handle those items. The response's serialization
' hooks have empty bodies.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace MerchandiseService.GetMerchandiseCategoryFeaturedList

    ''' <summary> Get Merchandise Category Item Request Data </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary> Member Accessor: CompanyId </summary>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
        Private m_CompanyId As Integer
        ''' <summary>
        ''' A CompanyId of 0 is not written and the receiver reads 0.
        ''' </summary>
        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set
                m_CompanyId = Value
            End Set
        End Property

    End Class

    ''' <summary> Get Merchandise Category Item Response Data </summary>
    <DataContract()> _
    <KnownType(GetType(MerchandiseCategoryItem))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary> Member Accessor: MerchandiseCategoryFeaturedList Data </summary>
        <DataMember(Name:="MerchandiseCategoryFeaturedList", EmitDefaultValue:=False)> _
        Private m_ItemList As InsCollection(Of MerchandiseCategoryItem)
        ''' <summary>
        ''' The getter creates an empty list on first read, so callers never get Nothing from it and
        ''' can add items directly.
        ''' </summary>
        Public Property MerchandiseCategoryFeaturedList() As InsCollection(Of MerchandiseCategoryItem)
            Get
                ' The serializer uses the field, not this getter. A list that was never read stays
                ' Nothing and is left out, while a list that was read, even an empty one, is
                ' written. Setting Nothing and reading again gives a new empty list.
                If (m_ItemList Is Nothing) Then
                    m_ItemList = New InsCollection(Of MerchandiseCategoryItem)()
                End If
                Return m_ItemList
            End Get
            Set
                m_ItemList = Value
            End Set
        End Property

        ''' <summary>
        ''' These hooks take no action; the list keeps whatever value the serializer gives it,
        ''' Nothing included.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub
    End Class

    ''' <summary> Get Merchandise Category Item Request Message </summary>
    <MessageContract(WrapperName:="GetMerchandiseCategoryFeaturedList.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class


    ''' <summary> Get Merchandise Category Item Response Message </summary>
    <MessageContract(WrapperName:="GetMerchandiseCategoryFeaturedList.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
