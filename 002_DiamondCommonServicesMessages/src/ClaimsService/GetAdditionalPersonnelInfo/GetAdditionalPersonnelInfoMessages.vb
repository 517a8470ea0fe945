' Message contracts for the GetAdditionalPersonnelInfo operation, which sends a ClaimPersonnel
' object and receives one back. RequestData and ResponseData each hold one ClaimPersonnel, and
' Request and Response wrap them under the named message wrappers.
Imports Diamond.Common.Objects.Claims.Personnel
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.GetAdditionalPersonnelInfo
    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' There is no initializer here and EmitDefaultValue is False, so a Nothing value is
        ''' omitted from the message and arrives as Nothing. The service has to cope with an absent
        ''' ClaimPersonnel.
        ''' </summary>
        <DataMember(Name:="ClaimPersonnel", EmitDefaultValue:=False)>
        Private m_ClaimPersonnel As ClaimPersonnel
        Public Property ClaimPersonnel As ClaimPersonnel
            Get
                Return m_ClaimPersonnel
            End Get
            Set(value As ClaimPersonnel)
                m_ClaimPersonnel = value
            End Set
        End Property
    End Class


    <DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="ClaimPersonnel", EmitDefaultValue:=False)>
        Private m_ClaimPersonnel As ClaimPersonnel
        Public Property ClaimPersonnel As ClaimPersonnel
            Get
                Return m_ClaimPersonnel
            End Get
            Set(value As ClaimPersonnel)
                m_ClaimPersonnel = value
            End Set
        End Property
    End Class


    <MessageContract(WrapperName:="GetAdditionalPersonnelInfo.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="GetAdditionalPersonnelInfo.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class


End Namespace
