' Carries one extended-property record as four strings: the table, column, property name and value
' it belongs to. It derives from GenericSystemObject rather than the description variant, so it
' has no inherited description members. Both row constructors hand a DataRow to the base, and
' LoadObjectSpecificFromDataRow fills the four strings. Each field is a data member, so all four
' are serialized.
Imports System.Xml.Serialization


Namespace SystemData
    ''' <summary>
    ''' Defines the Database entity object ExtendedDatabaseProperties.
    ''' </summary>
    <System.Serializable(), System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ExtendedDatabaseProperties : Inherits GenericSystemObject

        <System.Runtime.Serialization.DataMember(name:="TableName")> _
        Private m_TableName As String
        <System.Runtime.Serialization.DataMember(name:="ColumnName")> _
        Private m_ColumnName As String
        <System.Runtime.Serialization.DataMember(name:="ExtendedPropertyName")> _
        Private m_ExtendedPropertyName As String
        <System.Runtime.Serialization.DataMember(name:="Value")> _
        Private m_Value As String

        ''' <summary>
        ''' Public Constructor.
        ''' </summary>
        ''' <remarks></remarks>
        Sub New()
            MyBase.new()
        End Sub

        Sub New(ByVal drv As System.Data.DataRowView)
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
            ' Each column is read with ToString, so a DBNull cell loads as an empty string instead
            ' of raising; a column absent from the table still raises ArgumentException.
            TableName = dr("tablename").ToString
            ColumnName = dr("columnname").ToString
            ' This column is looked up by exactly this name, spaces and periods included, unlike
            ' the lower-case names used for the other three.
            ExtendedPropertyName = dr("Ext. Prop. Name").ToString
            Value = dr("value").ToString
        End Sub

        Public Property TableName() As String
            Set(ByVal Value As String)
                m_TableName = Value
            End Set
            Get
                Return m_TableName
            End Get
        End Property

        Public Property ColumnName() As String
            Set(ByVal Value As String)
                m_ColumnName = Value
            End Set
            Get
                Return m_ColumnName
            End Get
        End Property

        Public Property ExtendedPropertyName() As String
            Set(ByVal Value As String)
                m_ExtendedPropertyName = Value
            End Set
            Get
                Return m_ExtendedPropertyName
            End Get
        End Property

        Public Property Value() As String
            Set(ByVal Value As String)
                ' Inside this setter Value names the parameter, not the property, so this line
                ' stores the incoming value in the field.
                m_Value = Value
            End Set
            Get
                Return m_Value
            End Get
        End Property

    End Class
End Namespace
