' Messages for loading a policy's billing summary by PolicyId. The response bundles the Cash
' payments collection with the next payment amount and due date, the amount paid to date, and the
' amounts to reinstate and to renew. Its constructor seeds the payments collection, which is
' exposed read-only so callers append to it rather than replace it.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.Xml.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing

Namespace BillingService.LoadBillingSummary

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Declarations"

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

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

#End Region

    End Class

    <DataContract()>
    <KnownType(GetType(Billing.Cash))>
    Public Class ResponseData
        Inherits ResponseDataBase


#Region "Declarations"

        ''' <summary>
        ''' The wire name Cash is set through Name, so the field and property can be named Payments
        ''' without changing the message format.
        ''' </summary>
        <DataMember(Name:="Cash", EmitDefaultValue:=False)>
        Private m_Payments As InsCollection(Of Cash)
        
        ''' <summary>
        ''' Zero amounts are omitted by EmitDefaultValue False and come back as 0. The same applies
        ''' to PaidToDate, AmountToReinstate and AmountToRenew, so a real zero and a missing amount
        ''' read the same.
        ''' </summary>
        <DataMember(Name:="NextPaymentAmount", EmitDefaultValue:=False)>
        Private m_NextPaymentAmount As Decimal

        ''' <summary>
        ''' A Date left unset holds Date.MinValue (1/1/0001), which is the default and is not
        ''' written. The receiver therefore gets Date.MinValue back, and callers must treat that
        ''' value as no due date.
        ''' </summary>
        <DataMember(Name:="NextPaymentDueDate", EmitDefaultValue:=False)>
        Private m_NextPaymentDueDate As Date
        
        <DataMember(Name:="PaidToDate", EmitDefaultValue:=False)>
        Private m_PaidToDate As Decimal
        
        <DataMember(Name:="AmountToReinstate", EmitDefaultValue:=False)>
        Private m_AmountToReinstate As Decimal
        
        <DataMember(Name:="AmountToRenew", EmitDefaultValue:=False)>
        Private m_AmountToRenew As Decimal

#End Region

#Region "Constructor"


        ''' <summary>
        ''' Builds the empty payments collection for responses created in code. The data contract
        ''' serializer does not call constructors when it creates a received object, so there the
        ''' field holds whatever the message carried, and Nothing if the Cash element is absent.
        ''' </summary>
        Public Sub New()

            MyBase.New()

            Me.m_Payments = New InsCollection(Of Cash)


        End Sub


#End Region


#Region "Properties"

        ''' <summary>
        ''' Read-only: the service adds Cash entries to this collection, and there is no setter to
        ''' replace it.
        ''' </summary>
        Public ReadOnly Property Payments() As InsCollection(Of Cash)

            Get
                Return Me.m_Payments
            End Get

        End Property
        
        Public Property NextPaymentAmount() As Decimal
            Get
                Return Me.m_NextPaymentAmount
            End Get
            Set
                Me.m_NextPaymentAmount = value
            End Set
        End Property
        
        Public Property NextPaymentDueDate() As Date
            Get
                Return Me.m_NextPaymentDueDate
            End Get
            Set
                Me.m_NextPaymentDueDate = value
            End Set
        End Property
        
        Public Property PaidToDate() As Decimal
            Get
                Return Me.m_PaidToDate
            End Get
            Set
                Me.m_PaidToDate = value
            End Set
        End Property
        
        Public Property AmountToReinstate() As Decimal
            Get
                Return Me.m_AmountToReinstate
            End Get
            Set
                Me.m_AmountToReinstate = value
            End Set
        End Property
        
        Public Property AmountToRenew() As Decimal
            Get
                Return Me.m_AmountToRenew
            End Get
            Set
                Me.m_AmountToRenew = value
            End Set
        End Property

#End Region

    End Class

    <MessageContract(WrapperName:="LoadBillingSummary.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class


    <MessageContract(WrapperName:="LoadBillingSummary.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class


End Namespace
