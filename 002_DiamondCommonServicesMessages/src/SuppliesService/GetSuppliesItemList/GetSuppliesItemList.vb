' Messages that ask for supplies items by company id and return them as an InsCollection of
' SuppliesItem. The response getter creates an empty collection on first read, so callers get a
' collection even when the service sent none.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Namespace SuppliesService.GetSuppliesItemList

<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

#Region " Data Elements "

    ''' <summary>
    ''' Nothing for an Integer is 0, and 0 is not emitted, so an unset company id reaches the
    ''' service as 0.
    ''' </summary>
    <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
    Private m_CompanyId As Integer = Nothing

#End Region

#Region " Property Routines "

    Public Property CompanyId() As Integer
        Get
            Return m_CompanyId
        End Get
        Set(ByVal Value As Integer)
            m_CompanyId = Value
        End Set
    End Property

#End Region

End Class

''' <summary>
''' KnownType registers SuppliesItem so the serializer can read the collection's elements.
''' </summary>
<DataContract(),
 KnownType(GetType(SuppliesItem))>
Public Class ResponseData
    Inherits ResponseDataBase

#Region " Data Elements "

    <DataMember(Name:="SuppliesItemList", EmitDefaultValue:=False)>
    Private m_ItemList As InsCollection(Of SuppliesItem) = Nothing

#End Region

#Region " Property Routines "

    ''' <summary>
    ''' Once this getter has run, the field is no longer Nothing, so the collection is written even
    ''' when it holds no items; setting Nothing resets it until the next read.
    ''' </summary>
    Public Property SuppliesItemList() As InsCollection(Of SuppliesItem)
        Get
            If m_ItemList Is Nothing Then
                m_ItemList = New InsCollection(Of SuppliesItem)
            End If
            Return m_ItemList
        End Get
        Set(ByVal Value As InsCollection(Of SuppliesItem))
            m_ItemList = Value
        End Set
    End Property

#End Region


#Region "On Serial OnDeSerial "

    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)

    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)

    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)

    End Sub

#End Region

End Class

<MessageContract(WrapperName:="GetSuppliesItemList.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)
End Class

<MessageContract(WrapperName:="GetSuppliesItemList.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)

End Class

End Namespace
