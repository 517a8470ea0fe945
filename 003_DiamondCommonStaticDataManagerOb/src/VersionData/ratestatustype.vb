' Wraps a lookup row in a serializable GenericVersionObject with one added integer id, supplied by
' the row-loading override.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class RateStatusType
        Inherits GenericVersionObject

        <DataMemberAttribute([Name]:="RateStatusTypeId")> _
        Private m_RateStatusTypeId As Integer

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
        ''' Requires "ratestatustype_id" on the row and a value convertible to Integer; a DBNull
        ''' value or a missing column throws.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.RateStatusTypeId = dr.Item("ratestatustype_id")
        End Sub

        Public Property RateStatusTypeId() As Integer
            Get
                Return Me.m_RateStatusTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_RateStatusTypeId = value
            End Set
        End Property
    End Class
End Namespace
