' Declares the DeletePendingClaimControl messages. The request carries only the id of the claim
' control to act on, and the response returns a Success flag, each wrapped by its own message
' contract.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace ClaimsService.DeletePendingClaimControl

    <DataContract()> _
    Public Class RequestData
        Inherits Services.Messages.RequestDataBase

#Region " Member Declarations "

        ''' <summary>
        ''' An id of 0 is left out of the message, and the service then reads 0.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Private m_ClaimControlId As Integer

#End Region
#Region " Properties "

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(Value As Integer)
                m_ClaimControlId = Value
            End Set
        End Property


#End Region
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits Services.Messages.ResponseDataBase


#Region "Member Declarations"

        ''' <summary>
        ''' False is omitted, so a receiver sees False whether or not the sender set it.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean

#End Region
#Region " Properties "

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(Value As Boolean)
                m_Success = Value
            End Set
        End Property

#End Region
    End Class
    <MessageContract(WrapperName:="DeletePendingClaimControl.Request")> _
    Public Class Request
        Inherits Diamond.Common.Services.Messages.RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="DeletePendingClaimControl.Response")> _
    Public Class Response
        Inherits Diamond.Common.Services.Messages.ResponseBase(Of ResponseData)
    End Class

End Namespace
