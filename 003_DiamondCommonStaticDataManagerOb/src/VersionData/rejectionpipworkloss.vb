' Represents one lookup row as a serializable GenericVersionObject with an extra integer id,
' supplied by the row-loading override.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class RejectionPIPWorkLoss
        Inherits GenericVersionObject

        <DataMemberAttribute([Name]:="RejectionPIPWorkLossId")> _
        Private m_RejectionPIPWorkLossId As Integer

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
        ''' "rejectionpipworkloss_id" must be present and non-null, or the implicit Integer
        ''' conversion or DataRow.Item throws.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.RejectionPIPWorkLossId = dr.Item("rejectionpipworkloss_id")
        End Sub

        Public Property RejectionPIPWorkLossId() As Integer
            Get
                Return Me.m_RejectionPIPWorkLossId
            End Get
            Set(ByVal value As Integer)
                Me.m_RejectionPIPWorkLossId = value
            End Set
        End Property
    End Class
End Namespace
