' Describes a request to build a preview invoice for one policy image. It holds the policy and
' image, the pay plan and whether it is changing, the transaction types, extra miscellaneous
' charges and whether to load the down payment. MiscCharge is registered as a known type so charge
' items in the collection serialize. Every member uses EmitDefaultValue:=False, so zero numbers,
' False flags and a Nothing collection are left out of the message and arrive as their defaults.
' The three serialization callbacks are present but change nothing.
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports System.Runtime.Serialization

Namespace BillingService.CreatePreviewInvoice
    <DataContract()> _
    <KnownType(GetType(MiscCharge))> _
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

#Region " Data Members "

        ''' <summary>
        ''' Because zero is the default, a PolicyId of 0 is never written, and the receiver reads 0
        ''' either way, so 0 cannot be told apart from unset.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Int32
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Private m_PolicyImageNum As Int32
        <DataMember(Name:="PayPlanId", EmitDefaultValue:=False)> Private m_PayPlanId As Int32
        <DataMember(Name:="PayPlanChange", EmitDefaultValue:=False)> Private m_PayPlanChange As Boolean
        ''' <summary>
        ''' When TransTypeId holds its type's default value it is omitted, like the integer members.
        ''' </summary>
        <DataMember(Name:="TransTypeId", EmitDefaultValue:=False)> Private m_TransTypeId As TransType
        ''' <summary>
        ''' Serialization reads this field, not the lazy getter. A collection that was never read
        ''' stays Nothing and is omitted, while one created by a read is sent even when empty.
        ''' </summary>
        <DataMember(Name:="MiscCharges", EmitDefaultValue:=False)> Private m_MiscCharges As InsCollection(Of MiscCharge)
        <DataMember(Name:="BillingTransactionTypeId", EmitDefaultValue:=False)> Private m_billingTransactionTypeId As Int32
        <DataMember(Name:="LoadDownPayment", EmitDefaultValue:=False)> Private m_LoadDownPayment As Boolean

#End Region

#Region " Properties "

        Public Property PolicyId As Int32
            Get
                ' VB names are case-insensitive, so m_policyId is the m_PolicyId field declared
                ' above; the same holds in the other properties.
                Return Me.m_policyId
            End Get
            Set(ByVal value As Int32)
                Me.m_policyId = value
            End Set
        End Property

        Public Property PolicyImageNum As Int32
            Get
                Return Me.m_policyImageNum
            End Get
            Set(ByVal value As Int32)
                Me.m_policyImageNum = value
            End Set
        End Property

        Public Property PayPlanId As Int32
            Get
                Return Me.m_payPlanId
            End Get
            Set(ByVal value As Int32)
                Me.m_payPlanId = value
            End Set
        End Property

        Public Property PayPlanChange As Boolean
            Get
                Return Me.m_payPlanChange
            End Get
            Set(ByVal value As Boolean)
                Me.m_payPlanChange = value
            End Set
        End Property

        Public Property TransTypeId As TransType
            Get
                Return Me.m_transTypeId
            End Get
            Set(ByVal value As TransType)
                Me.m_transTypeId = value
            End Set
        End Property

        Public Property MiscCharges As InsCollection(Of MiscCharge)
            Get
                ' Creates an empty collection on first read, so callers can add charges without a
                ' null check, and a Nothing given to the setter is replaced on the next read.
                If Me.m_MiscCharges Is Nothing Then
                    Me.m_MiscCharges = New InsCollection(Of MiscCharge)()
                End If
                Return Me.m_MiscCharges
            End Get
            Set(ByVal value As InsCollection(Of MiscCharge))
                Me.m_MiscCharges = value
            End Set
        End Property

        Public Property BillingTransactionTypeId As Int32
            Get
                Return Me.m_billingTransactionTypeId
            End Get
            Set(ByVal value As Int32)
                Me.m_billingTransactionTypeId = value
            End Set
        End Property

        Public Property LoadDownPayment As Boolean
            Get
                Return Me.m_LoadDownPayment
            End Get
            Set(ByVal value As Boolean)
                Me.m_LoadDownPayment = value
            End Set
        End Property

#End Region

#Region " Interface "

        ''' <summary>
        ''' These callbacks are empty: they run around each serialization and deserialization
        ''' without touching any member.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

#End Region

    End Class
End Namespace
