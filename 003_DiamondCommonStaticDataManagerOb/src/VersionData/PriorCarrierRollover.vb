' Represents a prior carrier rollover entry as a serializable GenericVersionObject with one
' integer id, loaded by the row override.
Imports System.Runtime.Serialization

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
Public Class PriorCarrierRollover : Inherits GenericVersionObject

    <DataMember(Name:="PriorCarrierRolloverId")> Private m_PriorCarrierRolloverId As Integer

    Public Sub New()

    End Sub
    Public Sub New(drv As DataRowView)
        MyBase.New(drv)
    End Sub
    Public Sub New(dr As DataRow)
        MyBase.New(dr)
    End Sub
    Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
        ' Unlike the property name, this column name has an underscore between priorcarrier and
        ' rollover, so the row must expose the column under exactly that spelling.
        PriorCarrierRolloverId = dr("priorcarrier_rollover_id")
    End Sub


#Region "Properties"
    Public Property PriorCarrierRolloverId() As Integer
        Get
            Return m_PriorCarrierRolloverId
        End Get
        Set(ByVal Value As Integer)
            m_PriorCarrierRolloverId = Value
        End Set
    End Property

#End Region

End Class
End Namespace
