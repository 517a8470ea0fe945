' Models a prior carrier type entry as a GenericVersionObject data contract that adds an integer
' id read from the priorcarriertype_id column.
Imports System.Runtime.Serialization

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
Public Class PriorCarrierType : Inherits GenericVersionObject

    <DataMember(Name:="PriorCarrierTypeId")> Private m_PriorCarrierTypeId As Integer

    Public Sub New()

    End Sub
    Public Sub New(drv As DataRowView)
        MyBase.New(drv)
    End Sub
    Public Sub New(dr As DataRow)
        MyBase.New(dr)
    End Sub
    ''' <summary>
    ''' Throws InvalidCastException if the column holds DBNull, because DBNull does not convert to
    ''' Integer.
    ''' </summary>
    Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
        PriorCarrierTypeId = dr("priorcarriertype_id")
    End Sub


#Region "Properties"
    Public Property PriorCarrierTypeId() As Integer
        Get
            Return m_PriorCarrierTypeId
        End Get
        Set(ByVal Value As Integer)
            m_PriorCarrierTypeId = Value
        End Set
    End Property

#End Region

End Class
End Namespace
