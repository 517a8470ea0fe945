' Carries the SaveCustomerAndPaymentProfiles request: the client, the existing customer and
' default payment profile ids, a new-card flag, the card itself as a DataItem, and the related
' policy, policy image and billing account numbers. The DataItem type used here is the one
' declared in this namespace alongside the response, not the one in the load operation. Every
' member is dropped from the message at its default value.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports System.ServiceModel

Namespace CreditCardService.SaveCustomerAndPaymentProfiles

    ''' <summary>
    ''' KnownType lists that DataItem so the serializer accepts it for the CreditCard member.
    ''' </summary>
    <DataContract(), KnownType(GetType(Diamond.Common.Services.Messages.CreditCardService.SaveCustomerAndPaymentProfiles.DataItem))> Public Class RequestData
        Inherits RequestDataBase

        #Region "Declarations"

        ''' <summary>
        ''' Integer and Int32 are the same type. A value of 0 for any of these ids is omitted and
        ''' reads back as 0.
        ''' </summary>
        <DataMember(Name:="ClientId", EmitDefaultValue:=False)> Private m_ClientId As Int32

        <DataMember(Name:="CustomerProfileId", EmitDefaultValue:=False)> Private m_CustomerProfileId As String = Nothing

        <DataMember(Name:="DefaultPaymentProfileId", EmitDefaultValue:=False)> Private m_DefaultPaymentProfileId As String = Nothing

        ''' <summary>
        ''' False is not sent, so a receiver sees False both when the sender set it and when the
        ''' sender never set the flag.
        ''' </summary>
        <DataMember(Name:="IsNewCard", EmitDefaultValue:=False)> Private m_IsNewCard As Boolean

        ''' <summary>
        ''' A request built in code starts with an empty DataItem. A deserialized request without a
        ''' CreditCard element has Nothing here, because the initializer does not run.
        ''' </summary>
        <DataMember(Name:="CreditCard", EmitDefaultValue:=False)> Private m_CreditCard As DataItem = New DataItem

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Integer

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Private m_PolicyImageNum As Integer

        <DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)> Private m_BillingAccountId As Integer

        #End Region


        #Region "Properties"

        Public Property ClientId() As Int32
            Get
                Return Me.m_ClientId
            End Get
            Set ( value As Int32)
                Me.m_ClientId = Value
            End Set
        End Property

        Public Property CustomerProfileId() As String
            Get
                Return Me.m_CustomerProfileId
            End Get
            Set ( value As String)
                Me.m_CustomerProfileId = Value
            End Set
        End Property


        Public Property DefaultPaymentProfileId() As String
            Get
                Return Me.m_DefaultPaymentProfileId
            End Get
            Set ( value As String)
                Me.m_DefaultPaymentProfileId = Value
            End Set
        End Property

        Public Property IsNewCard() As Boolean
            Get
                Return Me.m_IsNewCard
            End Get
            Set (value As Boolean)
                Me.m_IsNewCard = Value
            End Set
        End Property

        ''' <summary>
        ''' Setting Nothing removes the card from the message entirely, since EmitDefaultValue is
        ''' False.
        ''' </summary>
        Public Property CreditCard() As DataItem
            Get
                Return Me.m_CreditCard
            End Get
            Set ( value As DataItem)
                Me.m_CreditCard = Value
            End Set
        End Property

        Public Property PolicyId() As Integer
            Get
                Return Me.m_PolicyId
            End Get
            Set(value As Integer)
                Me.m_PolicyId = Value
            End Set
        End Property

        Public Property PolicyImageNum() As Integer
            Get
                Return Me.m_PolicyImageNum
            End Get
            Set(value As Integer)
                Me.m_PolicyImageNum = Value
            End Set
        End Property

        Public Property BillingAccountId() As Integer
            Get
                Return Me.m_BillingAccountId
            End Get
            Set(value As Integer)
                Me.m_BillingAccountId = Value
            End Set
        End Property

        #End Region


        #Region "Implementation"

        ''' <summary>
        ''' Callbacks with empty bodies that the serializer runs around writing and after reading.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub

        #End Region

    End Class

End Namespace
