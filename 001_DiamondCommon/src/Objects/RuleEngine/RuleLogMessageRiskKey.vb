' One risk key attached to a rule log message. It is identified by the log id, the message number
' within that log and its own key number, and each of these is set through SetFieldValue. The log
' id and message number use the same columns as RuleLogMessage, which ties each key to the message
' whose RiskKeys list it belongs to.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects


Namespace Objects.RuleEngine
<Serializable()>
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
Public Class RuleLogMessageRiskKey
    Inherits RuleMessageRiskKeyBase

    <DataField("ruleslog_id")>
    <DataMember(Name:="RuleLogId", EmitDefaultValue:=False)>
    Protected m_RuleLogId As Integer

    <DataField("ruleslogmessageriskkey_num")>
    <DataMember(Name:="RuleLogMessageRiskKeyNumber", EmitDefaultValue:=False)>
    Protected m_RuleLogMessageRiskKeyNumber As Short

    <DataField("ruleslogmessage_num")>
    <DataMember(Name:="RuleLogMessageNumber", EmitDefaultValue:=False)>
    Protected m_RuleLogMessageNumber As Short

    Public Sub New()
        MyBase.New()
    End Sub

    Public Property RuleLogId As Integer
        Get
            Return Me.m_RuleLogId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Me.m_RuleLogId, value, "RuleLogId", True)
        End Set
    End Property

    Public Property RuleLogMessageRiskKeyNumber As Short
        Get
            ' Both numbers are Short, matching RuleLogMessage.RuleLogMessageNumber, so values copy
            ' across without conversion.
            Return Me.m_RuleLogMessageRiskKeyNumber
        End Get
        Set(value As Short)
            Me.SetFieldValue(Me.m_RuleLogMessageRiskKeyNumber, value, "RuleLogMessageRiskKeyNumber", True)
        End Set
    End Property

    Public Property RuleLogMessageNumber As Short
        Get
            Return Me.m_RuleLogMessageNumber
        End Get
        Set(value As Short)
            Me.SetFieldValue(Me.m_RuleLogMessageNumber, value, "RuleLogMessageNumber", True)
        End Set
    End Property

    Public Overrides Function ToString() As String
        ' Returns only the base risk key text, so none of the three keys declared here appear in
        ' it.
        Return MyBase.ToString()
    End Function
End Class
End Namespace
