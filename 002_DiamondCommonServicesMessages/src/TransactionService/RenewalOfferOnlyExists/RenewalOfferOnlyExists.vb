' Defines the messages for RenewalOfferOnlyExists. The request carries a policy id, and the
' response carries a single Success flag.
Imports System
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.AppService

Namespace TransactionService.RenewalOfferOnlyExists

    'For generating documentation
    <DataContractAttribute()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMemberAttribute(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Integer
        Public Property PolicyId() As Integer
            Get
                Return Me.m_PolicyId
            End Get
            Set(value As Integer)
                Me.m_PolicyId = value
            End Set
        End Property

    End Class

    'For generating documentation
    <DataContractAttribute()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Only True is serialized, and the receiver reads an absent member as False.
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

    <MessageContract(WrapperName:="RenewalOfferOnlyExists.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)


    End Class

    <MessageContract(WrapperName:="RenewalOfferOnlyExists.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
