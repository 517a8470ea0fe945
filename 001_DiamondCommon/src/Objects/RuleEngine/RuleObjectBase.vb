' Root of the rule engine objects here, holding the rule id that the rule message and risk key
' bases inherit. ToString shows only the padded display form of that id.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects


Namespace Objects.RuleEngine
<Serializable()>
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<DataFieldMissing({"added_date"})>
Public MustInherit Class RuleObjectBase
    Inherits InsTableObject

    <DataField("rules_id")>
    <DataMember(Name:="RuleId", EmitDefaultValue:=False)>
    Protected m_RuleId As Integer

    Protected Sub New()
        MyBase.New()
    End Sub

    Public ReadOnly Property DisplayRuleId As String
        Get
            ' The "000" format pads to at least three digits: 7 gives "007", 0 gives "000", 1234
            ' stays "1234" and -5 gives "-005".
            Return (Me.RuleId.ToString("000"))
        End Get
    End Property

    Public Property RuleId As Integer
        Get
            Return Me.m_RuleId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Me.m_RuleId, value, "RuleId", True)
        End Set
    End Property

    Public Overrides Function ToString() As String
        Return Me.DisplayRuleId
    End Function
End Class
End Namespace
