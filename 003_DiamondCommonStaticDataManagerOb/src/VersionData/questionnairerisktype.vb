' Turns a lookup row into a GenericVersionObject with one extra integer id, serialized as
' "QuestionnaireRiskTypeId". The base constructors receive the row, and this class reads only its
' own column.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class QuestionnaireRiskType
        Inherits GenericVersionObject

        <DataMemberAttribute([Name]:="QuestionnaireRiskTypeId")> _
        Private m_QuestionnaireRiskTypeId As Integer

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Neither a missing column nor a DBNull value is checked for, so both surface as
        ''' exceptions during the load.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.QuestionnaireRiskTypeId = dr.Item("questionnairerisktype_id")
        End Sub

        Public Property QuestionnaireRiskTypeId() As Integer
            Get
                Return Me.m_QuestionnaireRiskTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_QuestionnaireRiskTypeId = value
            End Set
        End Property
    End Class
End Namespace
