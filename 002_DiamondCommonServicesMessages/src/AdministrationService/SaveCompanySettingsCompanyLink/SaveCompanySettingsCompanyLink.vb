' Defines the messages for saving one link between a company setting and a company. The request
' carries the CompanySettingsCompanyLink to save and the response returns a
' CompanySettingsCompanyLink. Both data classes use the same wire name and are bound to their
' messages as type arguments of the generic request and response bases.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.SaveCompanySettingsCompanyLink
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' If left Nothing, the element is not written and the service receives Nothing.
        ''' </summary>
        <DataMember(Name:="CompanySettingsCompanyLink", EmitDefaultValue:=False)> Private m_CompanySettingsCompanyLink As CompanySettingsCompanyLink

        Public Property CompanySettingsCompanyLink() As CompanySettingsCompanyLink
            Get
                Return Me.m_CompanySettingsCompanyLink
            End Get
            Set(value As CompanySettingsCompanyLink)
                Me.m_CompanySettingsCompanyLink = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The link received here is deserialized from the response on its own, so it is a separate
        ''' instance from the one sent in the request; Nothing is omitted and reads back as Nothing.
        ''' </summary>
        <DataMember(Name:="CompanySettingsCompanyLink", EmitDefaultValue:=False)> Private m_CompanySettingsCompanyLink As CompanySettingsCompanyLink

        Public Property CompanySettingsCompanyLink() As CompanySettingsCompanyLink
            Get
                Return Me.m_CompanySettingsCompanyLink
            End Get
            Set(value As CompanySettingsCompanyLink)
                Me.m_CompanySettingsCompanyLink = value
            End Set
        End Property

    End Class


    'Declares the message body for the request message
    <MessageContract(WrapperName:="SaveCompanySettingsCompanyLink.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <summary>
    ''' WrapperName sets the element that wraps the response body.
    ''' </summary>
    <MessageContract(WrapperName:="SaveCompanySettingsCompanyLink.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
