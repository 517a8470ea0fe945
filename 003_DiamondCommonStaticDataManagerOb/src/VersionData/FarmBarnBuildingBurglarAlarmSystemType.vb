' Represents a farm barn building burglar alarm system type as a serializable versioned object
' carrying a single integer id taken from a data row.
Imports System.Runtime.Serialization

Namespace VersionData

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class FarmBarnBuildingBurglarAlarmSystemType
        Inherits GenericVersionObject

        ''' <summary>
        ''' Serialized as FarmBarnBuildingBurglarAlarmSystemTypeId; deserialization through
        ''' DataContract runs no constructor, so this member alone restores the id.
        ''' </summary>
        <DataMember(Name:="FarmBarnBuildingBurglarAlarmSystemTypeId")> _
        Private m_FarmBarnBuildingBurglarAlarmSystemTypeId As Integer

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As System.Data.DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As System.Data.DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' The farmbarnbuildingburglaralarmsystemtype_id column is required; a missing column
        ''' throws ArgumentException and a DBNull throws InvalidCastException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            FarmBarnBuildingBurglarAlarmSystemTypeId = CType(dr("farmbarnbuildingburglaralarmsystemtype_id"), Integer)
        End Sub

        Public Property FarmBarnBuildingBurglarAlarmSystemTypeId() As Integer
            Get
                Return m_FarmBarnBuildingBurglarAlarmSystemTypeId
            End Get
            Set(ByVal value As Integer)
                m_FarmBarnBuildingBurglarAlarmSystemTypeId = value
            End Set
        End Property


    End Class

End Namespace
