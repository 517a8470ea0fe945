' Defines the message contract for loading the DocuSign custom tabs of one interface
' configuration. RequestData names the configuration by InterfaceConfigId, ResponseData returns
' the tabs as an InsCollection, and Request and Response bind those payloads to the
' ESign.LoadDocuSignCustomTabs wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ESignInterface

Namespace ThirdPartyService.ESign.LoadDocuSignCustomTabs

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An InterfaceConfigId of 0 is omitted because EmitDefaultValue is False, so the receiver
        ''' sees 0.
        ''' </summary>
        <DataMember(Name:="InterfaceConfigId", EmitDefaultValue:=False)>
        Private m_InterfaceConfigId As Integer
        Public Property InterfaceConfigId As Integer
            Get
                Return m_InterfaceConfigId
            End Get
            Set(value As Integer)
                m_InterfaceConfigId = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' KnownType registers DocuSignCustomTab so the serializer can read and write the collection's
    ''' elements.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(DocuSignCustomTab))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' There is no initializer, so the collection is Nothing until set; a Nothing collection is
        ''' not written and arrives as Nothing, not as an empty list.
        ''' </summary>
        <DataMember(Name:="DocuSignCustomTabs", EmitDefaultValue:=False)>
        Private m_DocuSignCustomTabs As InsCollection(Of DocuSignCustomTab)
        Public Property DocuSignCustomTabs As InsCollection(Of DocuSignCustomTab)
            Get
                Return m_DocuSignCustomTabs
            End Get
            Set(value As InsCollection(Of DocuSignCustomTab))
                m_DocuSignCustomTabs = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="ESign.LoadDocuSignCustomTabs.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class


    '<summary>Response message for the above request</summary>
    <MessageContract(WrapperName:="ESign.LoadDocuSignCustomTabs.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
