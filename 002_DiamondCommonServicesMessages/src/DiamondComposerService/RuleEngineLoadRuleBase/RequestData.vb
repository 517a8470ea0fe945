Imports System.Runtime.Serialization

Namespace DiamondComposerService.RuleEngineLoadRuleBase
    ''' <summary>
    ''' Identifies which rule base to load by customer, company, state, line of business and rule.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' CustomerId is a Short, so it holds only -32768 to 32767. Like the other members without
        ''' a constructor default, a value of 0 is left out of the serialized message, and the
        ''' receiver reads 0 back the same way.
        ''' </summary>
        <DataMember(Name:="CustomerId", EmitDefaultValue:=False)> Private m_CustomerId As Short
        ''' <summary>
        ''' The Name arguments fix the wire names. Renaming these private fields or their properties
        ''' leaves the contract unchanged, but editing a Name string stops the other side from
        ''' matching that member.
        ''' </summary>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> Private m_CompanyId As Integer
        <DataMember(Name:="StateId", EmitDefaultValue:=False)> Private m_StateId As Integer
        <DataMember(Name:="LobId", EmitDefaultValue:=False)> Private m_LobId As Integer
        ''' <summary>
        ''' This member and the two marked in the constructor start at -1. If a caller sets one of
        ''' them to 0, it drops out of the message and looks the same as a value that was never set.
        ''' </summary>
        <DataMember(Name:="TargetProductTypeVersionId", EmitDefaultValue:=False)> Private m_TargetProductTypeVersionId As Integer
        ''' <summary>
        ''' DispositionId is a Short; its -1 start fits, values above 32767 do not.
        ''' </summary>
        <DataMember(Name:="DispositionId", EmitDefaultValue:=False)> Private m_DispositionId As Short
        <DataMember(Name:="RevisionNum", EmitDefaultValue:=False)> Private m_RevisionNum As Integer
        ''' <summary>
        ''' RuleId, WorkspaceRulesVersionId and RuleVersionNum start at 0, so nothing is sent for
        ''' them until a nonzero value is assigned. For example, a fresh RequestData with nothing
        ''' set sends only the three -1 members among those declared here.
        ''' </summary>
        <DataMember(Name:="RuleId", EmitDefaultValue:=False)> Private m_RuleId As Integer
        <DataMember(Name:="WorkspaceRulesVersionId", EmitDefaultValue:=False)> Private m_WorkspaceRulesVersionId As Integer
        <DataMember(Name:="RuleVersionNum", EmitDefaultValue:=False)> Private m_RuleVersionNum As Integer
        ''' <summary>
        ''' LoadFromLocation is a plain Integer with no range check in this class. Its 0 default is
        ''' omitted on the wire like the other zero-valued members.
        ''' </summary>
        <DataMember(Name:="LoadFromLocation", EmitDefaultValue:=False)> Private m_LoadFromLocation As Integer
        ''' <summary>
        ''' Both flags default to False, which is omitted on the wire; only True is actually sent.
        ''' </summary>
        <DataMember(Name:="IncludeDeletedRecords", EmitDefaultValue:=False)> Private m_IncludeDeletedRecords As Boolean
        <DataMember(Name:="IsSystemLevelRule", EmitDefaultValue:=False)> Private m_IsSystemLevelRule As Boolean

        ''' <summary>
        ''' These start at -1 rather than 0. The serializer never calls this constructor when
        ''' reading, so a member absent from the message arrives as 0. Because -1 is not a default
        ''' value, it is always sent.
        ''' </summary>
        Public Sub New()
            m_TargetProductTypeVersionId = -1
            m_DispositionId = -1
            m_RevisionNum = -1
        End Sub

        ''' <summary>
        ''' Every property reads or writes its backing field directly, with no validation. Negative
        ''' or out-of-range identifiers are accepted here, and whoever consumes the request decides
        ''' whether they are valid.
        ''' </summary>
        Public Property CustomerId() As Short
            Get
                Return m_CustomerId
            End Get
            Set(ByVal value As Short)
                m_CustomerId = value
            End Set
        End Property

        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                m_CompanyId = value
            End Set
        End Property

        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal value As Integer)
                m_StateId = value
            End Set
        End Property

        Public Property LobId() As Integer
            Get
                Return m_LobId
            End Get
            Set(ByVal value As Integer)
                m_LobId = value
            End Set
        End Property

        Public Property TargetProductTypeVersionId() As Integer
            Get
                Return m_TargetProductTypeVersionId
            End Get
            Set(ByVal value As Integer)
                m_TargetProductTypeVersionId = value
            End Set
        End Property

        ''' <summary>
        ''' The setter accepts any Short, including 0. Assigning 0 replaces the -1 default and makes
        ''' DispositionId disappear from the serialized message.
        ''' </summary>
        Public Property DispositionId() As Short
            Get
                Return m_DispositionId
            End Get
            Set(ByVal value As Short)
                m_DispositionId = value
            End Set
        End Property

        ''' <summary>
        ''' RevisionNum starts at -1, so it is sent even when never set. A receiver that sees -1 can
        ''' tell the caller left it alone, while an absent member deserializes as 0.
        ''' </summary>
        Public Property RevisionNum() As Integer
            Get
                Return m_RevisionNum
            End Get
            Set(ByVal value As Integer)
                m_RevisionNum = value
            End Set
        End Property

        Public Property RuleId() As Integer
            Get
                Return m_RuleId
            End Get
            Set(ByVal value As Integer)
                m_RuleId = value
            End Set
        End Property

        Public Property WorkspaceRulesVersionId() As Integer
            Get
                Return m_WorkspaceRulesVersionId
            End Get
            Set(ByVal value As Integer)
                m_WorkspaceRulesVersionId = value
            End Set
        End Property

        Public Property RuleVersionNum() As Integer
            Get
                Return m_RuleVersionNum
            End Get
            Set(ByVal value As Integer)
                m_RuleVersionNum = value
            End Set
        End Property

        Public Property LoadFromLocation As Integer
            Get
                Return m_LoadFromLocation
            End Get
            Set(ByVal value As Integer)
                m_LoadFromLocation = value
            End Set
        End Property

        Public Property IncludeDeletedRecords As Boolean
            Get
                Return m_IncludeDeletedRecords
            End Get
            Set(ByVal value As Boolean)
                m_IncludeDeletedRecords = value
            End Set
        End Property

        ''' <summary>
        ''' Setting this back to False after it was True removes it from the message. The receiver
        ''' then cannot tell an explicit False from a flag that was never touched, and the same
        ''' holds for IncludeDeletedRecords.
        ''' </summary>
        Public Property IsSystemLevelRule As Boolean
            Get
                Return m_IsSystemLevelRule
            End Get
            Set(ByVal value As Boolean)
                m_IsSystemLevelRule = value
            End Set
        End Property
    End Class
End Namespace
