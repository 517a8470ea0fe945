' Carries a request for policy status conditions, keyed by customer and target product type
' version, with disposition, revision, load location type and user members. It returns a list of
' PolicyStatusCondition items, and Request and Response wrap the payloads in named WCF message
' contracts.
Imports Ralrolor.RuleEngine.Common

Namespace DiamondComposerService.RuleEngineLoadPolicyStatusConditions
    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

        ''' <summary>
        ''' CustomerId and TargetProductTypeVersionId start at 0 and, with EmitDefaultValue False,
        ''' are sent only when nonzero.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="CustomerId", EmitDefaultValue:=False)> _
        Private m_CustomerId As Int16

        <System.Runtime.Serialization.DataMember(Name:="TargetProductTypeVersionId", EmitDefaultValue:=False)> _
        Private m_TargetProductTypeVersionId As Int32

        ''' <summary>
        ''' The -1 start value is not the Int16 default, so it is sent. A value of 0 is omitted, and
        ''' a missing member is 0 on the receiver because the serializer skips field initializers.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="DispositionId", EmitDefaultValue:=False)> _
        Private m_DispositionId As Int16 = -1

        ''' <summary>
        ''' RevisionNum keeps the same -1 rule as an Int32.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="RevisionNum", EmitDefaultValue:=False)> _
        Private m_RevisionNum As Int32 = -1

        ''' <summary>
        ''' There is no start value here, so 0 is not sent and reads back as 0, and UsersId below
        ''' behaves the same way.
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
    ''' KnownType registers PolicyStatusCondition with the serializer for the list items below.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(PolicyStatusCondition))>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        ''' <summary>
        ''' Nothing is not written and reads back as Nothing, while an empty list is written and
        ''' reads back empty.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="PolicyStatusConditions", EmitDefaultValue:=False)> _
        Private m_PolicyStatusConditions As List(Of PolicyStatusCondition)

        Public Property PolicyStatusConditions() As List(Of PolicyStatusCondition)
            Get
                Return Me.m_PolicyStatusConditions
            End Get
            Set(value As List(Of PolicyStatusCondition))
                Me.m_PolicyStatusConditions = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The wrapper names tie each message to the RuleEngineLoadPolicyStatusConditions operation on
    ''' the wire.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="RuleEngineLoadPolicyStatusConditions.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
    <System.ServiceModel.MessageContract(WrapperName:="RuleEngineLoadPolicyStatusConditions.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
