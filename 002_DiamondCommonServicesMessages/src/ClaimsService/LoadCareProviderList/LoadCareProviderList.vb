' Messages for loading a list of care provider entries as ComboData2 items. The request gives a
' care provider id and a work comp filter flag, and the response returns the items in an
' InsCollection. Request and Response wrap these payloads under fixed wrapper names.
Imports Diamond.Common.Objects.Claims
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ClaimsService.LoadCareProviderList
    <DataContract()>
    Public Class RequestData
        Inherits Messages.RequestDataBase

        <DataMember(Name:="ClaimCareProviderId", EmitDefaultValue:=False)>
        Private m_ClaimCareProviderId As Long
        ''' <summary>
        ''' A False flag is not written, so the flag appears in the message only when it is True.
        ''' </summary>
        <DataMember(Name:="FilterForWorkComp", EmitDefaultValue:=False)>
        Private m_FilterForWorkComp As Boolean

        Public Property ClaimCareProviderId() As Long
            Get
                Return m_ClaimCareProviderId
            End Get
            Set(ByVal Value As Long)
                m_ClaimCareProviderId = Value
            End Set
        End Property

        Public Property FilterForWorkComp() As Boolean
            Get
                Return m_FilterForWorkComp
            End Get
            Set(ByVal Value As Boolean)
                m_FilterForWorkComp = Value
            End Set
        End Property
    End Class


    <DataContract(), KnownType(GetType(ComboData2))>
    Public Class ResponseData
        Inherits Messages.ResponseDataBase

        ''' <summary>
        ''' The field is initialised to an empty collection, so the property does not start as
        ''' Nothing on the side that creates the response. An empty list is still written, and only
        ''' Nothing is omitted.
        ''' </summary>
        <DataMember(Name:="ClaimCareProviderList", EmitDefaultValue:=False)>
        Private m_ClaimCareProviderList As InsCollection(Of ComboData2) = New InsCollection(Of ComboData2)()
        Public Property ClaimCareProviderList() As InsCollection(Of ComboData2)
            Get
                Return m_ClaimCareProviderList
            End Get
            Set(ByVal Value As InsCollection(Of ComboData2))
                m_ClaimCareProviderList = Value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="LoadCareProviderList.Request")>
    Public Class Request
        Inherits Messages.RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadCareProviderList.Response")>
    Public Class Response
        Inherits Messages.ResponseBase(Of ResponseData)
    End Class

End Namespace
