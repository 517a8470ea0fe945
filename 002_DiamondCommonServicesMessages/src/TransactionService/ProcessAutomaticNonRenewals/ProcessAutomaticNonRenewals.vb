' Defines the messages for ProcessAutomaticNonRenewals. The request has no members of its own, and
' the response reports a single Success flag.
Imports System
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.AppService

Namespace TransactionService.ProcessAutomaticNonRenewals

    'For generating documentation
    <DataContractAttribute()>
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    'For generating documentation
    <DataContractAttribute()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False result is left out of the message and arrives as False.
        ''' </summary>
        <DataMemberAttribute(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(value As Boolean)
                Me.m_Success = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="ProcessAutomaticNonRenewals.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="ProcessAutomaticNonRenewals.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
