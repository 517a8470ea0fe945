' Messages that send a claim payee phrase id and get back a Boolean named Output. The request and
' response data are data contracts carried inside the message contracts
' GetTransactionForPayeePhrase.Request and GetTransactionForPayeePhrase.Response.
Namespace ClaimsService.GetTransactionForPayeePhrase


    <System.Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Sent as ClaimPayeePhraseId and dropped from the message when it is 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimPayeePhraseId", EmitDefaultValue:=False)> _
        Private m_claimpayeephraseid As Long    '~ Claim Payee Phrase Id

        Public Property ClaimPayeePhraseId() As Long    '~ Claim payee phrase id
            Get
                Return m_claimpayeephraseid
            End Get
            Set(ByVal value As Long)
                m_claimpayeephraseid = value
            End Set
        End Property
    End Class

    <System.Runtime.Serialization.DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Output is omitted when False, so an absent element and an explicit False read the same
        ''' on the receiving side.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Output", EmitDefaultValue:=False)> _
        Private m_output As Boolean '~ Output 

        Public Property Output() As Boolean
            Get
                Return m_output
            End Get
            Set(ByVal value As Boolean)
                m_output = value
            End Set
        End Property
    End Class


    <System.ServiceModel.MessageContract(WrapperName:="GetTransactionForPayeePhrase.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="GetTransactionForPayeePhrase.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
