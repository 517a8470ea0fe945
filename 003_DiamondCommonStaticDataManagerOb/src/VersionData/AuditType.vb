' Turns a row's audittype_id into an AuditType object that can be serialized. The DataRow and
' DataRowView constructors pass the row to GenericVersionObject first.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.vendor.example/common/objects/1.0")> _
    Public Class AuditType
        Inherits GenericVersionObject

#Region "Private Variables"
        <DataMember(Name:="AuditTypeId")> Private m_AuditTypeId As Integer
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
            ' The value is converted implicitly, so audittype_id must be present and non-null or
            ' the load throws.
            AuditTypeId = dr("audittype_id")
        End Sub

        Public Property AuditTypeId() As Integer
            Get
                Return m_AuditTypeId
            End Get
            Set(ByVal value As Integer)
                m_AuditTypeId = value
            End Set
        End Property
    End Class
End Namespace
