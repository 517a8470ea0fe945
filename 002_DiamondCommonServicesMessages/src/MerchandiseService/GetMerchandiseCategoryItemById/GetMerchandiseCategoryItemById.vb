' Message types for looking up one merchandise category: Response wraps ResponseData in a message
' contract, and ResponseData holds a single MerchandiseCategoryItem as its only data member.
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization

Namespace MerchandiseService.GetMerchandiseCategoryItemById
    <DataContract(), KnownType(GetType(MerchandiseCategoryItem))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Private data "
        <DataMember(Name:="MerchandiseCategoryItem", EmitDefaultValue:=False)> Private m_Item As MerchandiseCategoryItem
#End Region ' Private data

#Region " Public methods -- Contract "
        Public Property MerchandiseCategoryItem As MerchandiseCategoryItem
            Get
                ' The serializer reads the field, not this property, and does not run
                ' constructors, so a missing item arrives as Nothing. Creating an empty one here
                ' gives readers a value, but once this getter has run, that empty item is also
                ' written out.
                If m_Item Is Nothing Then m_Item = New MerchandiseCategoryItem()
                Return m_Item
            End Get
            Set(ByVal value As MerchandiseCategoryItem)
                m_Item = value
            End Set
        End Property
#End Region ' Public methods -- Contract

    End Class
	
    <MessageContract(WrapperName:="GetMerchandiseCategoryItemById.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="GetMerchandiseCategoryItemById.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
