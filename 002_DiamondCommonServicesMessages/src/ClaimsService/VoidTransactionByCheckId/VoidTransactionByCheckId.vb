' Defines the VoidTransactionByCheckId request: it identifies a check by both an integer id and a
' check number string, and adds a void reason id and a CheckPossession flag, while the response
' data returns a Success flag. Request wraps the request data through RequestBase under its own
' wrapper name. Every member is a plain field-backed property without normalization hooks.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.VoidTransactionByCheckId

#Region "Request Data"

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' A CheckId of 0 is not written and reads back as 0, the same as an absent id.
        ''' </summary>
        <DataMember(Name:="CheckId", EmitDefaultValue:=False)>
        Private m_CheckId As Integer
        ''' <summary>
        ''' Nothing is omitted, but no hook clears a blank value here, so a whitespace check number
        ''' is sent as is.
        ''' </summary>
        <DataMember(Name:="CheckNumber", EmitDefaultValue:=False)>
        Private m_CheckNumber As String
        <DataMember(Name:="ClaimTransactionVoidReasonId", EmitDefaultValue:=False)>
        Private m_ClaimTransactionVoidReasonId As Integer
        ''' <summary>
        ''' False is omitted, so the receiver reads False both when the sender set False and when
        ''' the member was absent.
        ''' </summary>
        <DataMember(Name:="CheckPossession", EmitDefaultValue:=False)>
        Private m_CheckPossession As Boolean

        Public Property CheckId As Integer
            Get
                Return m_CheckId
            End Get
            Set(ByVal value As Integer)
                m_CheckId = value
            End Set
        End Property

        Public Property CheckNumber As String

            Get
                Return m_CheckNumber
            End Get
            Set(ByVal value As String)
                m_CheckNumber = value
            End Set
        End Property

        Public Property ClaimTransactionVoidReasonId As Integer

            Get
                Return m_ClaimTransactionVoidReasonId
            End Get
            Set(ByVal value As Integer)
                m_ClaimTransactionVoidReasonId = value
            End Set
        End Property

        Public Property CheckPossession As Boolean

            Get
                Return m_CheckPossession
            End Get
            Set(ByVal value As Boolean)
                m_CheckPossession = value
            End Set
        End Property
    End Class

#End Region

#Region "Response Data"

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property


    End Class

#End Region

#Region "Request and Response"

    <MessageContract(WrapperName:="VoidTransactionByCheckId.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)


    End Class

#End Region

End Namespace
