' Defines the request and response pair for saving rules. The request carries a list of
' RuleForUpdate objects and a DataTable of rule versions, and the response returns a Success flag.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Ralrolor.RuleEngine.Common

Namespace DiamondUpdateService.RuleEngineSaveRulesToDiamond
    ''' <summary>
    ''' KnownType registers GenericRule so the serializer accepts GenericRule instances where this
    ''' contract's declared types allow a base type.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(GenericRule))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Rules and RulesVersions are independent members. Either may be Nothing, and it is then
        ''' omitted.
        ''' </summary>
        <DataMember(Name:="Rules", EmitDefaultValue:=False)>
        Private m_Rules As List(Of RuleForUpdate)

        <DataMember(Name:="RulesVersions", EmitDefaultValue:=False)>
        Private m_RulesVersions As DataTable

        Public Property Rules As List(Of RuleForUpdate)
            Get
                Return m_Rules
            End Get
            Set(value As List(Of RuleForUpdate))
                m_Rules = value
            End Set
        End Property

        Public Property RulesVersions As DataTable
            Get
                Return m_RulesVersions
            End Get
            Set(value As DataTable)
                m_RulesVersions = value
            End Set
        End Property
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False Success is not sent and reads back as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="RuleEngineSaveRulesToDiamond.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="RuleEngineSaveRulesToDiamond.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
