' Defines the LoadCustomerAndPaymentProfiles reply: a customer profile id, the default payment
' profile id and a list of DataItem entries. Each entry describes one stored card by payment
' profile id, masked and formatted card text, billing address, card type and expiration. Request
' and Response message contracts wrap a RequestData and this ResponseData. Every member is omitted
' from the message when Nothing, and the item list is created on first read, so code on either
' side can add to it without a null check.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports System.ServiceModel

Namespace CreditCardService.LoadCustomerAndPaymentProfiles

    ''' <summary>
    ''' KnownType registers DataItem with the serializer so that entries in DataItems are recognized
    ''' when the reply is read.
    ''' </summary>
    <DataContract(), KnownType(GetType(Diamond.Common.Services.Messages.CreditCardService.LoadCustomerAndPaymentProfiles.DataItem))> Public Class ResponseData
        Inherits ResponseDataBase


        #Region "Declarations"

        ''' <summary>
        ''' Wire names are set explicitly, so renaming a field does not change the contract, but
        ''' changing a Name string does.
        ''' </summary>
        <DataMember(Name:="CustomerProfileId", EmitDefaultValue:=False)> Private m_CustomerProfileId As String = Nothing

        <DataMember(Name:="DefaultPaymentProfileId", EmitDefaultValue:=False)> Private m_DefaultPaymentProfileId As String = Nothing

        ''' <summary>
        ''' Nothing at the start and after deserializing a reply that lacked the element; the getter
        ''' below fills it in.
        ''' </summary>
        <DataMember(Name:="DataItems", EmitDefaultValue:=False)> Private m_DataItems As InsCollection(Of DataItem) = Nothing

        #End Region


        #Region "Properties"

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

        ''' <summary>
        ''' There is no setter, so outside code fills the list through the instance this getter
        ''' returns, while the serializer writes and reads the field directly.
        ''' </summary>
        Public ReadOnly Property DataItems() As InsCollection(Of DataItem)
            Get
                ' Creates and stores an empty collection the first time it is read while Nothing.
                ' Once it has been read, the serializer sends an empty list rather than omitting
                ' it.
                If Not Me.m_DataItems Is Nothing Then
                    Return Me.m_DataItems
                Else
                    Me.m_DataItems = New InsCollection(Of DataItem)
                    Return Me.m_DataItems
                End If
            End Get
        End Property

        #End Region


        #Region "Implementation"

        ''' <summary>
        ''' The serializer calls these hooks before and after writing and after reading, and each
        ''' body is empty.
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


    ''' <summary>
    ''' WrapperName sets the element that wraps the message body, so it must match on client and
    ''' service for the body to bind.
    ''' </summary>
    <MessageContract(WrapperName := "LoadCustomerAndPaymentProfiles.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)

    End Class


    <MessageContract(WrapperName:="LoadCustomerAndPaymentProfiles.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)

    End Class

    ''' <summary>
    ''' Represents one stored card in the reply and is marked both Serializable and DataContract.
    ''' With DataContract present, DataContractSerializer uses only the members marked DataMember.
    ''' </summary>
    <Serializable(), DataContract()> _
    Public Class DataItem : Inherits InsObject
        #Region "Declarations"

        ''' <summary>
        ''' Each string member starts as Nothing and is omitted when Nothing, so a card entry
        ''' carries only the fields the sender filled.
        ''' </summary>
        <DataMember(Name:="PaymentProfileId", EmitDefaultValue:=False)> Private m_PaymentProfileId As String = Nothing

        ''' <summary>
        ''' Stored and returned exactly as given, with no masking applied in this class.
        ''' </summary>
        <DataMember(Name:="MaskedCardNumber", EmitDefaultValue:=False)> Private m_MaskedCardNumber As String = Nothing

        <DataMember(Name:="FormattedCardDisplay", EmitDefaultValue:=False)> Private m_FormattedCardDisplay As String = Nothing

        <DataMember(Name:="BillingAddressFirstName", EmitDefaultValue:=False)> Private m_BillingAddressFirstName As String = Nothing

        <DataMember(Name:="BillingAddressLastName", EmitDefaultValue:=False)> Private m_BillingAddressLastName As String = Nothing

        <DataMember(Name:="BillingAddressDisplay", EmitDefaultValue:=False)> Private m_BillingAddressDisplay As String = Nothing

        <DataMember(Name:="BillingAddressCity", EmitDefaultValue:=False)> Private m_BillingAddressCity As String = Nothing

        <DataMember(Name:="BillingAddressState", EmitDefaultValue:=False)> Private m_BillingAddressState As String = Nothing

        <DataMember(Name:="BillingAddressZip", EmitDefaultValue:=False)> Private m_BillingAddressZip As String = Nothing

        <DataMember(Name:="BillingAddressCountry", EmitDefaultValue:=False)> Private m_BillingAddressCountry As String = Nothing

        #End Region


        #Region "Properties"

        Public Property PaymentProfileId() As String
            Get
                Return Me.m_PaymentProfileId
            End Get
            Set ( value As String)
                Me.m_PaymentProfileId = Value
            End Set
        End Property


        Public Property MaskedCardNumber() As String
            Get
                Return Me.m_MaskedCardNumber
            End Get
            Set ( value As String)
                Me.m_MaskedCardNumber = Value
            End Set
        End Property

        Public Property FormattedCardDisplay() As String
            Get
                Return Me.m_FormattedCardDisplay
            End Get
            Set ( value As String)
                Me.m_FormattedCardDisplay = Value
            End Set
        End Property


        Public Property BillingAddressFirstName() As String
            Get
                Return Me.m_BillingAddressFirstName
            End Get
            Set ( value As String)
                Me.m_BillingAddressFirstName = Value
            End Set
        End Property


        Public Property BillingAddressLastName() As String
            Get
                Return Me.m_BillingAddressLastName
            End Get
            Set ( value As String)
                Me.m_BillingAddressLastName = Value
            End Set
        End Property


        Public Property BillingAddressDisplay() As String
            Get
                Return Me.m_BillingAddressDisplay
            End Get
            Set ( value As String)
                Me.m_BillingAddressDisplay = Value
            End Set
        End Property


        Public Property BillingAddressCity() As String
            Get
                Return Me.m_BillingAddressCity
            End Get
            Set ( value As String)
                Me.m_BillingAddressCity = Value
            End Set
        End Property


        Public Property BillingAddressState() As String
            Get
                Return Me.m_BillingAddressState
            End Get
            Set ( value As String)
                Me.m_BillingAddressState = Value
            End Set
        End Property


        Public Property BillingAddressZip() As String
            Get
                Return Me.m_BillingAddressZip
            End Get
            Set ( value As String)
                Me.m_BillingAddressZip = Value
            End Set
        End Property


        Public Property BillingAddressCountry() As String
            Get
                Return Me.m_BillingAddressCountry
            End Get
            Set ( value As String)
                Me.m_BillingAddressCountry = Value
            End Set
        End Property

        ''' <summary>
        ''' Auto-properties with DataMember and no Name, so they travel under the property names
        ''' CreditCardType and Expiration.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> _
        Public Property CreditCardType As String

        ''' <summary>
        ''' Expiration is carried as text, not as a DateTime like ExpirationDate in the save
        ''' request's DataItem.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> _
        Public Property Expiration As String

        #End Region

    End Class
End Namespace
