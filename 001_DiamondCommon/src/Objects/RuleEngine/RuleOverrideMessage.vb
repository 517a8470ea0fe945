' Carries one message of a rule override together with its risk keys. The key list comes from
' RuleMessageBase, typed to RuleOverrideMessageRiskKey. RuleOverride.Create builds these from log
' messages but copies only the message text, so RuleOverrideId and RuleOverrideMessageNumber are
' still zero after Create.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Ralrolor.RuleEngine.Common

Namespace Objects.RuleEngine

    ''' <summary>
    ''' KnownType registers the risk key class so the key list inherited from the generic base can
    ''' be serialized.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"),
     KnownType(GetType(RuleOverrideMessageRiskKey))>
    Public Class RuleOverrideMessage
        Inherits RuleMessageBase(Of RuleOverrideMessageRiskKey)

#Region "Protected Variables"

        <DataMember(EmitDefaultValue:=False, Name:="RuleOverrideId"), DataField("rulesoverride_id")>
        Protected m_RuleOverrideId As Int32

        ''' <summary>
        ''' The message number is an Int16, so it holds at most 32767.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="RuleOverrideMessageNumber"), DataField("rulesoverridemessage_num")>
        Protected m_RuleOverrideMessageNumber As Int16

#End Region

#Region "Public Properties"

        Public Property RuleOverrideId As Int32
            Get
                Return m_RuleOverrideId
            End Get
            Set(Value As Int32)
                SetFieldValue(m_RuleOverrideId, Value, "RuleOverrideId", True)
            End Set
        End Property

        Public Property RuleOverrideMessageNumber As Int16
            Get
                Return m_RuleOverrideMessageNumber
            End Get
            Set(Value As Int16)
                SetFieldValue(m_RuleOverrideMessageNumber, Value, "RuleOverrideMessageNumber", True)
            End Set
        End Property

#End Region

#Region "Public Methods"

        Public Overrides Function ToString() As String
            ' Appends the owning override id to the base text, for example ending in
            ' "RuleOverrideId: 12".
            Return $"{MyBase.ToString()} RuleOverrideId: {RuleOverrideId.ToString()}"
        End Function

#End Region

    End Class

End Namespace
