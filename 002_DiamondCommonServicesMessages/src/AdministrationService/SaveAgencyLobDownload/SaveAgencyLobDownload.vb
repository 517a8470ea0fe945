' Defines messages that send one CompanyStateLOBAgency object and return a Boolean
' OperationSuccessful flag.
Imports Diamond.Common.Objects.Administration
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.SaveAgencyLobDownload

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A new request starts with an empty CompanyStateLOBAgency, so callers can set its members
        ''' without creating it first. A deserialized request skips this initializer and holds
        ''' Nothing if the element was absent.
        ''' </summary>
        <DataMember(Name:="CompanyStateLOBAgency", EmitDefaultValue:=False)>
        Private m_CompanyStateLOBAgency As CompanyStateLOBAgency = New CompanyStateLOBAgency()

        Public Property CompanyStateLOBAgency() As CompanyStateLOBAgency
            Get
                Return m_CompanyStateLOBAgency
            End Get
            Set(ByVal value As CompanyStateLOBAgency)
                m_CompanyStateLOBAgency = value
            End Set
        End Property
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is never written, so a response with no OperationSuccessful element reads as
        ''' False.
        ''' </summary>
        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)>
        Private m_OperationSuccessful As Boolean

        Public Property OperationSuccessful() As Boolean
            Get
                Return m_OperationSuccessful
            End Get
            Set(ByVal value As Boolean)
                m_OperationSuccessful = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="SaveAgencyLobDownload.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="SaveAgencyLobDownload.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
