' Holds one email type with its integer id and an optional name-address source id, on top of the
' inherited description members. The row constructors pass a DataRow to the base constructor.
' LoadObjectSpecificFromDataRow reads the id in every case and reads the source id only when the
' table has that column.
Imports System.Xml.Serialization


Namespace SystemData
    ''' <summary>
    ''' Defines the Database entity object EmailType.
    ''' </summary>
    <System.Serializable(), System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class EmailType : Inherits GenericDescriptionSystemObject

        <System.Runtime.Serialization.DataMember(name:="EmailTypeId")> _
        Private m_EmailTypeId As Integer

        <System.Runtime.Serialization.DataMember(Name:="NameAddressSourceId")> _
        Private m_NameAddressSourceId As Integer

        Sub New()
            MyBase.new()
        End Sub

        ''' <summary>
        ''' Public Constructor.
        ''' </summary>
        ''' <param name="drv"></param>
        ''' <remarks></remarks>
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
            ' CInt raises InvalidCastException on DBNull, so emailtype_id must be non-null for the
            ' load to finish.
            EmailTypeId = CInt(dr("emailtype_id"))

            ' When the table lacks this column the property is left untouched, so it keeps the
            ' value it already held (0 for a fresh object's field).
            If dr.Table.Columns.Contains("nameaddresssource_id") Then
                Dim nameAddressSourceText As String
                nameAddressSourceText = dr.Item("nameaddresssource_id").ToString

                ' The property is passed ByRef, so VB writes the result back through its setter:
                ' "12" gives 12, while an empty cell (DBNull turned into "" by ToString) or text
                ' such as "abc" fails to parse and sets 0; the Boolean result is ignored.
                Integer.TryParse(nameAddressSourceText, NameAddressSourceId)
            End If
        End Sub

        Public Property EmailTypeId() As Integer
            Set(ByVal Value As Integer)
                m_EmailTypeId = Value
            End Set
            Get
                Return m_EmailTypeId
            End Get
        End Property

        Public Property NameAddressSourceId() As Integer
            Get
                Return Me.m_NameAddressSourceId
            End Get
            Set(ByVal value As Integer)
                Me.m_NameAddressSourceId = value
            End Set
        End Property
    End Class
End Namespace
