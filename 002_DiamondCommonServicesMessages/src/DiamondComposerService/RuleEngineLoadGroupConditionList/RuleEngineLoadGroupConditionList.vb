' Carries a request for a group condition list, keyed by customer, condition type, version and
' target product type version, and returns a single GroupConditionList. Request and Response wrap
' the payloads in named WCF message contracts. Members left at their type defaults are not put on
' the wire, while the two members that start at -1 are sent unless they are set to 0.
Imports Ralrolor.RuleEngine.Common

Namespace DiamondComposerService.RuleEngineLoadGroupConditionList
    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

        ''' <summary>
        ''' CustomerId, ConditionTypeId, VersionId and TargetProductTypeVersionId start at 0 and are
        ''' omitted until they are set to a nonzero value.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="CustomerId", EmitDefaultValue:=False)> _
        Private m_CustomerId As Int16

        <System.Runtime.Serialization.DataMember(Name:="ConditionTypeId", EmitDefaultValue:=False)> _
        Private m_ConditionTypeId As Int32

        <System.Runtime.Serialization.DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
        Private m_VersionId As Int32

        <System.Runtime.Serialization.DataMember(Name:="TargetProductTypeVersionId", EmitDefaultValue:=False)> _
        Private m_TargetProductTypeVersionId As Int32

        ''' <summary>
        ''' -1 differs from the Int16 default, so a new instance sends DispositionId as -1, and
        ''' setting it to 0 drops it from the message. The serializer does not run this initializer
        ''' on the receiving side, so an absent member arrives as 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="DispositionId", EmitDefaultValue:=False)> _
        Private m_DispositionId As Int16 = -1

        ''' <summary>
        ''' RevisionNum follows the same rule: -1 is sent, 0 is omitted, and an absent member reads
        ''' back as 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="RevisionNum", EmitDefaultValue:=False)> _
        Private m_RevisionNum As Int32 = -1

        ''' <summary>
        ''' LoadFromLocationTypeId and UsersId have no start value, so they travel only when
        ''' nonzero.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="LoadFromLocationTypeId", EmitDefaultValue:=False)> _
        Private m_LoadFromLocationTypeId As Int32

        <System.Runtime.Serialization.DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
        Private m_UsersId As Int32

        Public Property CustomerId() As Int16
            Get
                Return Me.m_CustomerId
            End Get
            Set(ByVal value As Int16)
                Me.m_CustomerId = value
            End Set
        End Property
        Public Property ConditionTypeId() As Int32
            Get
                Return Me.m_ConditionTypeId
            End Get
            Set(ByVal value As Int32)
                Me.m_ConditionTypeId = value
            End Set
        End Property
        Public Property VersionId() As Int32
            Get
                Return Me.m_VersionId
            End Get
            Set(ByVal value As Int32)
                Me.m_VersionId = value
            End Set
        End Property
        Public Property TargetProductTypeVersionId() As Int32
            Get
                Return Me.m_TargetProductTypeVersionId
            End Get
            Set(value As Int32)
                Me.m_TargetProductTypeVersionId = value
            End Set
        End Property
        Public Property DispositionId() As Int16
            Get
                Return Me.m_DispositionId
            End Get
            Set(value As Int16)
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

        Public Property LoadFromLocationTypeId() As Int32
            Get
                Return Me.m_LoadFromLocationTypeId
            End Get
            Set(ByVal value As Int32)
                Me.m_LoadFromLocationTypeId = value
            End Set
        End Property

        Public Property UsersId() As Int32
            Get
                Return Me.m_UsersId
            End Get
            Set(ByVal value As Int32)
                Me.m_UsersId = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' KnownType registers GroupConditionItem with the serializer, so instances of it can appear in
    ''' the graph under GroupConditionList.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(GroupConditionItem))>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        ''' <summary>
        ''' The whole list is one member: Nothing is not sent and reads back as Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="GroupConditionList", EmitDefaultValue:=False)> _
        Private m_GroupConditionList As GroupConditionList

        Public Property GroupConditionList() As GroupConditionList
            Get
                Return Me.m_GroupConditionList
            End Get
            Set(value As GroupConditionList)
                Me.m_GroupConditionList = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' WrapperName fixes the wrapper element names for this operation's request and response.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="RuleEngineLoadGroupConditionList.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
    <System.ServiceModel.MessageContract(WrapperName:="RuleEngineLoadGroupConditionList.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
