' Carries a request to delete one claimant, named by a claim control id and a claimant number. The
' reply holds only a success flag. Each data class travels inside a Request or Response message
' contract, and the wrapper name on that contract names the message body element.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Namespace ClaimsService.DeleteClaimant
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' With EmitDefaultValue off, an id of 0 is left out of the message, and the reader's field
        ''' then keeps its default of 0.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimControlId = Value
            End Set
        End Property

        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Private m_ClaimantNum As Integer

        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal Value As Integer)
                m_ClaimantNum = Value
            End Set
        End Property
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' A False result is never written, and the receiver reads False from the field default, so
        ''' a missing element and a failed delete look the same.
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

    <MessageContract(WrapperName:="DeleteClaimant.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="DeleteClaimant.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
