' Turns a row's alarm grade type id into an AlarmGradeType object that can be serialized. The
' DataRow and DataRowView constructors pass the row to GenericVersionObject first.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.vendor.example/common/objects/1.0")> _
    Public Class AlarmGradeType
        Inherits GenericVersionObject

#Region "Private Variables"
        <DataMember(Name:="AlarmGradeTypeId")> Private m_AlarmGradeTypeId As Integer
#End Region

#Region "Construtors"
        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' DataRow lookup by column name ignores case, so "AlarmGradeType_id" also matches a
            ' column named alarmgradetype_id. The value must be non-null.
            AlarmGradeTypeId = dr("AlarmGradeType_id")
        End Sub

        Public Property AlarmGradeTypeId() As Integer
            Get
                Return m_AlarmGradeTypeId
            End Get
            Set(ByVal value As Integer)
                m_AlarmGradeTypeId = value
            End Set
        End Property
    End Class
End Namespace
