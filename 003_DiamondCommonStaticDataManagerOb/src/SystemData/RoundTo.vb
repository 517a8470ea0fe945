' Holds a RoundTo record, an id plus an integer RoundValue, filled from the roundto_id and
' roundvalue columns of a data row and serialized by data contract along with the description
' fields of the base class.
Imports System.Runtime.Serialization

Namespace SystemData

<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class RoundTo
    Inherits GenericDescriptionSystemObject

    <DataMember(name:="RoundToId")> Private m_RoundToId As Integer

    <DataMember(name:="RoundValue")> Private m_RoundValue As Integer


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
    ''' A DBNull in either column makes CInt throw InvalidCastException, so the rows passed here
    ''' must carry both values.
    ''' </summary>
    Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
        RoundToId = CInt(dr("roundto_id"))
        RoundValue = CInt(dr("roundvalue"))
    End Sub

    Public Property RoundToId As Integer
        Set(ByVal value As Integer)
            m_RoundToId = value
        End Set
        Get
            Return m_RoundToId
        End Get
    End Property

    Public Property RoundValue As Integer
        Set(ByVal value As Integer)
            m_RoundValue = value
        End Set
        Get
            Return m_RoundValue
        End Get
    End Property

End Class
End Namespace
