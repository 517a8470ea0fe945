' Holds one name and value pair that belongs to a product extension attribute. Its
' productextensionattribute_id column matches the parent's key column, and
' productextensionattributevalue_id is this row's own key. The constructor starts both strings as
' String.Empty, and each setter routes through the inherited SetFieldValue. A freshly constructed
' instance carries 0 in both ids, and because EmitDefaultValue is False, those zeros are left out
' when it is serialized.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports System.Runtime.CompilerServices

Namespace Objects.ProductExtensibility


    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "ProductExtensionAttributeValue", "", New String() {"productextensionattributevalue_id"})>
    Public Class ProductExtensionAttributeValue
        Inherits InsObject


#Region " Class Member Declarations "

        ''' <summary>
        ''' ProductExtensionAttributeValueId at the system level.
        ''' </summary>
        <DataField("productextensionattributevalue_id")>
        <DataMember(EmitDefaultValue:=False, Name:="ProductExtensionAttributeValueId")>
        Protected m_ProductExtensionAttributeValueId As Integer

        ''' <summary>
        ''' ProductExtensionAttributeId at the system level.
        ''' </summary>
        <DataField("productextensionattribute_id")>
        <DataMember(EmitDefaultValue:=False, Name:="ProductExtensionAttributeId")>
        Protected m_ProductExtensionAttributeId As Integer

        ''' <summary>
        ''' PropertyName 
        ''' </summary>
        <DataField("name")>
        <DataMember(EmitDefaultValue:=False, Name:="PropertyName")>
        Protected m_PropertyName As String


        ''' <summary>
        ''' The value is kept as a plain string in column property_value; the name field above maps
        ''' to column name, while its contract member is PropertyName, so the database name and the
        ''' contract name differ.
        ''' </summary>
        <DataField("property_value")>
        <DataMember(EmitDefaultValue:=False, Name:="PropertyValue")>
        Protected m_PropertyValue As String


#End Region
#Region "Constructor"

        ''' <summary>
        ''' Initialization Constructor
        ''' </summary>
        Public Sub New()

            ' Both strings start as String.Empty, so a new instance returns no Nothing from them;
            ' this does not hold for deserialized instances, because the data contract serializer
            ' skips constructors. An empty string is still written, since only Nothing counts as
            ' the default under EmitDefaultValue False.
            MyBase.New()
            m_PropertyName = String.Empty
            m_PropertyValue = String.Empty

        End Sub

#End Region

#Region "Properties"

        Public Property ProductExtensionAttributeValueId As Integer
            Get
                Return m_ProductExtensionAttributeValueId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ProductExtensionAttributeValueId, value, "ProductExtensionAttributeValueId", True)
            End Set
        End Property
        ''' <summary>
        ''' Uses the same column name, productextensionattribute_id, as the parent attribute's key,
        ''' which links a value row to its attribute.
        ''' </summary>
        Public Property ProductExtensionAttributeId As Integer
            Get
                Return m_ProductExtensionAttributeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ProductExtensionAttributeId, value, "ProductExtensionAttributeId", True)
            End Set
        End Property

        Public Property PropertyName As String
            Get
                Return m_PropertyName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_PropertyName, value, "PropertyName", True)
            End Set
        End Property

        Public Property PropertyValue As String
            Get
                Return m_PropertyValue
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_PropertyValue, value, "PropertyValue", True)
            End Set
        End Property

#End Region

#Region "Methods"


        ''' <summary>
        ''' These hooks are empty, so a PropertyName or PropertyValue left out of the data reads
        ''' back as Nothing rather than String.Empty.
        ''' </summary>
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
End Namespace
