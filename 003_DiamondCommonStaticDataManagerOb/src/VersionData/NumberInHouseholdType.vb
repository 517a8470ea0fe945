' Holds a single NumberInHouseholdTypeId in a data contract object; the constructors pass a
' DataRow or DataRowView to GenericVersionObject and the override reads the id.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    <Serializable()> _
    Public Class NumberInHouseholdType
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
        <DataMember(Name:="NumberInHouseholdTypeId")> _
        Private m_NumberInHouseholdTypeId As Integer
        Public Property NumberInHouseholdTypeId() As Integer
            Get
                Return Me.m_NumberInHouseholdTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_NumberInHouseholdTypeId = Value
            End Set
        End Property
#End Region

        ''' <summary>
        ''' The numberinhouseholdtype_id column must exist and be non-null; otherwise the indexer
        ''' throws ArgumentException or CInt throws InvalidCastException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
            NumberInHouseholdTypeId = CInt(dr("numberinhouseholdtype_id"))
        End Sub
    End Class
End Namespace
