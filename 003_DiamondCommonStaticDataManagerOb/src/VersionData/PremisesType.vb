' Represents a premises type lookup entry as a GenericVersionObject with one serialized integer
' id, which the row-loading override fills from the premisestype_id column.
Imports System.Runtime.Serialization

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
Public Class PremisesType : Inherits GenericVersionObject

    ''' <summary>
    ''' The DataMember Name, not the field name, is the serialized key, so renaming the field leaves
    ''' the contract unchanged.
    ''' </summary>
    <DataMember(Name:="PremisesTypeId")> Private m_PremisesTypeId As Integer

    Public Sub New()

    End Sub
    Public Sub New(drv As DataRowView)
        MyBase.New(drv)
    End Sub
    Public Sub New(dr As DataRow)
        MyBase.New(dr)
    End Sub
    Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
        PremisesTypeId = dr("premisestype_id")
    End Sub


#Region "Properties"
    Public Property PremisesTypeId() As Integer
        Get
            Return m_PremisesTypeId
        End Get
        Set(ByVal Value As Integer)
            m_PremisesTypeId = Value
        End Set
    End Property

#End Region

End Class
End Namespace
