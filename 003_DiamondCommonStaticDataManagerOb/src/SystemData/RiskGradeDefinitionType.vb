' Lookup entry for a risk grade definition type that adds an integer id, an action string and a
' code to GenericDescriptionSystemObject. The DataRowView constructor hands the view itself, not
' its Row, to the base, so it uses a different base overload from the DataRow constructor. The
' override then reads riskgradedefinitiontype_id, action and code.
Imports System.Runtime.Serialization
Imports Diamond.Common.StaticDataManager.Objects.SystemData

Namespace SystemData

    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class RiskGradeDefinitionType
        Inherits GenericDescriptionSystemObject

#Region " Member Variables "

        <DataMember(Name:="RiskGradeDefinitionTypeId")> Private m_RiskGradeDefinitionTypeId As Integer
        <DataMember(Name:="Action")> Private m_Action As String
        <DataMember(Name:="Code")> Private m_Code As String

#End Region

#Region " Public Methods "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region

#Region " Private Methods & Functions "

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' CType to Integer converts like CInt and throws InvalidCastException on a DBNull id.
            ' Convert.ToString returns an empty string for DBNull, so a null action or code loads
            ' as an empty string rather than Nothing.
            RiskGradeDefinitionTypeId = CType(dr("riskgradedefinitiontype_id"), Integer)
            Action = Convert.ToString(dr("action"))
            Code = Convert.ToString(dr("code"))
        End Sub

#End Region

#Region " Public Properties "

        Public Property RiskGradeDefinitionTypeId() As Integer
            Get
                Return m_RiskGradeDefinitionTypeId
            End Get
            Set(ByVal Value As Integer)
                m_RiskGradeDefinitionTypeId = Value
            End Set
        End Property

        Public Property Action() As String
            Get
                Return m_Action
            End Get
            Set(ByVal Value As String)
                m_Action = Value
            End Set
        End Property

        Public Property Code() As String
            Get
                Return m_Code
            End Get
            Set(ByVal Value As String)
                m_Code = Value
            End Set
        End Property

#End Region


    End Class

End Namespace
