' Turns one row into an ArchitecturalStyleType object that can be serialized, holding an id and an
' interface value. The DataRow and DataRowView constructors pass the row to GenericVersionObject.
' Both columns are required by the load.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContract([Namespace]:="http://www.vendor.example/common/objects/1.0")> _
    Public Class ArchitecturalStyleType
        Inherits GenericVersionObject

#Region "Private Variables"
        <DataMember(Name:="ArchitecturalStyleTypeId")> Private m_ArchitecturalStyleTypeId As Integer
        <DataMember(Name:="InterfaceValue")> Private m_InterfaceValue As String
#End Region

#Region "Construtors"
        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' The id is converted implicitly from Object, so DBNull throws InvalidCastException.
            ArchitecturalStyleTypeId = dr("architecturalstyletype_id")
            ' This column is assigned by implicit conversion rather than ToString. A DBNull here
            ' throws InvalidCastException instead of becoming an empty string, while a numeric
            ' value such as 5 becomes "5".
            InterfaceValue = dr("interface_value")
        End Sub

        Public Property ArchitecturalStyleTypeId() As Integer
            Get
                Return m_ArchitecturalStyleTypeId
            End Get
            Set(value As Integer)
                m_ArchitecturalStyleTypeId = value
            End Set
        End Property

        Public Property InterfaceValue() As String
            Get
                Return m_InterfaceValue
            End Get
            Set(value As String)
                m_InterfaceValue = value
            End Set
        End Property
    End Class
End Namespace
