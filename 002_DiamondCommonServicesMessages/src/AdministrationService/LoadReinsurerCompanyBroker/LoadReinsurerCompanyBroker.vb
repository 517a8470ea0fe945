' Defines the messages for loading one reinsurer company broker by its ID. The request holds the
' ID and the response returns the ReinsuranceCompanyBroker object with a success flag. Each data
' class is the type argument of the generic request or response base, under the
' LoadReinsurerCompanyBroker wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.LoadReinsurerCompanyBroker
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An ID of 0 is left out of the message and reads back as 0.
        ''' </summary>
        <DataMember(Name:="ReinsuranceCompanyBrokerId", EmitDefaultValue:=False)> Private m_ReinsuranceCompanyBrokerId As Integer

        Public Property ReinsuranceCompanyBrokerId() As Integer
            Get
                Return Me.m_ReinsuranceCompanyBrokerId
            End Get
            Set(value As Integer)
                Me.m_ReinsuranceCompanyBrokerId = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' KnownType registers ReinsuranceCompanyBroker with the serializer so an instance in the field
    ''' can be written and read.
    ''' </summary>
    <DataContract(), KnownType(GetType(ReinsuranceCompanyBroker))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' When no broker is set, the element is omitted and the receiver sees Nothing.
        ''' </summary>
        <DataMember(Name:="ReinsuranceCompanyBroker", EmitDefaultValue:=False)> Private m_ReinsuranceCompanyBroker As ReinsuranceCompanyBroker
        ''' <summary>
        ''' False is omitted from the message and reads back as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean

        Public Property ReinsuranceCompanyBroker() As ReinsuranceCompanyBroker
            Get
                Return Me.m_ReinsuranceCompanyBroker
            End Get
            Set(value As ReinsuranceCompanyBroker)
                Me.m_ReinsuranceCompanyBroker = value
            End Set
        End Property

        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(value As Boolean)
                Me.m_Success = value
            End Set
        End Property

    End Class

    'Declares the message body for the request message
    <MessageContract(WrapperName:="LoadReinsurerCompanyBroker.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <summary>
    ''' WrapperName sets the element that wraps the response body.
    ''' </summary>
    <MessageContract(WrapperName:="LoadReinsurerCompanyBroker.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
