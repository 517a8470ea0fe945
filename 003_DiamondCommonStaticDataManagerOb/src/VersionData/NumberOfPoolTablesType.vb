' Holds a single NumberOfPoolTablesTypeId in a data contract object; the constructors pass the row
' to GenericVersionObject and the override reads the id.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    <Serializable()> _
    Public Class NumberOfPoolTablesType
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#Region " Public Properties "
        <DataMember(Name:="NumberOfPoolTablesTypeId")> _
        Private m_NumberOfPoolTablesTypeId As Integer
        Public Property NumberOfPoolTablesTypeId() As Integer
            Get
                Return Me.m_NumberOfPoolTablesTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_NumberOfPoolTablesTypeId = Value
            End Set
        End Property
#End Region

        ''' <summary>
        ''' numberofpooltablestype_id must be present and non-null; otherwise the row indexer throws
        ''' ArgumentException or CInt throws InvalidCastException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
            NumberOfPoolTablesTypeId = CInt(dr("numberofpooltablestype_id"))
        End Sub
    End Class
End Namespace
