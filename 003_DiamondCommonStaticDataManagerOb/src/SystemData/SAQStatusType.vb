' Wraps one SAQ status type row: the base class keeps the description, and this class adds only
' the integer SaqStatusTypeId, read from the saqstatustype_id column.
Imports System.Runtime.Serialization

Namespace SystemData

<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class SAQStatusType
    Inherits GenericDescriptionSystemObject

    <DataMember(name:="SaqStatusTypeId")> Private m_SaqStatusTypeId As Integer

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal drv As DataRowView)
        MyBase.New(drv.Row)
    End Sub

    Public Sub New(ByVal dr As DataRow)
        MyBase.New(dr)
    End Sub

    ''' <summary>
    ''' CInt throws InvalidCastException if the column is DBNull, so rows passed here must carry a
    ''' value.
    ''' </summary>
    Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
        SaqStatusTypeId = CInt(dr("saqstatustype_id"))
    End Sub

    Public Property SaqStatusTypeId As Integer
        Set(ByVal value As Integer)
            m_SaqStatusTypeId = value
        End Set
        Get
            Return m_SaqStatusTypeId
        End Get
    End Property
End Class
End Namespace
