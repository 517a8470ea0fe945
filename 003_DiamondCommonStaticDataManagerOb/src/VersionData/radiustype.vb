' Holds one lookup entry as a GenericVersionObject plus an integer id, built from a DataRow or
' DataRowView through the base.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class RadiusType
        Inherits GenericVersionObject

        <DataMemberAttribute([Name]:="RadiusTypeId")> _
        Private m_RadiusTypeId As Integer

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Reads "radiustype_id" with an implicit Integer conversion; DBNull in that column makes
        ''' this throw instead of storing 0.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.RadiusTypeId = dr.Item("radiustype_id")
        End Sub

        Public Property RadiusTypeId() As Integer
            Get
                Return Me.m_RadiusTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_RadiusTypeId = value
            End Set
        End Property
    End Class
End Namespace
