' Turns a row's auditfrequencytype_id into an AuditFrequencyType object that can be serialized.
' The DataRow and DataRowView constructors pass the row to GenericVersionObject first.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.vendor.example/common/objects/1.0")> _
    Public Class AuditFrequencyType
        Inherits GenericVersionObject

#Region "Private Variables"
        <DataMember(Name:="AuditFrequencyTypeId")> Private m_AuditFrequencyTypeId As Integer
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
            ' The value is converted implicitly, so the column must exist and be non-null or the
            ' load throws.
            AuditFrequencyTypeId = dr("auditfrequencytype_id")
        End Sub

        Public Property AuditFrequencyTypeId() As Integer
            Get
                Return m_AuditFrequencyTypeId
            End Get
            Set(ByVal value As Integer)
                m_AuditFrequencyTypeId = value
            End Set
        End Property
    End Class
End Namespace
