' Messages for listing the products in one merchandise category: RequestData sends a
' MerchandiseCategoryId, ResponseData returns an InsCollection of MerchandiseProductItem, and
' Request and Response wrap them as message contracts.
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization

Namespace MerchandiseService.GetMerchandiseProductItemListByCategoryId
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Private data "
		''' <summary>
		''' A category id of 0 is omitted from the message because of EmitDefaultValue False and
		''' deserializes back to 0.
		''' </summary>
		<DataMember(Name:="MerchandiseCategoryId", EmitDefaultValue:=False)> Private m_MerchandiseCategoryId As Integer
#End Region ' Private data

#Region " Public methods -- Contract "
        Public Property MerchandiseCategoryId As Integer
			Get
				Return m_MerchandiseCategoryId
			End Get
			Set(ByVal value As Integer)
				m_MerchandiseCategoryId = value
			End Set
		End Property

#End Region ' Public methods -- Contract
    End Class
	
    <DataContract(), KnownType(GetType(MerchandiseProductItem))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Private data "
		''' <summary>
		''' Serialized under the singular name MerchandiseProductItem even though it holds a list;
		''' that element name is part of the contract.
		''' </summary>
		<DataMember(Name:="MerchandiseProductItem", EmitDefaultValue:=False)> Private m_ItemList As InsCollection(Of MerchandiseProductItem)
#End Region ' Private data

#Region " Public methods -- Contract "
        Public Property GetMerchandiseProductItemListByCategoryId As InsCollection(Of MerchandiseProductItem)
			Get
				' The serializer fills this field directly and does not run constructors, so it
				' may be Nothing. The getter creates an empty list on first read, after which an
				' empty list is serialized instead of being omitted.
				If m_ItemList Is Nothing Then m_ItemList = New InsCollection(Of MerchandiseProductItem)()
				Return m_ItemList
			End Get
			Set(ByVal value As InsCollection(Of MerchandiseProductItem))
				m_ItemList = value
			End Set
		End Property
#End Region ' Public methods -- Contract
	
#Region " Serialization Methods "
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
	
    <MessageContract(WrapperName:="GetMerchandiseProductItemListByCategoryId.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="GetMerchandiseProductItemListByCategoryId.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
