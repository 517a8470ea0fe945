' Holds a property classification type as a serializable GenericVersionObject with one integer id.
' The DataRow and DataRowView constructors defer to the base class, and the override copies
' propertyclassificationtype_id into the id.
Imports System.Runtime.Serialization

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
Public Class PropertyClassificationType : Inherits GenericVersionObject

    <DataMember(Name:="PropertyClassificationTypeId")> Private m_PropertyClassificationTypeId As Integer

    Public Sub New()

    End Sub
    Public Sub New(drv As DataRowView)
        MyBase.New(drv)
    End Sub
    Public Sub New(dr As DataRow)
        MyBase.New(dr)
    End Sub
    ''' <summary>
    ''' A non-numeric or DBNull value in the column throws on the implicit Integer conversion.
    ''' </summary>
    Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
        PropertyClassificationTypeId = dr("propertyclassificationtype_id")
    End Sub


#Region "Properties"
    Public Property PropertyClassificationTypeId() As Integer
        Get
            Return m_PropertyClassificationTypeId
        End Get
        Set(ByVal Value As Integer)
            m_PropertyClassificationTypeId = Value
        End Set
    End Property

#End Region

End Class
End Namespace
