' Carries a request for one XAML rule, identified by rule, workspace rule and rule version numbers
' within a customer, company, state, LobId and target product type version scope. It returns the
' rule as a RuleData.XamlRule, and Request and Response wrap the payloads in named WCF message
' contracts. Integer and Boolean members at their type defaults are omitted from the message,
' while the three members that start at -1 are sent unless they are set to 0.
Imports Ralrolor.RuleEngine.Common.Objects

Namespace DiamondComposerService.RuleEngineLoadXamlRule
    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

        ''' <summary>
        ''' CustomerId, CompanyId, StateId and LobId start at 0 and are sent only when nonzero.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="CustomerId", EmitDefaultValue:=False)> _
        Private m_CustomerId As Int16

        <System.Runtime.Serialization.DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
        Private m_CompanyId As Int32

        <System.Runtime.Serialization.DataMember(Name:="StateId", EmitDefaultValue:=False)> _
        Private m_StateId As Int32

        <System.Runtime.Serialization.DataMember(Name:="LobId", EmitDefaultValue:=False)> _
        Private m_LobId As Int32

        ''' <summary>
        ''' TargetProductTypeVersionId, DispositionId and RevisionNum start at -1, which is not a
        ''' type default, so a new instance sends all three as -1. Setting one of them to 0 drops it
        ''' from the message. Because the serializer does not run field initializers, the receiver
        ''' then sees 0, not -1.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="TargetProductTypeVersionId", EmitDefaultValue:=False)> _
        Private m_TargetProductTypeVersionId As Int32 = -1

        <System.Runtime.Serialization.DataMember(Name:="DispositionId", EmitDefaultValue:=False)> _
        Private m_DispositionId As Int16 = -1

        <System.Runtime.Serialization.DataMember(Name:="RevisionNum", EmitDefaultValue:=False)> _
        Private m_RevisionNum As Int32 = -1

        ''' <summary>
        ''' RuleId, WorkspaceRuleId and RuleVersionNum have no start value and are omitted while
        ''' they are 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="RuleId", EmitDefaultValue:=False)> _
        Private m_RuleId As Int32

        <System.Runtime.Serialization.DataMember(Name:="WorkspaceRuleId", EmitDefaultValue:=False)> _
        Private m_WorkspaceRuleId As Int32

        <System.Runtime.Serialization.DataMember(Name:="RuleVersionNum", EmitDefaultValue:=False)> _
        Private m_RuleVersionNum As Int32

        ''' <summary>
        ''' The wire name here is LoadFromLocation, not the LoadFromLocationTypeId used by the other
        ''' request contracts, so a client must send this exact name for the value to be read.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="LoadFromLocation", EmitDefaultValue:=False)> _
        Private m_LoadFromLocation As Int32

        ''' <summary>
        ''' Booleans default to False, so only True is sent, and a missing member reads back as
        ''' False.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="IncludeDeletedRecords", EmitDefaultValue:=False)> _
        Private m_IncludeDeletedRecords As Boolean

        ''' <summary>
        ''' IsSystemLevelRule follows the same rule and is on the wire only when True.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="IsSystemLevelRule", EmitDefaultValue:=False)> _
        Private m_IsSystemLevelRule As Boolean

        Public Property CustomerId() As Int16
            Get
                Return Me.m_CustomerId
            End Get
            Set(ByVal value As Int16)
                Me.m_CustomerId = value
            End Set
        End Property

        Public Property CompanyId() As Int32
            Get
                Return Me.m_CompanyId
            End Get
            Set(ByVal value As Int32)
                Me.m_CompanyId = value
            End Set
        End Property

        Public Property StateId() As Int32
            Get
                Return Me.m_StateId
            End Get
            Set(ByVal value As Int32)
                Me.m_StateId = value
            End Set
        End Property

        Public Property LobId() As Int32
            Get
                Return Me.m_LobId
            End Get
            Set(ByVal value As Int32)
                Me.m_LobId = value
            End Set
        End Property

        Public Property TargetProductTypeVersionId() As Int32
            Get
                Return Me.m_TargetProductTypeVersionId
            End Get
            Set(ByVal value As Int32)
                Me.m_TargetProductTypeVersionId = value
            End Set
        End Property

        Public Property DispositionId() As Int16
            Get
                Return Me.m_DispositionId
            End Get
            Set(ByVal value As Int16)
                Me.m_DispositionId = value
            End Set
        End Property

        Public Property RevisionNum() As Int32
            Get
                Return Me.m_RevisionNum
            End Get
            Set(ByVal value As Int32)
                Me.m_RevisionNum = value
            End Set
        End Property

        Public Property RuleId() As Int32
            Get
                Return Me.m_RuleId
            End Get
            Set(ByVal value As Int32)
                Me.m_RuleId = value
            End Set
        End Property

        Public Property WorkspaceRuleId() As Int32
            Get
                Return Me.m_WorkspaceRuleId
            End Get
            Set(ByVal value As Int32)
                Me.m_WorkspaceRuleId = value
            End Set
        End Property

        Public Property RuleVersionNum() As Int32
            Get
                Return Me.m_RuleVersionNum
            End Get
            Set(ByVal value As Int32)
                Me.m_RuleVersionNum = value
            End Set
        End Property

        Public Property LoadFromLocation() As Int32
            Get
                Return Me.m_LoadFromLocation
            End Get
            Set(ByVal value As Int32)
                Me.m_LoadFromLocation = value
            End Set
        End Property

        Public Property IncludeDeletedRecords() As Boolean
            Get
                Return Me.m_IncludeDeletedRecords
            End Get
            Set(ByVal value As Boolean)
                Me.m_IncludeDeletedRecords = value
            End Set
        End Property

        Public Property IsSystemLevelRule() As Boolean
            Get
                Return Me.m_IsSystemLevelRule
            End Get
            Set(ByVal value As Boolean)
                Me.m_IsSystemLevelRule = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' ResponseData holds a single rule rather than a list.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        ''' <summary>
        ''' A Nothing rule is not written, so a receiver sees Nothing both when no rule was set and
        ''' when the member is absent.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="XamlRule", EmitDefaultValue:=False)> _
        Private m_XamlRule As RuleData.XamlRule

        Public Property XamlRule() As RuleData.XamlRule
            Get
                Return Me.m_XamlRule
            End Get
            Set(ByVal value As RuleData.XamlRule)
                Me.m_XamlRule = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' WrapperName fixes the wrapper element names for this operation's request and response,
    ''' independent of the class names.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="RuleEngineLoadXamlRule.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="RuleEngineLoadXamlRule.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
