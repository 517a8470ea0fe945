' Lookup entry for a reinsurance status that adds one integer id, exposed as
' ReinsuranceStatusTypeId, to GenericDescriptionSystemObject; the id comes from the
' reinsurancestatustype_id column.
Imports System.Runtime.Serialization

Namespace SystemData

    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ReinsuranceStatus
        Inherits GenericDescriptionSystemObject

#Region " Member Variables "

        <DataMember(Name:="ReinsuranceStatusTypeId")> Private m_ReinsuranceStatusTypeId As Integer

#End Region

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region

#Region " Private methods "

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' The only column this override reads; a DBNull in it makes CInt throw
            ' InvalidCastException.
            ReinsuranceStatusTypeId = CInt(dr.Item("reinsurancestatustype_id"))

        End Sub

#End Region

#Region " Properties "

        Public Property ReinsuranceStatusTypeId() As Integer
            Get
                Return m_ReinsuranceStatusTypeId
            End Get
            Set(ByVal Value As Integer)
                m_ReinsuranceStatusTypeId = Value
            End Set
        End Property

#End Region

    End Class

End Namespace
