' Message types for deleting a company-settings-to-company link. RequestData carries the
' CompanySettingsCompanyLink to remove, and ResponseData reports Success. Request wraps the
' payload under the DeleteCompanySettingsCompanyLink.Request element name.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService

Namespace DeleteCompanySettingsCompanyLink

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Serialized from the field, not the property, so deserialization fills it without going
        ''' through the setter.
        ''' </summary>
        <DataMember(Name:="CompanySettingsCompanyLink", EmitDefaultValue:=False)>
        Private m_CompanySettingsCompanyLink As CompanySettingsCompanyLink

        Public Property CompanySettingsCompanyLink As CompanySettingsCompanyLink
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
        ''' A False value is omitted on the wire because EmitDefaultValue is False.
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


    <MessageContract(WrapperName:="DeleteCompanySettingsCompanyLink.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
End Namespace

End Namespace
