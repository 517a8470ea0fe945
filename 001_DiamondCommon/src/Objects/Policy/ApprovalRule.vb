' Holds one approval rule row for a policy image. Each field maps to a column of the ApprovalRules
' table through DataField and to a serialized member through DataMember, and approvalrules_id is
' the table's key. Every property setter sends its value to the inherited SetFieldValue together
' with the property name, so all changes follow one shared path in InsObject. The PolicyId and
' Authorities getters create an empty object on first read, so callers can use them without a null
' check, while the other reference-typed getters can return Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy

    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ApprovalRules", "approvalrules_id", New String() {"approvalrules_id"})>
    Partial Public Class ApprovalRule
        Inherits InsObject

#Region "Private Data Members"

        ''' <summary>
        ''' EmitDefaultValue False leaves this member out of serialized output while it is 0, so a
        ''' rule with no id carries no id element, and reading such data back leaves it 0.
        ''' </summary>
        <DataField("approvalrules_id")>
        <DataMember(Name:="ApprovalRulesId", EmitDefaultValue:=False)> Protected m_ApprovalRulesId As Integer

        <DataField("policy_id")>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Protected m_PolicyId As IdValue

        <DataField("policyimage_num")>
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Protected m_PolicyImageNum As Integer

        ''' <summary>
        ''' The string fields from here on keep the default EmitDefaultValue, so a Nothing value is
        ''' still written as an explicit null instead of being left out.
        ''' </summary>
        <DataField("rule_guid")>
        <DataMember(Name:="RuleGuid")> Protected m_RuleGuid As String

        <DataField("rule_name")>
        <DataMember(Name:="RuleName")> Protected m_RuleName As String

        <DataField("rule_message")>
        <DataMember(Name:="RuleMessage")> Protected m_RuleMessage As String

        <DataField("triggertype_id")>
        <DataMember(Name:="TriggerTypeId")> Protected m_TriggerTypeId As Byte

        <DataField("approval_name")>
        <DataMember(Name:="ApprovalName")> Protected m_ApprovalName As String

        <DataField("approval_date")>
        <DataMember(Name:="ApprovalDate")> Protected m_ApprovalDate As InsDateTime
        ''' <summary>
        ''' This field has only a DataMember and no DataField, so the authorities travel with the
        ''' serialized rule but no ApprovalRules column is bound to them.
        ''' </summary>
        <DataMember(Name:="Authorities", EmitDefaultValue:=False)>
        Protected m_Authorities As InsCollection(Of ApprovalRuleAuthority)

#End Region

#Region "Public Properties"

        Public Property ApprovalRulesId() As Integer
            Get
                Return Me.m_ApprovalRulesId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_ApprovalRulesId, value, NameOf(ApprovalRulesId), True)
            End Set
        End Property

        Public Property PolicyId() As IdValue
            Get
                ' Lazy creation assigns the field directly instead of going through SetFieldValue,
                ' so the first read never passes through the setter path.
                If Me.m_PolicyId Is Nothing Then
                    Me.m_PolicyId = New IdValue()
                End If
                Return Me.m_PolicyId
            End Get
            Set(value As IdValue)
                Me.SetFieldValue(Of IdValue)(Me.m_PolicyId, value, NameOf(PolicyId), True)
            End Set
        End Property

        Public Property PolicyImageNum() As Integer
            Get
                Return Me.m_PolicyImageNum
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_PolicyImageNum, value, NameOf(PolicyImageNum), True)
            End Set
        End Property

        Public Property RuleGuid() As String
            Get
                Return Me.m_RuleGuid
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_RuleGuid, value, NameOf(RuleGuid), True)
            End Set
        End Property

        Public Property RuleName() As String
            Get
                Return Me.m_RuleName
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_RuleName, value, NameOf(RuleName), True)
            End Set
        End Property

        Public Property RuleMessage() As String
            Get
                Return Me.m_RuleMessage
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_RuleMessage, value, NameOf(RuleMessage), True)
            End Set
        End Property

        Public Property TriggerTypeId() As Byte
            Get
                Return Me.m_TriggerTypeId
            End Get
            Set(value As Byte)
                Me.SetFieldValue(Of Byte)(Me.m_TriggerTypeId, value, NameOf(TriggerTypeId), True)
            End Set
        End Property

        Public Property ApprovalName() As String
            Get
                Return Me.m_ApprovalName
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_ApprovalName, value, NameOf(ApprovalName), True)
            End Set
        End Property

        Public Property ApprovalDate() As InsDateTime
            Get
                Return Me.m_ApprovalDate
            End Get
            Set(value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_ApprovalDate, value, NameOf(ApprovalDate), True)
            End Set
        End Property

        Public Property Authorities As InsCollection(Of ApprovalRuleAuthority)
            Get
                If m_Authorities Is Nothing Then
                    m_Authorities = New InsCollection(Of ApprovalRuleAuthority)
                End If
                Return m_Authorities
            End Get
            Set(value As InsCollection(Of ApprovalRuleAuthority))
                ' Unlike the other setters, this one passes a literal name and False as the last
                ' SetFieldValue argument. Because NameOf is not used, a rename of the property
                ' must be copied into this string by hand.
                SetFieldValue(Of InsCollection(Of ApprovalRuleAuthority))(m_Authorities, value, "Authorities", False)
            End Set
        End Property
#End Region

    End Class

End Namespace
