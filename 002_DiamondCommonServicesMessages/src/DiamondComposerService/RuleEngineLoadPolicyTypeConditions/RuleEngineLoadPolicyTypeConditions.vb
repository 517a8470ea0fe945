' Defines the messages for loading policy type conditions. The request carries CustomerId,
' TargetProductTypeVersionId, DispositionId, RevisionNum, LoadFromLocationTypeId and UsersId, and
' the response returns a list of PolicyTypeCondition objects. Values sit in private fields marked
' as data members, and the public properties pass straight through to them without checks. Request
' and Response bind the two payloads to RequestBase and ResponseBase under fixed wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace DiamondComposerService.RuleEngineLoadPolicyTypeConditions

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' gets / sets CustomerId
        ''' </summary>
        <DataMember(Name:="CustomerId", EmitDefaultValue:=false)> _
        Private m_CustomerId As Int16
        ''' <summary>
        ''' gets / sets Customer Id
        ''' </summary>
        Public Property CustomerId() As Int16
            Get
                ' The Int16 field limits CustomerId to -32768 through 32767, and at 0 the member
                ' is left out of the message.
                Return m_CustomerId
            End Get
            Set(ByVal Value As Int16)
                m_CustomerId = Value
            End Set
        End Property

            ''' <summary>
            ''' gets / sets TargetProductTypeVersionId
            ''' </summary>
            <DataMember(Name:="TargetProductTypeVersionId", EmitDefaultValue:=false)> _
            Private m_TargetProductTypeVersionId As Int32
            ''' <summary>
            ''' gets / sets Target Product Type Version Id
            ''' </summary>
            Public Property TargetProductTypeVersionId() As Int32
                Get
                    ' TargetProductTypeVersionId has no initializer, so a request that never sets
                    ' it omits the member and the receiver reads 0.
                    Return m_TargetProductTypeVersionId
                End Get
                Set(ByVal Value As Int32)
                    m_TargetProductTypeVersionId = Value
                End Set
            End Property

        ''' <summary>
        ''' gets / sets DispositionId
        ''' </summary>
        <DataMember(Name:="DispositionId", EmitDefaultValue:=false)> _
        Private m_DispositionId As Int16 = -1
        ''' <summary>
        ''' gets / sets Disposition Id
        ''' </summary>
        Public Property DispositionId() As Int16
            Get
                ' DispositionId starts at -1 for an object built with New, and because -1 is not
                ' the default it is sent even when untouched.
                Return m_DispositionId
            End Get
            Set(ByVal Value As Int16)
                m_DispositionId = Value
            End Set
        End Property
        ''' <summary>
        ''' gets / sets RevisionNum
        ''' </summary>
        <DataMember(Name:="RevisionNum", EmitDefaultValue:=false)> _
        Private m_RevisionNum As Int32 = -1
        ''' <summary>
        ''' gets / sets revision number
        ''' </summary>
        Public Property RevisionNum() As Int32
            Get
                ' RevisionNum also starts at -1. The serializer skips only the value 0, and it
                ' does not run field initializers when reading, so a missing member becomes 0.
                ' Keep -1 and the receiver sees -1; set 0 and the member is dropped, so the
                ' receiver still sees 0.
                Return m_RevisionNum
            End Get
            Set(ByVal Value As Int32)
                m_RevisionNum = Value
            End Set
        End Property

        ''' <summary>
        ''' gets / sets LoadFromLocationTypeId
        ''' </summary>
        <DataMember(Name:="LoadFromLocationTypeId", EmitDefaultValue:=false)> _
        Private m_LoadFromLocationTypeId As Int32
        ''' <summary>
        ''' gets / sets Load From Location Type Id
        ''' </summary>
        Public Property LoadFromLocationTypeId() As Int32
            Get
                ' LoadFromLocationTypeId defaults to 0, so it is sent only once a nonzero value
                ' has been set.
                Return m_LoadFromLocationTypeId
            End Get
            Set(ByVal Value As Int32)
                m_LoadFromLocationTypeId = Value
            End Set
        End Property

        ''' <summary>
        ''' gets / sets UsersId
        ''' </summary>
        <DataMember(Name:="UsersId", EmitDefaultValue:=false)> _
        Private m_UsersId As Int32
        ''' <summary>
        ''' gets / sets Users Id
        ''' </summary>
        Public Property UsersId() As Int32
            Get
                ' UsersId, like the other Int32 fields without an initializer, is omitted while it
                ' holds 0.
                Return m_UsersId
            End Get
            Set(ByVal Value As Int32)
                m_UsersId = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' KnownType registers PolicyTypeCondition so that the serializer accepts it as the item type
    ''' of the returned list.
    ''' </summary>
    <DataContract()> _
    <KnownType(GetType(Ralrolor.RuleEngine.Common.PolicyTypeCondition))> _
    Public Class ResponseData
        Inherits ResponseDataBase

            ''' <summary>
            ''' gets / sets PolicyTypeConditions
            ''' </summary>
            <DataMember(Name:="PolicyTypeConditions", EmitDefaultValue:=false)> _
            Private m_PolicyTypeConditions As List(Of Ralrolor.RuleEngine.Common.PolicyTypeCondition)
            ''' <summary>
            ''' gets / sets list of PolicyTypeConditions
            ''' </summary>
            Public Property PolicyTypeConditions() As List(Of Ralrolor.RuleEngine.Common.PolicyTypeCondition)
                Get
                    ' A list left as Nothing is omitted and reads back as Nothing. An empty list
                    ' is still written and reads back empty.
                    Return m_PolicyTypeConditions
                End Get
                Set(ByVal Value As List(Of Ralrolor.RuleEngine.Common.PolicyTypeCondition))
                    m_PolicyTypeConditions = Value
                End Set
            End Property
    End Class

    <MessageContract(WrapperName:="RuleEngineLoadPolicyTypeConditions.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
    <MessageContract(WrapperName:="RuleEngineLoadPolicyTypeConditions.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
