' Identifies a claim, a claimant and a feature for LoadTransactionDeductibles through three
' integer fields, each omitted from the message when it is 0. Request wraps RequestData in the
' operation's message contract.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.LoadTransactionDeductibles
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' On the receiving side, an id of 0 cannot be told apart from an absent id, since both
        ''' read as 0.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Private m_ClaimControlId As Integer = Nothing
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
        Private m_ClaimantNum As Integer = Nothing
        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)> _
        Private m_ClaimFeatureNum As Integer = Nothing


        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimantNum = value
            End Set
        End Property


        ''' <summary>
        ''' For example, ClaimControlId 12, ClaimantNum 0 and ClaimFeatureNum 3 put only two of the
        ''' three members into the message.
        ''' </summary>
        Public Property ClaimFeatureNum() As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimFeatureNum = value
            End Set
        End Property


    End Class

    <MessageContract(WrapperName:="LoadTransactionDeductibles.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
