' Messages for loading all care providers. The request has no fields beyond its base, and the
' response returns an InsCollection of CareProvider objects, with KnownType adding CareProvider to
' the serializer's accepted types.
Imports Diamond.Common.Objects.Claims
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ClaimsService.LoadCareProviderMaintenance
    <DataContract()>
    Public Class RequestData
        Inherits Messages.RequestDataBase
    End Class


    <DataContract(), KnownType(GetType(CareProvider))>
    Public Class ResponseData
        Inherits Messages.ResponseDataBase

        ''' <summary>
        ''' The field begins as an empty collection, so an empty result is sent as an empty list.
        ''' Only a Nothing assigned through the setter is omitted.
        ''' </summary>
        <DataMember(Name:="ClaimCareProviders", EmitDefaultValue:=False)>
        Private m_ClaimCareProviders As InsCollection(Of CareProvider) = New InsCollection(Of CareProvider)()
        Public Property ClaimCareProviders() As InsCollection(Of CareProvider)
            Get
                Return m_ClaimCareProviders
            End Get
            Set(ByVal Value As InsCollection(Of CareProvider))
                m_ClaimCareProviders = Value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="LoadCareProviderMaintenance.Request")>
    Public Class Request
        Inherits Messages.RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadCareProviderMaintenance.Response")>
    Public Class Response
        Inherits Messages.ResponseBase(Of ResponseData)
    End Class

End Namespace
