' Carries a request for the check information of one claim transaction and the reply holding it.
' The caller sets four integers: the claim control id, claimant number, claim feature number and
' transaction number. The reply carries a single ClaimTransactionCheckInfo. Request and Response
' wrap these data classes through their generic bases. Every member skips default values, so a key
' left at 0 or a Nothing check info is absent from the message and reads back as 0 or Nothing.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.ServiceModel
Imports System.Runtime.Serialization

Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Enums.ClaimsAuto
Imports Diamond.Common.Enums.Numberer
Imports Diamond.Common.Objects.Claims.Transaction

Namespace ClaimsService.LoadCheckInfo
    ''' <summary>
    ''' MessageData items are contained in RequestBase
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        'Attributes
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        ''' <summary>
        ''' A key set to 0 is not written, so the service cannot tell it apart from a key the caller
        ''' never set.
        ''' </summary>
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Private m_ClaimantNum As Integer

        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)>
        Private m_ClaimFeatureNum As Integer

        <DataMember(Name:="TransactionNum", EmitDefaultValue:=False)>
        Private m_TransactionNum As Integer

        'Constructor
        Public Sub New()

        End Sub

        'Properties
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
        Public Property ClaimFeatureNum() As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimFeatureNum = value
            End Set
        End Property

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
    ''' MessageData items are contained in ResponseBase
    ''' </summary>
    <DataContract(), KnownType(GetType(ClaimTransactionCheckInfo))>
    Public Class ResponseData
        Inherits ResponseDataBase

        'Attributes
        <DataMember(Name:="CheckInfo", EmitDefaultValue:=False)>
        Private m_CheckInfo As ClaimTransactionCheckInfo

        'Constructor
        Public Sub New()

        End Sub

        'Properties
        Public Property CheckInfo As ClaimTransactionCheckInfo
            Get
                ' This getter has no lazy creation and can return Nothing, for example when the
                ' reply arrived without a CheckInfo element, so callers reading the check info
                ' must check for Nothing first.
                Return m_CheckInfo
            End Get
            Set(value As ClaimTransactionCheckInfo)
                m_CheckInfo = value
            End Set
        End Property


    End Class

    ''' <summary>
    ''' MessageData is contained in RequestBase
    ''' </summary>
    <MessageContract(WrapperName:="LoadCheckInfo.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' MessageData is contained in ResponseBase
    ''' </summary>
    <MessageContract(WrapperName:="LoadCatastropheYearLoadCheckInfo.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
