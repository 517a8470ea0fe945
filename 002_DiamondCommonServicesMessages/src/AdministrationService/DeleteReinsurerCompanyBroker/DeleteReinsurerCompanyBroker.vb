' Defines the request and response messages for deleting one reinsurer company broker by its ID.
' The request data holds the ID and the response data a success flag; each is the type argument of
' the generic request or response base, and the wrapper names tie both to the
' DeleteReinsurerCompanyBroker operation.
Imports System.Runtime.Serialization
Imports System.ServiceModel


Namespace AdministrationService.DeleteReinsurerCompanyBroker
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The Name string, not the field or property name, is the element name on the wire, so
        ''' clients must send exactly ReinsuerCompanyBrokerId. A value of 0 is not written and reads
        ''' back as 0.
        ''' </summary>
        <DataMember(Name:="ReinsuerCompanyBrokerId", EmitDefaultValue:=False)> Private m_ReinsuerCompanyBrokerId As Integer

        Public Property ReinsuerCompanyBrokerId() As Integer
            Get
                Return Me.m_ReinsuerCompanyBrokerId
            End Get
            Set(value As Integer)
                Me.m_ReinsuerCompanyBrokerId = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is omitted from the message and reads back as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean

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
    <MessageContract(WrapperName:="DeleteReinsurerCompanyBroker.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="DeleteReinsurerCompanyBroker.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
