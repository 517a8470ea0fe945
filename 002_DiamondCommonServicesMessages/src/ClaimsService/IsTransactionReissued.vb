' Declares the request and response payloads for IsTransactionReissued. The request identifies a
' transaction by four integers: claim control, claimant, feature and transaction number. The
' response carries one Boolean, Reissued. Request wraps RequestData as a WCF message contract
' named IsTransactionReissued.Request.
Namespace ClaimsService

Namespace IsTransactionReissued

    ''' <summary>
    ''' The IsTransactionReissued Request message.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

        ''' <summary>
        ''' Each key is omitted from the message when it is 0, and the service reads the missing key
        ''' back as 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Private m_ClaimantNum As Integer

        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimantNum = value
            End Set
        End Property

        ''' <summary>
        ''' The feature key is named ClaimFeatureNum here, both as the property and as the wire
        ''' name. Code that builds this request must use that name rather than FeatureNum.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)>
        Private m_ClaimFeatureNum As Integer

        Public Property ClaimFeatureNum() As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimFeatureNum = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="TransactionNum", EmitDefaultValue:=False)>
        Private m_TransactionNum As Integer

        Public Property TransactionNum() As Integer
            Get
                Return m_TransactionNum
            End Get
            Set(ByVal value As Integer)
                m_TransactionNum = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The IsTransactionReissued Response message.
    ''' </summary>
    ''' <remarks>
    ''' ResponseData.Reissued
    ''' returns True if Transaction has been reissued
    ''' </remarks>
    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(ResponseData))> _
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        ''' <summary>
        ''' This parameterless constructor does no work of its own, and the data-contract serializer
        ''' bypasses it when it deserializes.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Reissued is sent only when True, so the client reads an absent member as False.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Reissued", EmitDefaultValue:=False)>
        Private m_Reissued As Boolean

        Public Property Reissued() As Boolean
            Get
                Return m_Reissued
            End Get
            Set(ByVal value As Boolean)
                m_Reissued = value
            End Set
        End Property

    End Class

    <ServiceModel.MessageContract(WrapperName:="IsTransactionReissued.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace

End Namespace
