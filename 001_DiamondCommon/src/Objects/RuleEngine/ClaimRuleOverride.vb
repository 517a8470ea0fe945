' Extends a rule override with the claim control id it applies to, stored through the inherited
' SetFieldValue. ToString puts "C" and that id in front of the base text.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects


Namespace Objects.RuleEngine
<Serializable()>
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
Public Class ClaimRuleOverride
    Inherits RuleOverride


    <DataField("claimcontrol_id")>
    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
    Protected m_ClaimControlId As Integer
    Public Sub New()
        MyBase.New()
    End Sub

    Public Property ClaimControlId As Integer
        Get
            Return Me.m_ClaimControlId
        End Get
        Set(value As Integer)
            ' The name is a string literal, not NameOf, so a rename of the property must update it
            ' too.
            Me.SetFieldValue(Me.m_ClaimControlId, value, "ClaimControlId", True)
        End Set
    End Property

    Public Overrides Function ToString() As String
        ' With claim control 12 this gives "C 12 " followed by the RuleOverride text.
        Return String.Format("C {0} {1}", Me.ClaimControlId.ToString, MyBase.ToString)
    End Function
End Class
End Namespace
