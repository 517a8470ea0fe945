' Turns a row's appexcessratesreason_id into an AppExcessRatesReason object that can be
' serialized. The DataRow and DataRowView constructors pass the row to GenericVersionObject first.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.vendor.example/common/objects/1.0")> _
    Public Class AppExcessRatesReason
        Inherits GenericVersionObject

#Region "Private Variables"
        <DataMember(Name:="AppExcessRatesReasonId")> Private m_AppExcessRatesReasonId As Integer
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
            AppExcessRatesReasonId = dr("appexcessratesreason_id")
        End Sub

        Public Property AppExcessRatesReasonId() As Integer
            Get
                Return m_AppExcessRatesReasonId
            End Get
            Set(ByVal value As Integer)
                m_AppExcessRatesReasonId = value
            End Set
        End Property
    End Class
End Namespace
