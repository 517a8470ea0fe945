' Messages for fetching a billing summary. The request carries three integer keys: policy, client
' and billing account. The response returns a success flag and a BillingSummary object. Each key
' left at 0 is dropped from the serialized request by EmitDefaultValue False and read back as 0,
' so a receiver cannot tell an unset key from one set to 0.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Billing

Namespace BillingService.GetBillingSummary

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Declarations"

        ''' <summary>
        ''' The three keys are independent fields. Nothing in this class requires any of them to be
        ''' set or checks that they agree with each other.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        <DataMember(Name:="ClientId", EmitDefaultValue:=False)>
        Private m_ClientId As Integer

        <DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)>
        Private m_BillingAccountId As Integer

#End Region


#Region "Properties"

        Public Property PolicyId() As Integer
            Get
                Return Me.m_PolicyId
            End Get
            Set
                Me.m_PolicyId = value
            End Set
        End Property

        Public Property ClientId() As Integer
            Get
                Return Me.m_ClientId
            End Get
            Set
                Me.m_ClientId = value
            End Set
        End Property

        Public Property BillingAccountId() As Integer
            Get
                Return Me.m_BillingAccountId
            End Get
            Set
                Me.m_BillingAccountId = value
            End Set
        End Property

#End Region

    End Class


    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Declarations"

        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        ''' <summary>
        ''' Holds Nothing when no summary was assigned. Nothing is omitted from the message and
        ''' arrives as Nothing, so callers need a Nothing check even when the response is received
        ''' intact.
        ''' </summary>
        <DataMember(Name:="BillingSummary", EmitDefaultValue:=False)>
        Private m_BillingSummary As BillingSummary

#End Region


#Region "Properties"

        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set
                Me.m_Success = value
            End Set
        End Property
    
        Public Property BillingSummary() As BillingSummary
            Get
                Return Me.m_BillingSummary
            End Get
            Set
                Me.m_BillingSummary = value
            End Set
        End Property

#End Region

    End Class

    <MessageContract(WrapperName:="GetBillingSummary.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="GetBillingSummary.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
