' Defines the save of a client's customer profile together with a bank account payment profile.
' The request carries client, policy, policy image and billing account numbers, the customer and
' default payment profile identifiers, and an IsNewAccount flag. It also holds one DataItem with
' the routing number, account number, account type and client name. The response reports success,
' the customer and payment profile identifiers, and a PrintGUID string. This DataItem is a
' separate type from the one in LoadCustomerAndPaymentProfiles, with different members in its own
' namespace.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.Xml.Serialization

Namespace EFTService.SaveCustomerAndPaymentProfiles
''' <summary>
''' The KnownType entry registers this namespace's DataItem, which is the declared type of the
''' EFTAccount member.
''' </summary>
<DataContract()>
<KnownType(GetType(DataItem))>
Public Class RequestData
    Inherits RequestDataBase

    <DataMember(Name:="ClientId", EmitDefaultValue:=False)>
    Private m_ClientId As Integer
    <DataMember(Name:="CustomerProfileId", EmitDefaultValue:=False)>
    Private m_CustomerProfileId As String
    <DataMember(Name:="DefaultPaymentProfileId", EmitDefaultValue:=False)>
    Private m_DefaultPaymentProfileId As String
    ''' <summary>
    ''' False is not written, so only a true IsNewAccount reaches the service as an explicit
    ''' element, and an absent element reads as False.
    ''' </summary>
    <DataMember(Name:="IsNewAccount", EmitDefaultValue:=False)>
    Private m_IsNewAccount As Boolean
    ''' <summary>
    ''' Holds the bank details in one nested object, and Nothing is left out of the message.
    ''' </summary>
    <DataMember(Name:="EFTAccount", EmitDefaultValue:=False)>
    Private m_EFTAccount As DataItem
    <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
    Private m_PolicyId As Integer
    <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
    Private m_PolicyImageNum As Integer
    <DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)>
    Private m_BillingAccountId As Integer

    ''' <summary>
    ''' Gives a newly built request an empty DataItem, so callers can set EFTAccount.RoutingNumber
    ''' and the other details without creating the object first. The data contract serializer does
    ''' not run constructors when reading. On the receiving side, EFTAccount therefore comes only
    ''' from the message and is Nothing if the element was absent.
    ''' </summary>
    Sub New()
        Me.m_EFTAccount = New DataItem()
    End Sub

    Public Property ClientId As Integer
        Get
            Return Me.m_ClientId
        End Get
        Set(value As Integer)
            Me.m_ClientId = value
        End Set
    End Property

    Public Property CustomerProfileId As String
        Get
            Return Me.m_CustomerProfileId
        End Get
        Set(value As String)
            Me.m_CustomerProfileId = value
        End Set
    End Property

    Public Property DefaultPaymentProfileId As String
        Get
            Return Me.m_DefaultPaymentProfileId
        End Get
        Set(value As String)
            Me.m_DefaultPaymentProfileId = value
        End Set
    End Property

    Public Property IsNewAccount As Boolean
        Get
            Return Me.m_IsNewAccount
        End Get
        Set(value As Boolean)
            Me.m_IsNewAccount = value
        End Set
    End Property

    Public Property EFTAccount As DataItem
        Get
            Return Me.m_EFTAccount
        End Get
        Set(value As DataItem)
            Me.m_EFTAccount = value
        End Set
    End Property

    Public Property PolicyId As Integer
        Get
            Return Me.m_PolicyId
        End Get
        Set(value As Integer)
            Me.m_PolicyId = value
        End Set
    End Property

    Public Property PolicyImageNum As Integer
        Get
            Return Me.m_PolicyImageNum
        End Get
        Set(value As Integer)
            Me.m_PolicyImageNum = value
        End Set
    End Property

    Public Property BillingAccountId As Integer
        Get
            Return Me.m_BillingAccountId
        End Get
        Set(value As Integer)
            Me.m_BillingAccountId = value
        End Set
    End Property

    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    End Sub
End Class

<DataContract()>
Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' After any base members, members are written in alphabetical order of Name:
    ''' CustomerProfileId, PaymentProfileId, PrintGUID, then Success. A Success of False is left out
    ''' and reads back as False.
    ''' </summary>
    <DataMember(Name:="Success", EmitDefaultValue:=False)>
    Private m_Success As Boolean
    <DataMember(Name:="CustomerProfileId", EmitDefaultValue:=False)>
    Private m_CustomerProfileId As String
    <DataMember(Name:="PaymentProfileId", EmitDefaultValue:=False)>
    Private m_PaymentProfileId As String
    <DataMember(Name:="PrintGUID", EmitDefaultValue:=False)>
    Private m_PrintGUID As String

    Public Property Success As Boolean
        Get
            Return Me.m_Success
        End Get
        Set(value As Boolean)
            Me.m_Success = value
        End Set
    End Property

    Public Property CustomerProfileId As String
        Get
            Return Me.m_CustomerProfileId
        End Get
        Set(value As String)
            Me.m_CustomerProfileId = value
        End Set
    End Property

    Public Property PaymentProfileId As String
        Get
            Return Me.m_PaymentProfileId
        End Get
        Set(value As String)
            Me.m_PaymentProfileId = value
        End Set
    End Property

    Public Property PrintGUID As String
        Get
            Return Me.m_PrintGUID
        End Get
        Set(value As String)
            Me.m_PrintGUID = value
        End Set
    End Property

    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    End Sub
End Class

''' <summary>
''' Wrapper names must match on both ends, and the generic argument ties each message to this
''' namespace's body type.
''' </summary>
<System.ServiceModel.MessageContract(WrapperName:="SaveCustomerAndPaymentProfiles.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)
End Class

<System.ServiceModel.MessageContract(WrapperName:="SaveCustomerAndPaymentProfiles.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)
End Class

''' <summary>
''' Through the data contract serializer, only the four DataMember fields below, plus any in the
''' base, are written. Serializable serves other formatters.
''' </summary>
<Serializable>
<DataContract()>
Public Class DataItem
    Inherits InsObject

    ''' <summary>
    ''' Routing and account numbers are strings, so leading zeros, as in 0012, are kept exactly as
    ''' sent, which an integer type would drop.
    ''' </summary>
    <DataMember(Name:="RoutingNumber", EmitDefaultValue:=False)>
    Private m_RoutingNumber As String
    <DataMember(Name:="AccountNumber", EmitDefaultValue:=False)>
    Private m_AccountNumber As String
    ''' <summary>
    ''' BankAccountType is a plain integer. A value of 0 is not written and reads back as 0.
    ''' </summary>
    <DataMember(Name:="BankAccountType", EmitDefaultValue:=False)>
    Private m_BankAccountType As Integer
    <DataMember(Name:="ClientName", EmitDefaultValue:=False)>
    Private m_ClientName As String

    Public Property RoutingNumber As String
        Get
            Return Me.m_RoutingNumber
        End Get
        Set(value As String)
            Me.m_RoutingNumber = value
        End Set
    End Property

    Public Property AccountNumber As String
        Get
            Return Me.m_AccountNumber
        End Get
        Set(value As String)
            Me.m_AccountNumber = value
        End Set
    End Property

    Public Property BankAccountType As Integer
        Get
            Return Me.m_BankAccountType
        End Get
        Set(value As Integer)
            Me.m_BankAccountType = value
        End Set
    End Property

    Public Property ClientName As String
        Get
            Return Me.m_ClientName
        End Get
        Set(value As String)
            Me.m_ClientName = value
        End Set
    End Property
End Class
End Namespace
