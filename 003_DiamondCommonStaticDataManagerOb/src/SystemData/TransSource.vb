' Wraps one transaction source row as a serializable description object whose only extra field is
' its integer id. The DataRowView constructor unwraps drv.Row, so both row constructors share the
' base path.
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class TransSource
        Inherits GenericDescriptionSystemObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As System.Data.DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As System.Data.DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' CType to Integer throws InvalidCastException if transsource_id is DBNull.
            TransSourceId = CType(dr("transsource_id"), Integer)
        End Sub

        <DataMember(Name:="TransSourceId")> Private m_TransSourceId As Integer
        Public Property TransSourceId() As Integer
            Get
                Return m_TransSourceId
            End Get
            Set(ByVal value As Integer)
                m_TransSourceId = value
            End Set
        End Property

    End Class

End Namespace
