Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.IdentityModel.Tokens.Jwt

Namespace AgencyAdministrationService.DownloadOnDemand

#Region " RequestData "

    ''' <summary>
    ''' Request data class defined for Parameter data required for processing the corresponding request.
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Properties "

        ''' <summary>
        ''' A PolicyID of 0 is not sent and reads back as 0.
        ''' </summary>
        <DataMember(Name:="PolicyID", EmitDefaultValue:=False)>
        Private m_PolicyID As Integer

        ''' <summary>
        ''' The wire name is Policyimagenum, spelled differently from the property; data contract
        ''' names are case-sensitive, so changing its case breaks existing clients.
        ''' </summary>
        <DataMember(Name:="Policyimagenum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer

        ''' <summary>
        ''' A BillingTransactionTypeID of 0 is omitted and reads back as 0.
        ''' </summary>
        <DataMember(Name:="BillingTransactionTypeID", EmitDefaultValue:=False)>
        Private m_BillingTransactionTypeID As Integer

        ''' <summary>
        ''' False is never written, so a cleared flag and a missing element both read as False.
        ''' </summary>
        <DataMember(Name:="AddBillingNode", EmitDefaultValue:=False)>
        Private m_AddBillingNode As Boolean

        ''' <summary>
        ''' As with AddBillingNode, False is not sent and absent reads as False.
        ''' </summary>
        <DataMember(Name:="AddReasonNode", EmitDefaultValue:=False)>
        Private m_AddReasonNode As Boolean

        ''' <summary>
        ''' When left Nothing, this member is omitted and the receiver's DiamondValidation is
        ''' Nothing, so readers need a null check.
        ''' </summary>
        <DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)>
        Private m_DiamondValidation As DiamondValidation

        ''' <summary>
        ''' The gets and sets the Policy Id for which the policy is  accessed 
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property PolicyID As Integer
            Get
                Return m_PolicyID
            End Get
            Set(value As Integer)
                m_PolicyID = value
            End Set
        End Property

        ''' <summary>
        ''' The gets and sets the PolicyImageNum for which the policy accessed 
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        ''' <summary>
        ''' The gets and sets the BillingTransactionTypeID for which the policy accessed 
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property BillingTransactionTypeID As Integer
            Get
                Return m_BillingTransactionTypeID
            End Get
            Set(value As Integer)
                m_BillingTransactionTypeID = value
            End Set
        End Property

        ''' <summary>
        ''' The gets and sets the Add billing Node
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property AddBillingNode As Boolean
            Get
                Return m_AddBillingNode
            End Get
            Set(value As Boolean)
                m_AddBillingNode = value
            End Set
        End Property


        ''' <summary>
        ''' The gets and sets the  Add Reason Node
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property AddReasonNode As Boolean
            Get
                Return m_AddReasonNode
            End Get
            Set(value As Boolean)
                m_AddReasonNode = value
            End Set
        End Property

        ''' <summary>
        ''' The gets and sets the validation messages
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property DiamondValidation As DiamondValidation
            Get
                Return m_DiamondValidation
            End Get
            Set(value As DiamondValidation)
                m_DiamondValidation = value
            End Set
        End Property


#End Region

    End Class

#End Region

#Region " ResponseData "

    ''' <summary>
    ''' The ResponseData object used to return specific object request results.
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Properties "

        ''' <summary>
        ''' False is omitted from the message, so absent and False are indistinguishable to the
        ''' caller.
        ''' </summary>
        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)>
        Private m_OperationSuccessful As Boolean

        ''' <summary>
        ''' Whether the process has successfully run
        ''' </summary>
        Public Property OperationSuccessful As Boolean
            Get
                Return m_OperationSuccessful
            End Get
            Set(value As Boolean)
                m_OperationSuccessful = value
            End Set
        End Property

#End Region

    End Class

#End Region

#Region " Request "

    ''' <summary>
    ''' The wrapper name is part of the wire contract and must match what clients send and expect.
    ''' </summary>
    <MessageContract(WrapperName:="DownloadOnDemand.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

#End Region


#Region " Response "

    ''' <summary>
    ''' Response class defined to request specific data object(s)
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="DownloadOnDemand.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

#End Region


End Namespace
