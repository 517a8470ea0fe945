' Represents one superior risk type row, with GenericVersionObject handling construction and the
' override reading a single integer id.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> <Serializable()>
    Public Class SuperiorRiskType
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.new(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.new(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' The column is superior_risk_id rather than superiorrisktype_id, so the row source
            ' must expose that exact name or the indexer throws ArgumentException.
            SuperiorRiskTypeId = CInt(dr("superior_risk_id"))
        End Sub

        ''' <summary>
        ''' Serialized as SuperiorRiskTypeId.
        ''' </summary>
        <DataMember(Name:="SuperiorRiskTypeId")> Private m_SuperiorRiskTypeId As Integer
        Public Property SuperiorRiskTypeId() As Integer
            Get
                Return m_SuperiorRiskTypeId
            End Get
            Set(ByVal value As Integer)
                m_SuperiorRiskTypeId = value
            End Set
        End Property
    End Class
End Namespace
