' Defines the WCF message pair for reading the deductible reimbursement status of one feature. The
' request names the feature by claim control Id, claimant number and feature number, and the
' response returns three separate status flags. Request and Response bind these to the generic
' message bases under the GetDeductibleReimbursementStatusByFeature wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.GetDeductibleReimbursementStatusByFeature

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' All three keys set EmitDefaultValue False. A 0 in any of them is dropped from the
        ''' message, and the service receives 0 for it.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Private m_ClaimControlId As Integer

        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
        Private m_ClaimantNum As Integer

        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)> _
        Private m_ClaimFeatureNum As Integer

        Public Property ClaimControlId() As Integer
            Get
                Return Me.m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimControlId = value
            End Set
        End Property

        Public Property ClaimantNum() As Integer
            Get
                Return Me.m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimantNum = value
            End Set
        End Property

        Public Property ClaimFeatureNum() As Integer
            Get
                Return Me.m_ClaimFeatureNum
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimFeatureNum = value
            End Set
        End Property


    End Class

    <DataContract(),
        KnownType(GetType(ResponseData))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Each flag is written only when True, so a response with all three False carries no
        ''' status members at all. The three are independent Booleans, and nothing here stops more
        ''' than one from being True at once.
        ''' </summary>
        <DataMember(Name:="IsActive", EmitDefaultValue:=False)> _
        Private m_IsActive As Boolean
        <DataMember(Name:="IsPendingIssuance", EmitDefaultValue:=False)> _
        Private m_IsPendingIssuance As Boolean
        <DataMember(Name:="IsPendingApproval", EmitDefaultValue:=False)> _
        Private m_IsPendingApproval As Boolean

        Public Property IsActive() As Boolean
            Get
                Return m_IsActive
            End Get
            Set(ByVal value As Boolean)
                m_IsActive = value
            End Set
        End Property

        Public Property IsPendingIssuance() As Boolean
            Get
                Return m_IsPendingIssuance
            End Get
            Set(ByVal value As Boolean)
                m_IsPendingIssuance = value
            End Set
        End Property

        Public Property IsPendingApproval() As Boolean
            Get
                Return m_IsPendingApproval
            End Get
            Set(ByVal value As Boolean)
                m_IsPendingApproval = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="GetDeductibleReimbursementStatusByFeature.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="GetDeductibleReimbursementStatusByFeature.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
