' Defines the messages for loading rule versions. The request carries CustomerId, CompanyId,
' StateId, LobId, TargetProductTypeVersionId, DispositionId and RevisionNum, and the response
' returns a list of RuleVersion objects. Each value is held in a private field marked as the data
' member, and its public property passes reads and writes straight through. The field's Name
' argument, not the property, therefore decides what goes on the wire. Request and Response bind
' the payloads to RequestBase and ResponseBase under fixed wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace DiamondComposerService.RuleEngineLoadAllRuleVersions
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
                ' CustomerId is Int16, so only values from -32768 to 32767 fit. Because
                ' EmitDefaultValue is false, a value of 0 is not sent.
                Return m_CustomerId
            End Get
            Set(ByVal Value As Int16)
                m_CustomerId = Value
            End Set
        End Property

        ''' <summary>
        ''' gets / sets company
        ''' </summary>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=false)> _
        Private m_CompanyId As Int32
        ''' <summary>
        ''' gets / sets company
        ''' </summary>
        Public Property CompanyId() As Int32
            Get
                ' VB identifiers are case-insensitive, so m_companyId is the same field that the
                ' setter writes as m_CompanyId.
                Return m_companyId
            End Get
            Set(ByVal Value As Int32)
                m_CompanyId = Value
            End Set
        End Property

        ''' <summary>
        ''' gets / sets StateId
        ''' </summary>
        <DataMember(Name:="StateId", EmitDefaultValue:=false)> _
        Private m_StateId As Int32
        ''' <summary>
        ''' gets / sets state
        ''' </summary>
        Public Property StateId() As Int32
            Get
                Return m_StateId
            End Get
            Set(ByVal Value As Int32)
                m_StateId = Value
            End Set
        End Property

        ''' <summary>
        ''' gets / sets LobId
        ''' </summary>
        <DataMember(Name:="LobId", EmitDefaultValue:=false)> _
        Private m_LobId As Int32
        ''' <summary>
        ''' gets / sets Lob
        ''' </summary>
        Public Property LobId() As Int32
            Get
                Return m_LobId
            End Get
            Set(ByVal Value As Int32)
                m_LobId = Value
            End Set
        End Property

            ''' <summary>
            ''' gets / sets TargetProductTypeVersionId
            ''' </summary>
            <DataMember(Name:="TargetProductTypeVersionId", EmitDefaultValue:=false)> _
            Private m_TargetProductTypeVersionId As Int32 = -1
            ''' <summary>
            ''' gets / sets Target Product Type Version Id
            ''' </summary>
            Public Property TargetProductTypeVersionId() As Int32
                Get
                    ' The field starts at -1 when the object is built with New, and because -1 is
                    ' not the Int32 default it is sent even if never set; only 0 is omitted. The
                    ' DataContractSerializer does not run field initializers when reading, so an
                    ' omitted member arrives as 0, not -1. Leave it at -1 and the receiver sees
                    ' -1; set it to 0 and the member is dropped and the receiver sees 0.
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
                ' DispositionId follows the same rule, starting at -1 for new objects and being
                ' omitted only at 0. It is Int16, so values must fit in -32768 to 32767.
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
        Private m_RevisionNum As Int32
        ''' <summary>
        ''' gets / sets revision number
        ''' </summary>
        Public Property RevisionNum() As Int32
            Get
                ' RevisionNum has no initializer here, so a new request leaves it at 0 and the
                ' member is not sent at all.
                Return m_RevisionNum
            End Get
            Set(ByVal Value As Int32)
                m_RevisionNum = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' KnownType registers XamlRule with the serializer so that instances of it met in the response
    ''' graph are accepted and kept as that type.
    ''' </summary>
    <DataContract()> _
    <KnownType(GetType(Ralrolor.RuleEngine.Common.Objects.RuleData.XamlRule))> _
    Public Class ResponseData
        Inherits ResponseDataBase

            ''' <summary>
            ''' gets / sets RuleVersions
            ''' </summary>
            <DataMember(Name:="RuleVersions", EmitDefaultValue:=false)> _
            Private m_RuleVersions As List(Of Ralrolor.RuleEngine.Common.Objects.RuleData.RuleVersion)
            ''' <summary>
            ''' gets / sets list of RuleVersions
            ''' </summary>
            Public Property RuleVersions() As List(Of Ralrolor.RuleEngine.Common.Objects.RuleData.RuleVersion)
                Get
                    ' A list left as Nothing is omitted and reads back as Nothing. An empty list
                    ' is still written and reads back empty, so the receiver can tell the two
                    ' apart.
                    Return m_RuleVersions
                End Get
                Set(ByVal Value As List(Of Ralrolor.RuleEngine.Common.Objects.RuleData.RuleVersion))
                    m_RuleVersions = Value
                End Set
            End Property
    End Class

    ''' <summary>
    ''' The wrapper names become the body's enclosing element, so both ends must use the same
    ''' strings.
    ''' </summary>
    <MessageContract(WrapperName:="RuleEngineLoadAllRuleVersions.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
    <MessageContract(WrapperName:="RuleEngineLoadAllRuleVersions.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
