' Holds one territory exposure row, built through GenericVersionObject with territoryexposure_id
' read as an integer by the override.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> <Serializable()>
    Public Class TerritoryExposure
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Hands a DataRowView straight to the base constructor.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.new(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.new(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' CInt rounds a fractional value to even, so 6.5 loads as 6, and it throws on DBNull.
            TerritoryExposureId = CInt(dr("territoryexposure_id"))
        End Sub

        <DataMember(Name:="TerritoryExposureId")> Private m_TerritoryExposureId As Integer
        Public Property TerritoryExposureId() As Integer
            Get
                Return m_TerritoryExposureId
            End Get
            Set(ByVal value As Integer)
                m_TerritoryExposureId = value
            End Set
        End Property
    End Class
End Namespace
