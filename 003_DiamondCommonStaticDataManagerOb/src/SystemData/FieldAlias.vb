' Holds one field alias: an integer id, an object path and a secondary field filter value, added
' to the inherited description members. The row constructors pass a DataRow to the base, and
' LoadObjectSpecificFromDataRow copies the three columns into the properties. Each field is a data
' member, so all three are part of the serialized form.
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

Namespace SystemData
    ''' <summary>
    ''' Represents a single FieldAlias.
    ''' </summary>
    <System.Serializable(), System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class FieldAlias : Inherits GenericDescriptionSystemObject

        <System.Runtime.Serialization.DataMember(name:="FieldAliasId")> _
        Private m_FieldAliasId As Integer

        <System.Runtime.Serialization.DataMember(name:="ObjectPath")> _
        Private m_ObjectPath As String

        <System.Runtime.Serialization.DataMember(name:="SecondaryFieldFilterValue")> _
        Private m_SecondaryFieldFilterValue As String

        Sub New()
            MyBase.new()
        End Sub

        ''' <summary>
        ''' Public Constructor.
        ''' </summary>
        ''' <param name="drv"></param>
        ''' <remarks></remarks>
        Sub New(ByVal drv As System.Data.DataRowView)
            ' drv.Row unwraps the view so both public row constructors reach the same row-based
            ' base constructor; a Nothing view throws NullReferenceException.
            MyBase.new(drv.Row)
        End Sub

        Sub New(ByVal dr As System.Data.DataRow)
            MyBase.new(dr)
        End Sub

        ''' <summary>
        ''' Populates the class from a specific row within a DataTable.
        ''' </summary>
        ''' <param name="dr"></param>
        ''' <remarks></remarks>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' CInt raises InvalidCastException on DBNull, so fieldalias_id must be non-null for
            ' the load to finish.
            FieldAliasId = CInt(dr("fieldalias_id"))
            ' Convert.ToString maps DBNull to an empty string, so a null object_path or
            ' secondary_field_filter_value loads as "" and never as Nothing.
            ObjectPath = Convert.ToString(dr.Item("object_path"))
            SecondaryFieldFilterValue = Convert.ToString(dr.Item("secondary_field_filter_value"))
        End Sub

        ''' <summary>
        ''' Get/set the FieldAliasId.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property FieldAliasId() As Integer
            Set(ByVal Value As Integer)
                m_FieldAliasId = Value
            End Set
            Get
                Return m_FieldAliasId
            End Get
        End Property

        ''' <summary>
        ''' The path is stored exactly as given; neither this property nor the filter value property
        ''' checks or trims its text.
        ''' </summary>
        Public Property ObjectPath() As String
            Set(ByVal value As String)
                m_ObjectPath = value
            End Set
            Get
                Return m_ObjectPath
            End Get
        End Property

        Public Property SecondaryFieldFilterValue() As String
            Set(ByVal value As String)
                m_SecondaryFieldFilterValue = value
            End Set
            Get
                Return m_SecondaryFieldFilterValue
            End Get
        End Property

    End Class
End Namespace
