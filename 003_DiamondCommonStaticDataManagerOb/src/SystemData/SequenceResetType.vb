' Wraps a sequence reset type row, adding only an integer SequenceResetTypeId, read from the
' sequenceresettype_id column, to the base description object; it is serialized by data contract.
Imports System.Runtime.Serialization

Namespace SystemData

<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class SequenceResetType
    Inherits GenericDescriptionSystemObject


    <DataMember(name:="SequenceResetTypeId")> Private m_SequenceResetTypeId As Integer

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
    ''' CInt throws InvalidCastException when the column is DBNull, so rows passed here must carry a
    ''' value.
    ''' </summary>
    Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
        SequenceResetTypeId = CInt(dr("sequenceresettype_id"))
    End Sub

    Public Property SequenceResetTypeId As Integer
        Set(ByVal value As Integer)
            m_SequenceResetTypeId = value
        End Set
        Get
            Return m_SequenceResetTypeId
        End Get
    End Property
End Class
End Namespace
