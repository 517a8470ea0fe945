' Defines the messages for loading rule engine system data. The request adds no members of its
' own, and the response carries a single RuleEngineSystemData object. Request and Response bind
' the payloads to RequestBase and ResponseBase under fixed wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace DiamondComposerService.RuleEngineLoadSystemData
    ''' <summary>
    ''' With no members declared here, the request sends only what RequestDataBase contributes.
    ''' </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase


    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

            ''' <summary>
            ''' gets / sets RuleEngineSystemData
            ''' </summary>
            <DataMember(Name:="RuleEngineSystemData", EmitDefaultValue:=false)> _
            Private m_RuleEngineSystemData As Global.Diamond.Common.StaticDataManager.Composer.RuleEngineSystemData
            ''' <summary>
            ''' gets / sets system data
            ''' </summary>
            Public Property RuleEngineSystemData() As Global.Diamond.Common.StaticDataManager.Composer.RuleEngineSystemData
                Get
                    ' The object is omitted from the message when it is Nothing, and it reads back
                    ' as Nothing on the receiving side.
                    Return m_RuleEngineSystemData
                End Get
                Set(ByVal Value As Global.Diamond.Common.StaticDataManager.Composer.RuleEngineSystemData)
                    m_RuleEngineSystemData = Value
                End Set
            End Property
    End Class

    <MessageContract(WrapperName:="RuleEngineLoadSystemData.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
    <MessageContract(WrapperName:="RuleEngineLoadSystemData.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
