' Generic base for rule messages. It holds the message text and a list of risk keys whose type
' each subclass fixes, limited to RuleMessageRiskKeyBase or a type derived from it. The list has a
' DataMember but no DataField, unlike the message text.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects


Namespace Objects.RuleEngine
<Serializable()>
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<KnownType(GetType(RuleMessageRiskKeyBase))>
<DataFieldMissing({"added_date"})>
Public MustInherit Class RuleMessageBase(Of TRiskKey As RuleMessageRiskKeyBase)
    Inherits RuleObjectBase

    <DataMember(Name:="RiskKeys", EmitDefaultValue:=False)>
    Protected m_RiskKeys As List(Of TRiskKey)

    <DataField("message_text")>
    <DataMember(Name:="Message", EmitDefaultValue:=False)>
    Protected m_Message As String

    Protected Sub New()
        MyBase.New()
    End Sub

    Public ReadOnly Property HasRiskKeys As Boolean
        Get
            ' Handles both null and empty, so a list that was never assigned and a list with zero
            ' keys both give False.
            Return (Me.RiskKeys IsNot Nothing) AndAlso (Me.RiskKeys.Count > 0)
        End Get
    End Property

    Public Property RiskKeys As List(Of TRiskKey)
        Get
            Return Me.m_RiskKeys
        End Get
        Set(value As List(Of TRiskKey))
            Me.SetFieldValue(Me.m_RiskKeys, value, "RiskKeys", True)
        End Set
    End Property

    Public Property Message As String
        Get
            Return Me.m_Message
        End Get
        Set(value As String)
            Me.SetFieldValue(Me.m_Message, value, "Message", True)
        End Set
    End Property

    Public Overrides Function ToString() As String
        ' A null Message still formats, and gives the rule id with a trailing space, such as "007
        ' ".
        Return String.Format("{0} {1}", MyBase.ToString(), Me.Message)

    End Function


End Class
End Namespace
