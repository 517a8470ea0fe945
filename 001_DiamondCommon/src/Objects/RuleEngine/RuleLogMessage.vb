' A rule message stored in a rule log, typed over RuleLogMessageRiskKey so its RiskKeys list holds
' keys specific to the log. It adds the owning log id and a message number within that log.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Objects.RuleEngine
<Serializable()>
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
Public Class RuleLogMessage
    Inherits RuleMessageBase(Of RuleLogMessageRiskKey)

    <DataField("ruleslog_id")>
    <DataMember(Name:="RuleLogId", EmitDefaultValue:=False)>
    Protected m_RuleLogId As Integer

    ''' <summary>
    ''' A Short, so message numbers above 32767 do not fit.
    ''' </summary>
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

    Public Property RuleLogMessageNumber As Short
        Get
            Return Me.m_RuleLogMessageNumber
        End Get
        Set(value As Short)
            Me.SetFieldValue(Me.m_RuleLogMessageNumber, value, "RuleLogMessageNumber", True)
        End Set
    End Property

    Public Overrides Function ToString() As String
        ' Builds on the base text, which is the rule id and message. Rule 7 with message "Rate
        ' missing" in log 40 gives "007 Rate missing RuleLogId: 40".
        Return String.Format("{0} RuleLogId: {1}", MyBase.ToString, Me.RuleLogId.ToString)
    End Function
End Class
End Namespace
