' Represents a property inspection condition problem entry as a GenericVersionObject data contract
' whose only own state is an integer id. The row constructors pass the row to the base class, and
' the override reads propertyinspectionconditionproblem_id.
Imports System.Runtime.Serialization

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
Public Class PropertyInspectionConditionProblem : Inherits GenericVersionObject

    ''' <summary>
    ''' Serialized under its DataMember name; it stays 0 until it is loaded, set or deserialized.
    ''' </summary>
    <DataMember(Name:="PropertyInspectionConditionProblemId")> Private m_PropertyInspectionConditionProblemId As Integer

    Public Sub New()

    End Sub
    Public Sub New(drv As DataRowView)
        MyBase.New(drv)
    End Sub
    Public Sub New(dr As DataRow)
        MyBase.New(dr)
    End Sub
    Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
        PropertyInspectionConditionProblemId = dr("propertyinspectionconditionproblem_id")
    End Sub


#Region "Properties"
    Public Property PropertyInspectionConditionProblemId() As Integer
        Get
            Return m_PropertyInspectionConditionProblemId
        End Get
        Set(ByVal Value As Integer)
            m_PropertyInspectionConditionProblemId = Value
        End Set
    End Property

#End Region

End Class
End Namespace
