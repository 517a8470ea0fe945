' Carries a request to delete one claim payee by its id and returns a success flag. Each data
' class is wrapped in a named request or response message contract.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims.Payee

Namespace ClaimsService.DeletePayee
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' An id of 0 is omitted from the message and reads back as 0 on the other side, so 0
        ''' cannot be told apart from an id that was never set.
        ''' </summary>
        <DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)>
        Private m_ClaimPayeeId As Integer

        Public Property ClaimPayeeId() As Integer
            Get
                Return m_ClaimPayeeId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimPayeeId = Value
            End Set
        End Property
    End Class

    <DataContract()>
    <KnownType(GetType(Objects.Claims.Payee.Payee))>
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' Omitted when False, and a missing element deserializes to False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal Value As Boolean)
                m_Success = Value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="DeletePayee.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="DeletePayee.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
