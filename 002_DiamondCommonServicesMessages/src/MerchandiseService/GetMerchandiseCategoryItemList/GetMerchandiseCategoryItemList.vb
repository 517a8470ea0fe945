' Messages for listing merchandise categories by company: RequestData sends a CompanyId and
' ResponseData returns an InsCollection of MerchandiseCategoryItem. Request and Response wrap each
' one in a message contract whose wrapper name sets the element name on the wire.
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization

Namespace MerchandiseService.GetMerchandiseCategoryItemList
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Private data "
		''' <summary>
		''' With EmitDefaultValue False, a CompanyId of 0 is left out of the message; the receiver's
		''' field then keeps its default, so it still reads 0.
		''' </summary>
		<DataMember(Name:="CompanyId", EmitDefaultValue:=False)> Private m_CompanyId As Integer
#End Region ' Private data

#Region " Public methods -- Contract "
        Public Property CompanyId As Integer
			Get
				Return m_CompanyId
			End Get
			Set(ByVal value As Integer)
				m_CompanyId = value
			End Set
		End Property

#End Region ' Public methods -- Contract
    End Class
	
    <DataContract(), KnownType(GetType(MerchandiseCategoryItem))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Private data "
		''' <summary>
		''' The wire name is DocumentCategoryItemList, not the property name, so clients must match
		''' that element name; renaming either side alone breaks the binding.
		''' </summary>
		<DataMember(Name:="DocumentCategoryItemList", EmitDefaultValue:=False)> Private m_ItemList As InsCollection(Of MerchandiseCategoryItem)
#End Region ' Private data

#Region " Public methods -- Contract "
        Public Property MerchandiseCategoryItemList As InsCollection(Of MerchandiseCategoryItem)
			Get
				If m_ItemList Is Nothing Then m_ItemList = New InsCollection(Of MerchandiseCategoryItem)()
				Return m_ItemList
			End Get
			Set(ByVal value As InsCollection(Of MerchandiseCategoryItem))
				m_ItemList = value
			End Set
		End Property
#End Region ' Public methods -- Contract
	
#Region " Serialization Methods "
        ''' <summary>
        ''' These callbacks have empty bodies, so each serialization stage passes through without
        ''' changing the list.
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
	
    <MessageContract(WrapperName:="GetMerchandiseCategoryItemList.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="GetMerchandiseCategoryItemList.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
