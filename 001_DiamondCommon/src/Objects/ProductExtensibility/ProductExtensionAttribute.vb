' Describes one named product extension attribute, keyed by the column
' productextensionattribute_id, together with a lazily created collection of its
' ProductExtensionAttributeValue entries. The id, the name and the collection setter all route
' through the inherited SetFieldValue. The collection is not a data member, so the data contract
' serializer writes only the id and the name.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports System.Runtime.CompilerServices

Namespace Objects.ProductExtensibility


    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "ProductExtensionAttribute", "", New String() {"productextensionattribute_id"})>
    Public Class ProductExtensionAttribute
        Inherits InsObject


#Region " Class Member Declarations "

        ''' <summary>
        ''' ProductExtensionAttributeId at the system level.
        ''' </summary>
        <DataField("productextensionattribute_id")>
        <DataMember(EmitDefaultValue:=False, Name:="ProductExtensionAttributeId")>
        Protected m_ProductExtensionAttributeId As Integer

        ''' <summary>
        ''' Name at the parent level.
        ''' </summary>
        <DataField("name")>
        <DataMember(EmitDefaultValue:=False, Name:="Name")>
        Protected m_Name As String

#End Region
#Region "Constructor"

        ''' <summary>
        ''' Initialization Constructor
        ''' </summary>
        Public Sub New()

            MyBase.New()
            m_Name = String.Empty
            ' Leaves the collection Nothing so that it is created only when Values is first read.
            m_Values = Nothing


        End Sub

#End Region

#Region "Properties"


        Public Property ProductExtensionAttributeId As Integer
            Get
                Return m_ProductExtensionAttributeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ProductExtensionAttributeId, value, "ProductExtensionAttributeId", True)
            End Set
        End Property
        Public Property Name As String
            Get
                Return m_Name
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Name, value, "Name", True)
            End Set
        End Property

        ''' <summary>
        ''' Has no DataMember, so it is not part of the data contract and is Nothing after such
        ''' deserialization until Values is read.
        ''' </summary>
        Private m_Values As InsCollection(Of ProductExtensionAttributeValue)

        Public Property [Values] As InsCollection(Of ProductExtensionAttributeValue)
            Get

                ' The getter never returns Nothing: a Nothing field, whether from the constructor,
                ' from deserialization or from the setter being given Nothing, is replaced by a
                ' new empty collection on the next read.
                If m_Values Is Nothing Then

                    m_Values = New InsCollection(Of ProductExtensionAttributeValue)()

                End If

                Return m_Values

            End Get
            Set(value As InsCollection(Of ProductExtensionAttributeValue))
                SetFieldValue(Of InsCollection(Of ProductExtensionAttributeValue))(m_Values, value, "Values", True)
            End Set
        End Property

#End Region

#Region "Methods"


        ''' <summary>
        ''' These hooks are empty, so no string fixup happens; a Name missing from the data stays
        ''' Nothing after reading, because the data contract serializer does not run the
        ''' constructor.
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
