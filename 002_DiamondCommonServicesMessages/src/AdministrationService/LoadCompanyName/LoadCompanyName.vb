Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.LoadCompanyName
    ''' <summary>
    ''' The RequestData for LoadCompanyName
    ''' </summary>
    <DataContract()>
    Public Class RequestData

        Inherits RequestDataBase

        ''' <summary>
        ''' The CompanyId whose Name should be loaded
        ''' </summary>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Private m_CompanyId As Integer

        ''' <summary>
        ''' The CompanyId whose Name should be loaded
        ''' </summary>
        Public Property CompanyId() As Integer
            Get
                ' With EmitDefaultValue off, a CompanyId of 0 is never sent and the service reads
                ' 0.
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                ' Negative values are sent as given, since no range check happens here.
                m_CompanyId = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The ResponseData for LoadCompanyName
    ''' </summary>
    <DataContract()>
    Public Class ResponseData

        Inherits ResponseDataBase

        ''' <summary>
        ''' The CompanyName Name requested
        ''' </summary>
        <DataMember(Name:="CompanyName", EmitDefaultValue:=False)>
        Private m_CompanyName As Diamond.Common.Objects.Name

        ''' <summary>
        ''' The CompanyName Name requested
        ''' </summary>
        Public Property CompanyName() As Diamond.Common.Objects.Name
            Get
                ' Nothing is not sent, so a receiver finds Nothing when no name came back.
                Return m_CompanyName
            End Get
            Set(ByVal value As Diamond.Common.Objects.Name)
                m_CompanyName = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The Request for LoadCompanyName
    ''' </summary>
    <MessageContract(WrapperName:="LoadCompanyName.Request")>
    Public Class Request

        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' The Response for LoadCompanyName
    ''' </summary>
    <MessageContract(WrapperName:="LoadCompanyName.Response")>
    Public Class Response

        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
