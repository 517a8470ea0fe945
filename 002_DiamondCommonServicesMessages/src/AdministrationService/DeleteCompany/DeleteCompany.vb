' Defines the request and response messages for deleting a company by its id, with the response
' reporting success as a Boolean.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.DeleteCompany

    <DataContract()>
    Public Class RequestData

        Inherits RequestDataBase


        ''' <summary>
        ''' The wire name CompanyID is set explicitly, so renaming the field keeps the contract,
        ''' while changing Name breaks existing peers.
        ''' </summary>
        <DataMember(Name:="CompanyID", EmitDefaultValue:=False)>
        Private m_CompanyID As Integer

        Public Property CompanyID() As Integer
            Get
                Return m_CompanyID
            End Get
            Set(ByVal value As Integer)
                m_CompanyID = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData

        Inherits ResponseDataBase

        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Request and Response add nothing of their own; RequestBase and ResponseBase supply the
    ''' message body around the data classes.
    ''' </summary>
    <MessageContract(WrapperName:="DeleteCompany.Request")>
    Public Class Request

        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="DeleteCompany.Response")>
    Public Class Response

        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
