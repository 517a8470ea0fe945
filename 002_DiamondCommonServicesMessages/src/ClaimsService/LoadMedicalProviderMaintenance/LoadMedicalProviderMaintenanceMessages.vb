' Message contracts for loading medical providers for maintenance. The request data adds no fields
' of its own, and the response returns a collection of MedicalProvider objects.
Imports Diamond.Common.Objects.Claims.Claimant
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.LoadMedicalProviderMaintenance

    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    <DataContract>
    <KnownType(GetType(MedicalProvider))>
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' The initializer only applies to objects built with New. In a deserialized response whose
        ''' sender had Nothing here, the property stays Nothing.
        ''' </summary>
        <DataMember(Name:="MedicalProviders", EmitDefaultValue:=False)>
        Private m_MedicalProviders As New InsCollection(Of MedicalProvider)()
        Public Property MedicalProviders As InsCollection(Of MedicalProvider)
            Get
                Return m_MedicalProviders
            End Get
            Set(value As InsCollection(Of MedicalProvider))
                m_MedicalProviders = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="LoadMedicalProviderMaintenance.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadMedicalProviderMaintenance.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
