' Models a property inspection Itv problem entry as a serializable GenericVersionObject that adds
' a single integer id, which the row override reads from propertyinspectionitvproblem_id.
Imports System.Runtime.Serialization

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
Public Class PropertyInspectionItvProblem : Inherits GenericVersionObject

    <DataMember(Name:="PropertyInspectionItvProblemId")> Private m_PropertyInspectionItvProblemId As Integer

    Public Sub New()

    End Sub
    Public Sub New(drv As DataRowView)
        MyBase.New(drv)
    End Sub
    Public Sub New(dr As DataRow)
        MyBase.New(dr)
    End Sub
    ''' <summary>
    ''' A stored 4 yields PropertyInspectionItvProblemId = 4, while DBNull throws instead of
    ''' defaulting to 0.
    ''' </summary>
    Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
        PropertyInspectionItvProblemId = dr("propertyinspectionitvproblem_id")
    End Sub


#Region "Properties"
    Public Property PropertyInspectionItvProblemId() As Integer
        Get
            Return m_PropertyInspectionItvProblemId
        End Get
        Set(ByVal Value As Integer)
            m_PropertyInspectionItvProblemId = Value
        End Set
    End Property

#End Region

End Class
End Namespace
