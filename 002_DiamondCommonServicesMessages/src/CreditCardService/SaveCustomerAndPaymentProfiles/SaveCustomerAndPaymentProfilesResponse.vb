' Defines the SaveCustomerAndPaymentProfiles reply and the card type it uses. The reply returns a
' Success flag, the customer and payment profile ids, and a PrintGUID string, and Request and
' Response message contracts wrap the companion RequestData and this ResponseData. DataItem,
' declared here, is the card payload carried by the request's CreditCard member: card number, card
' type id, expiration date, security code and billing address. Every member of both data contracts
' is left out of the message at its default value.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports System.ServiceModel

Namespace CreditCardService.SaveCustomerAndPaymentProfiles


    ''' <summary>
    ''' Reply payload in which each of the four members is dropped when it holds its type default.
    ''' </summary>
    <DataContract()> Public Class ResponseData
        Inherits ResponseDataBase


        #Region "Declarations"

        ''' <summary>
        ''' A False Success is not written and reads back as False from the type default.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean

        ''' <summary>
        ''' The profile ids come back as strings and are omitted when Nothing.
        ''' </summary>
        <DataMember(Name:="CustomerProfileId", EmitDefaultValue:=False)> Private m_CustomerProfileId As String

        <DataMember(Name:="PaymentProfileId", EmitDefaultValue:=False)> Private m_PaymentProfileId As String

        ''' <summary>
        ''' Kept as a String rather than a Guid, so neither side checks its format.
        ''' </summary>
        <DataMember(Name:="PrintGUID", EmitDefaultValue:=False)> Private m_PrintGUID As String

        #End Region


        #Region "Properties"

        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set ( value As Boolean)
                Me.m_Success = Value
            End Set
        End Property

        Public Property CustomerProfileId() As String
            Get
                Return Me.m_CustomerProfileId
            End Get
            Set(value As String)
                Me.m_CustomerProfileId = Value
            End Set
        End Property

        Public Property PaymentProfileId() As String
            Get
                Return Me.m_PaymentProfileId
            End Get
            Set(value As String)
                Me.m_PaymentProfileId = Value
            End Set
        End Property

        Public Property PrintGUID() As String
            Get
                Return Me.m_PrintGUID
            End Get
            Set(value As String)
                Me.m_PrintGUID = Value
            End Set
        End Property

        #End Region


        #Region "Implementation"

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
    ''' Wrapper names must match between client and service for the message body to bind.
    ''' </summary>
    <MessageContract(WrapperName := "SaveCustomerAndPaymentProfiles.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)

    End Class


    <MessageContract(WrapperName:="SaveCustomerAndPaymentProfiles.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)

    End Class

    ''' <summary>
    ''' Card payload for the save request. As with the load reply's DataItem, DataContract takes
    ''' precedence over Serializable for DataContractSerializer.
    ''' </summary>
    <Serializable(), DataContract()> _
    Public Class DataItem : Inherits InsObject

        #Region "Declarations"

        ''' <summary>
        ''' Backing field for the CardNumber property below, sent under the wire name
        ''' MaskedCardNumber whatever value it holds.
        ''' </summary>
        <DataMember(Name:="MaskedCardNumber", EmitDefaultValue:=False)> Private m_MaskedCardNumber As String = Nothing

        ''' <summary>
        ''' An auto-property data member, written under its own name CardTypeId and omitted at 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property CardTypeId As Int32

        ''' <summary>
        ''' The DateTime default is DateTime.MinValue, so an unset expiration is not sent and reads
        ''' back as MinValue.
        ''' </summary>
        <DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)> Private m_ExpirationDate As DateTime

        ''' <summary>
        ''' Omitted when Nothing like the other strings, and stored exactly as given.
        ''' </summary>
        <DataMember(Name:="SecurityCode", EmitDefaultValue:=False)> Private m_SecurityCode As String = Nothing

        ''' <summary>
        ''' The billing address strings follow the same rule: each starts as Nothing and is left out
        ''' until set.
        ''' </summary>
        <DataMember(Name:="BillingAddressFirstName", EmitDefaultValue:=False)> Private m_BillingAddressFirstName As String = Nothing

        <DataMember(Name:="BillingAddressLastName", EmitDefaultValue:=False)> Private m_BillingAddressLastName As String = Nothing

        <DataMember(Name:="BillingAddressDisplay", EmitDefaultValue:=False)> Private m_BillingAddressDisplay As String = Nothing

        <DataMember(Name:="BillingAddressCity", EmitDefaultValue:=False)> Private m_BillingAddressCity As String = Nothing

        <DataMember(Name:="BillingAddressState", EmitDefaultValue:=False)> Private m_BillingAddressState As String = Nothing

        <DataMember(Name:="BillingAddressZip", EmitDefaultValue:=False)> Private m_BillingAddressZip As String = Nothing

        <DataMember(Name:="BillingAddressCountry", EmitDefaultValue:=False)> Private m_BillingAddressCountry As String = Nothing

        #End Region


        #Region "Properties"

        ''' <summary>
        ''' The property name CardNumber differs from both the field name and the wire name, so
        ''' callers use CardNumber while the message says MaskedCardNumber.
        ''' </summary>
        Public Property CardNumber() As String
            Get
                Return Me.m_MaskedCardNumber
            End Get
            Set ( value As String)
                Me.m_MaskedCardNumber = Value
            End Set
        End Property

        ''' <summary>
        ''' Stored as a full DateTime, with no rounding or range check applied in this class.
        ''' </summary>
        Public Property ExpirationDate() As DateTime
            Get
                 Return Me.m_ExpirationDate
            End Get
            Set ( value As DateTime)
                 Me.m_ExpirationDate = Value
            End Set
        End Property


        Public Property SecurityCode() As String
            Get
                Return Me.m_SecurityCode
            End Get
            Set ( value As String)
                Me.m_SecurityCode = Value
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


        #End Region

    End Class
End Namespace
