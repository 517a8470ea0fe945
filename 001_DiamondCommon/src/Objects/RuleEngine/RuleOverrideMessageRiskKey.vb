' Describes one risk key inside an override message: whether it is included, whether it is
' ignored, an optional reason, and the override and message numbers that locate it. TypeName,
' UnitNumber and the other identifying values come from RuleMessageRiskKeyBase.
' RuleOverride.Create creates each key with IsIncluded True and copies those identifying values
' from the matching log risk key. It sets Ignore only for keys that match the level 2 package part
' or the level 3 key number.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Ralrolor.RuleEngine.Common

Namespace Objects.RuleEngine

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class RuleOverrideMessageRiskKey
        Inherits RuleMessageRiskKeyBase

#Region "Protected Property Variables"

        ''' <summary>
        ''' The trailing underscore is an explicit line continuation, so the attribute still applies
        ''' to m_IsIncluded.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="IsIncluded"), DataField("is_included")> _
        Protected m_IsIncluded As Boolean

        <DataMember(EmitDefaultValue:=False, Name:="RuleOverrideId"), DataField("rulesoverride_id")>
        Protected m_RuleOverrideId As Int32

        ''' <summary>
        ''' Both numbers are Int16 and hold at most 32767; Create leaves both at zero.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="RuleOverrideMessageRiskKeyNumber"), DataField("rulesoverridemessageriskkey_num")>
        Protected m_RuleOverrideMessageRiskKeyNumber As Int16

        <DataMember(EmitDefaultValue:=False, Name:="RuleOverrideMessageNumber"), DataField("rulesoverridemessage_num")>
        Protected m_RuleOverrideMessageNumber As Int16

        <DataMember(EmitDefaultValue:=False, Name:="Ignore"), DataField("ignore")>
        Protected m_Ignore As Boolean

        ''' <summary>
        ''' Create never sets Reason, so it stays Nothing and, with EmitDefaultValue False, is left
        ''' out of serialized output.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Reason"), DataField("reason")>
        Protected m_Reason As String

#End Region

#Region "Public Properties"

        Public Property IsIncluded As Boolean
            Get
                Return m_IsIncluded
            End Get
            Set(Value As Boolean)
                SetFieldValue(m_IsIncluded, Value, "IsIncluded", True)
            End Set
        End Property

        Public Property RuleOverrideId As Int32
            Get
                Return m_RuleOverrideId
            End Get
            Set(Value As Int32)
                SetFieldValue(m_RuleOverrideId, Value, "RuleOverrideId", True)
            End Set
        End Property

        Public Property RuleOverrideMessageRiskKeyNumber As Int16
            Get
                Return m_RuleOverrideMessageRiskKeyNumber
            End Get
            Set(Value As Int16)
                SetFieldValue(m_RuleOverrideMessageRiskKeyNumber, Value, "RuleOverrideMessageRiskKeyNumber", True)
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

        Public Property Ignore As Boolean
            Get
                Return m_Ignore
            End Get
            Set(Value As Boolean)
                SetFieldValue(m_Ignore, Value, "Ignore", True)
            End Set
        End Property

        Public Property Reason As String
            Get
                Return m_Reason
            End Get
            Set(Value As String)
                SetFieldValue(m_Reason, Value, "Reason", True)
            End Set
        End Property

#End Region

#Region "Public Methods"

        Public Overrides Function ToString() As String
            ' Pads both the override id and the unit number to four digits. RuleOverrideId 5,
            ' IsIncluded True, TypeName Vehicle and a numeric UnitNumber of 2 print
            ' "RuleOverrideId: 0005 IsIncluded: True [Vehicle 0002]".
            Return $"RuleOverrideId: {RuleOverrideId.ToString("0000")} IsIncluded: {IsIncluded.ToString()} " &
                   $"[{TypeName} {UnitNumber:0000}]"
        End Function

#End Region

    End Class

End Namespace
