' Defines the messages for loading company settings. The request declares no fields of its own,
' and the response returns two collections: the company settings and the links between settings
' and companies. Each data class is bound to its message as the type argument of the generic base
' it inherits.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.LoadCompanySettings
    ''' <summary>
    ''' Declares no members, so a caller has nothing to set beyond what RequestDataBase provides.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Both collections are left out of the message when Nothing, and the serializer does not
        ''' run initializers on read, so a missing element leaves the field Nothing.
        ''' </summary>
        <DataMember(Name:="CompanySettings", EmitDefaultValue:=False)> Private m_CompanySettings As InsCollection(Of Diamond.Common.Objects.Administration.CompanySetting)
        ''' <summary>
        ''' The wire name here is the singular CompanySettingsCompanyLink while the property below
        ''' is CompanySettingsCompanyLinks; clients match on the Name string, so renaming the
        ''' property does not change the message.
        ''' </summary>
        <DataMember(Name:="CompanySettingsCompanyLink", EmitDefaultValue:=False)> Private m_CompanySettingsCompanyLink As InsCollection(Of Diamond.Common.Objects.Administration.CompanySettingsCompanyLink)

        ''' <summary>
        ''' Returns the field as it stands, with no lazy creation, so callers receive Nothing when
        ''' no collection was set or sent and must check before iterating.
        ''' </summary>
        Public Property CompanySettings() As InsCollection(Of Diamond.Common.Objects.Administration.CompanySetting)
            Get
                Return Me.m_CompanySettings
            End Get
            Set(value As InsCollection(Of Diamond.Common.Objects.Administration.CompanySetting))
                Me.m_CompanySettings = value
            End Set
        End Property

        ''' <summary>
        ''' Exposes the field declared with the singular wire name; the property name and the
        ''' element name are kept separately.
        ''' </summary>
        Public Property CompanySettingsCompanyLinks() As InsCollection(Of Diamond.Common.Objects.Administration.CompanySettingsCompanyLink)
            Get
                Return Me.m_CompanySettingsCompanyLink
            End Get
            Set(value As InsCollection(Of Diamond.Common.Objects.Administration.CompanySettingsCompanyLink))
                Me.m_CompanySettingsCompanyLink = value
            End Set
        End Property

    End Class


    'Declares the message body for the request message
    <MessageContract(WrapperName:="LoadCompanySettings.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <summary>
    ''' WrapperName sets the element that wraps the response body.
    ''' </summary>
    <MessageContract(WrapperName:="LoadCompanySettings.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
