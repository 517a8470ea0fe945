' Holds a prior carrier duration type as a serializable GenericVersionObject whose own state is a
' single integer id. The DataRow and DataRowView constructors pass the row to the base class, and
' the override copies priorcarrierdurationtype_id into the id.
Imports System.Runtime.Serialization

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
Public Class PriorCarrierDurationType : Inherits GenericVersionObject

    <DataMember(Name:="PriorCarrierDurationTypeId")> Private m_PriorCarrierDurationTypeId As Integer

    Public Sub New()

    End Sub
    Public Sub New(drv As DataRowView)
        MyBase.New(drv)
    End Sub
    Public Sub New(dr As DataRow)
        MyBase.New(dr)
    End Sub
    ''' <summary>
    ''' A row value of 12 becomes PriorCarrierDurationTypeId = 12; a non-numeric or null value
    ''' throws.
    ''' </summary>
    Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
        PriorCarrierDurationTypeId = dr("priorcarrierdurationtype_id")
    End Sub


#Region "Properties"
    Public Property PriorCarrierDurationTypeId() As Integer
        Get
            Return m_PriorCarrierDurationTypeId
        End Get
        Set(ByVal Value As Integer)
            m_PriorCarrierDurationTypeId = Value
        End Set
    End Property

#End Region

End Class
End Namespace
