' Defines the message contract for saving the DocuSign custom tabs of one interface configuration.
' RequestData sends the configuration id plus the tabs in DocuSignCustomTabs and those in
' DeletedDocuSignCustomTabs as two separate collections, and ResponseData answers with Success.
' Request and Response bind these payloads to the ESign.SaveDocuSignCustomTabs wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ESignInterface

Namespace ThirdPartyService.ESign.SaveDocuSignCustomTabs

    ''' <summary>
    ''' Registering DocuSignCustomTab lets the elements of both collections be serialized.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(DocuSignCustomTab))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An InterfaceConfigId of 0 is not written, so the receiver reads 0.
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

        ''' <summary>
        ''' Either collection may be Nothing; a Nothing collection is left out of the message and
        ''' arrives as Nothing, so the receiver must not assume an empty list.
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

        ''' <summary>
        ''' This list is a separate member from DocuSignCustomTabs with the same rules: it starts as
        ''' Nothing and is omitted when Nothing, and nothing in this contract keeps a tab out of
        ''' both lists.
        ''' </summary>
        <DataMember(Name:="DeletedDocuSignCustomTabs", EmitDefaultValue:=False)>
        Private m_DeletedDocuSignCustomTabs As InsCollection(Of DocuSignCustomTab)
        Public Property DeletedDocuSignCustomTabs As InsCollection(Of DocuSignCustomTab)
            Get
                Return m_DeletedDocuSignCustomTabs
            End Get
            Set(value As InsCollection(Of DocuSignCustomTab))
                m_DeletedDocuSignCustomTabs = value
            End Set
        End Property

    End Class

    <DataContract>
    <KnownType(GetType(DocuSignCustomTab))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False Success is omitted from the message, so a missing element and an explicit False
        ''' read the same.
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

    ''' <summary>
    ''' Request adds no members; its body is the RequestData given as the generic argument.
    ''' </summary>
    <MessageContract(WrapperName:="ESign.SaveDocuSignCustomTabs.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class


    '<summary>Response message for the above request</summary>
    <MessageContract(WrapperName:="ESign.SaveDocuSignCustomTabs.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
